' Builds a tree of long-term design-content print documents for the current document and exports
' each checked document as a workbook in a chosen folder. LoadData runs on every focus gain and
' rebuilds the tree, storing each document object in its node's Tag. The export handler gathers
' the tagged, checked nodes into the shared collection. Each one is then processed in turn:
' template copied to a temporary file, filled by the document, worksheets renamed through a
' late-bound Excel wrapper, and the result copied to the export path. Option Compare Text makes
' the `=` string comparisons below, including the folder match against open Explorer windows,
' case-insensitive.
Option Compare Text

Imports System.Diagnostics.Process
Imports Belsara.PrintDocumentObjects
Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports ZALRETRA.DocumentObjects
Imports System.IO

Namespace ZALRETRA
Public Class LongTerm_ExcelExportWorkPage
    Inherits WorkPageFormBase
    ''' <summary>
    ''' Re-entrancy guard for _itemTree_AfterCheck, set while child nodes are being checked
    ''' programmatically so their own AfterCheck events do not cascade again.
    ''' </summary>
    Private _checkEventCancel As Boolean = False
    ''' <summary>
    ''' Created fresh by LoadData; the export handler clears it and refills it with only the
    ''' documents whose nodes are checked.
    ''' </summary>
    Private _printDocuments As PrintDocumentCollection = Nothing
    Private _deleteSheets As Boolean = False

    Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' Called after InitializeComponent because both take the form itself and so need the
        ' controls it creates to already exist.
        InitializeControlDesignSettings(Me)
        InitializeTabIndex(Me)


        ' InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from scratch: a root node, then one child per construction type that
    ''' is not None, with the tree redraw suspended between BeginUpdate and EndUpdate.
    ''' </summary>
    Protected Sub LoadData()
        _printDocuments = New PrintDocumentCollection(_document)

        Dim cc As PrintDocumentBase = Nothing
        _itemTree.BeginUpdate()
        _itemTree.Nodes.Clear()
        Dim node As TreeNode = _itemTree.Nodes.Add("全ての帳票")
        node.ExpandAll()

        Dim type As ConstructionTypes = _document.Overview.GetConstructionType
        ' Parsed as (type = ConstructionTypes.None) = False, so this branch runs only when a main
        ' construction type is set.
        If type = ConstructionTypes.None = False Then
            Dim rootNode As TreeNode = node.Nodes.Add("設計内容説明書")
            cc = New PrintDocumentOfLongTermDesignContent(_printDocuments)
            rootNode.Tag = cc
            '【共通】利用状況調査票
            cc.SelectedSheets.Add(New PrintSheetOfLongTermUtilization(cc))
            ' True only for the detached-house construction method; it selects which sheet
            ' variants are built and which sheets are skipped.
            Dim kodate As Boolean = _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅

            '【戸建】九、主要なしようの構造
            '【共同】七、主要構造部
            cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide2(cc, kodate, type))

            '【戸建】十、主要なしようの修繕履歴
            '【共同】八、主要構造部の修繕履歴
            cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide3(cc, kodate, type))

            ' Sheets Side4 and Side5 are added only when kodate is False.
            If kodate = False Then
                '【共同】九、地盤について
                cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide4(cc))

                '【共同】十、居住部分の設備
                cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide5(cc, type))
            End If

            '【戸建】その他の設計内容説明書 1/2・2/2
            '【共同】その他の設計内容説明書 1/3~3/3
            Select Case _document.Properties.ApplicationDtStyle
                ' This Case is deliberately empty, so for these three application styles no
                ' "other" sheet is added; every other style gets one.
                Case ApplicationDtStyle.Extension, ApplicationDtStyle.Existing, ApplicationDtStyle.Other
                Case Else
                    cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSideOther(cc, kodate, type))
            End Select
        End If

        ' Second branch for the sub construction type, producing a separate document with its own
        ' tree node.
        Dim type2 As ConstructionTypes = _document.Overview.GetSubConstructionType
        If type2 = ConstructionTypes.None = False Then
            Dim rootNode As TreeNode = node.Nodes.Add("設計内容説明書(混構造)")
            cc = New PrintDocumentOfLongTermDesignContentSub(_printDocuments)
            rootNode.Tag = cc
            If type2 = ConstructionTypes.None = False Then
                Dim kodate As Boolean = _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅

                '【戸建】九、主要なしようの構造
                '【共同】七、主要構造部
                cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide2(cc, kodate, type2))
                ' Unlike the main document, the sub document has no utilization sheet and no
                ' Side4. Detached houses get Side3 here and all others get Side5.
                If kodate Then
                    '【戸建】十、主要なしようの修繕履歴
                    '【共同】八、主要構造部の修繕履歴
                    cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide3(cc, kodate, type2))
                Else
                    '【共同】十、居住部分の設備
                    cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSide5(cc, type2))
                End If

                '【戸建】その他の設計内容説明書 1/2・2/2
                '【共同】その他の設計内容説明書 1/3~3/3
                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.Extension, ApplicationDtStyle.Existing, ApplicationDtStyle.Other
                    Case Else
                        cc.SelectedSheets.Add(New PrintSheetOfLongTermDesignSideOther(cc, kodate, type2))
                End Select
            End If
        End If

        _itemTree.ExpandAll()

        ' Defaults the output folder to the directory of the saved document file, or to the
        ' configured current folder when the document has no path yet.
        If _document.FilePath.Length > 0 Then
            _exportFolderPathTextBox.Text = Path.GetDirectoryName(_document.FilePath)
        Else
            _exportFolderPathTextBox.Text = _root.AppConfig.CurrentFolderPath
        End If
        _itemTree.EndUpdate()
        ' Called after the rebuild; new nodes start unchecked, so this normally disables the
        ' export button.
        RefreshButtonEnabled()
    End Sub

    ''' <summary>
    ''' Enables export when any node anywhere in the tree is checked, including the untagged root
    ''' node.
    ''' </summary>
    Private Sub RefreshButtonEnabled()
        Dim nodeList As New List(Of TreeNode)
        GetAllTreeViewItems(_itemTree.Nodes, nodeList, True)
        Dim anyChecked = False
        For Each item In nodeList
            If item.Checked Then
                anyChecked = True
                Exit For
            End If
        Next
        _exportButton.Enabled = anyChecked
    End Sub

    Private Sub _exportButton_Click(sender As Object, e As EventArgs) Handles _exportButton.Click
        ' The folder is validated once before any document is processed; an invalid folder aborts
        ' with a warning and nothing is written.
        If My.Computer.FileSystem.DirectoryExists(_exportFolderPathTextBox.Text) = False Then
            MessageBox.Show(_exportFolderPathTextBox.Text & ControlChars.NewLine & ControlChars.NewLine & "出力フォルダに無効なフォルダーが指定されています。",
            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim nodeList As New List(Of TreeNode)
        GetAllTreeViewItems(_itemTree.Nodes, nodeList, True)

        _printDocuments.Clear()
        For Each node In nodeList
            ' The root node and any node without a PrintDocumentBase Tag are skipped, so only
            ' checked document nodes are exported, in tree order.
            If node.Checked AndAlso node.Tag IsNot Nothing AndAlso TypeOf node.Tag Is Belsara.PrintDocumentObjects.PrintDocumentBase Then
                _printDocuments.Add(CType(node.Tag, Belsara.PrintDocumentObjects.PrintDocumentBase))
            End If
        Next

        Dim pageNumber As New PrintSheetBase.PageNumber
        Dim resultList As New List(Of Boolean)
        Dim anySuccess = False


        ' Holds the default path computed for the last document in the loop; after the summary it
        ' is the file Explorer is asked to select.
        Dim fileName = ""
        For Each printDocument In _printDocuments
            Dim exportFileBaseName = Belsara.Utilitys.TextTools.GetValidateFileName(_document.Properties.SubjectName)
            ' Name is the document Text, an underscore, the sanitized subject name, and the
            ' template's extension; e.g. Text "A", subject "B", template "t.xlsx" gives
            ' "<folder>\A_B.xlsx".
            Dim exportFilePath As String = System.IO.Path.Combine(_exportFolderPathTextBox.Text, printDocument.Text & "_" & exportFileBaseName & System.IO.Path.GetExtension(printDocument.TemplateFileName))
            fileName = exportFilePath
            ' For an existing file: Yes keeps the path and overwrites, Cancel aborts the remaining
            ' documents without any summary, and No asks for a new path through a save dialog.
            If File.Exists(exportFilePath) Then
                Dim allowReplace = MessageBox.Show(exportFilePath & ControlChars.NewLine & ControlChars.NewLine & "は既に存在しています。" & ControlChars.NewLine & "上書きしますか?",
                Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                Select Case allowReplace
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.Cancel
                        MessageBox.Show("中断しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    Case Windows.Forms.DialogResult.No
                        Dim dialog As New SaveFileDialog
                        dialog.FileName = ""
                        dialog.InitialDirectory = IO.Path.GetDirectoryName(exportFilePath)
                        dialog.OverwritePrompt = True
                        dialog.Filter = "Excelブック(*.xlsx)|*.xlsx|Microsoft Excel WorkBook(*.xls)|*.xls"
                        dialog.FilterIndex = 0
                        dialog.DefaultExt = "xlsx"

                        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            exportFilePath = dialog.FileName
                        Else
                            MessageBox.Show("中断しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                End Select
            End If

            ' A temporary file is created for each document and removed at the end of the loop,
            ' whether that document succeeded or failed.
            Dim tmpFile As TemporaryFile = _root.TemporaryFiles.AddFile
            Dim bl_success As Boolean = True
            Dim templateFileName As String = ""
            templateFileName = printDocument.TemplateFilePath

            Try
                ' CopyTemplateFile prefixes the startup directory, so the template path is
                ' resolved relative to the executable; failure is reported and marks only this
                ' document failed.
                CopyTemplateFile(templateFileName, tmpFile.FullPath)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                bl_success = False
            End Try

            If bl_success Then
                Cursor.Current = Cursors.WaitCursor
                ' The document writes its sheets into the temporary copy; a False result skips
                ' both the renaming and the final copy.
                bl_success = printDocument.CreateFile(tmpFile.FullPath, Nothing, True, Nothing)

                If bl_success Then
                    Try
                        'エクセル
                        Dim excel As New Izumi.ExcelLateBinding.Excel
                        ' Alerts and screen updates are turned off so the open, rename and save
                        ' run without dialogs from the Excel instance.
                        excel.DisplayAlerts = False
                        excel.ScreenUpdating = False
                        Dim workBooks As Izumi.ExcelLateBinding.WorkBooks = excel.WorkBooks
                        Dim workBook As Izumi.ExcelLateBinding.WorkBook = workBooks.Open(tmpFile.FullPath)
                        Dim workSheets As Izumi.ExcelLateBinding.WorkSheets = workBook.WorkSheets
                        For i As Integer = 0 To workSheets.Count - 1
                            Dim workSheet As Izumi.ExcelLateBinding.WorkSheet = workSheets.Item(i)

                            ' Tab names depend only on the workbook's sheet count: with 2 sheets
                            ' both are named, with 3 or 5 the first sheet keeps its template name,
                            ' and other counts are left as they are.
                            Select Case workSheets.Count
                                Case 2
                                    Select Case i
                                        Case 0
                                            workSheet.Name = "1.劣化,2.耐震"
                                        Case 1
                                            ' For two sheets, the second tab name differs between
                                            ' detached houses and other construction methods.
                                            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                                                workSheet.Name = "4.維持,6.省エネ,その他"
                                            Else
                                                workSheet.Name = "6.省エネ,7.その他"
                                            End If
                                    End Select
                                Case 3
                                    Select Case i
                                        Case 1
                                            workSheet.Name = "1.劣化,2.耐震"
                                        Case 2
                                            workSheet.Name = "4.維持,6.省エネ,その他"
                                    End Select
                                Case 5
                                    Select Case i
                                        Case 1
                                            workSheet.Name = "1.劣化,2.耐震"
                                        Case 2
                                            workSheet.Name = "4.維持(共用)"
                                        Case 3
                                            workSheet.Name = "3.可変,4.維持(専用),5.高齢者"
                                        Case 4
                                            workSheet.Name = "6.省エネ,7.その他"
                                    End Select
                            End Select

                            workSheet.Dispose()
                        Next
                        workSheets.Dispose()
                        ' The renamed workbook is saved over the temporary file, which is the file
                        ' that gets copied out next.
                        workBook.Save()
                        workBook.Close()
                        workBook.Dispose()
                        workBooks.Dispose()
                        excel.Quit()
                    Catch ex As Exception
                        bl_success = False
                        ' Resets the wait cursor on failure; the reset just below also covers the
                        ' success path.
                        Cursor.Current = Cursors.Default
                    End Try
                End If

                Cursor.Current = Cursors.Default

                If bl_success Then
                    Try
                        ' Reuses CopyTemplateFile for the final copy; Path.Combine returns the
                        ' second argument unchanged when it is rooted, so the absolute temporary
                        ' path is copied as is to the export path, with overwrite.
                        CopyTemplateFile(tmpFile.FullPath, exportFilePath)
                    Catch ex As Exception
                        bl_success = False
                        MessageBox.Show("帳票出力に失敗しました。" & ControlChars.NewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If

            End If

            ' One entry per processed document; documents skipped by a Cancel or aborted save
            ' dialog never reach this line.
            resultList.Add(bl_success)

            If tmpFile IsNot Nothing Then
                ' The temporary file is taken out of its owning collection and then deleted; a
                ' failed delete is ignored so the remaining documents still export.
                CType(tmpFile.OwnerCollection, TemporaryFiles).Remove(tmpFile)
                If File.Exists(tmpFile.FullPath) Then
                    Try
                        File.Delete(tmpFile.FullPath)
                    Catch ex As Exception
                    End Try
                End If
                tmpFile = Nothing
            End If

        Next

        Dim successCount As Integer = 0
        Dim faildCount As Integer = 0

        For Each result In resultList
            If result Then
                anySuccess = True
                successCount += 1
            Else
                faildCount += 1
            End If
        Next
        ' The summary appears only when at least one file succeeded; if every document failed,
        ' nothing further is shown.
        If anySuccess Then
            Dim completeMessage As String = successCount.ToString & " ファイルの出力が完了しました。"
            If faildCount > 0 Then
                completeMessage &= ControlChars.NewLine & "(※ " & faildCount.ToString & " ファイルの出力が失敗しています。)"
            End If
            MessageBox.Show(completeMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            If _openOutputFolderCheckBox.Checked Then
                Dim shellApp As Object = Nothing
                ' Late-bound COM object whose Count and Item give window objects with FullName and
                ' LocationURL, used to find Explorer windows already open.
                shellApp = GetObject("new:9BA05972-F6A8-11CF-A442-00A0C90A8F39")

                Dim flg_fault = False
                For i As Integer = 0 To shellApp.Count - 1
                    Dim shellWindow As Object = Nothing
                    Try
                        shellWindow = shellApp.Item(i)
                        If CStr(shellWindow.FullName).EndsWith("Explorer.EXE", StringComparison.InvariantCultureIgnoreCase) AndAlso
                            New Uri(CStr(shellWindow.LocationURL)).ToString.Replace("file:///", "").Replace("/", "\") = _exportFolderPathTextBox.Text Then
                            'フォルダを開いているのは分かる
                            flg_fault = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
                ' Explorer is launched only when no open Explorer window already shows the export
                ' folder; "/select," opens the folder with fileName highlighted.
                If flg_fault = False Then
                    Start("EXPLORER.EXE", "/select,""" & fileName & """")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts the folder browser at the current text-box path and only replaces it when the user
    ''' confirms with OK.
    ''' </summary>
    Private Sub _exportFolderPathRefButton_Click(sender As Object, e As EventArgs) Handles _exportFolderPathRefButton.Click
        Dim dialog As New FolderBrowserDialog
        dialog.Description = "設計内容説明書エクセルファイルを出力するフォルダを選択してください。"
        dialog.ShowNewFolderButton = True
        dialog.SelectedPath = _exportFolderPathTextBox.Text
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _exportFolderPathTextBox.Text = dialog.SelectedPath
        End If
        dialog.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the checked state of a node to the nodes GetAllTreeViewItems collects under it. The
    ''' guard is set in a Try/Finally so it is cleared even if setting a child throws.
    ''' </summary>
    Private Sub _itemTree_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles _itemTree.AfterCheck
        If _checkEventCancel = True Then Exit Sub
        If e.Node.Nodes.Count > 0 Then
            Dim nodeList As New List(Of TreeNode)
            GetAllTreeViewItems(e.Node.Nodes, nodeList, False)
            Try
                _checkEventCancel = True
                For Each child As TreeNode In nodeList
                    child.Checked = e.Node.Checked
                Next
            Finally
                _checkEventCancel = False
            End Try
        End If
        RefreshButtonEnabled()
    End Sub


    ''' <summary>
    ''' 実行ディレクトリのテンプレートファイルを指定のパスにコピーします。
    ''' </summary>
    Protected Sub CopyTemplateFile(ByVal templateFileName As String, ByVal tempFilePath As String)
        ' Overwrites any existing destination, then clears only the ReadOnly attribute, so a
        ' read-only template still yields a copy that can be written to and saved.
        File.Copy(Path.Combine(Application.StartupPath, templateFileName), tempFilePath, True)
        Dim attr As FileAttributes = File.GetAttributes(tempFilePath)
        attr = attr And Not FileAttributes.ReadOnly
        File.SetAttributes(tempFilePath, attr)
    End Sub

    ''' <summary>
    ''' Runs LoadData each time the form gains focus, so the tree is rebuilt with all nodes
    ''' unchecked and the folder text box is reset to its default.
    ''' </summary>
    Private Sub me_gotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        LoadData()
    End Sub


End Class
End Namespace

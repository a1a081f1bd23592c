' Exports long-term design-content documents to Excel files, one file per document the user checks
' in a tree. LoadDatas builds the tree: each document node's Tag holds a print-document object
' whose sheet list depends on the construction type, the detached-house setting and the
' application style. Checking a node cascades to its descendants, and the export button is enabled
' only while some node is checked. On export, the checked documents refill the shared
' _printDocuments collection. Each one is copied from its template into a temporary file, filled,
' has its worksheets renamed through late-bound Excel, is copied to the destination and is then
' cleaned up. LoadDatas must run first because it creates _printDocuments, which the export
' handler clears and reuses.
Imports ZALRETRA
Imports Belsara.PrintDocumentObjects

Namespace DialogObjects
''' <summary>
''' 長期優良住宅の設計内容説明書にExcelファイルに出力するダイアローグ
''' </summary>
Public Class LongTermExcelExportDialog
    Inherits DialogBase
    ''' <summary>チェックイベント中フラグ</summary>
    Private _checkEventCancel As Boolean = False
    ''' <summary>パース用PrintDocumentCollection</summary>
    Private _printDocuments As PrintDocumentCollection = Nothing
    ''' <summary>削除用シート</summary>
    Private _deleteSheets As Boolean = False
    ''' <summary>
    ''' ダイアログを初期化します。
    ''' </summary>
    ''' <param name="root">対象となるRoot</param>
    Public Sub New(ByVal root As ZALRETRA.Root)
        ' The base constructor receives root, then InitializeComponent creates the controls.
        ' LoadDatas runs after both because it fills those controls and reads
        ' MyBase.Root.ActiveDocument.
        MyBase.New(root)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        '共通設定
        Call Me.InitializeForm()

        'データのロード
        Call LoadDatas()

    End Sub
    ''' <summary>
    ''' データのロード
    ''' </summary>
    Protected Sub LoadDatas()
        'コレクションの生成
        _printDocuments = New PrintDocumentCollection(MyBase.Root.ActiveDocument)

        'ダミー
        Dim printDoc As PrintDocumentBase = Nothing

        '帳票ツリー構築
        _itemTree.BeginUpdate()
        ' The tree is cleared and rebuilt between BeginUpdate and the matching EndUpdate below, so
        ' a repeated call does not duplicate nodes. Each document object is passed _printDocuments
        ' but is reached later only through its node's Tag.
        _itemTree.Nodes.Clear()

        'ドキュメントデータツリーノードの追加
        Dim rootNode As TreeNode = _itemTree.Nodes.Add("全ての帳票")

        'すべてを展開する。
        rootNode.ExpandAll()

        '////////////////////////////////// 設計内容説明書(共同住宅　など、混構造でない場合) /////////////////////////////////

        'データのロード
        Dim type As DocumentObjects.ConstructionTypes = MyBase.Root.ActiveDocument.Overview.GetConstructionType()
        ' The main document node exists only when the main construction type is not None. It
        ' always gets the utilization sheet and sides 2 and 3. Example: a detached house with
        ' style e_III gets 3 sheets, while a non-detached one with any other style gets 6.
        If type <> DocumentObjects.ConstructionTypes.None Then
            Dim MaintenanceNode As TreeNode = rootNode.Nodes.Add("設計内容説明書")
            ' The export handler finds this object through the node's Tag, so nodes without a
            ' PrintDocumentBase tag, such as the root, produce no file.
            printDoc = New Belsara.PrintDocumentObjects.PrintDocumentOfLongTermDesignContent(_printDocuments)
            MaintenanceNode.Tag = printDoc

            'シートの追加(シート１)
            printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermUtilization(printDoc))

            '戸建てかな
            Dim detached As Boolean = (MyBase.Root.ActiveDocument.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅)

            'シートの追加(シート2)
            printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide2(printDoc, detached, type))
            'シートの追加(シート3)
            printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide3(printDoc, detached, type))

            ' Sides 4 and 5 are added only when the construction method is not detached house.
            If Not detached Then
                'シートの追加(シート4)
                printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide4(printDoc))
                'シートの追加(シート5)
                printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide5(printDoc, type))
            End If

            '申請書タイプ別のチェック
            Select Case MyBase.Root.ActiveDocument.Properties.ApplicationDtStyle
                ' This empty Case gives styles e_IIc, e_III and e_IV no extra sheet. Every other
                ' style value falls to Case Else and gets the "other" sheet.
                Case DocumentObjects.ApplicationDtStyle.e_IIc, DocumentObjects.ApplicationDtStyle.e_III, DocumentObjects.ApplicationDtStyle.e_IV
                Case Else
                    'シートの追加(シート6)
                    printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSideOther(printDoc, detached, type))
            End Select
        End If

        '////////////////////////////////// 設計内容説明書孔構造の場合 /////////////////////////////////
        Dim type2 As DocumentObjects.ConstructionTypes = MyBase.Root.ActiveDocument.Overview.GetSubConstructionType()
        ' The mixed-structure node depends only on the sub-construction type and is independent of
        ' the node above, so there can be two, one or no document nodes. With none, checking the
        ' root enables export, but no document is collected and no summary appears.
        If type2 <> DocumentObjects.ConstructionTypes.None Then
            Dim MaintenanceNode As TreeNode = rootNode.Nodes.Add("設計内容説明書(混構造)")
            printDoc = New Belsara.PrintDocumentObjects.PrintDocumentOfLongTermDesignContentSub(_printDocuments)
            MaintenanceNode.Tag = printDoc

            'データのロード
            If type2 <> DocumentObjects.ConstructionTypes.None Then

                '戸建てかな
                Dim detached As Boolean = (MyBase.Root.ActiveDocument.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅)

                'シートの追加(シート2)
                printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide2(printDoc, detached, type2))
                ' The sub-type document has no utilization sheet and no side 4. A detached house
                ' gets sides 2 and 3, and any other method gets sides 2 and 5. Example:
                ' non-detached with style e_IV gives just 2 sheets.
                If detached Then
                    'シートの追加(シート3)
                    printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide3(printDoc, detached, type2))
                Else
                    'シートの追加(シート5)
                    printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSide5(printDoc, type2))
                End If

                ' Same style rule as the main document: only styles outside e_IIc, e_III and e_IV
                ' add the "other" sheet.
                Select Case MyBase.Root.ActiveDocument.Properties.ApplicationDtStyle
                    Case DocumentObjects.ApplicationDtStyle.e_IIc, DocumentObjects.ApplicationDtStyle.e_III, DocumentObjects.ApplicationDtStyle.e_IV
                    Case Else
                        'シートの追加(シート6)
                        printDoc.SelectedSheets.Add(New Belsara.PrintDocumentObjects.PrintSheetOfLongTermDesignSideOther(printDoc, detached, type2))
                End Select

            End If
        End If

        '展開する。
        _itemTree.ExpandAll()

        'デフォルトのフォルダを設定
        If MyBase.Root.ActiveDocument.FilePath.Length > 0 Then
            ' The default output folder is the active document's own folder when it has a saved
            ' path, otherwise the application's current folder setting.
            _exportFolderPathTextBox.Text = System.IO.Path.GetDirectoryName(Root.ActiveDocument.FilePath)
        Else
            _exportFolderPathTextBox.Text = Root.AppConfig.CurrentFolderPath
        End If

        _itemTree.EndUpdate()

        'ボタンの更新
        Call RefreshButtonEnabled()

    End Sub
    ''' <summary>
    ''' ボタンの状態を更新する。
    ''' </summary>
    Private Sub RefreshButtonEnabled()

        ' Flattens the tree with the helper, then enables export as soon as one node in the list
        ' is checked; the loop stops at the first checked node. Freshly built nodes are unchecked,
        ' so export starts disabled.
        Dim allNodes As New List(Of TreeNode)
        ZALRETRAConstants.GetAllTreeViewItems(_itemTree.Nodes, allNodes, True)

        Dim hasCheckSheet As Boolean = False
        For Each sheet As TreeNode In allNodes
            If sheet.Checked Then
                hasCheckSheet = True
                Exit For
            End If
        Next

        '出力ボタンの状態
        _exportButton.Enabled = hasCheckSheet
    End Sub
    ''' <summary>
    ''' 出力ボタンのアクション
    ''' </summary>
    Private Sub _exportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _exportButton.Click
        '出力フォルダの確認
        If My.Computer.FileSystem.DirectoryExists(_exportFolderPathTextBox.Text) = False Then
            ' The folder is validated before the collection is touched, so an invalid path aborts
            ' with nothing written.
            MessageBox.Show(_exportFolderPathTextBox.Text & ControlChars.CrLf & ControlChars.CrLf & "出力フォルダに無効なフォルダーが指定されています。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'リストアップ
        Dim allNodes As New List(Of TreeNode)
        ' _printDocuments is cleared and refilled from checked nodes in flattened-tree order, so
        ' it holds only this click's selection. A checked node whose Tag is not a
        ' PrintDocumentBase contributes nothing.
        ZALRETRAConstants.GetAllTreeViewItems(_itemTree.Nodes, allNodes, True)

        'コレクションをクリアする
        _printDocuments.Clear()

        '帳票のコレクション構築
        For Each sheet As TreeNode In allNodes
            If sheet.Checked Then
                'プリントドキュメントの追加
                If sheet.Tag IsNot Nothing AndAlso TypeOf sheet.Tag Is Belsara.PrintDocumentObjects.PrintDocumentBase Then
                    _printDocuments.Add(CType(sheet.Tag, Belsara.PrintDocumentObjects.PrintDocumentBase))
                End If
            End If
        Next

        'ページインデックスカウンタ生成
        Dim cPageNumber As New Belsara.PrintDocumentObjects.PrintSheetBase.PageNumber

        ' results gets one flag per processed document, and the summary at the end is counted from
        ' it.
        Dim results As New List(Of Boolean)
        Dim hasExports As Boolean = False

        ' This keeps the last default destination path for opening the folder afterwards. It is
        ' assigned before any Save As choice, so the folder opened is the one built from the text
        ' box.
        Dim sampleFilePath As String = ""
        '最初に各ファイルのコピーをすべて中断などいうこともあるかもしれないので作っておく
        For Each printDoc As Belsara.PrintDocumentObjects.PrintDocumentBase In _printDocuments

            'サンプルファイルが存在するパスを文字列からファイル名部分のみ抽出
            Dim sampleFileName As String = Belsara.Utilitys.TextTools.GetValidateFileName(MyBase.Root.ActiveDocument.Properties.SubjectName)

            ' Example: a document whose Text is Doc, a subject name that cleans to Site and a
            ' template ending .xlsx give Doc_Site.xlsx inside the chosen folder.
            Dim exportFilePath As String = System.IO.Path.Combine(Me._exportFolderPathTextBox.Text, printDoc.Text & "_" & sampleFileName & System.IO.Path.GetExtension(printDoc.TemplateFileName))

            sampleFilePath = exportFilePath

            '出力先にすでにファイルが存在する場合置き換え警告を表示
            If System.IO.File.Exists(exportFilePath) Then
                ' The default button is No (Button2), so pressing Enter does not overwrite. Cancel
                ' stops the whole run with no summary, although files already written for earlier
                ' documents stay in place.
                Dim resultYesNoCancel As System.Windows.Forms.DialogResult = _
                    MessageBox.Show(exportFilePath & ControlChars.CrLf & ControlChars.CrLf & "は既に存在しています。" & ControlChars.CrLf & "上書きしますか?", _
                                    Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Select Case resultYesNoCancel
                    ' Yes keeps the original path, and the final copy overwrites it.
                    Case System.Windows.Forms.DialogResult.Yes
                    Case System.Windows.Forms.DialogResult.Cancel
                        MessageBox.Show("中断しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Exit Sub
                    Case System.Windows.Forms.DialogResult.No
                        '別名保存ダイアログを表示
                        Dim sd As New SaveFileDialog
                        ' The Save As dialog opens in the destination folder with an empty name,
                        ' and its own overwrite prompt covers the new path. Cancelling it stops
                        ' the whole run, just like Cancel above.
                        sd.FileName = ""
                        sd.InitialDirectory = System.IO.Path.GetDirectoryName(exportFilePath)
                        sd.OverwritePrompt = True
                        sd.Filter = "Excelブック(*.xlsx)|*.xlsx|Microsoft Excel WorkBook(*.xls)|*.xls"
                        sd.FilterIndex = 0
                        sd.DefaultExt = "xlsx"
                        If sd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                            exportFilePath = sd.FileName
                        Else
                            'キャンセルされたら中断
                            MessageBox.Show("中断しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Exit Sub
                        End If
                End Select
            End If


            ' The document is built in a temporary file from the root's TemporaryFiles collection.
            ' Only after filling and renaming succeed is it copied to the destination, so those
            ' failures never reach the destination path.
            Dim tempFile As Belsara.BaseCollections.TemporaryFile = MyBase.Root.TemporaryFiles.AddFile()
            '出力結果
            Dim result As Boolean = True

            Dim errorMessage As String = ""


            ' errorMessage is reused to carry the template path into CopyTemplateFile, which
            ' resolves it against the application startup folder.
            errorMessage = printDoc.TemplateFilePath

            ' A template-copy failure shows the exception text and marks only this document
            ' failed; the loop continues with the next one.
            Try
                CopyTemplateFile(errorMessage, tempFile.FullPath)
            Catch ex As Exception

                MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                result = False

            End Try

            If result Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' The Boolean returned by CreateFile decides whether the Excel renaming and the
                ' final copy run at all.
                result = printDoc.CreateFile(tempFile.FullPath, Nothing, True, Nothing)

                '印刷用　2014/03/25
                If result Then
                    Try
                        ' Opens the filled workbook with alerts and screen updating off, renames
                        ' its sheets, saves it in place and quits Excel. Any exception here marks
                        ' the document failed without a message and skips the final copy.
                        Dim xlsx As New Izumi.ExcelLateBinding.Excel
                        xlsx.DisplayAlerts = False
                        xlsx.ScreenUpdating = False
                        Dim wbs As Izumi.ExcelLateBinding.WorkBooks = xlsx.WorkBooks


                        Dim wb As Izumi.ExcelLateBinding.WorkBook = wbs.Open(tempFile.FullPath)
                        Dim wss As Izumi.ExcelLateBinding.WorkSheets = wb.WorkSheets

                        For i As Integer = 0 To wss.Count - 1
                            Dim ws As Izumi.ExcelLateBinding.WorkSheet = wss.Item(i)
                            ' Names depend only on the sheet count and the 0-based index, plus the
                            ' construction method when there are 2 sheets. Example: 4 sheets
                            ' become 活用状況, 1.劣化,2.耐震, 4.維持,6.省エネ and その他. Counts not listed keep
                            ' the template names, as do indexes a case omits, such as index 0 with
                            ' 3 or 5 sheets.
                            Select Case wss.Count
                                Case 2
                                    '16年度時点の場合(下記に一般住宅　一般認定の部分)

                                    Select Case i
                                        Case 0
                                            ws.Name = "1.劣化,2.耐震"
                                        Case 1
                                            ' With two sheets, the second name depends on whether
                                            ' the construction method is detached house.
                                            If Me.Root.ActiveDocument.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                                                ws.Name = "4.維持,6.省エネ,その他"
                                            Else
                                                ws.Name = "6.省エネ,7.その他"
                                            End If
                                    End Select

                                Case 3
                                    '16年度時点(施行時点)初版の便宜的スキームの場合(下記に初版の一般住宅・認定の部分)
                                    Select Case i
                                        Case 1
                                            ws.Name = "1.劣化,2.耐震"
                                        Case 2
                                            ws.Name = "4.維持,6.省エネ,その他"
                                    End Select

                                Case 4
                                    '32年度時点以前スキームの場合(下記に初版の一般住宅・認定の部分)
                                    Select Case i
                                        Case 0
                                            ws.Name = "活用状況"
                                        Case 1
                                            ws.Name = "1.劣化,2.耐震"
                                        Case 2
                                            ws.Name = "4.維持,6.省エネ"
                                        Case 3
                                            ws.Name = "その他"
                                    End Select

                                Case 5
                                    Select Case i
                                        Case 1
                                            ws.Name = "1.劣化,2.耐震"
                                        Case 2
                                            ws.Name = "4.維持(共用)"
                                        Case 3
                                            ws.Name = "3.可変,4.維持(専用),5.高齢者"
                                        Case 4
                                            ws.Name = "6.省エネ,7.その他"
                                    End Select

                                Case 6
                                    Select Case i
                                        Case 0
                                            ws.Name = "活用状況"
                                        Case 1
                                            ws.Name = "1.劣化,2.耐震"
                                        Case 2
                                            ws.Name = "4.維持(共用)"
                                        Case 3
                                            ws.Name = "3.可変,4.維持(専用),5.高齢者"
                                        Case 4
                                            ws.Name = "6.省エネ"
                                        Case 5
                                            ws.Name = "その他"
                                    End Select
                            End Select


                            ' Each worksheet wrapper is released inside the loop. The collection,
                            ' workbook and workbooks wrappers are released after the save and
                            ' close, and Quit ends the Excel instance.
                            ws.Dispose()

                        Next
                        wss.Dispose()

                        wb.Save()
                        wb.Close()
                        wb.Dispose()
                        wbs.Dispose()
                        xlsx.Quit()

                    Catch ex As Exception
                        result = False
                        System.Windows.Forms.Cursor.Current = Cursors.Default
                    End Try
                End If

                ' The wait cursor is reset here whether or not the Excel step succeeded.
                System.Windows.Forms.Cursor.Current = Cursors.Default

                '出力成功の場合出力先へコピー
                If result Then
                    Try
                        ' CopyTemplateFile is reused for the final copy. Its Path.Combine with the
                        ' startup folder returns the second argument unchanged when that argument
                        ' is a rooted path. The copy overwrites the destination and clears its
                        ' read-only attribute.
                        CopyTemplateFile(tempFile.FullPath, exportFilePath)
                    Catch ex As Exception
                        '失敗フラグ
                        result = False
                        MessageBox.Show("帳票出力に失敗しました。" & ControlChars.CrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            End If

            '結果を配列に追加
            results.Add(result)

            ' Cleanup runs for every document, whether it succeeded or failed. The temporary file
            ' is removed from its owning collection through the base item type, then deleted from
            ' disk if it exists, and delete errors are ignored.
            If tempFile IsNot Nothing Then
                'ファイルの掃除
                CType(tempFile, Belsara.BaseCollections.FixedKeyObjectItemBase(Of Belsara.BaseCollections.TemporaryFiles, Integer, Belsara.BaseCollections.TemporaryFile)).OwnerCollection.Remove(tempFile)
                If System.IO.File.Exists(tempFile.FullPath) Then
                    Try
                        System.IO.File.Delete(tempFile.FullPath)
                    Catch ex As Exception
                        '失敗しても無視
                    End Try
                End If
                tempFile = Nothing
            End If
        Next

        'カウンタを出して
        Dim successCounter As Integer = 0
        Dim failCounter As Integer = 0

        'カウンター作成
        For Each r As Boolean In results
            ' hasExports becomes true if any single document succeeded.
            If r Then
                '成功フラグあげて
                hasExports = True
                successCounter += 1
            Else
                failCounter += 1
            End If
        Next

        ' A summary appears only when at least one file succeeded. Example: 3 documents with 1
        ' failure report 2 completed plus a note of 1 failed. If all fail, the user sees only the
        ' error messages shown along the way, and a CreateFile failure shows none.
        If hasExports Then
            Dim notice As String = successCounter.ToString & " ファイルの出力が完了しました。"
            If failCounter > 0 Then
                notice &= ControlChars.CrLf & "(※ " & failCounter.ToString & " ファイルの出力が失敗しています。)"
            End If
            MessageBox.Show(notice, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            'フォルダを開く
            If _openOutputFolderCheckBox.Checked Then
                ' xdg-open hands the folder to the desktop's file manager.
                System.Diagnostics.Process.Start("xdg-open", """" & System.IO.Path.GetDirectoryName(sampleFilePath) & """") ' Mono の Process.Start(フォルダ) は開けないため xdg-open で開く
            End If


        End If
        Return


    End Sub
    ''' <summary>
    ''' 出力フォルダの設定ダイアローグを表示する。
    ''' </summary>
    Private Sub _exportFolderPathRefButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _exportFolderPathRefButton.Click

        ' The picker starts at the text box's current path and writes back only on OK. The text
        ' box stays editable, which is why export re-checks that the folder exists.
        Dim fbd As New FolderBrowserDialog
        fbd.Description = "設計内容説明書エクセルファイルを出力するフォルダを選択してください。"
        fbd.ShowNewFolderButton = True
        fbd.SelectedPath = _exportFolderPathTextBox.Text
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            _exportFolderPathTextBox.Text = fbd.SelectedPath
        End If
        fbd.Dispose()

    End Sub

    ''' <summary>
    ''' Propagates a check change to every descendant of the changed node and then refreshes the
    ''' export button. Checking a child does not change its parent.
    ''' </summary>
    Private Sub _itemTree_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles _itemTree.AfterCheck
        ' Setting Checked on descendants raises this event again. The flag makes those nested
        ' calls return at once, so the cascade runs only from the node the user changed.
        If _checkEventCancel Then Exit Sub


        If e.Node.Nodes.Count > 0 Then

            Dim allNodes As New List(Of TreeNode)
            ' Collects the changed node's descendants and gives each the node's new state, so
            ' checking the root selects both document nodes.
            ZALRETRAConstants.GetAllTreeViewItems(e.Node.Nodes, allNodes, False)

            Try
                _checkEventCancel = True
                For Each n As TreeNode In allNodes
                    n.Checked = e.Node.Checked
                Next
            Finally
                ' Finally clears the flag even if setting a node throws; otherwise later checks
                ' would stop cascading.
                _checkEventCancel = False
            End Try

        End If

        ' The outer call refreshes the export button once after the whole cascade, since the
        ' nested calls skip it.
        Call RefreshButtonEnabled()

    End Sub
    ''' <summary>
    ''' テンプレートファイル一時ファイルにコピー
    ''' </summary>
    ''' <param name="templateFileName">テンプレートファイル名</param>
    ''' <param name="tempFilePath">一時ファイルパス</param>
    Protected Sub CopyTemplateFile(ByVal templateFileName As String, ByVal tempFilePath As String)
        ' The template name is resolved against the startup folder, and an existing target is
        ' overwritten. The read-only attribute is then cleared so CreateFile, the Excel save and a
        ' later overwrite can write to the file.
        System.IO.File.Copy(System.IO.Path.Combine(Application.StartupPath, templateFileName), tempFilePath, True)
        Dim fa As IO.FileAttributes = System.IO.File.GetAttributes(tempFilePath)
        '読み取り専用解除
        fa = fa And (Not IO.FileAttributes.ReadOnly)
        System.IO.File.SetAttributes(tempFilePath, fa)
    End Sub
    ''' <summary>
    ''' キャンセルボタンのアクション
    ''' </summary>
    Private Sub _closeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _closeButton.Click
        ' Closing only dismisses the dialog; files already exported stay where they were written.
        Me.Close()

    End Sub

End Class
End Namespace

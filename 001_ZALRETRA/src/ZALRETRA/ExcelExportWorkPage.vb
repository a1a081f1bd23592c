' Lets the user tick report documents in a tree and writes each ticked one as an Excel file into a
' chosen folder. LoadData rebuilds the tree from the current document, tagging each node with a
' print document object bound to the shared _printDocuments collection, and it runs at
' construction and on every focus gain. Ticking a node cascades to its descendants and refreshes
' the export button and the version warning label. Export refills the shared collection with the
' ticked documents, then for each one copies its template to a temporary file, fills it, copies
' the result to the destination and deletes the temporary file, reporting success if at least one
' document was written.
Option Compare Text

Namespace ZALRETRA
Public Class ExcelExportWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Re-entrancy guard: true while _itemTree_AfterCheck sets descendants' Checked, so the
    ''' AfterCheck events raised by those assignments do nothing.
    ''' </summary>
    Private _checkEventCancel As Boolean = False
    ''' <summary>
    ''' Replaced on each LoadData, and every tagged print document is constructed with it; export
    ''' clears it and refills it with only the ticked documents before writing.
    ''' </summary>
    Private _printDocuments As Belsara.PrintDocumentObjects.PrintDocumentCollection = Nothing

#Region "コンストラクタ"
    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Order matters: the base constructor runs first, then design and tab settings, then LoadData
    ''' fills the tree; the warning label is hidden here because LoadData does not refresh it and
    ''' nothing is ticked yet.
    ''' </summary>
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)
        Me.InitializeComponent()
        Me.InitializeControlDesignSettings(Me)
        Me.InitializeTabIndex(Me)

        'データの読み込み
        Me.LoadData()

        Me._excelVer12WarningLabel.Visible = False
    End Sub
#End Region

    '▼▼▼★コントロールの初期化および設定のたびに呼び出す
    Protected Sub LoadData()

        ' Without a document the tree and folder box are left untouched, but the button state is
        ' still refreshed below.
        If Not Me._document Is Nothing Then
            Me._printDocuments = New Belsara.PrintDocumentObjects.PrintDocumentCollection(Me._document)
            Dim printDocument As Belsara.PrintDocumentObjects.PrintDocumentBase = Nothing

            '==========================================
            '採用帳票一覧設定
            Me._itemTree.Nodes.Clear()
            Dim treeNode As TreeNode = Me._itemTree.Nodes.Add("全ての帳票")
            treeNode.ExpandAll()

            Dim node1 As TreeNode = treeNode.Nodes.Add("施工状況報告書")
            printDocument = New Belsara.PrintDocumentObjects.PrintDocumentOfConstructionReport(Me._printDocuments)
            node1.Tag = printDocument

            '混構造の場合　施工状況報告書混構造を出力
            If Me._document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.一部).Length > 0 Then
                Dim node1_2 As TreeNode = treeNode.Nodes.Add("施工状況報告書(混構造)")
                printDocument = New Belsara.PrintDocumentObjects.PrintDocumentOfConstructionReportSub(Me._printDocuments)
                node1_2.Tag = printDocument
            End If

            Dim node2 As TreeNode = treeNode.Nodes.Add("検査対象工程完了通知")
            printDocument = New Belsara.PrintDocumentObjects.PrintDocumentOfCompletionNotice(Me._printDocuments)
            node2.Tag = printDocument

            Dim node4 As TreeNode = treeNode.Nodes.Add("変更申告書")
            printDocument = New Belsara.PrintDocumentObjects.PrintDocumentOfChangeDeclaration(Me._printDocuments)
            node4.Tag = printDocument

            Dim node5 As TreeNode = treeNode.Nodes.Add("申請者等変更届")
            printDocument = New Belsara.PrintDocumentObjects.PrintDocumentOfApplicantsReport(Me._printDocuments)
            node5.Tag = printDocument

            ' Expanding again after the children exist; the earlier ExpandAll on the root ran
            ' while it had no children.
            Me._itemTree.ExpandAll()

            '出力先フォルダー
            If Me._document.FilePath.Length > 0 Then
                Me._exportFolderPathTextBox.Text = IO.Path.GetDirectoryName(Me._document.FilePath)
            Else
                Me._exportFolderPathTextBox.Text = Me._root.AppConfig.CurrentFolderPath
            End If

        End If

        'ボタン状況を更新
        Me.RefreshButtonEnabled()
    End Sub

    Private Sub RefreshButtonEnabled()

        Dim treeNodeList As New List(Of TreeNode)
        ZALRETRAConstants.GetAllTreeViewItems(Me._itemTree.Nodes, treeNodeList, True)

        Dim checkedExists As Boolean = False
        For Each node As TreeNode In treeNodeList
            If node.Checked AndAlso TypeOf node.Tag Is Belsara.PrintDocumentObjects.PrintDocumentBase Then
                checkedExists = True
                Exit For
            End If
        Next
        ' Export is possible only while at least one document node is checked.
        Me._exportButton.Enabled = checkedExists
    End Sub

    ''' <summary>
    ''' Shows the warning only while a construction report node, plain or mixed-structure, is
    ''' ticked; other documents never show it.
    ''' </summary>
    Private Sub RefreshExcelVerWarningVisible()

        Dim treeNodeList As New List(Of TreeNode)
        ZALRETRAConstants.GetAllTreeViewItems(Me._itemTree.Nodes, treeNodeList, True)

        Dim sheetOut As Boolean = False
        For Each node As TreeNode In treeNodeList
            If TypeOf node.Tag Is Belsara.PrintDocumentObjects.PrintDocumentOfConstructionReport OrElse TypeOf node.Tag Is Belsara.PrintDocumentObjects.PrintDocumentOfConstructionReportSub Then
                If node.Checked Then
                    sheetOut = True
                    Exit For
                End If
            End If
        Next
        Me._excelVer12WarningLabel.Visible = sheetOut
    End Sub

    Private Sub _exportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _exportButton.Click

        ' A missing folder stops the export before anything is collected or written.
        If My.Computer.FileSystem.DirectoryExists(Me._exportFolderPathTextBox.Text) = False Then
            MessageBox.Show(Me._exportFolderPathTextBox.Text & vbCrLf & vbCrLf & "出力フォルダに無効なフォルダーが指定されています。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'ItemTree から PrintDocumentを抽出
        '--------------------------------------------------------------
        Dim treeNodeList As New List(Of TreeNode)
        ZALRETRAConstants.GetAllTreeViewItems(Me._itemTree.Nodes, treeNodeList, True)
        ' Nodes are added in the order the traversal returns them, which sets the order files are
        ' written and prompted for.
        Me._printDocuments.Clear()
        For Each node As TreeNode In treeNodeList
            If node.Checked AndAlso Not node.Tag Is Nothing AndAlso TypeOf (node.Tag) Is Belsara.PrintDocumentObjects.PrintDocumentBase Then
                Me._printDocuments.Add(DirectCast(node.Tag, Belsara.PrintDocumentObjects.PrintDocumentBase))
            End If
        Next

        '選択されたExcelファイルを出力する
        '-----------------------------------------------------------
        Try
            'Excelに書き込む
            Dim pageNum As New Belsara.PrintDocumentObjects.PrintSheetBase.PageNumber

            '存在するかどうか。
            Dim existList As New List(Of Boolean)
            Dim allRet As Boolean = False

            '書き込み 終了ファイルパス(最後の１ファイル)
            Dim excelFileName As String = ""

            'EXCEL書き込みループ
            For Each docment As Belsara.PrintDocumentObjects.PrintDocumentBase In Me._printDocuments
                '上書きチェック(ファイル存在チェック)
                Dim subjectName As String = Belsara.Utilitys.TextTools.GetValidateFileName(Me._document.Properties.SubjectName)
                ' Name is folder, document text, underscore, sanitised subject name and the
                ' template's extension; e.g. text X, subject Y, template t.xlsx gives
                ' folder\X_Y.xlsx, and the mixed-structure case gives folder\X(混構造)_Y.xlsx.
                Dim excelFilePath As String = IO.Path.Combine(Me._exportFolderPathTextBox.Text, docment.Text & "_" & subjectName & IO.Path.GetExtension(docment.TemplateFileName))
                If TypeOf (docment) Is Belsara.PrintDocumentObjects.PrintDocumentOfConstructionReportSub Then
                    excelFilePath = IO.Path.Combine(Me._exportFolderPathTextBox.Text, docment.Text & "(混構造)_" & subjectName & IO.Path.GetExtension(docment.TemplateFileName))
                End If
                ' Holds the last document's path even if writing it failed. Its folder is opened
                ' later.
                excelFileName = excelFilePath
                ' Default button is No. Yes overwrites, No asks for another name, and Cancel or
                ' dismissing the save dialog ends the whole export, leaving files already written
                ' in place; the Finally block still runs on these exits.
                If IO.File.Exists(excelFilePath) = True Then
                    Dim result As DialogResult = MessageBox.Show(excelFilePath & vbCrLf & vbCrLf & "は既に存在しています。" & vbCrLf & "上書きしますか?", Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                    Select Case result
                        Case System.Windows.Forms.DialogResult.Yes
                            '続行
                        Case System.Windows.Forms.DialogResult.No
                            '別名でEXCEL保存
                            Dim sfd As New SaveFileDialog
                            sfd.FileName = ""
                            sfd.InitialDirectory = IO.Path.GetDirectoryName(excelFilePath)
                            sfd.OverwritePrompt = True
                            sfd.Filter = "Excelブック(*.xlsx)|*.xlsx"
                            sfd.FilterIndex = 0
                            sfd.DefaultExt = "xlsx"

                            If sfd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                                excelFilePath = sfd.FileName
                                excelFileName = excelFilePath
                            Else
                                MessageBox.Show("中断しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        Case System.Windows.Forms.DialogResult.Cancel
                            'キャンセル
                            MessageBox.Show("中断しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                    End Select
                End If
                ' The temporary file is registered with the root's temporary file collection and
                ' removed from it after this document is processed.
                Dim tempFile As Belsara.BaseCollections.TemporaryFile = Me._root.TemporaryFiles.AddFile()
                Dim ret As Boolean = True
                Dim templateFileName As String = ""
                ' Redirects the template lookup into a subfolder, e.g. Templates plus separator
                ' plus a.xlsx becomes Templates\施工状況報告書\a.xlsx.
                templateFileName = Replace(docment.TemplateFilePath, "Templates" & IO.Path.DirectorySeparatorChar, "Templates\施工状況報告書\")
                'テンプレートファイルを一時フォルダに移す
                Try
                    ' A copy failure is shown and marks only this document as failed; the loop
                    ' goes on to the next one.
                    Me.CopyTemplateFile(templateFileName, tempFile.FullPath)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ret = False
                End Try
                If ret = True Then
                    'Excel生成
                    System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
                    ' The template copy is filled in place; a False result skips the final copy
                    ' without any message here.
                    ret = docment.CreateFile(tempFile.FullPath, Nothing, True, Nothing)
                    System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

                    If ret = True Then
                        Try
                            ' CopyTemplateFile combines its first argument with the startup path,
                            ' but Path.Combine returns a rooted second argument unchanged, so a
                            ' rooted temporary path makes this a plain overwrite copy that also
                            ' clears read-only.
                            Me.CopyTemplateFile(tempFile.FullPath, excelFilePath)
                        Catch ex As Exception
                            ret = False
                            MessageBox.Show("帳票出力に失敗しました。" & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    End If
                End If
                ' One entry per processed document, in processing order.
                existList.Add(ret)

                '一時ファイルを削除する
                If Not tempFile Is Nothing Then
                    ' Deletion errors are swallowed so one locked temporary file does not stop the
                    ' remaining documents.
                    tempFile.OwnerCollection.Remove(tempFile)
                    If IO.File.Exists(tempFile.FullPath) Then
                        Try
                            IO.File.Delete(tempFile.FullPath)
                        Catch ex As Exception
                        End Try
                    End If
                    tempFile = Nothing
                End If
            Next

            ' Success is reported if any document succeeded; e.g. results False, True still show
            ' the completion message, and all False shows nothing.
            For Each ex As Boolean In existList
                If ex Then
                    allRet = True
                    Exit For
                End If
            Next
            If allRet Then
                MessageBox.Show("出力が完了しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                If Me._openOutputFolderCheckBox.Checked = True Then

                    ' Mono には Windows のシェル (GetObject("new:…") のウィンドウ一覧、EXPLORER.EXE /select) がないため、
                    ' 既に開いているかの検査とファイルの選択はせず、最後のファイルのフォルダを xdg-open で開く
                    System.Diagnostics.Process.Start("xdg-open", """" & IO.Path.GetDirectoryName(excelFileName) & """")

                End If
            End If

        Catch ex As Exception
            ' Rethrows with the original stack; the block exists so the Finally below always runs.
            Throw

        Finally

            'ガベージコレクター起動
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            System.GC.Collect()

        End Try

    End Sub

    ''' <summary>
    ''' The dialog starts at the current folder text and changes it only on OK.
    ''' </summary>
    Private Sub _exportFolderPathRefButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _exportFolderPathRefButton.Click
        Dim fb As New FolderBrowserDialog
        fb.Description = "建設評価申請書エクセルファイルを出力するフォルダを選択してください。"
        fb.ShowNewFolderButton = True
        fb.SelectedPath = Me._exportFolderPathTextBox.Text
        If fb.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me._exportFolderPathTextBox.Text = fb.SelectedPath
        End If
        fb.Dispose()
    End Sub

    ''' <summary>
    ''' A node's new check state is copied to all its descendants, then the button and warning are
    ''' refreshed once, by the outer event only.
    ''' </summary>
    Private Sub _itemTree_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles _itemTree.AfterCheck

        If Me._checkEventCancel = False Then

            '全てのノードtreeNodeListを取得する。
            If e.Node.Nodes.Count > 0 Then
                Dim treeNodeList As New List(Of TreeNode)
                ZALRETRAConstants.GetAllTreeViewItems(e.Node.Nodes, treeNodeList, False)

                ' The guard is reset in Finally so a failure while setting a child cannot leave
                ' later check events permanently ignored.
                Try
                    Me._checkEventCancel = True
                    For Each itemnode As TreeNode In treeNodeList
                        itemnode.Checked = e.Node.Checked
                    Next
                Finally
                    Me._checkEventCancel = False
                End Try

            End If

            'ボタン状況を更新
            Me.RefreshButtonEnabled()

            '警告ラベル
            Me.RefreshExcelVerWarningVisible()

        End If

    End Sub

#Region "テンプレートファイル"

    '本来は汎用部品にすべきだが、方法がないため。
    Protected Sub CopyTemplateFile(ByVal templateFileName As String, ByVal tempFilePath As String)

        ' Relative template names resolve against the application's startup folder; the copy
        ' overwrites, and the read-only bit is then cleared so the copy can be written even if the
        ' source was read-only.
        IO.File.Copy(IO.Path.Combine(Application.StartupPath, templateFileName), tempFilePath, True)

        'attributesを取得する
        Dim attributes As IO.FileAttributes = IO.File.GetAttributes(tempFilePath)

        'ReadOnly属性を削除する
        attributes = attributes And Not IO.FileAttributes.ReadOnly

        '属性を設定する
        IO.File.SetAttributes(tempFilePath, attributes)
    End Sub
#End Region

    ''' <summary>
    ''' Every focus gain rebuilds the tree and resets the folder box to its default, replacing the
    ''' shared collection and dropping ticks.
    ''' </summary>
    Private Sub ExcelExportWorkPage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        'ユーザ情報が更新されていた場合に申請者情報を再取込する
        Me.LoadData()

    End Sub
End Class
End Namespace

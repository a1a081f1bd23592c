' Builds a work page where the user picks form pages in a tree and writes the checked ones into
' one PDF file. RefreshPage drives setup in a fixed order: it fills the export folder, rebuilds
' the tree for the current operation mode, application style and radio choice, checks the
' application date, and then sets the output button state. Each page node's Tag holds a
' TemplatePageInfo, which belongs to a TemplateWorkPageInfo kept in _templateInformations until
' Cleanup disposes it. Output walks the checked page nodes in tree order. For each page it syncs
' document data into template dictionaries and feeds the page's layouts and header/footer to
' ExcelToWPF.OutputPDF, and afterwards it rebuilds the whole page.
Option Compare Text

Imports ZALRETRA.DocumentObjects
Imports Belsara.FixedDataObjects

Namespace ZALRETRA
''' <summary>
''' The tree contents, the radio buttons and the suggested file name all read the same document
''' properties and operation mode. A change to which forms are offered has to be kept in step across
''' InitializePDFTreeView, OutputPDFFile and rdoPDF_CheckedChanged.
''' </summary>
Public Class OutputPDFWorkPage
    Inherits WorkPageFormBase


    ''' <summary>
    ''' テンプレートシートのページ情報
    ''' </summary>
    Private _templateInformations As List(Of TemplateWorkPageInfo) = Nothing

    ''' <summary>
    ''' TreeViewのチェック時、親子関係のチェックを同期するためのフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private _checkEventCancel As Boolean = False

    ''' <summary>
    ''' The parameterless constructor leaves _templateInformations as Nothing, so
    ''' InitializePDFTreeView does no work on an instance created this way.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)
        InitializeComponent()

        ' Creating the list here is what lets InitializePDFTreeView run. The list lives as long as
        ' the page and is only emptied by Cleanup, never replaced.
        _templateInformations = New List(Of TemplateWorkPageInfo)
    End Sub
#Region " 初期化 / 後始末関連 "
    ''' <summary>
    ''' 帳票ページリスト、TreeViewのを消去します。
    ''' </summary>
    Private Sub Cleanup()
        ' Gathers nodes from the whole tree so that the TemplatePageInfo references held in their
        ' Tags are dropped before the nodes themselves are discarded.
        Dim lstnodes As New List(Of TreeNode)
        GetAllTreeViewItems(_pdfTreeView.Nodes, lstnodes, True)
        For Each tvi As TreeNode In lstnodes
            'メモリーリーク回避？
            If tvi.Tag IsNot Nothing AndAlso TypeOf tvi.Tag Is TemplatePageInfo Then
                tvi.Tag = Nothing
            End If
        Next
        ' The tree is emptied before the owned work page infos are disposed, and the Tags cleared
        ' above mean no remaining node refers to a disposed page.
        Me._pdfTreeView.Nodes.Clear()

        ' Always takes index 0, disposes it and removes it, so each entry is disposed once and the
        ' loop ends when the list is empty.
        While Me._templateInformations.Count > 0
            Dim wpInfo As TemplateWorkPageInfo = Me._templateInformations(0)
            wpInfo.Dispose()
            Me._templateInformations.Remove(wpInfo)
        End While
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the tree. It chooses the work page keys, builds a TemplateWorkPageInfo for each,
    ''' and adds one node per work page with one child per kept page. Cleanup releases the previous
    ''' tree first, so any checks the user made are lost on every rebuild.
    ''' </summary>
    Private Sub InitializePDFTreeView()
        If Not IsNothing(_templateInformations) Then

            Cleanup()

            '一部のみ選択項目がYESの場合は、設計内容説明書（混構造）も表示する
            Dim ichubuベース = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.一部)
            ' 長期のとき、行政用に変える
            Dim flgLng As Boolean = False
            ' flgAndLng can only be raised in the 設計評価 branch. flgLng can only be raised in the
            ' non-旧基準 long-term branch, and it also switches on the page title filter in the loop
            ' further down.
            Dim flgAndLng As Boolean = False
            ' The order of keys in this list becomes the order of work page nodes in the tree, and
            ' therefore the page order in the PDF.
            Dim pdfOutputWorkPageList As New List(Of WorkPageKeys)

            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価

                    ' 設計評価 always lists 申請書, 委任状 and 設計内容説明書. The 混構造 form is added only when the
                    ' 一部 value is non-empty.
                    pdfOutputWorkPageList.Add(WorkPageKeys.設計_申請書)
                    pdfOutputWorkPageList.Add(WorkPageKeys.設計_委任状)
                    pdfOutputWorkPageList.Add(WorkPageKeys.設計_設計内容説明書)
                    If ichubuベース.Length > 0 Then
                        pdfOutputWorkPageList.Add(WorkPageKeys.設計_設計内容説明書_混構造)
                    End If
                    Select Case _document.Properties.ApplicationDtStyle
                        ' 旧基準 is an empty case, so only the other styles can raise flgAndLng.
                        Case ApplicationDtStyle.旧基準
                        Case Else
                            ' 評価・長期一体
                            If _document.Properties.IsLongTermSelected Then
                                flgAndLng = True
                            End If
                    End Select
                Case MainWindow.OperationModeKeys.建設評価

                    ' 建設評価 lists just two forms and sets neither flag, so the radio group and the
                    ' note panel both stay hidden.
                    pdfOutputWorkPageList.Add(WorkPageKeys.建設_申請書)
                    pdfOutputWorkPageList.Add(WorkPageKeys.建設_委任状)

                Case MainWindow.OperationModeKeys.長期優良

                    Dim flg As Boolean = True

                    Select Case _document.Properties.ApplicationDtStyle
                        Case ApplicationDtStyle.旧基準

                            ' Long-term 旧基準 uses these five forms, plus the 混構造 form when 一部 is
                            ' non-empty. No radio choice applies here, and flgLng stays False.
                            pdfOutputWorkPageList.Add(WorkPageKeys.長期_技術的審査依頼書)
                            pdfOutputWorkPageList.Add(WorkPageKeys.長期_技術的審査委任状)
                            pdfOutputWorkPageList.Add(WorkPageKeys.長期_認定申請書)
                            pdfOutputWorkPageList.Add(WorkPageKeys.長期_認定申請委任状)
                            pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書)

                            If ichubuベース.Length > 0 Then
                                If flg Then
                                    pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_混構造)
                                End If
                            End If

                        Case Else
                            flgLng = True

                            ' Combined evaluation and long-term applications get only the
                            ' description forms on the FENLANIX side. Separate ones also get
                            ' 長期_確認申請書 and 長期_確認申請委任状.
                            If _root.ActiveDocument.Properties.IsAndLongTerm Then
                                ''評価・長期一体申請の場合に追加

                                Select Case True

                                    ' Select Case True takes the first checked radio. rdoFENLANIX
                                    ' starts checked, so the FENLANIX forms are the default.
                                    Case rdoFENLANIX.Checked
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_ERI用)
                                        If ichubuベース.Length > 0 Then
                                            If flg Then
                                                pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
                                            End If
                                        End If
                                    Case rdoGyosei.Checked
                                        ' With 行政用 selected, the three 行政用 forms replace the
                                        ' description forms, and no 混構造 form is added.
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_認定申請書_行政用)
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_認定申請委任状_行政用)
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_行政用)
                                        flg = False
                                End Select
                            Else
                                Select Case True

                                    Case rdoFENLANIX.Checked '評価・長期一体申請でない場合は確認申請のみ
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_確認申請書)
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_確認申請委任状)
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_ERI用)

                                        If ichubuベース.Length > 0 Then
                                            If flg Then
                                                pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
                                            End If
                                        End If
                                    Case rdoGyosei.Checked
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_認定申請書_行政用)
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_認定申請委任状_行政用)
                                        pdfOutputWorkPageList.Add(WorkPageKeys.長期_設計内容説明書_行政用)
                                        flg = False
                                End Select

                            End If
                    End Select
            End Select

            ' The FENLANIX/行政 choice is shown only for long-term applications whose style is not
            ' 旧基準. The note panel is shown only for 設計評価 with long term selected and a style other
            ' than 旧基準.
            GroupBox3.Visible = flgLng
            pnlAndLng.Visible = flgAndLng
            ' Single root node for every work page. Checking it checks every page through the
            ' AfterCheck handler.
            Dim pdfCustomerBaseNode = Me._pdfTreeView.Nodes.Add("全ての帳票")
            For Each wpk As WorkPageKeys In pdfOutputWorkPageList

                ' Page information is built for the PDF purpose. A work page that yields zero
                ' pages gets no node and is disposed straight away.
                Dim wpInfo As New TemplateWorkPageInfo(_document, wpk, TemplateWorkPageInfo.TemplateWorkPageInfoPurposeKeys.PDF)
                If wpInfo.Pages.Count > 0 Then

                    Dim pageNumber As Integer = 0
                    ' The node text is the display note for this key. OutputPDFFile appends it to
                    ' the suggested file name when all checked pages share this parent.
                    Dim wpNode = pdfCustomerBaseNode.Nodes.Add(FixedDatas.DisplayItemTypes(wpk).Note)

                    Dim childPages As New List(Of TemplatePageInfo)
                    For Each pi As TemplatePageInfo In wpInfo.Pages

                        '申請書の申請日を様式によって判断する
                        Select Case _document.Properties.ApplicationDtStyle

                            ' flgLng is only set for non-旧基準 styles, so in this branch the title
                            ' filter never drops a page, and every page is numbered and added.
                            Case ApplicationDtStyle.旧基準

                                Dim flg As Boolean = True
                                If flgLng Then
                                    Select Case wpInfo.Key
                                        Case WorkPageKeys.長期_設計内容説明書_ERI用, WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                                            Select Case True
                                                Case rdoFENLANIX.Checked
                                                    If pi.PageTitle = "その他" Then
                                                        flg = False
                                                    End If
                                                Case rdoGyosei.Checked
                                                    If pi.PageTitle <> "その他" Then
                                                        flg = False
                                                    End If
                                            End Select
                                    End Select

                                End If
                                If flg Then

                                    ' Page numbers count only kept pages, starting at 1 within
                                    ' this work page. The Tag links the node back to the page for
                                    ' output.
                                    Dim pageNode = wpNode.Nodes.Add(pi.PageTitle)
                                    pageNumber += 1
                                    pi.PageNumber = pageNumber
                                    pi.ParentWorkPageKey = wpInfo.Key
                                    pageNode.Tag = pi

                                    childPages.Add(pi)
                                End If

                            Case Else

                                Dim flg As Boolean = True

                                ' With the FENLANIX/行政 choice shown, the FENLANIX description
                                ' forms are filtered by page title. ERI用 drops the page titled
                                ' "その他", and 行政用 keeps only that page. Under Option Compare Text
                                ' these titles compare as text, not as binary.
                                If flgLng Then
                                    Select Case wpInfo.Key
                                        Case WorkPageKeys.長期_設計内容説明書_ERI用, WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                                            Select Case True
                                                ' Example: a description form with pages titled A, B
                                                ' and その他 gives nodes A and B, numbered 1 and 2,
                                                ' when rdoFENLANIX is checked.
                                                Case rdoFENLANIX.Checked
                                                    If pi.PageTitle = "その他" Then
                                                        flg = False
                                                    End If
                                                Case rdoGyosei.Checked
                                                    If pi.PageTitle <> "その他" Then
                                                        flg = False
                                                    End If
                                            End Select
                                    End Select

                                End If
                                If flg Then

                                    Dim pageNode = wpNode.Nodes.Add(pi.PageTitle)
                                    pageNumber += 1
                                    pi.PageNumber = pageNumber
                                    pi.ParentWorkPageKey = wpInfo.Key
                                    pageNode.Tag = pi

                                    childPages.Add(pi)
                                End If
                        End Select
                    Next
                    ' The total is known only after the loop, so MaxPageNumber is set in a second
                    ' pass. Every kept page of this work page shares the same total.
                    For Each pi As TemplatePageInfo In childPages
                        pi.MaxPageNumber = pageNumber
                    Next
                    wpNode.Expand()
                    ' Kept infos are owned by _templateInformations and disposed by Cleanup. The
                    ' page nodes' Tags point into them.
                    _templateInformations.Add(wpInfo)
                Else
                    wpInfo.Dispose()
                End If
            Next
            pdfCustomerBaseNode.Expand()

            ' Control.Visible reads False while any parent is hidden, so when the tree is built
            ' off screen this resets the choice to rdoFENLANIX.
            If flgLng AndAlso Not GroupBox3.Visible Then
                rdoFENLANIX.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' 申請日の入力チェック (2022/1/5)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub chkShinseiInputChk()

        ' Clears the label first so that a message from an earlier refresh does not stay once the
        ' current date passes.
        Me.lblMessage.Text = ""

        ' Only 設計評価 and 長期優良 are checked. 建設評価 and any other mode leave the label empty.
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価

                Dim str_design_date As String = _root.ActiveDocument.Properties.ApplyDateDesign
                Dim confirm_date As DateTime

                ' A date that does not parse counts as not entered. A parsed date earlier than the
                ' base-year literal gets the same message.
                If (DateTime.TryParse(str_design_date, confirm_date) = True) Then
                    If (DateTime.Parse(str_design_date) < CDate("2000/01/01")) Then
                        Me.lblMessage.Text = "※申請書の申請日が未記入となっています。"
                        lblMessage.ForeColor = System.Drawing.Color.Red
                        ' This Exit Select leaves the outer mode Select, so the style cut-off
                        ' checks are skipped once the blank message is set.
                        Exit Select
                    End If
                    ' Each style has its own cut-off literal. 旧基準 warns on dates after its
                    ' cut-off, while 新基準1 and the later styles warn on dates before theirs.
                    Select Case _document.Properties.ApplicationDtStyle
                        Case DocumentObjects.ApplicationDtStyle.旧基準
                            If (DateTime.Parse(str_design_date) > CDate("2022/02/19")) Then
                                Me.lblMessage.Text = "※申請書の申請日をご確認ください。"
                                lblMessage.ForeColor = System.Drawing.Color.Red
                                ' Inside the style Select, Exit Select only leaves that inner
                                ' Select. Nothing follows it, so the result is the same.
                                Exit Select
                            End If
                        Case DocumentObjects.ApplicationDtStyle.新基準1
                            If (DateTime.Parse(str_design_date) < CDate("2022/02/20")) Then
                                Me.lblMessage.Text = "※申請書の申請日をご確認ください。"
                                lblMessage.ForeColor = System.Drawing.Color.Red
                                Exit Select
                            End If
                        Case Else
                            If (DateTime.Parse(str_design_date) < CDate("2022/04/01")) Then
                                Me.lblMessage.Text = "※申請書の申請日をご確認ください。"
                                lblMessage.ForeColor = System.Drawing.Color.Red
                                Exit Select
                            End If
                    End Select

                Else
                    Me.lblMessage.Text = "※申請書の申請日が未記入となっています。"
                    lblMessage.ForeColor = System.Drawing.Color.Red

                End If

            Case MainWindow.OperationModeKeys.長期優良

                '長期一体かどうか
                If _root.ActiveDocument.Properties.IsAndLongTerm = False Then
                    '########申請書の申請日が空欄いて入力すること###########
                    Select Case _document.Properties.ApplicationDtStyle

                        ' The long-term check runs only when the application is not 評価・長期一体 and
                        ' the style is not 旧基準. Every other case leaves the label empty.
                        Case DocumentObjects.ApplicationDtStyle.旧基準

                        Case Else
                            Dim str_nt_date As String = _root.ActiveDocument.Properties.ApplyDateLongTerm
                            Dim confirm_date As DateTime

                            If (DateTime.TryParse(str_nt_date, confirm_date) = True) Then
                                If (DateTime.Parse(str_nt_date) < CDate("2000/01/01")) Then
                                    Me.lblMessage.Text = "※申請書の申請日が未記入となっています。"
                                    Me.lblMessage.ForeColor = System.Drawing.Color.Red
                                    ' Leaves the style Select and skips the cut-off comparison
                                    ' once the blank message is set.
                                    Exit Select
                                End If
                                If _document.Properties.ApplicationDtStyle = ApplicationDtStyle.旧基準 Then

                                    If (DateTime.Parse(str_nt_date) > CDate("2022/02/19")) Then
                                        Me.lblMessage.Text = "※申請書の申請日をご確認ください。"
                                    End If
                                Else
                                    If (DateTime.Parse(str_nt_date) < CDate("2022/02/20")) Then
                                        Me.lblMessage.Text = "※申請書の申請日をご確認ください。"
                                    End If

                                End If
                                ' Red is set whenever the date parsed, whether or not a message
                                ' was written above.
                                Me.lblMessage.ForeColor = System.Drawing.Color.Red
                            Else
                                Me.lblMessage.Text = "※申請書の申請日が未記入となっています。"
                                Me.lblMessage.ForeColor = System.Drawing.Color.Red

                            End If
                    End Select
                End If

            Case Else
        End Select

    End Sub

#Region " Controls Events "

    Private Sub _exportFolderPathRefButton_Click(sender As System.Object, e As System.EventArgs) Handles _exportFolderPathRefButton.Click

        ' The dialog starts at the path currently in the text box, and only OK copies the chosen
        ' folder back.
        Dim fDialog = New System.Windows.Forms.FolderBrowserDialog
        fDialog.Description = "PDFファイルを出力するフォルダを選択してください。"
        fDialog.ShowNewFolderButton = True
        fDialog.SelectedPath = _exportFolderPathTextBox.Text

        If fDialog.ShowDialog = DialogResult.OK Then
            _exportFolderPathTextBox.Text = fDialog.SelectedPath
        End If

        fDialog.Dispose()
    End Sub

#End Region

#Region " Methods "

    ''' <inheritdoc />
    Public Overrides Sub RefreshPage()
        MyBase.RefreshPage()

        ' The export folder is the saved document's directory. If the document has no file path
        ' yet (empty string), the default save path is used instead.
        Dim filePath As String = _root.ActiveDocument.FilePath
        If filePath.Length = 0 Then
            filePath = _root.ActiveDocument.GetDefaultSaveFilePath()
        End If
        _exportFolderPathTextBox.Text = System.IO.Path.GetDirectoryName(filePath)

        ' The tree must be rebuilt before RefreshEnabled reads the checked leaves. A fresh tree
        ' has no checks, so the output button starts disabled.
        InitializePDFTreeView()
        Call chkShinseiInputChk()
        RefreshEnabled()

        ' The return value is not used; the call only fills lbl_errmsg.
        Call chkValues()

    End Sub
    ''' <inheritdoc />
    Public Overrides Sub WorkPageClosing()
        MyBase.WorkPageClosing()
        ' Disposes the work page infos and clears the tree when the page closes.
        Cleanup()
    End Sub

#End Region

#Region " Control Events "

    Private Sub _pdfTreeView_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles _pdfTreeView.AfterCheck
        ' Setting Checked on a node raises AfterCheck again, so events raised while this handler
        ' is setting child checks are ignored.
        If Me._checkEventCancel Then Exit Sub

        ' Pushes a node's check state down to all of its descendants. A change on a child does not
        ' update its parent.
        If e.Node.Nodes.Count > 0 Then
            Dim lstnodes As New List(Of TreeNode)
            GetAllTreeViewItems(e.Node.Nodes, lstnodes, False)
            Try
                Me._checkEventCancel = True
                For Each tvn In lstnodes
                    tvn.Checked = e.Node.Checked
                Next
            Finally
                ' Finally resets the flag even if setting a check throws; otherwise every later
                ' check event would be ignored.
                Me._checkEventCancel = False
            End Try
        End If
        RefreshEnabled()
    End Sub

    ''' <summary>
    ''' Enables the output button when at least one leaf node (one with no children) is checked. It
    ''' scans the whole tree on each call.
    ''' </summary>
    Private Sub RefreshEnabled()
        Dim lstnodes As New List(Of TreeNode)
        GetAllTreeViewItems(Me._pdfTreeView.Nodes, lstnodes, False)
        Dim enabled As Boolean = False
        For Each tvn In lstnodes
            If tvn.Nodes.Count = 0 Then
                If tvn.Checked Then
                    enabled = True
                    Exit For
                End If
            End If
        Next
        _outputPDFButton.Enabled = enabled
    End Sub

    Private Sub _outputPDFButton_Click(sender As System.Object, e As System.EventArgs) Handles _outputPDFButton.Click
        If MessageBox.Show("チェックされている帳票のPDFファイルを作成します。" & _
                           vbCrLf & _
                           "よろしいですか?", _
                           Application.ProductName, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Information _
                           ) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Exceptions that escape OutputPDFFile, such as those from the save dialog or from
                ' building the name, are shown here as a warning.
                OutputPDFFile(Me._exportFolderPathTextBox.Text)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Builds a suggested file name from the selection and asks for a path. It then renders every
    ''' checked page into one PDF in tree order and rebuilds the page afterwards.
    ''' </summary>
    Private Sub OutputPDFFile(outputFolder As String)
        Dim lstnodes As New List(Of TreeNode)
        GetAllTreeViewItems(Me._pdfTreeView.Nodes, lstnodes, False)

        Dim saveFileDialog = New System.Windows.Forms.SaveFileDialog
        saveFileDialog.InitialDirectory = outputFolder
        saveFileDialog.Filter = "*.pdf|*.pdf|*.*|*.*"
        saveFileDialog.FilterIndex = 0

        ' The name starts with the subject name and a space. A mode label follows, switching to
        ' its 変更 form when the document is marked modified for that mode.
        Dim saveFileName As String = _root.ActiveDocument.Properties.SubjectName & " "

        Select Case _root.MainWindow.OperationMode
            Case TELLARA.MainWindow.OperationModeKeys.設計評価
                If Not _document.Properties.IsModifiedDesign Then
                    saveFileName &= "設計評価"
                Else
                    saveFileName &= "変更設計評価"
                End If
            Case TELLARA.MainWindow.OperationModeKeys.建設評価
                If Not _document.Properties.IsModifiedConstruction Then
                    saveFileName &= "建設評価"
                Else
                    saveFileName &= "変更建設評価"
                End If
            Case TELLARA.MainWindow.OperationModeKeys.長期優良
                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.旧基準
                        If Not _document.Properties.IsModifiedLontTerm Then
                            saveFileName &= "技術的審査"
                        Else
                            saveFileName &= "変更技術的審査"
                        End If
                    Case Else
                        If Not _document.Properties.IsModifiedLontTerm Then
                            saveFileName &= "長期確認"
                        Else
                            saveFileName &= "変更長期確認"
                        End If
                        ' Only non-旧基準 long-term names get the ERI用 or 行政用 suffix from the radio
                        ' choice.
                        Select Case True
                            Case rdoFENLANIX.Checked
                                saveFileName &= " ERI用"
                            Case rdoGyosei.Checked
                                saveFileName &= " 行政用"
                        End Select
                End Select
        End Select

        '全選択なのか、単一選択なのかをチェック
        Dim cntPageItems As Integer = 0
        Dim lastPage As TreeNode = Nothing
        Dim lastParentText As String = ""
        Dim checkParentText As Boolean = True
        ' Scans checked leaves: it counts them, keeps the last one, and clears checkParentText as
        ' soon as two leaves have different parent texts.
        For Each ptn In lstnodes
            If ptn.Checked AndAlso ptn.Nodes.Count = 0 Then

                If lastParentText.Length = 0 Then
                    lastParentText = ptn.Parent.Text
                Else
                    If ptn.Parent.Text <> lastParentText Then
                        checkParentText = False
                    End If
                End If

                cntPageItems += 1
                lastPage = ptn
            End If
        Next
        ' Example: subject A in unmodified 設計評価 with two checked pages under one work page node
        ' gives "A 設計評価 " plus that node's text. Pages under two different nodes give just "A
        ' 設計評価".
        If checkParentText Then
            saveFileName &= " " & lastParentText
        End If

        Dim pdfPageInfo As TemplatePageInfo
        ' With exactly one checked page, its title is appended as well, after the work page text.
        If cntPageItems = 1 AndAlso Not lastPage Is Nothing AndAlso Not lastPage.Tag Is Nothing AndAlso TypeOf lastPage.Tag Is TemplatePageInfo Then
            pdfPageInfo = DirectCast(lastPage.Tag, TemplatePageInfo)
            saveFileName &= " " & pdfPageInfo.PageTitle
        End If
        saveFileDialog.FileName = saveFileName

        ' Nothing is written unless the save dialog returns OK. The path the user finally chooses
        ' overrides the suggestion.
        If saveFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Dim pdfPages As New List(Of TemplatePageInfo)
            Dim maxRow As Integer = 0
            Dim topPages As New List(Of TemplatePageInfo)
            For Each ptn In lstnodes
                ' Only leaves carrying a TemplatePageInfo are collected, in tree order, and that
                ' order is the page order of the PDF.
                If ptn.Nodes.Count = 0 AndAlso ptn.Checked AndAlso TypeOf ptn.Tag Is TemplatePageInfo Then
                    Dim pageInfo As TemplatePageInfo = ptn.Tag
                    pdfPages.Add(pageInfo)

                    ' This maximum does not reach the output, because maxRow is recomputed from
                    ' each page's own rows before that page's first template layout.
                    If pageInfo.MaxRows > maxRow Then
                        '結合セルを含む場合に、セルのRow位置が後方にある場合があり、
                        'MaxRowより大きな値を取得する必要がある場合がある(対策)
                        maxRow = pageInfo.MaxRows
                    End If
                    If ptn.Parent IsNot Nothing AndAlso ptn Is ptn.Parent.FirstNode Then
                        topPages.Add(pageInfo)
                    End If
                End If
            Next
            ' One OutputPDF instance produces the whole file. StartOutputPDF, the page loop with
            ' NextPage between pages, and EndOutputPDF are called in that order, and Dispose runs
            ' in Finally.
            Dim outpdfex As New ExcelToWPF.OutputPDF(_root, 0)

            Dim staticPDFPath As String = saveFileDialog.FileName
            Try
                ' Syncs all data for the current mode into its template and points DataDictionary
                ' at it. Long-term output also gets the design dictionary as
                ' SecondaryDataDictionary.
                Select Case _root.MainWindow.OperationMode
                    Case MainWindow.OperationModeKeys.設計評価
                        _document.TemplateDesign.SyncDesignAll()
                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateDesign.DataDictionary
                    Case MainWindow.OperationModeKeys.建設評価
                        _document.TemplateConstruction.SyncConstructionAll()
                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateConstruction.DataDictionary
                    Case MainWindow.OperationModeKeys.長期優良
                        _document.TemplateLongTerm.SyncLongTermAll()
                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateLongTerm.DataDictionary
                        outpdfex.SecondaryDataDictionary = _root.ActiveDocument.TemplateDesign.DataDictionary
                End Select

                outpdfex.StartOutputPDF(staticPDFPath)


                For Each ptn In pdfPages
                    ' Before each page, the matching description form is re-synced. For long-term
                    ' 混構造 keys only SecondaryDataDictionary is reassigned, so DataDictionary keeps
                    ' whatever an earlier step set.
                    Select Case _root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            With ptn
                                Select Case .ParentWorkPageKey
                                    Case WorkPageKeys.設計_設計内容説明書
                                        _document.TemplateDesign.SyncDesign(WorkPageKeys.設計_設計内容説明書)
                                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateDesign.DataDictionary
                                    Case WorkPageKeys.設計_設計内容説明書_混構造
                                        _document.TemplateDesign.SyncDesign(WorkPageKeys.設計_設計内容説明書_混構造)
                                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateDesign.DataDictionary
                                End Select
                            End With
                        Case MainWindow.OperationModeKeys.長期優良
                            With ptn
                                Select Case .ParentWorkPageKey
                                    Case WorkPageKeys.長期_設計内容説明書
                                        _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_設計内容説明書)
                                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateLongTerm.DataDictionary
                                    Case WorkPageKeys.長期_設計内容説明書_混構造
                                        _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_混構造)
                                        outpdfex.SecondaryDataDictionary = _root.ActiveDocument.TemplateDesign.DataDictionary
                                    Case WorkPageKeys.長期_設計内容説明書_ERI用
                                        _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_ERI用)
                                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateLongTerm.DataDictionary
                                    Case WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                                        _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
                                        outpdfex.SecondaryDataDictionary = _root.ActiveDocument.TemplateDesign.DataDictionary
                                    Case WorkPageKeys.長期_設計内容説明書_行政用
                                        _document.TemplateLongTerm.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_行政用)
                                        outpdfex.DataDictionary = _root.ActiveDocument.TemplateLongTerm.DataDictionary
                                End Select
                            End With

                            ' WorkPageKey and PDFTitle are set only in 長期優良 mode; other modes
                            ' leave them unchanged.
                            outpdfex.WorkPageKey = ptn.ParentWorkPageKey
                            outpdfex.PDFTitle = ptn.PageTitle
                    End Select

                    'ヘッダー・フッター情報
                    Dim isSetInitial As Boolean = True
                    For Each ti As TemplateItem In ptn.TemplateItems
                        Select Case ti.Type
                            Case TemplateItem.ItemType.テンプレート
                                Dim currentLayout As ExcelElements.ExcelLayoutManager = ti.Layout
                                If isSetInitial Then
                                    'MaxRowの値が正常に取得できていないので、その場合は、
                                    'ワークシート上にRow最後尾のデータを取り出す
                                    maxRow = ptn.GetRows + 1
                                    ' Example: a GetRows of 45 gives 46, which is raised to the
                                    ' floor of 60; a GetRows of 72 gives 73, which is kept.
                                    If maxRow < 60 Then
                                        maxRow = 60
                                    End If
                                    outpdfex.SetInitialSettings(currentLayout, maxRow)
                                    isSetInitial = False
                                End If
                                outpdfex.AddLayout(currentLayout)
                            Case TemplateItem.ItemType.タイトル行
                                outpdfex.InsertTitleRow(ti.Text)
                        End Select
                    Next
                    Dim headerFooter As New ExcelToWPF.OutputPDF.HeaderFooterInfo
                    With headerFooter
                        .RightHeader = "Program Version: " & Application.ProductVersion
                        ' The footer shows this page's number over the kept-page total of its own
                        ' work page, such as "Page 2/3", not a count over the whole PDF.
                        .RightFooter = "Page " & ptn.PageNumber.ToString() & "/" &
                            ptn.MaxPageNumber.ToString()
                        .CenterFooter = _root.ActiveDocument.Properties.SubjectName
                        Dim lng_deadline_date As String = ""

                        ' 2019/04/24 ADD START
                        If (_root.MainWindow.OperationMode = TELLARA.MainWindow.OperationModeKeys.長期優良) Then
                            ' In 長期優良 mode the left footer uses the long-term receipt number,
                            ' otherwise the design receipt number. It is left unset when that
                            ' number is empty.
                            lng_deadline_date = _root.ActiveDocument.Properties.LongTermReceiptNumber
                        Else
                            lng_deadline_date = _root.ActiveDocument.Properties.DesignReceiptNumber
                        End If

                        If (lng_deadline_date.Length > 0) Then
                            .LeftFooter = lng_deadline_date
                        End If
                        ' 2019/04/24 ADD END

                    End With
                    outpdfex.WriteHeaderFooter(headerFooter)

                    ' Is compares references, so NextPage runs after every page except the last
                    ' object in the list.
                    If ptn IsNot pdfPages.Last Then
                        outpdfex.NextPage()
                    End If
                Next

                outpdfex.EndOutputPDF()
                ' If the open box is checked and the file exists, the file is opened. Otherwise a
                ' completion message is shown.
                If _openPDFCheckBox.Checked Then
                    If IO.File.Exists(staticPDFPath) Then
                        Try
                            System.Diagnostics.Process.Start("xdg-open", """" & staticPDFPath & """") ' Mono の Process.Start(文書) は開けないため xdg-open で開く
                        Catch ex As Exception
                            MessageBox.Show("'" & staticPDFPath & "' を開くことができませんでした。" & _
                                               Environment.NewLine & _
                                               Environment.NewLine & ex.Message, _
                                               Application.ProductName, _
                                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    End If
                Else
                    MessageBox.Show("PDFファイルの作成が正常に終了しました。",
                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                ' Output errors are shown here and are not passed on to the button handler.
                MessageBox.Show(ex.Message)
            Finally
                If Not outpdfex Is Nothing Then
                    outpdfex.Dispose()
                End If


                ' Runs after success and after failure alike. It rebuilds the tree, so all checks
                ' are cleared after each output attempt.
                Me.RefreshPage()

            End Try
        End If

        saveFileDialog.Dispose()
    End Sub

    Private Sub rdoPDF_CheckedChanged(sender As Object, e As EventArgs) Handles rdoFENLANIX.CheckedChanged, _
        rdoGyosei.CheckedChanged
        ' Both radios raise CheckedChanged on a switch. Acting only for the one becoming checked
        ' means the tree is rebuilt once.
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        If rdo.Checked Then
            ' For 旧基準 the radio choice does not change the form list or the page filter, so
            ' nothing is rebuilt.
            Select Case _document.Properties.ApplicationDtStyle
                Case ApplicationDtStyle.旧基準
                Case Else
                    InitializePDFTreeView()
                    RefreshEnabled()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' データベースで定義されている値の表示(2022/3/11)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkValues() As Boolean

        Dim chk As New clsValueCheck

        Dim sMsg As String = String.Empty     'エラーメッセージ
        ' ChkDataValues receives the root and sMsg. If sMsg holds a message afterwards it is
        ' shown; otherwise the label is cleared. The function always returns True.
        chk.ChkDataValues(_root, sMsg)

        If sMsg.Length > 0 Then
            lbl_errmsg.Text = sMsg
        Else
            lbl_errmsg.Text = String.Empty
        End If
        Return True
    End Function

#End Region

End Class
End Namespace

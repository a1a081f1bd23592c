' Builds the main window's page menu strip and controls which of its items are shown. The
' constructor first sizes and places the window from saved settings, creates the collections, and
' then builds the strip through InitializeToolStripButtons. That method clears and refills
' _workPagesToolStrip, records each item other than separators in _menuControls by its Name, and
' swaps each WorkPageKeys tag for that page's command. When a document is open, it restores that
' mode's last page. The MenuMode setter picks from _operationMode and the new mode which names in
' _menuControls stay visible and hides all others, so it relies on _menuControls being filled
' first.
Imports Belsara.FixedDataObjects

Namespace ZALRETRA
Partial Public Class MainWindow
    Inherits Form

    ''' <summary>
    ''' Layout values for generated items: _menuToolStripItemPaddingAll sets three sides of a
    ''' button's padding and all four sides of a label's padding.
    ''' </summary>
    Protected _menuToolStripItemHeight As Integer = 24
    Protected _menuToolStripItemWidth As Integer = 180
    Protected _menuToolStripItemWidth_Unit As Integer = 216
    Protected _menuToolStripItemPaddingAll As Integer = 3
    Protected _menuToolStripItemLargeMargin As Integer = 5
    ''' <summary>
    ''' Colours shared by the label-style items (CreateMenuLabel, CreateMenuParentButton) and the
    ''' indented buttons (CreateMenuButton).
    ''' </summary>
    Protected _menuToolStripLabelForeColor As Color = Color.White
    Protected _menuToolStripLabelBackColor As Color = Color.DimGray
    Protected _menuToolStripButtonBackColor As Color = Color.LightGray
    Protected _menuToolStripActiveButtonBackColor As Color = Color.DarkGray

    ''' <summary>
    ''' Strip background colours, one per operation mode; the constructor gives _freeContentsPanel
    ''' the construction colour.
    ''' </summary>
    Protected _workPageToolStripBackColor_Design As Color = Color.FromArgb(255, 180, 241, 244)
    Protected _workPageToolStripBackColor_Construction As Color = Color.FromArgb(255, 138, 218, 143)
    Protected _workPageToolStripBackColor_LongTerm As Color = Color.FromArgb(255, 255, 188, 141)

    ''' <summary>
    ''' Holds the saved window state so it can be applied later, while the constructor itself keeps
    ''' the form Normal.
    ''' </summary>
    Protected startWindowState As FormWindowState = FormWindowState.Normal
    Protected _closed As Boolean = False

    ''' <summary>
    ''' Read by the MenuMode setter to choose the set of items; a mode the setter does not list
    ''' (such as None) leaves only the six title items visible.
    ''' </summary>
    Protected _operationMode As OperationModeKeys = OperationModeKeys.None
    Protected _mainWindowState As MainWindowStateKeys = MainWindowStateKeys.None
    ''' <summary>
    ''' When True, the MenuMode setter switches visibility at once, without the per-item pauses and
    ''' repaints.
    ''' </summary>
    Protected _cancelMenuAnimation As Boolean = False

    Public Sub New(ByVal root As Root, ByVal commandLineFilePath As String)
        MyBase.New()

        ' プロジェクトのデザイナで必要です。
        InitializeComponent()

        ' The panel gets the construction colour here whatever the current operation mode is.
        _freeContentsPanel.BackColor = _workPageToolStripBackColor_Construction

        _mainToolStrip.RenderMode = ToolStripRenderMode.ManagerRenderMode
        _mainToolStrip.Renderer = New CustomizedRenderer(New CustomizedColorTable)

        _workPagesToolStrip.RenderMode = ToolStripRenderMode.ManagerRenderMode
        ' The page strip's renderer also takes the main strip's background colour, unlike the
        ' renderer of _mainToolStrip.
        _workPagesToolStrip.Renderer = New CustomizedRenderer(New CustomizedColorTable, ZALRETRAConstants.MainToolStripBackColor)
        Dim screenBounds As Rectangle = Screen.GetWorkingArea(Me)

        ' The form is held in Normal so the Size and Location below act on its normal bounds; the
        ' saved state is only stored in startWindowState.
        Me.WindowState = FormWindowState.Normal

        ' Sets the default size to three quarters of the working area, for example 1920x1040
        ' becomes 1440x780, before LoadFormSize gets the form.
        Me.Size = New Size(screenBounds.Width * 3 \ 4, screenBounds.Height * 3 \ 4)
        Me.Size = root.AppConfig.LoadFormSize(Me)

        ' Centres the default relative to the working area's size, not its origin: (1920-1440)\2 =
        ' 240 and (1040-780)\2 = 130. SetFormPosInScreen is then given the loaded position.
        Me.Location = New Point((screenBounds.Width - Me.Size.Width) \ 2, (screenBounds.Height - Me.Size.Height) \ 2)
        Me.Location = root.AppConfig.LoadFormLocation(Me)
        root.AppConfig.SetFormPosInScreen(Me)

        ' Maximized is the default passed in. A saved Minimized state is changed to Normal so the
        ' window does not start minimized.
        Me.startWindowState = root.AppConfig.LoadFormWindowState(Me, FormWindowState.Maximized)
        If Me.startWindowState = FormWindowState.Minimized Then
            Me.startWindowState = FormWindowState.Normal
        End If

        ' Every page starts as Home for each of the three modes. InitializeToolStripButtons
        ' restores a page only for None or a mode listed here, so 申請対象未選択 gets no restore.
        Me._lastSelectedWorkPageKeys = New Dictionary(Of OperationModeKeys, WorkPageKeys)
        Me._lastSelectedWorkPageKeys.Add(OperationModeKeys.設計評価, WorkPageKeys.Home)
        Me._lastSelectedWorkPageKeys.Add(OperationModeKeys.建設評価, WorkPageKeys.Home)
        Me._lastSelectedWorkPageKeys.Add(OperationModeKeys.長期優良, WorkPageKeys.Home)

        ' These fields, and _menuControls below, must be set before the three calls that follow;
        ' InitializeToolStripButtons uses _root.Commands and clears _menuControls.
        _root = root
        _commandLineFilePath = commandLineFilePath
        _documents = root.Documents
        AddHandler _documents.FileAccessHistryChanged, AddressOf documents_FileAccessHistryChanged
        _toolStripItems = CommandObjects.Command.GetToolStripItems(Me)
        _menuControls = New Dictionary(Of String, ToolStripItem)

        InitializeMenuAndToolButtons()
        RefreshDocumentFileAccessHistrys()
        InitializeToolStripButtons()

        '拡大縮小率の設定
        _scaleToolStripComboBox.Items.Clear()
        ' Adds 26 zoom steps (50, 60, … 300). When 100 is added it is the sixth item, so Count - 1
        ' selects index 5.
        For l As Integer = 50 To 300 Step 10
            _scaleToolStripComboBox.Items.Add(New ZoomItem(l))
            If l = 100 Then
                _scaleToolStripComboBox.SelectedIndex = _scaleToolStripComboBox.Items.Count - 1
            End If
        Next

        ' Darkens the system control colour by up to 20 per channel, stopping at 0; for example,
        ' 240,240,240 becomes 220,220,220.
        Dim c As Color = Color.FromArgb(255, Math.Max(0, SystemColors.Control.R - 20), Math.Max(0, SystemColors.Control.G - 20), Math.Max(0, SystemColors.Control.B - 20))
        _workPagesToolStrip.BackColor = c

        ' Runs last so the tool items reflect the strip and zoom list built above.
        RefreshToolStripItems()

    End Sub

    ''' <summary>
    ''' Backing field for MenuMode; it starts as None until a page is restored or chosen.
    ''' </summary>
    Protected _menuMode As MenuModeKeys = MenuModeKeys.None
    Public Property MenuMode As MenuModeKeys
        Get
            Return Me._menuMode
        End Get
        Set(ByVal value As MenuModeKeys)
            ' The field is stored first because the Select below reads _menuMode, not value.
            Me._menuMode = value

            ' Names of the items to leave visible; every other entry in _menuControls is hidden. A
            ' name here with no entry in _menuControls is ignored, because the loops below only
            ' walk _menuControls.
            Dim exitControlKeys As New List(Of String)

            exitControlKeys.Add(MenuToolStripKeys.ModeImage)
            exitControlKeys.Add(MenuToolStripKeys.DesignHomeTitle)
            exitControlKeys.Add(MenuToolStripKeys.DesignBasicTitle)
            exitControlKeys.Add(MenuToolStripKeys.DesignDetailTitle)
            exitControlKeys.Add(MenuToolStripKeys.ResultTitle)
            exitControlKeys.Add(MenuToolStripKeys.ModifyTitle)

            Select Case _operationMode
                ' With no application target chosen, Home keeps only ModeImage, DesignHomeTitle,
                ' ModifyTitle and DesignHome; the other menu modes keep just the six titles.
                Case OperationModeKeys.申請対象未選択
                    Select Case _menuMode
                        Case MenuModeKeys.Home
                            exitControlKeys.Add(MenuToolStripKeys.DesignHome)

                            exitControlKeys.Remove(MenuToolStripKeys.DesignBasicTitle)
                            exitControlKeys.Remove(MenuToolStripKeys.DesignDetailTitle)
                            exitControlKeys.Remove(MenuToolStripKeys.ResultTitle)
                    End Select
                Case OperationModeKeys.設計評価
                    Select Case _menuMode
                        Case MenuModeKeys.Home
                            exitControlKeys.Add(MenuToolStripKeys.DesignHome)

                        Case MenuModeKeys.Basic
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicSummary)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicBuilding)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicSelection)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicLoadConfirm)

                        Case MenuModeKeys.Detail
                            exitControlKeys.Add(MenuToolStripKeys.DesignDetailApplication)
                            ' The design attorney page is listed only once the attorney company
                            ' kana field has been entered.
                            If Me._root.ActiveDocument.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_会社名カナ) Then
                                exitControlKeys.Add(MenuToolStripKeys.DesignDetailAttorney)
                            End If
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicEvaluation)
                            exitControlKeys.Add(MenuToolStripKeys.DesignDetailEvaluation)
                            exitControlKeys.Add(MenuToolStripKeys.DesignDetailDesignContents)
                            ' The sub-contents page needs a secondary construction type that is
                            ' set and differs from the main type; equal types hide it.
                            If Me._root.ActiveDocument.Overview.GetSubConstructionType() <> DocumentObjects.ConstructionTypes.None Then
                                If Me._root.ActiveDocument.Overview.GetConstructionType() <> Me._root.ActiveDocument.Overview.GetSubConstructionType() Then
                                    exitControlKeys.Add(MenuToolStripKeys.DesignDetailDesignSubContents)
                                End If
                            End If

                        Case MenuModeKeys.Result
                            exitControlKeys.Add(MenuToolStripKeys.ResultOutputPDF)
                            exitControlKeys.Add(MenuToolStripKeys.ResultOutputXML)

                        Case MenuModeKeys.Modify
                            exitControlKeys.Add(MenuToolStripKeys.ModifyStart)
                    End Select
                Case OperationModeKeys.建設評価
                    Select Case _menuMode
                        Case MenuModeKeys.Home
                            exitControlKeys.Add(MenuToolStripKeys.DesignHome)

                        Case MenuModeKeys.Basic
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicSummary)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicBuilding)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicSelection)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicEvaluation)

                        Case MenuModeKeys.Detail
                            exitControlKeys.Add(MenuToolStripKeys.ConstructionDetailApplication)
                            ' Construction shows its attorney page when at least one 代理者 entry
                            ' exists.
                            If Me._root.ActiveDocument.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                                exitControlKeys.Add(MenuToolStripKeys.ConstructionDetailAttorney)
                            End If
                            exitControlKeys.Add(MenuToolStripKeys.ConstructionDetailEvaluation)

                        Case MenuModeKeys.Result
                            exitControlKeys.Add(MenuToolStripKeys.ResultOutputPDF)
                            exitControlKeys.Add(MenuToolStripKeys.ConstructionDetailOutputExcel)
                            exitControlKeys.Add(MenuToolStripKeys.ResultOutputXML)

                        Case MenuModeKeys.Modify
                            exitControlKeys.Add(MenuToolStripKeys.ModifyStart)
                    End Select
                Case OperationModeKeys.長期優良
                    Select Case _menuMode
                        Case MenuModeKeys.Home
                            exitControlKeys.Add(MenuToolStripKeys.DesignHome)

                        Case MenuModeKeys.Basic
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicSummary)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicBuilding)
                            exitControlKeys.Add(MenuToolStripKeys.DesignBasicLoadConfirm) '※長期優良は評価依頼が変わるため仮で追記

                        Case MenuModeKeys.Detail
                            '技術的審査
                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailExamineRequest)
                            ' Each of the four long-term attorney pages uses the same test, at
                            ' least one 代理者 entry, so they appear or disappear together.
                            If Me._root.ActiveDocument.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                                exitControlKeys.Add(MenuToolStripKeys.LongTermDetailExamineRequestAttorney)
                            End If

                            exitControlKeys.Add(MenuToolStripKeys.LongTermConfirmedApplication)
                            If Me._root.ActiveDocument.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                                exitControlKeys.Add(MenuToolStripKeys.LongTermConfirmedApplicationAttorney)
                            End If

                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailApplication)

                            If Me._root.ActiveDocument.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                                exitControlKeys.Add(MenuToolStripKeys.LongTermDetailApplcationAttorney)
                            End If

                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailEvaluation)
                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailDesignContents)

                            ' Unlike design mode, long-term shows its sub-contents pages whenever
                            ' a secondary type is set, even if it equals the main type.
                            If Me._root.ActiveDocument.Overview.GetSubConstructionType() <> DocumentObjects.ConstructionTypes.None Then
                                exitControlKeys.Add(MenuToolStripKeys.LongTermDetailDesignSubContents)
                            End If

                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailDesignContentsE)
                            If Me._root.ActiveDocument.Overview.GetSubConstructionType() <> DocumentObjects.ConstructionTypes.None Then
                                exitControlKeys.Add(MenuToolStripKeys.LongTermDetailDesignSubContentsE)
                            End If

                            '認定
                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailApplicationG)

                            If Me._root.ActiveDocument.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                                exitControlKeys.Add(MenuToolStripKeys.LongTermDetailApplcationAttorneyG)
                            End If

                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailEvaluationE)
                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailDesignContentsG)

                        Case MenuModeKeys.Result
                            exitControlKeys.Add(MenuToolStripKeys.ResultOutputPDF)
                            exitControlKeys.Add(MenuToolStripKeys.LongTermDetailDesignOutputExcel)
                            exitControlKeys.Add(MenuToolStripKeys.ResultOutputXML)

                        Case MenuModeKeys.Modify
                            exitControlKeys.Add(MenuToolStripKeys.ModifyStart)
                    End Select
            End Select

            ' The zoom label, zoom combo and PDF button show only in Detail, whatever the
            ' operation mode.
            _scaleToolStripLabel.Visible = value = MenuModeKeys.Detail

            _scaleToolStripComboBox.Visible = _scaleToolStripLabel.Visible

            _outputPDFToolStripButton.Visible = _scaleToolStripLabel.Visible

            If _cancelMenuAnimation Then
                For Each kvp As KeyValuePair(Of String, ToolStripItem) In _menuControls
                    _menuControls(kvp.Key).Visible = exitControlKeys.Contains(kvp.Key)
                Next
            Else
                ' The animated path hides items first and then shows them. Each pass pauses the UI
                ' thread and repaints the strip per item, 5 ms for each item not kept (even one
                ' already hidden) and 10 ms for each kept item; 10 hidden and 8 shown is at least
                ' 130 ms.
                For Each kvp As KeyValuePair(Of String, ToolStripItem) In _menuControls
                    If (Not exitControlKeys.Contains(kvp.Key)) Then
                        _menuControls(kvp.Key).Visible = False
                        Threading.Thread.Sleep(5)
                        _workPagesToolStrip.Refresh()
                    End If
                Next

                For Each kvp As KeyValuePair(Of String, ToolStripItem) In _menuControls
                    If exitControlKeys.Contains(kvp.Key) Then
                        _menuControls(kvp.Key).Visible = True
                        Threading.Thread.Sleep(10)
                        _workPagesToolStrip.Refresh()
                    End If
                Next
            End If

            ' Refreshes the tool items after every mode change, in both paths.
            RefreshToolStripItems()

            Return
        End Set
    End Property

    ''' <summary>
    ''' Named and labelled from the page key. The WorkPageKeys tag is later replaced by the page's
    ''' command, and a tag is what gets the item wired to ButtonClicked.
    ''' </summary>
    Protected Function CreateMenuButton(ByVal workPageKey As WorkPageKeys) As ToolStripButton
        Dim t As ToolStripButton = CreateMenuButton(MenuToolStripKeys.GetItem(workPageKey), FixedDatas.DisplayItemTypes(workPageKey).Text)
        t.Tag = workPageKey
        Return t
    End Function

    '-----button----
    Protected Function CreateMenuButton(ByVal controlName As String, ByVal controlText As String) As ToolStripButton
        ' A button with no Tag; InitializeToolStripButtons wires ButtonClicked only to tagged
        ' items, so callers must tag it or attach their own handler.
        Dim t As ToolStripButton = New ToolStripButton
        t.Text = controlText
        t.Name = controlName
        ' A left padding of 32 indents the button under its heading; the other sides use
        ' _menuToolStripItemPaddingAll (3).
        t.Padding = New Padding(CInt(32), _menuToolStripItemPaddingAll, _menuToolStripItemPaddingAll, _menuToolStripItemPaddingAll)
        ' Sets the top margin to 0 so stacked items sit flush, and keeps the default bottom
        ' margin.
        t.Margin = New Padding(10, 0, 2, t.Margin.Bottom)
        t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        t.BackColor = _menuToolStripButtonBackColor
        t.Checked = False
        Return t
    End Function

    '-----label----
    Protected Function CreateMenuParentButton(ByVal controlName As String, ByVal controlText As String) As ToolStripButton
        ' A heading-styled button that uses the label colours and has no Tag.
        Dim t As ToolStripButton = New ToolStripButton
        t.Text = controlText
        t.Name = controlName
        t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        t.BackColor = _menuToolStripLabelBackColor
        t.ForeColor = _menuToolStripLabelForeColor
        t.AutoSize = True
        t.Margin = New Padding(t.Margin.Left, 0, t.Margin.Right, t.Margin.Bottom)
        t.Padding = New Padding(_menuToolStripItemPaddingAll)
        Return t
    End Function

    '-----Label----
    Protected Function CreateMenuLabel(ByVal workPageKey As WorkPageKeys) As ToolStripLabel
        ' Same naming and tagging as the page-key CreateMenuButton, but creates a label-style
        ' item.
        Dim t As ToolStripLabel = CreateMenuLabel(MenuToolStripKeys.GetItem(workPageKey), FixedDatas.DisplayItemTypes(workPageKey).Text)
        t.Tag = workPageKey
        Return t
    End Function

    Protected Function CreateMenuLabel(ByVal controlName As String, ByVal controlText As String) As ToolStripLabel
        Dim t As ToolStripLabel = New ToolStripLabel
        t.Text = controlText
        t.Name = controlName
        t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        t.BackColor = _menuToolStripLabelBackColor
        t.ForeColor = _menuToolStripLabelForeColor
        t.AutoSize = True
        t.Margin = New Padding(t.Margin.Left, 0, t.Margin.Right, t.Margin.Bottom)
        t.Padding = New Padding(_menuToolStripItemPaddingAll)
        Return t
    End Function



    ''' <summary>
    ''' The separator is added straight to the strip. Separators are never put in _menuControls, so
    ''' MenuMode never hides them.
    ''' </summary>
    Protected Sub InsertSeparator()
        Dim s As ToolStripSeparator = New ToolStripSeparator
        s.Margin = New Padding(s.Margin.Left, 0, s.Margin.Right, 0)
        _workPagesToolStrip.Items.Add(s)
    End Sub

    Public Sub InitializeToolStripButtons()
        ' Paired with ResumeLayout(True) at the end, so the whole rebuild is laid out once.
        Me.SuspendLayout()

        ' Click handlers are detached from the old items before Clear; removing a handler that is
        ' not attached has no effect.
        For Each item As ToolStripItem In _workPagesToolStrip.Items
            If TypeOf item Is ToolStripButton AndAlso item.Tag Is Nothing Then
                RemoveHandler CType(item, ToolStripButton).Click, AddressOf ButtonClicked
            End If
            If TypeOf item Is ToolStripLabel AndAlso item.Tag Is Nothing Then
                RemoveHandler CType(item, ToolStripLabel).Click, AddressOf ButtonClicked
            End If
            RemoveHandler item.Click, AddressOf OnToolLabelClicked
        Next

        _workPagesToolStrip.Items.Clear()
        ' Cleared with the strip so that _menuControls holds only the rebuilt items.
        _menuControls.Clear()

        CreateToolStripButtons()

        For Each item As ToolStripItem In _workPagesToolStrip.Items
            If Not (TypeOf item Is ToolStripSeparator) Then
                ' Dictionary.Add throws on a duplicate key, so every item other than a separator
                ' must have a distinct Name.
                _menuControls.Add(item.Name, item)
                If TypeOf item.Tag Is WorkPageKeys Then
                    Dim workPageKey As WorkPageKeys = CType(item.Tag, WorkPageKeys)
                    Dim workPageCommand As CommandObjects.WorkPageCommand = _root.Commands.GetWorkPageCommandFromWorkPageKey(workPageKey)
                    If (Not workPageCommand Is Nothing) Then
                        ' The Tag becomes the command. If the lookup fails, the message is shown
                        ' and the WorkPageKeys value stays in Tag; since Tag is still set, the
                        ' item is wired to ButtonClicked below.
                        item.Tag = workPageCommand
                    Else
                        Dim headerText As String = workPageKey.ToString & vbTab & item.Name

                        MessageBox.Show(headerText & vbCrLf & "不正なWorkPageKey", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End If
        Next

        ' Only None or a mode with an entry in _lastSelectedWorkPageKeys restores a page. With
        ' None the page is Home; otherwise it is the last page chosen for that mode.
        ' コンストラクタから呼ばれた時点では文書がまだ開かれていない(文書は Shown で開く)ため、文書がある時だけ復元する
        If _root.ActiveDocument IsNot Nothing AndAlso (Me.OperationMode = OperationModeKeys.None OrElse Me._lastSelectedWorkPageKeys.ContainsKey(Me.OperationMode)) Then
            Dim workPageKey As WorkPageKeys = WorkPageKeys.None

            If OperationMode = OperationModeKeys.None Then
                workPageKey = WorkPageKeys.Home
            Else
                workPageKey = Me._lastSelectedWorkPageKeys(OperationMode)
            End If

            ' MenuMode is set before the page is activated. In Detail, its setter reads the active
            ' document's summary and overview.
            MenuMode = GetMenuMode(workPageKey)
            _root.ActiveDocument.WorkPages(workPageKey).Activate(True)
            RefreshButtonChecked(Nothing)

            ' Sets the default wording first; only the long-term-only case below changes it.
            Me.Label7.Text = "申請日が"

            Dim v As Boolean = _root.ActiveDocument.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用木造構造_壁量計算等)

            ' Label8 text is chosen per ApplicationDtStyle. A style not listed leaves the label's
            ' earlier text in place.
            Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    Me.Label8.Text = "2022年2月19日以前"
                Case DocumentObjects.ApplicationDtStyle.新基準1
                    Me.Label8.Text = "2022年2月20日以降"
                Case DocumentObjects.ApplicationDtStyle.新基準2
                    Me.Label8.Text = "2022年4月1日以降"
                Case DocumentObjects.ApplicationDtStyle.新基準3
                    Me.Label8.Text = "2022年10月1日以降"
                Case DocumentObjects.ApplicationDtStyle.新基準4
                    Me.Label8.Text = "2023年4月1日以降"
                Case DocumentObjects.ApplicationDtStyle.新基準5
                    Me.Label8.Text = "2025年12月1日以降"
                Case DocumentObjects.ApplicationDtStyle.新基準6
                    Me.Label8.Text = "2026年4月1日以降"
            End Select

            ' The wording changes only when long-term is selected and neither design nor
            ' construction is, and the style is 新基準1, 新基準2 or 新基準3.
            If _root.ActiveDocument.Properties.IsLongTermSelected Then
                If Not _root.ActiveDocument.Properties.IsDesignSelected Then
                    If Not _root.ActiveDocument.Properties.IsConstructionSelected Then
                        Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                                Me.Label7.Text = "認定申請予定日が"

                            Case DocumentObjects.ApplicationDtStyle.新基準3
                                Me.Label7.Text = "申請予定日が"
                        End Select
                    End If
                End If
            End If
        End If

        ' Wires ButtonClicked to every button or label whose Tag is set, which covers all page-key
        ' items, whether they hold a command or the unresolved key.
        For Each item As ToolStripItem In _workPagesToolStrip.Items
            If TypeOf item Is ToolStripButton Then
                If Not item.Tag Is Nothing Then
                    AddHandler CType(item, ToolStripButton).Click, AddressOf ButtonClicked
                End If
            ElseIf TypeOf item Is ToolStripLabel Then
                If Not item.Tag Is Nothing Then
                    AddHandler CType(item, ToolStripLabel).Click, AddressOf ButtonClicked
                End If
            End If
        Next

        Me.ResumeLayout(True)

    End Sub

    ''' <summary>
    ''' Returns the group whose menu items the MenuMode setter shows for the page; for example,
    ''' 申請物件概要 gives Basic.
    ''' </summary>
    Public Function GetMenuMode(ByVal workPageKey As WorkPageKeys) As MenuModeKeys
        Dim mode As MenuModeKeys = MenuModeKeys.Home

        Select Case workPageKey
            Case WorkPageKeys.申請物件概要, WorkPageKeys.申請者等の概要, WorkPageKeys.申請内容の選択等, WorkPageKeys.建築確認申請物件読込
                mode = MenuModeKeys.Basic

            Case WorkPageKeys.等級評価方法, WorkPageKeys.設計_申請書, WorkPageKeys.設計_委任状, WorkPageKeys.設計_設計内容説明書, WorkPageKeys.設計_設計内容説明書_混構造, WorkPageKeys.建設_申請書, WorkPageKeys.建設_委任状, WorkPageKeys.長期_技術的審査依頼書, WorkPageKeys.長期_技術的審査委任状, WorkPageKeys.長期_認定申請書, WorkPageKeys.長期_認定申請委任状, WorkPageKeys.長期_活用状況, WorkPageKeys.長期_設計内容説明書, WorkPageKeys.長期_設計内容説明書_混構造, WorkPageKeys.長期_設計内容説明書_ERI用, WorkPageKeys.長期_設計内容説明書_行政用, WorkPageKeys.長期_設計内容説明書_混構造_ERI用, WorkPageKeys.長期_活用状況_ERI用, WorkPageKeys.長期_認定申請書_行政用, WorkPageKeys.長期_認定申請委任状_行政用, WorkPageKeys.長期_確認申請書, WorkPageKeys.長期_確認申請委任状
                mode = MenuModeKeys.Detail

            Case WorkPageKeys.建設_エクセル出力, WorkPageKeys.設計_内容説明書_エクセル出力, WorkPageKeys.長期_内容説明書_エクセル出力
                mode = MenuModeKeys.Result

            ' The range takes in every key whose enum value lies between 変更_開始 and 変更_完了, so
            ' changing the order of WorkPageKeys changes which pages count as Modify.
            Case WorkPageKeys.変更_開始 To WorkPageKeys.変更_完了
                mode = MenuModeKeys.Modify

            ' Home, None and any page not listed fall back to Home.
            Case Else
                mode = MenuModeKeys.Home
        End Select

        Return mode
    End Function

    Private isOpenDocument As Boolean = False
End Class

End Namespace

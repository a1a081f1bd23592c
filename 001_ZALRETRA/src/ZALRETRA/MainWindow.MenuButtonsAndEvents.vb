' Builds the work-page tool strip for the current operation mode, and handles the main form's mode
' switching, window events and recent-file menu. Setting OperationMode raises
' OperationModeBeforeChange, whose handler can veto the switch when the active work page cannot be
' left. If the switch goes ahead, the current page is stored, the new mode is recorded, the tool
' strip is reinitialized, and OperationModeChanged swaps the document and non-document panels. In
' the strip, a group's parent button keeps its first child button in Tag, and RefreshButtonChecked
' uses either a clicked item or the active work page's key to decide which button is checked among
' its siblings. Form events cover opening a dropped file, confirming and validating on close,
' saving bounds after close, and opening a document when the form is first shown.
Imports System.Runtime.InteropServices
Imports ZALRETRA.Utility
Imports ZALRETRA.MainWindow
Imports ZALRETRA.CommandObjects
Imports ZALRETRA.ZALRETRAConstants
Imports ZALRETRA.DocumentObjects

Namespace ZALRETRA

    Partial Public Class MainWindow
        Inherits Form

#Region "メニューツールストリップコマンドボタン関連"

        ''' <summary>
        ''' ツールストリップにコマンド用のボタンを作成、追加する
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub CreateToolStripButtons()
            ' Builds the strip from left to right: a mode image label, the Home group, then
            ' mode-specific groups split by InsertSeparator, each led by a parent button from
            ' CreateMenuParentButton. Items appear in the order they are added, so moving an Add
            ' call moves the button on screen.
            Dim label As ToolStripLabel
            Dim button, menuParzentButton As ToolStripButton
            Select Case Me.OperationMode
                Case OperationModeKeys.設計評価, _
                        OperationModeKeys.建設評価, _
                        OperationModeKeys.長期優良
                    ' For the three evaluation modes, an ApplicationDtStyle outside 2 to 7 is
                    ' overwritten on the document itself with 旧基準 before anything below reads it.
                    ' For example, a stored 0 or 8 becomes 旧基準, while 5 is kept. For 長期優良, the
                    ' label image, the 詳細情報 pages, the output buttons and the 変更申請 button text all
                    ' branch on this value.
                    Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                        Case 2 To 7
                        Case Else
                            _root.ActiveDocument.Properties.ApplicationDtStyle = ApplicationDtStyle.旧基準
                    End Select
            End Select


            ' The label is created with empty text and later drawn with DisplayStyle Image, so
            ' only its background and overlay images show.
            label = Me.CreateMenuLabel(MenuToolStripKeys.ModeImage, "")
            label.BackColor = Color.Transparent        'Webと基本情報の状態のときだけ出ていた、黒背景のブレ対策

            ' BackgroundImage identifies the mode. Image is an overlay, set only when the
            ' document's modified flag for that mode is True. 物件未選択 falls through with no
            ' background image.
            Select Case Me.OperationMode
                Case OperationModeKeys.設計評価

                    label.BackgroundImage = My.Resources.設計住宅性能評価
                    If _root.ActiveDocument.Properties.IsModifiedDesign Then
                        label.Image = My.Resources.設計_変更_small
                    End If

                Case OperationModeKeys.建設評価
                    label.BackgroundImage = My.Resources.建設住宅性能評価
                    If _root.ActiveDocument.Properties.IsModifiedConstruction Then
                        label.Image = My.Resources.建設_変更_small
                    End If
                Case OperationModeKeys.長期優良
                    ' Only 旧基準 keeps the 長期優良技術的審査 image; every other style, after the
                    ' normalization above, shows LongNew.
                    Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                        Case ApplicationDtStyle.旧基準
                            label.BackgroundImage = My.Resources.長期優良技術的審査
                        Case Else
                            label.BackgroundImage = My.Resources.LongNew
                    End Select
                    If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                        label.Image = My.Resources.長期_変更_small
                    End If
                Case OperationModeKeys.申請対象未選択
                    label.BackgroundImage = My.Resources.申請対象未選択
            End Select

            ' Only when an overlay was set is it pinned to the top-left at its natural size
            ' instead of being scaled to the label.
            If label.Image IsNot Nothing Then
                label.ImageAlign = ContentAlignment.TopLeft
                label.ImageScaling = ToolStripItemImageScaling.None
            End If
            label.BackgroundImageLayout = ImageLayout.Stretch
            ' AutoSize is off, so the strip does not recompute the label's size from its image.
            label.AutoSize = False
            label.Padding = New Padding(3)
            label.DisplayStyle = ToolStripItemDisplayStyle.Image
            _workPagesToolStrip.Items.Add(label)
            '極力パディングを排除したいがイメージをクリアするため一度このメソッドをよばなければならない
            RefreshImageLabelSize()
            Me.InsertSeparator()

            '親メニューボタンの追加
            menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignHomeTitle, "ホーム")
            _workPagesToolStrip.Items.Add(menuParzentButton)
            ' The Home parent is always clickable; OnToolLabelClicked recognizes it by reference
            ' and switches MenuMode to Home.
            AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked
            '独自に作成したコマンドを使用するときは、そのコマンドのTagにボタンへの参照を保持しておき
            '実行時にそのTagに登録されているコマンドから、使用できるボタンを特定する
            button = Me.CreateMenuButton(WorkPageKeys.Home)
            _workPagesToolStrip.Items.Add(button)
            ' A parent button's Tag points at its group's first child button. ButtonClicked, given
            ' an item whose Tag is a ToolStripButton, acts on that child instead.
            menuParzentButton.Tag = button


            ' Modes other than 設計評価, 建設評価 and 長期優良 get no further groups, so 物件未選択 and 申請対象未選択
            ' show only the image label and Home.
            Select Case Me.OperationMode
                Case OperationModeKeys.設計評価

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    ' 基本情報
                    '-----------------------------------------------------------------------------------------------------------------
                    'DocumentAlterationの設定により使用可能なツールボタンを決定する
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignBasicTitle, "基本情報")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    ' Season is 設計評価 only while IsModifiedDesign is False. On a changed design,
                    ' the 基本情報 group is usable only if the alteration flag 設計_住戸に関する事項を変更 is set.
                    ' Otherwise the parent is disabled, gets no click handler, and neither of the
                    ' two pages below is added, so this parent's Tag is not assigned here.
                    If Season = Season.設計評価 OrElse _root.ActiveDocument.Alteration.GetBoolValue(DocumentAlterationKeys.設計_住戸に関する事項を変更) Then
                        AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked
                    Else
                        menuParzentButton.Enabled = False
                    End If

                    '申請者等の概要
                    If Season = Season.設計評価 OrElse _root.ActiveDocument.Alteration.GetBoolValue(DocumentAlterationKeys.設計_住戸に関する事項を変更) Then
                        button = Me.CreateMenuButton(WorkPageKeys.申請者等の概要)
                        _workPagesToolStrip.Items.Add(button)
                        menuParzentButton.Tag = button

                        '申請物件概要
                        button = Me.CreateMenuButton(WorkPageKeys.申請物件概要)
                        _workPagesToolStrip.Items.Add(button)
                    End If

                    '申請内容の選択等
                    If Season = Season.設計評価 Then
                        button = Me.CreateMenuButton(WorkPageKeys.申請内容の選択等)
                        _workPagesToolStrip.Items.Add(button)
                    End If

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    '詳細情報
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignDetailTitle, "詳細情報")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    '設計内容説明書
                    button = Me.CreateMenuButton(WorkPageKeys.設計_申請書)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button
                    '委任状
                    button = Me.CreateMenuButton(WorkPageKeys.設計_委任状)
                    _workPagesToolStrip.Items.Add(button)

                    '変更新築以外
                    If Season = Season.設計評価 OrElse _root.ActiveDocument.Alteration.GetBoolValue(DocumentAlterationKeys.設計_等級評価方法の変更) Then
                        button = Me.CreateMenuButton(WorkPageKeys.等級評価方法)
                        _workPagesToolStrip.Items.Add(button)
                    End If

                    '設計内容説明書
                    button = Me.CreateMenuButton(WorkPageKeys.設計_設計内容説明書)
                    _workPagesToolStrip.Items.Add(button)
                    button = Me.CreateMenuButton(WorkPageKeys.設計_設計内容説明書_混構造)
                    _workPagesToolStrip.Items.Add(button)

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    '結果出力
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.ResultTitle, "結果出力")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    '設計内容説明書
                    button = Me.CreateMenuButton(WorkPageKeys.PDF出力)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button
                    '申請用ファイル
                    button = Me.CreateMenuButton(WorkPageKeys.申請ファイル作成)
                    _workPagesToolStrip.Items.Add(button)

                    ' In 設計評価 mode, the 変更申請 group with 変更設計の開始 is offered only while the document
                    ' is not flagged IsModifiedConstruction. 建設評価 and 長期優良 always add their 変更申請
                    ' group.
                    If _root.ActiveDocument.Properties.IsModifiedConstruction = False Then
                        '-----------------------------------------------------------------------------------------------------------------
                        '変更新設計を開始する（新規→asとの変更は長期優良のみ）
                        menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.ModifyTitle, "変更申請")
                        _workPagesToolStrip.Items.Add(menuParzentButton)
                        AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked
                        button = Me.CreateMenuButton(WorkPageKeys.変更設計の開始)
                        _workPagesToolStrip.Items.Add(button)
                        menuParzentButton.Tag = button

                    End If

                ' 建設評価 adds its pages without any Season or alteration checks. Its 結果出力 group also
                ' places 建設_エクセル出力 between PDF出力 and 申請ファイル作成.
                Case OperationModeKeys.建設評価

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    ' 基本情報
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignBasicTitle, "基本情報")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    '申請者等の概要
                    button = Me.CreateMenuButton(WorkPageKeys.申請者等の概要)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button
                    '申請物件概要
                    button = Me.CreateMenuButton(WorkPageKeys.申請物件概要)
                    _workPagesToolStrip.Items.Add(button)
                    '申請内容の選択等
                    button = Me.CreateMenuButton(WorkPageKeys.申請内容の選択等)
                    _workPagesToolStrip.Items.Add(button)

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    '詳細情報
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignDetailTitle, "詳細情報")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    '設計内容説明書
                    button = Me.CreateMenuButton(WorkPageKeys.建設_申請書)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button
                    '委任状
                    button = Me.CreateMenuButton(WorkPageKeys.建設_委任状)
                    _workPagesToolStrip.Items.Add(button)

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    '結果出力
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.ResultTitle, "結果出力")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    'PDF出力
                    button = Me.CreateMenuButton(WorkPageKeys.PDF出力)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button
                    '検査結果エクセル出力
                    button = Me.CreateMenuButton(WorkPageKeys.建設_エクセル出力)
                    _workPagesToolStrip.Items.Add(button)

                    '申請用ファイル
                    button = Me.CreateMenuButton(WorkPageKeys.申請ファイル作成)
                    _workPagesToolStrip.Items.Add(button)

                    '-----------------------------------------------------------------------------------------------------------------
                    '変更新設計を開始する（新規→ao）
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.ModifyTitle, "変更申請")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked
                    button = Me.CreateMenuButton(WorkPageKeys.変更建設の開始)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button

                ' 長期優良 always includes 等級評価方法 in 基本情報. Its 詳細情報 pages depend on
                ' ApplicationDtStyle: 旧基準 uses one page set, and every other style uses the pages
                ' chosen by IsAndLongTerm below.
                Case OperationModeKeys.長期優良

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    ' 基本情報
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignBasicTitle, "基本情報")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    '申請者等の概要
                    button = Me.CreateMenuButton(WorkPageKeys.申請者等の概要)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button
                    '申請物件概要
                    button = Me.CreateMenuButton(WorkPageKeys.申請物件概要)
                    _workPagesToolStrip.Items.Add(button)
                    '申請内容の選択等
                    button = Me.CreateMenuButton(WorkPageKeys.申請内容の選択等)
                    _workPagesToolStrip.Items.Add(button)

                    button = Me.CreateMenuButton(WorkPageKeys.等級評価方法)
                    _workPagesToolStrip.Items.Add(button)

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    '詳細情報
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.DesignDetailTitle, "詳細情報")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                        Case ApplicationDtStyle.旧基準
                            '技術的審査依頼書
                            button = Me.CreateMenuButton(WorkPageKeys.長期_技術的審査依頼書)
                            _workPagesToolStrip.Items.Add(button)
                            menuParzentButton.Tag = button
                            '技術的審査委任状
                            button = Me.CreateMenuButton(WorkPageKeys.長期_技術的審査委任状)
                            _workPagesToolStrip.Items.Add(button)

                            '認定申請書
                            button = Me.CreateMenuButton(WorkPageKeys.長期_認定申請書)
                            _workPagesToolStrip.Items.Add(button)

                            '認定申請委任状
                            button = Me.CreateMenuButton(WorkPageKeys.長期_認定申請委任状)
                            _workPagesToolStrip.Items.Add(button)

                            '活用状況
                            button = Me.CreateMenuButton(WorkPageKeys.長期_活用状況)
                            _workPagesToolStrip.Items.Add(button)

                            '設計内容説明書
                            button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書)
                            _workPagesToolStrip.Items.Add(button)

                            button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_混構造)
                            _workPagesToolStrip.Items.Add(button)

                        Case Else

                            ' With the new standard, the 詳細情報 pages depend on IsAndLongTerm. When
                            ' it is True, the FENLANIX pages come first and the confirmation
                            ' application pages are left out. The first button added becomes the
                            ' parent's Tag.
                            If _root.ActiveDocument.Properties.IsAndLongTerm Then
                                '設計内容説明書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_ERI用)
                                _workPagesToolStrip.Items.Add(button)
                                menuParzentButton.Tag = button

                                button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
                                _workPagesToolStrip.Items.Add(button)

                                button = Me.CreateMenuButton(WorkPageKeys.長期_活用状況_ERI用)
                                _workPagesToolStrip.Items.Add(button)

                                '認定申請書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_認定申請書_行政用)
                                _workPagesToolStrip.Items.Add(button)
                                '認定申請委任状
                                button = Me.CreateMenuButton(WorkPageKeys.長期_認定申請委任状_行政用)
                                _workPagesToolStrip.Items.Add(button)
                                '設計内容説明書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_行政用)
                                _workPagesToolStrip.Items.Add(button)

                            Else
                                '確認申請書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_確認申請書)
                                _workPagesToolStrip.Items.Add(button)
                                menuParzentButton.Tag = button

                                '確認申請委任状
                                button = Me.CreateMenuButton(WorkPageKeys.長期_確認申請委任状)
                                _workPagesToolStrip.Items.Add(button)

                                '設計内容説明書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_ERI用)
                                _workPagesToolStrip.Items.Add(button)
                                button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
                                _workPagesToolStrip.Items.Add(button)

                                '活用状況報告書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_活用状況_ERI用)
                                _workPagesToolStrip.Items.Add(button)

                                '認定申請書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_認定申請書_行政用)
                                _workPagesToolStrip.Items.Add(button)
                                '認定申請委任状
                                button = Me.CreateMenuButton(WorkPageKeys.長期_認定申請委任状_行政用)
                                _workPagesToolStrip.Items.Add(button)

                                '設計内容説明書
                                button = Me.CreateMenuButton(WorkPageKeys.長期_設計内容説明書_行政用)
                                _workPagesToolStrip.Items.Add(button)
                            End If

                    End Select

                    '-----------------------------------------------------------------------------------------------------------------
                    Me.InsertSeparator()
                    '結果出力
                    '-----------------------------------------------------------------------------------------------------------------
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.ResultTitle, "結果出力")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked

                    'PDF出力
                    button = Me.CreateMenuButton(WorkPageKeys.PDF出力)
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button

                    '申請用ファイル
                    Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                        Case ApplicationDtStyle.旧基準
                            button = Me.CreateMenuButton(WorkPageKeys.申請ファイル作成)
                            _workPagesToolStrip.Items.Add(button)
                        Case Else
                            If _root.ActiveDocument.Properties.IsAndLongTerm = False Then
                                button = Me.CreateMenuButton(WorkPageKeys.申請ファイル作成)
                                _workPagesToolStrip.Items.Add(button)
                            End If
                    End Select


                    '-----------------------------------------------------------------------------------------------------------------
                    '変更新設計を開始する（新規→ao)
                    menuParzentButton = Me.CreateMenuParentButton(MenuToolStripKeys.ModifyTitle, "変更申請")
                    _workPagesToolStrip.Items.Add(menuParzentButton)
                    AddHandler menuParzentButton.Click, AddressOf OnToolLabelClicked
                    ' The same 変更長期の開始 page is labeled by style: 旧基準 shows 変更技術的審査の開始, and any
                    ' other style shows 変更確認申請の開始. Text is overwritten after CreateMenuButton, so
                    ' whatever text that method set is replaced.
                    button = Me.CreateMenuButton(WorkPageKeys.変更長期の開始)
                    Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                        Case ApplicationDtStyle.旧基準
                            button.Text = "変更技術的審査の開始"
                        Case Else
                            button.Text = "変更確認申請の開始"
                    End Select
                    _workPagesToolStrip.Items.Add(button)
                    menuParzentButton.Tag = button

            End Select

        End Sub

        ''' <summary>
        ''' Reads and writes the free contents panel's Visible directly. The getter therefore also
        ''' returns False while the panel's parent is hidden, even after True was set.
        ''' </summary>
        Public Property UseFreeContentsPanel As Boolean
            Get
                Return _freeContentsPanel.Visible
            End Get
            Set(ByVal value As Boolean)
                _freeContentsPanel.Visible = value
            End Set
        End Property

        Public ReadOnly Property FreeContentsPanel As Panel
            Get
                Return _freeContentsPanel
            End Get
        End Property

        ''' <summary>
        ''' With no argument, searches the strip for a visible ToolStripButton whose name lacks
        ''' "Label" and whose Tag is a WorkPageCommand with the active work page's key. The chosen
        ''' item then becomes the only checked ToolStripButton among its current parent's items, and
        ''' the others are unchecked. Items named with "Label" are skipped in both passes and keep
        ''' their state. If there is no active page or no match, no check marks change.
        ''' </summary>
        Public Sub RefreshButtonChecked(Optional ByVal current As ToolStripItem = Nothing)
            If current Is Nothing AndAlso _root.ActiveWorkPage IsNot Nothing Then
                For Each item As ToolStripItem In _workPagesToolStrip.Items
                    If TypeOf item Is ToolStripButton AndAlso item.Visible AndAlso item.Name.IndexOf("Label") < 0 Then
                        Dim button As ToolStripButton = DirectCast(item, ToolStripButton)
                        If button.Tag IsNot Nothing AndAlso TypeOf (button.Tag) Is WorkPageCommand AndAlso DirectCast((button.Tag), WorkPageCommand).Key = _root.ActiveWorkPage.Key Then
                            current = button
                            Exit For
                        End If
                    End If
                Next
            End If
            If current IsNot Nothing Then
                For Each item As ToolStripItem In current.GetCurrentParent.Items
                    If item.Name.IndexOf("Label") < 0 AndAlso TypeOf (item) Is ToolStripButton Then
                        DirectCast(item, ToolStripButton).Checked = (item Is current)
                    End If
                Next
            End If
        End Sub
        Private Sub ButtonClicked(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As ToolStripItem
            Dim targetItem As Object = Nothing

            item = DirectCast(sender, ToolStripItem)

            ' Clicking an item whose Tag holds a ToolStripButton, as a parent button's Tag does,
            ' is redirected to that button; any other item acts on itself.
            If TypeOf item.Tag Is ToolStripButton Then
                targetItem = item.Tag
            Else
                targetItem = item
            End If

            ' targetItem is typed Object, so its Tag is read late-bound. The check mark moves
            ' before the command's Click runs, and an item whose Tag is not a Command does
            ' nothing.
            If TypeOf targetItem.Tag Is Command Then
                Me.RefreshButtonChecked(DirectCast(targetItem, ToolStripItem))
                DirectCast(targetItem.Tag, Command).Click()
            End If
        End Sub

        Private Sub OnToolLabelClicked(ByVal sender As Object, ByVal e As EventArgs)
            ' Parent buttons are matched by reference against the controls stored in _menuControls
            ' under each title key. A sender matching none leaves MenuMode unchanged but is still
            ' made the checked item.
            If sender Is _menuControls(MenuToolStripKeys.DesignHomeTitle) Then
                Me.MenuMode = MenuModeKeys.Home
            ElseIf sender Is _menuControls(MenuToolStripKeys.DesignBasicTitle) Then
                Me.MenuMode = MenuModeKeys.Basic
            ElseIf sender Is _menuControls(MenuToolStripKeys.DesignDetailTitle) Then
                Me.MenuMode = MenuModeKeys.Detail
            ElseIf sender Is _menuControls(MenuToolStripKeys.ResultTitle) Then
                Me.MenuMode = MenuModeKeys.Result
            ElseIf sender Is _menuControls(MenuToolStripKeys.ModifyTitle) Then
                Me.MenuMode = MenuModeKeys.Modify
            End If
            Me.RefreshButtonChecked(DirectCast(sender, ToolStripItem))
        End Sub

#End Region

        'アプリケーションの状態
        Public Property MainWindowState As MainWindow.MainWindowStateKeys
            Get
                Return _mainWindowState
            End Get
            Set(ByVal value As MainWindow.MainWindowStateKeys)
                ' Only the backing field changes; no event is raised and nothing is refreshed when
                ' the state changes.
                If (value <> _mainWindowState) Then
                    '状態が異なる場合、状態を変更する
                    _mainWindowState = value
                End If
            End Set
        End Property


        ''' <summary>
        ''' 操作モード（物件未選択、設計評価、建設評価、長期優良、申請対象未選択）
        ''' </summary>
        ''' <remarks></remarks>
        Public Property OperationMode As MainWindow.OperationModeKeys
            Get
                Return _operationMode
            End Get
            Set(ByVal value As MainWindow.OperationModeKeys)
                ' cancel is passed ByRef, so On_OperationModeBeforeChanged can veto the switch;
                ' when it does, none of the steps below run and the old mode stays.
                Dim cancel As Boolean = False
                RaiseEvent OperationModeBeforeChange(cancel)
                If Not cancel Then
                    ' Assigning the current mode again is not short-circuited: the page is still
                    ' stored and the strip reinitialized. _cancelMenuAnimation stays True until
                    ' the OperationModeChanged handlers have finished.
                    _cancelMenuAnimation = True
                    If _root.ActiveWorkPage IsNot Nothing Then
                        ' The last page key is recorded under the outgoing mode, and only if
                        ' _lastSelectedWorkPageKeys already has an entry for that mode; no new
                        ' entry is ever added here. StorePage runs while the old mode is still
                        ' current.
                        If _lastSelectedWorkPageKeys.ContainsKey(_operationMode) Then
                            _lastSelectedWorkPageKeys.Item(_operationMode) = _root.ActiveWorkPage.Key
                        End If
                        _root.ActiveWorkPage.StorePage()
                    End If
                    ' The field is assigned before the strip is reinitialized and before
                    ' OperationModeChanged is raised, so code reading OperationMode during those
                    ' steps sees the new mode.
                    _operationMode = value

                    _freeContentsPanel.BackColor = _workPagesToolStrip.BackColor
                    ' The strip's Renderer must be a CustomizedRenderer, or this DirectCast
                    ' throws. Both the panel and the renderer take the strip's current back color.
                    DirectCast(_workPagesToolStrip.Renderer, CustomizedRenderer).BackColor = _workPagesToolStrip.BackColor
                    Me.InitializeToolStripButtons()

                    RaiseEvent OperationModeChanged()
                    _cancelMenuAnimation = False
                End If
            End Set
        End Property

        ''' <summary>
        ''' 作業ページ領域（ワークページを参照している）
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property WorkPagePane() As Panel
            Get
                Return DirectCast(_workPagePanePanel, Panel)
            End Get
        End Property

        Public ReadOnly Property StatusLabel As StatusStrip
            Get
                Return _statusStrip
            End Get
        End Property

        Public ReadOnly Property ScaleComboBox As ToolStripComboBox
            Get
                Return _scaleToolStripComboBox
            End Get
        End Property

        ''' <summary>
        ''' Combines the operation mode with the document's modified flag for that mode; for
        ''' example, 建設評価 with IsModifiedConstruction True gives 変更建設評価. 物件未選択 and 申請対象未選択 fall to
        ''' Case Else and return Nothing. In the three evaluation modes, _root.ActiveDocument must
        ''' be set.
        ''' </summary>
        Public ReadOnly Property Season As Season
            Get
                Select Case Me.OperationMode
                    Case OperationModeKeys.設計評価
                        If _root.ActiveDocument.Properties.IsModifiedDesign Then
                            Return Season.変更設計評価
                        Else
                            Return Season.設計評価
                        End If
                    Case OperationModeKeys.建設評価
                        If _root.ActiveDocument.Properties.IsModifiedConstruction Then
                            Return Season.変更建設評価
                        Else
                            Return Season.建設評価
                        End If
                    Case OperationModeKeys.長期優良
                        If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                            Return Season.長期優良住宅変更
                        Else
                            Return Season.長期優良住宅
                        End If
                    Case Else
                        Return Nothing
                End Select
            End Get
        End Property

        Public Property MasterReferenceKey As Integer
            Get
                Return _MasterReferenceKey
            End Get
            Set(value As Integer)
                _MasterReferenceKey = value
            End Set
        End Property

#Region "イベント定義部"

        Private Sub MainWindow_ForeColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ForeColorChanged
        End Sub

        Private Sub MainWindow_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        End Sub

        ''' <summary>
        ''' Me.OperationMode still holds the outgoing mode here. The veto applies only when a
        ''' document and an active work page exist and that mode is not 物件未選択, so leaving 物件未選択 is
        ''' never blocked.
        ''' </summary>
        Private Sub On_OperationModeBeforeChanged(ByRef cancel As Boolean) Handles Me.OperationModeBeforeChange

            '作業コンテンツパネルの状態に応じて進めることができるか確認する
            'canLeaveインターフェースが実装されていない場合は遷移可能とする
            If _root.ActiveDocument IsNot Nothing AndAlso _root.ActiveWorkPage IsNot Nothing AndAlso Me.OperationMode <> OperationModeKeys.物件未選択 AndAlso Not _root.ActiveWorkPage.CanLeave Then
                cancel = True
            End If

        End Sub
        ''' <summary>
        ''' 操作対象モードが変更された場合の処理
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub On_OperationModeChanged() Handles Me.OperationModeChanged

            ' Layout is suspended while the panels are reparented and resumed with a forced layout
            ' at the end, so the swap is laid out in one pass.
            Me.SuspendLayout()

            ' Only one of _documentPanel and _nonDocumentPanel is parented under
            ' _clientAreaPanePanel at a time; the other is detached by setting Parent to Nothing,
            ' undocked and hidden.
            If OperationMode = OperationModeKeys.物件未選択 Then

                _documentPanel.Parent = Nothing
                _documentPanel.Dock = DockStyle.None
                _documentPanel.Visible = False
                _nonDocumentPanel.Parent = _clientAreaPanePanel
                _nonDocumentPanel.Dock = DockStyle.Fill
                _nonDocumentPanel.Visible = True

            Else
                'パネルをアクティヴにする
                _nonDocumentPanel.Parent = Nothing
                _nonDocumentPanel.Dock = DockStyle.None
                _nonDocumentPanel.Visible = False
                _documentPanel.Parent = _clientAreaPanePanel
                _documentPanel.Dock = DockStyle.Fill
                _documentPanel.Visible = True

                Select Case _operationMode
                    Case OperationModeKeys.設計評価
                    Case OperationModeKeys.建設評価
                    Case OperationModeKeys.長期優良
                End Select

                'アクティブな作業ページが存在する場合はメソッドを呼ぶ
                '設計、建設、長期の移行では、このメソッド内での画面制御と併用する意味がある（メニューの再構築）
                If _root.ActiveDocument.ActiveWorkPage IsNot Nothing Then
                    _root.ActiveDocument.ActiveWorkPage.WorkPageForm.OperationModeChanged(_operationMode)
                End If
                Me.RefreshButtonChecked()

            End If
            ' The three mode toggle buttons mirror OperationMode; for 物件未選択 or 申請対象未選択, all three
            ' end up unchecked.
            _modeDesignToolStripButton.Checked = (OperationMode = OperationModeKeys.設計評価)
            _modeConstructionToolStripButton.Checked = (OperationMode = OperationModeKeys.建設評価)
            _modeLongTermToolStripButton.Checked = (OperationMode = OperationModeKeys.長期優良)
            Me.ResumeLayout(True)
        End Sub

        ''' <summary>
        ''' メーンウィンドウがリサイズされたとき、それなりの格好に作業コンテンツパネルをリサイズする
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub MainWindow_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

            ' Each link of the chain is checked because the form can resize with no document or no
            ' page open; only the active work page is refreshed.
            If _documents IsNot Nothing AndAlso _documents.ActiveItem IsNot Nothing _
                AndAlso _documents.ActiveItem.WorkPages IsNot Nothing AndAlso _documents.ActiveItem.WorkPages.ActiveItem IsNot Nothing Then
                _documents.ActiveItem.WorkPages.ActiveItem.Refresh()
            End If
        End Sub
        Private Sub MainWindow_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter

            ' Drops are accepted only while the form can take focus; CanFocus is False when the
            ' form is disabled or not visible.
            If Me.CanFocus Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.None
            End If
        End Sub
        ''' <summary>
        ''' 申請書、登録物件データをドラッグドロップされた場合に読み込む
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MainWindow_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
            ' Only the first dropped path is opened and any others are ignored; the form is
            ' activated before OpenDocument runs.
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                Dim files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                If files.Length >= 1 Then

                    Me.Activate()
                    OpenDocument(files(0), False)
                End If
            End If
        End Sub

        Private Sub MainWindow_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' The prompt appears only when the user closes the window; other close reasons, such
            ' as a system shutdown or Application.Exit, skip both the confirmation and the
            ' document checks. The default is Button2, which is No, so pressing Enter keeps the
            ' program open.
            If e.CloseReason = CloseReason.UserClosing Then
                '雇用形態によってはシャットダウン阻止が存在するため、終了してよいか確認する
                If MessageBox.Show("プログラムを終了しますか?", Application.ProductName, _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    e.Cancel = True
                    Exit Sub
                End If
                If _root.ActiveDocument IsNot Nothing Then
                    'ファイルを全て閉じる
                    If _root.ActiveWorkPage IsNot Nothing Then
                        ' The active page is validated and stored first, so its input reaches the
                        ' document before DocumentCloseValidation(False) decides; a False result
                        ' cancels the close.
                        _root.ActiveWorkPage.Validate()
                        _root.ActiveWorkPage.StorePage()
                    End If
                    If Not DocumentCloseValidation(False) Then
                        e.Cancel = True
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Runs only once the close has not been cancelled. It saves the window bounds and common
        ''' data, then sets _closed.
        ''' </summary>
        Private Sub MainWindow_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
            ''レジストリへの記録
            _root.AppConfig.SaveFormBounds(Me)
            _root.CommonData.Save()
            _closed = True
        End Sub

        Private Sub MainWindow_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            'window statekeyについては、microsoftサイト参照のこと
            '.Netの \WindowsFormsControlHost.Designer.vb で、startWindowStateに、最新の状態を入れている
            '       また、プログラムを終了してことスクトップ上に展開している状態のウィンドウにカーソルが残っている場合
            '       次回起動時にオープンウィンドウの検索に引っかかり、その画面が表示されてしまう事象があった。
            ' 対応策
            '1．Localに、window statekeyで、×で終了した状態の情報を持っておく必要あり
            '2．終了しているならば、終了している状態のプロセスが残っているかどうか調べ表示させる
            WindowState = startWindowState
            ' After the saved window state is applied and painted, a document is opened only if
            ' none is active. The command-line path is tried first; if that path is empty or
            ' OpenDocument returns False, OpenDocument is called with an empty path and True.
            Me.Refresh()

            If _documents.ActiveItem Is Nothing Then
                Dim openDocumentSuccessful As Boolean
                openDocumentSuccessful = False
                ' _commandLineFilePath must not be Nothing here; an empty string skips straight to
                ' the fallback.
                If _commandLineFilePath.Length <> 0 Then
                    openDocumentSuccessful = OpenDocument(_commandLineFilePath, False)
                End If
                If Not openDocumentSuccessful Then
                    OpenDocument("", True)
                End If
            Else  '表示対象ドキュメントが１つ開始時にすでに開かれている
            End If
            ' Button states are refreshed whichever branch ran, including when a document was
            ' already open.
            Me.RefreshButtonState()
            Me.Refresh()
        End Sub

        ''' <summary>
        ''' Rebuilds the recent-file menu on each call, fully replacing the previous entries.
        ''' </summary>
        Private Sub documents_FileAccessHistryChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            RefreshDocumentFileAccessHistrys()
        End Sub

        Public Sub RefreshDocumentFileAccessHistrys()
            ' The recent-file entries sit between accessHistryStartSeparator and
            ' accessHistryEndSeparator. Both separators must be in the DropDownItems of the start
            ' separator's owner, which must be a ToolStripMenuItem.
            Dim parentMenu As ToolStripItemCollection = DirectCast(accessHistryStartSeparator.OwnerItem, ToolStripMenuItem).DropDownItems
            Dim endIndex As Integer = parentMenu.IndexOf(accessHistryEndSeparator) - 1
            ' Removes every item strictly between the separators, walking backward so the
            ' remaining indices stay valid. For example, with the start separator at 2 and the end
            ' at 6, indices 5, 4 and 3 are removed. When the separators are adjacent, the loop
            ' runs zero times.
            For i As Integer = endIndex To parentMenu.IndexOf(accessHistryStartSeparator) + 1 Step -1
                parentMenu.RemoveAt(i)
            Next
            '-------------------------------
            Dim index As Integer = 1
            Dim menuItem As ToolStripMenuItem
            ' Each path is inserted just before the end separator, so entries keep the history's
            ' order. The text is "&", a running number and the file name: the second path
            ' C:\data\a.xml shows as "&2 a.xml" with 2 as its mnemonic. Tag and the tooltip keep
            ' the full path for fileAccessHistryMenuItem_Click.
            For Each path As String In _documents.FileAccessHistrys
                menuItem = New ToolStripMenuItem("&" & index.ToString & " " & System.IO.Path.GetFileName(path))
                menuItem.Tag = path
                menuItem.ToolTipText = path
                AddHandler menuItem.Click, AddressOf fileAccessHistryMenuItem_Click
                menuItem.Visible = True
                parentMenu.Insert(parentMenu.IndexOf(accessHistryEndSeparator), menuItem)
                index += 1
            Next
            ' index starts at 1 and rises after each entry, so index >= 2 means at least one entry
            ' was added; with an empty history, the end separator is hidden.
            If index >= 2 Then
                accessHistryEndSeparator.Visible = True
            Else
                accessHistryEndSeparator.Visible = False
            End If
        End Sub

        ''' <summary>
        ''' Validates the active work page, if there is one, before a menu command acts, then
        ''' repaints the form.
        ''' </summary>
        Protected Sub MenuClickPreRoutine()
            If _documents.ActiveItem IsNot Nothing AndAlso _documents.ActiveItem.ActiveWorkPage IsNot Nothing Then
                _documents.ActiveItem.ActiveWorkPage.Validate()
            End If
            Me.Refresh()
        End Sub

#End Region

    End Class


End Namespace

' Edits the building overview section of a document: address, thermal region, planning and fire
' zones, areas, per-floor areas, planned dates, usage and remarks, all held as strings in
' _document.Overview under DocumentOverviewKeys. The constructor runs LoadData, which fills the
' lists and places a DatePickerEx inside each date host. RefreshPage, CanLeave and StorePage all
' cast those hosts' children back to DatePickerEx, so they depend on LoadData having run.
' RefreshPage copies stored values into the controls and decides, from the application standard
' style, the long-term flags and the season, which panels are shown or enabled. CanLeave validates
' only what those panels expose. StorePage writes everything back and may seed the per-layer floor
' settings in TemplateDesign. With Option Compare Text, every string = comparison in this file
' ignores case.
Option Compare Text

Namespace ZALRETRA
''' <summary>
''' One work page of the main window; the document and root it works on come through the base class.
''' </summary>
Public Class AboutBuildingWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Builds only the designer layout. LoadData is not run here, so the lists stay empty and the
    ''' two date hosts get no DatePickerEx child.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' The steps must run in this order: InitializeComponent creates the controls, and the design
    ''' settings, tab order and LoadData all work on those controls.
    ''' </summary>
    Public Sub New(root As Root, workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        InitializeControlDesignSettings(Me)

        InitializeTabIndex(Me)

        ' Fills the combo boxes and attaches the date pickers. It has to come before RefreshPage,
        ' which sets combo text and reads the pickers.
        LoadData()

        Select Case _root.MainWindow.Season
            Case ZALRETRAConstants.Season.設計評価
            Case ZALRETRAConstants.Season.変更設計評価
            Case ZALRETRAConstants.Season.建設評価
            Case ZALRETRAConstants.Season.変更建設評価
            Case ZALRETRAConstants.Season.長期優良住宅
            Case ZALRETRAConstants.Season.長期優良住宅変更
        End Select

        ' Starts input at the address prefecture box.
        _addressPref.Focus()

    End Sub

    ''' <summary>
    ''' Returns False to keep the user on this page. The thermal region and fire zone checks only
    ''' clear the result and keep going, so both of their messages can appear together. Every later
    ''' check returns at its first failure, so only one of those messages shows.
    ''' </summary>
    Public Overrides Function CanLeave() As Boolean
        CanLeave = True

        '****************************************

        If _thermalRegion.SelectedIndex < 1 Then
            _thermalRegion.Focus()
            MessageBox.Show("地域区分を選択してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            CanLeave = False
        End If

        If _root.OsVersion.IsWindows10 = True Then
            _thermalRegion.DrawMode = DrawMode.OwnerDrawFixed
        End If

        ' At least one of the three fire zone options must be checked; the code does not test
        ' whether more than one is checked.
        If _firePreventive.Checked = False AndAlso _firePreventiveSemi.Checked = False AndAlso _firePreventiveNone.Checked = False Then
            _firePreventive.Focus()
            MessageBox.Show("防火地域を選択してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            CanLeave = False
        End If


        ' Under 旧基準 none of the checks below run, so only the region and fire zone checks apply.
        If Not (_document.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.旧基準) Then
            ' The per-floor rules apply only to a document that isn't IsModifiedLontTerm, whose
            ' style is 新基準2 or 新基準3, and whose floor panel RefreshPage left enabled
            ' (Panel2.Enabled mirrors bAreaSettingValid there).
            If Not _document.Properties.IsModifiedLontTerm Then
                Select Case _document.Properties.ApplicationDtStyle()
                    Case DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3
                        If Panel2.Enabled Then
                            ' Rows are checked from 1 to 5, and the first bad row stops the check,
                            ' so the user sees one message and lands on one box.
                            If fpChkFloor(_floor1, _area1) = False Then
                                Return False
                            End If
                            If fpChkFloor(_floor2, _area2) = False Then
                                Return False
                            End If
                            If fpChkFloor(_floor3, _area3) = False Then
                                Return False
                            End If
                            If fpChkFloor(_floor4, _area4) = False Then
                                Return False
                            End If
                            If fpChkFloor(_floor5, _area5) = False Then
                                Return False
                            End If
                        End If
                End Select
            End If


            '****************************************

            If GroupBox1.Visible AndAlso GroupBox1.Enabled Then
                ' An unchecked picker means no date was entered. This test applies even to
                ' IsModifiedLontTerm documents.
                If CType(_startDate.Child, DatePickerEx).IsChecked = False Then
                    MessageBox.Show("着手予定年月日を入力してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _startDate.Select()
                    Return False
                End If

                '#367
                If Not _document.Properties.IsModifiedLontTerm Then
                    With CType(_startDate.Child, DatePickerEx)
                        Dim _startTyped As Date
                        ' Parses the text the user typed into the inner picker. If that text is
                        ' unreadable, leaving is blocked. If it parses to a date different from
                        ' SelectedDate, that date is copied in, so the range checks below and
                        ' StorePage both use the typed date.
                        If Not Date.TryParse(._datePicker.Text, _startTyped) Then
                            MessageBox.Show("着手予定年月日を入力してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            _startDate.Select()
                            Return False
                        End If
                        If .SelectedDate <> _startTyped Then
                            .SelectedDate = _startTyped
                        End If
                    End With

                    ' Each new-standard style has its own earliest allowed start date, and an
                    ' earlier date blocks leaving. No other style gets a lower bound.
                    Select Case _document.Properties.ApplicationDtStyle()
                        Case DocumentObjects.ApplicationDtStyle.新基準1
                            If CType(_startDate.Child, DatePickerEx).SelectedDate < New DateTime(2022, 2, 20) Then
                                MessageBox.Show("着手予定年月日は2022年2月20日以降にしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _startDate.Select()
                                Return False
                            End If
                        Case DocumentObjects.ApplicationDtStyle.新基準2
                            If CType(_startDate.Child, DatePickerEx).SelectedDate < New DateTime(2022, 4, 1) Then
                                MessageBox.Show("着手予定年月日は2022年4月1日以降にしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _startDate.Select()
                                Return False
                            End If
                        Case DocumentObjects.ApplicationDtStyle.新基準3
                            If CType(_startDate.Child, DatePickerEx).SelectedDate < New DateTime(2022, 10, 1) Then
                                MessageBox.Show("着手予定年月日は2022年10月1日以降にしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _startDate.Select()
                                Return False
                            End If
                    End Select
                End If
                '#367

                If CType(_applicationDate.Child, DatePickerEx).IsChecked = False Then
                    MessageBox.Show("認定申請予定日を入力してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _applicationDate.Select()
                    Return False
                End If

                '#367
                If Not _document.Properties.IsModifiedLontTerm Then
                    With CType(_applicationDate.Child, DatePickerEx)
                        Dim _applicationTyped As Date
                        If Not Date.TryParse(._datePicker.Text, _applicationTyped) Then
                            MessageBox.Show("認定申請予定日を入力してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            _applicationDate.Select()
                            Return False
                        End If
                        If .SelectedDate <> _applicationTyped Then
                            .SelectedDate = _applicationTyped
                        End If
                    End With

                    ' The same per-style lower bounds used for the start date are applied to the
                    ' application date.
                    Select Case _document.Properties.ApplicationDtStyle()
                        Case DocumentObjects.ApplicationDtStyle.新基準1
                            If CType(_applicationDate.Child, DatePickerEx).SelectedDate < New DateTime(2022, 2, 20) Then
                                MessageBox.Show("認定申請予定日は2022年2月20日以降にしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _applicationDate.Select()
                                Return False
                            End If
                        Case DocumentObjects.ApplicationDtStyle.新基準2
                            If CType(_applicationDate.Child, DatePickerEx).SelectedDate < New DateTime(2022, 4, 1) Then
                                MessageBox.Show("認定申請予定日は2022年4月1日以降にしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _applicationDate.Select()
                                Return False
                            End If
                        Case DocumentObjects.ApplicationDtStyle.新基準3
                            If CType(_applicationDate.Child, DatePickerEx).SelectedDate < New DateTime(2022, 10, 1) Then
                                MessageBox.Show("認定申請予定日は2022年10月1日以降にしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _applicationDate.Select()
                                Return False
                            End If
                    End Select

                    ' All three new-standard styles share one upper bound. The comparison is
                    ' strictly greater-than, so a date exactly on the bound passes.
                    Select Case _document.Properties.ApplicationDtStyle()
                        Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3
                            If CType(_applicationDate.Child, DatePickerEx).SelectedDate > New DateTime(2023, 3, 31) Then
                                MessageBox.Show("認定申請予定日は2023年3月31日までにしてください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                _applicationDate.Select()
                                Return False
                            End If
                    End Select
                End If
                '#367
            End If

            '****************************************

            If Panel3.Visible = True Then
                Dim _kubunOK As Boolean = True
                ' Passes when either option is checked. RefreshPage always checks one of the two,
                ' so this fails only if the user's changes leave both unchecked.
                _kubunOK = _kubunNasi.Checked
                If _kubunOK = False Then _kubunOK = _kubunAri.Checked
                If _kubunOK = False Then
                    MessageBox.Show("区分所有住宅の該当の有無を選択してください", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Panel3.Select()
                    Return False
                End If
            End If

        End If


        ' Reached only when no check returned early, so the result reflects just the region and
        ' fire zone checks.
        Return CanLeave

    End Function

    ''' <summary>
    ''' Row 1 is found by its control name "_floor1" and is mandatory: both the floor and the area
    ''' must be filled. Rows 2 to 5 are optional, but once either box in a row has text, both must.
    ''' For example, "2" in _floor2 with _area2 empty fails, and focus moves to _area2. Length is
    ''' not trimmed, so a space counts as input.
    ''' </summary>
    Private Function fpChkFloor(prmFloor As TextBox, prmArea As TextBox) As Boolean
        Dim bInputErr As Boolean = False
        ' The name test ties this rule to the designer name of the first row's floor box; renaming
        ' that control would make row 1 optional.
        If prmFloor.Name = "_floor1" Then
            If prmFloor.Text.Length = 0 OrElse prmArea.Text.Length = 0 Then
                bInputErr = True
            End If
        Else
            If prmFloor.Text.Length > 0 OrElse prmArea.Text.Length > 0 Then
                If prmFloor.Text.Length = 0 OrElse prmArea.Text.Length = 0 Then
                    bInputErr = True
                End If
            End If
        End If

        If bInputErr Then
            MessageBox.Show("各階と面積を入力してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Focus goes to the empty floor box first; otherwise it goes to the area box, which
            ' must be the empty one.
            If prmFloor.Text.Length = 0 Then
                prmFloor.Select()
            Else
                prmArea.Select()
            End If
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Each list is cleared before filling, so calling this again does not duplicate items. The
    ''' items are fixed-data objects rather than plain strings. RefreshPage later assigns Text,
    ''' which only selects an item whose text matches.
    ''' </summary>
    Protected Sub LoadData()

        _addressPref.Items.Clear()
        For Each _prefItem As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.PrefectureTypes, Belsara.FixedDataObjects.PrefectureTypeKeys) In Belsara.FixedDataObjects.FixedDatas.PrefectureTypes
            _addressPref.Items.Add(_prefItem)
        Next

        _displayPref.Items.Clear()
        For Each _prefItem As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.PrefectureTypes, Belsara.FixedDataObjects.PrefectureTypeKeys) In Belsara.FixedDataObjects.FixedDatas.PrefectureTypes
            _displayPref.Items.Add(_prefItem)
        Next

        _thermalRegion.Items.Clear()
        For Each _prefItem As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.EnergySavingRegionTypes, Belsara.FixedDataObjects.EnergySavingRegionTypeKeys) In Belsara.FixedDataObjects.FixedDatas.EnergySavingRegionTypes
            _thermalRegion.Items.Add(_prefItem)
        Next

        ' The structure and part lists are filled from the same ConstructionDetailTypes
        ' collection.
        _structure.Items.Clear()
        For Each item As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.ConstructionDetailTypes, Belsara.FixedDataObjects.ConstructionDetailTypeKeys) In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
            _structure.Items.Add(item)
        Next

        _part.Items.Clear()
        For Each item As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.ConstructionDetailTypes, Belsara.FixedDataObjects.ConstructionDetailTypeKeys) In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
            _part.Items.Add(item)
        Next

        CreateDatePicker(_startDate)
        CreateDatePicker(_applicationDate)

    End Sub

    ''' <summary>
    ''' Hosts a WPF DatePickerEx inside the WinForms ElementHost. Today's date is only a starting
    ''' value; spSetdate decides whether the picker counts as checked.
    ''' </summary>
    Private Sub CreateDatePicker(prmDate As System.Windows.Forms.Integration.ElementHost)
        Dim _datePicker As DatePickerEx = New DatePickerEx()
        _datePicker.SelectedDate = Today '本日の日付を初期値にする
        ' This is a WPF Thickness, so the left padding is given in device-independent units.
        _datePicker.Padding = New System.Windows.Thickness(5, 0, 0, 0)
        _datePicker.FontSize = 14
        prmDate.Child = _datePicker
    End Sub


    ''' <summary>
    ''' Loads the stored strings into the controls, then sets the visibility and enabled state of
    ''' the floor panel, the ownership panel and the date group from the document properties.
    ''' CanLeave relies on these states to decide what to validate.
    ''' </summary>
    Public Overrides Sub RefreshPage()
        MyBase.RefreshPage()


        Dim _dataValue As String
        _dataValue = ""

        ' Combo boxes are set through Text, so a stored value with no matching item leaves no item
        ' selected.
        _addressPref.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.地名都道府県)
        _addressCity.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.地名市区郡)
        _addressTown.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.地名区町村)
        _addressNumber.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.地名番地)
        _thermalRegion.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.温熱環境地域区分)

        _displayPref.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.表示都道府県)
        _displayCity.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.表示市区郡)
        _displayTown.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.表示区町村)
        _displayNumber.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.表示番地)

        '都市計画区域の区域区分
        For _lpCnt As DocumentObjects.DocumentOverviewKeys = DocumentObjects.DocumentOverviewKeys.市街化区域 To DocumentObjects.DocumentOverviewKeys.指定なし
            _dataValue = _document.Overview.GetValue(_lpCnt)
            Select Case _lpCnt
                Case DocumentObjects.DocumentOverviewKeys.市街化区域
                    _cityPlanUrbanization.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.市街化調整区域
                    _cityPlanControl.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.区域区分未設定
                    _cityPlanNotSet.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.準都市計画区域内
                    _cityPlanQuasi.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.都市計画区域及び準都市計画区域外
                    _cityPlanOutside.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.防火地域
                    _firePreventive.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.準防火地域
                    _firePreventiveSemi.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.指定なし
                    _firePreventiveNone.Checked = _dataValue = "1"
            End Select
        Next

        _lotArea.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.敷地面積)
        _constructionArea.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.建築面積)
        _totalArea.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.延べ面積)

        '#341 長期優良住宅の時に限り階別面積を表示する
        Select Case True
            Case _document.Properties.IsLongTermSelected, _document.Properties.IsAndLongTerm

                _floor1.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.階1)
                _area1.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.面積1)

                _floor2.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.階2)
                _area2.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.面積2)

                _floor3.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.階3)
                _area3.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.面積3)

                _floor4.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.階4)
                _area4.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.面積4)

                _floor5.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.階5)
                _area5.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.面積5)

            Case Else
                _floor1.Text = String.Empty
                _area1.Text = String.Empty
                _floor2.Text = String.Empty
                _area2.Text = String.Empty
                _floor3.Text = String.Empty
                _area3.Text = String.Empty
                _floor4.Text = String.Empty
                _area4.Text = String.Empty
                _floor5.Text = String.Empty
                _area5.Text = String.Empty
        End Select
        '#341

        _totalUnit.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.建物全体)
        ' An empty or blank unit count shows as "1", and StorePage saves whatever the box holds.
        If _totalUnit.Text.Trim.Length = 0 Then
            _totalUnit.Text = "1"
        End If

        _targetUnit.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.評価対象住戸)
        If _targetUnit.Text.Trim.Length = 0 Then
            _targetUnit.Text = "1"
        End If

        _highest.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.最高の高さ)
        _highestEaves.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.最高の軒の高さ)
        _upperFloor.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.地上)
        _lowerFloor.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.地下)

        ' The label prefers the typed-in 構造入力 value, falls back to 構造, and shows "-" when both are
        ' empty. The part label below follows the same rule.
        _dataValue = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.構造入力)
        If _dataValue.Length = 0 Then _dataValue = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.構造)
        _structureLabel.Text = If(_dataValue.Length > 0, _dataValue, "-")
        _dataValue = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.一部入力)
        If _dataValue.Length = 0 Then _dataValue = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.一部)

        _partLabel.Text = If(_dataValue.Length > 0, _dataValue, "-")

        '利用関係
        For _lpCnt As DocumentObjects.DocumentOverviewKeys = DocumentObjects.DocumentOverviewKeys.持家 To DocumentObjects.DocumentOverviewKeys.分譲住宅
            _dataValue = _document.Overview.GetValue(_lpCnt)
            Select Case _lpCnt
                Case DocumentObjects.DocumentOverviewKeys.持家
                    _ownHouse.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.賃貸
                    _rentHouse.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.給与住宅
                    _issuedHouse.Checked = _dataValue = "1"
                Case DocumentObjects.DocumentOverviewKeys.分譲住宅
                    _condominium.Checked = _dataValue = "1"
            End Select
        Next

        '区分所有住宅
        If _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.区分所有住宅有) = "1" Then
            _kubunAri.Checked = True
        Else
            _kubunNasi.Checked = True
        End If

        _other1.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.その他事項1)
        _other2.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.その他事項2)
        _other3.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.その他事項3)

        _memo1.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.備考1)
        _memo2.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.備考2)
        _memo3.Text = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.備考3)

        ' bAreaSettingValid enables the floor panel and the date group. bFloorValid shows the
        ' comment beside the floor rows. bStartDateValid shows the date group. For example, under
        ' 旧基準 only the floor panel is enabled, and the comment and date group stay hidden.
        Dim bAreaSettingValid As Boolean = False
        Dim bFloorValid As Boolean = False
        Dim bStartDateValid As Boolean = False

        ' Hidden by default on every refresh. It is shown only for 併用住宅 documents in the
        ' modified-long-term branch and in the long-term case of the last branch, and it is placed
        ' 102 pixels below the top of GroupBox1.
        Panel3.Visible = False

        If _document.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.旧基準 Then
            bAreaSettingValid = True
        Else
            ' This flag is read from _root.ActiveDocument, while every other property here comes
            ' from _document.
            If _root.ActiveDocument.Properties.IsModifiedLontTerm = True Then
                bStartDateValid = True
                bAreaSettingValid = True
                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    Panel3.Visible = True
                    Panel3.Top = GroupBox1.Top + 102
                End If
            Else
                Select Case _document.Properties.ApplicationDtStyle
                    ' For 新基準2 and 新基準3 the date group is always shown, and the floor comment is
                    ' always visible. For example, 新基準3 with neither long-term flag gives a
                    ' disabled floor panel, the "not required" comment, and a visible but disabled
                    ' date group.
                    Case DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3
                        '#367
                        bStartDateValid = True
                        Select Case True
                            Case _document.Properties.IsLongTermSelected, _document.Properties.IsAndLongTerm
                                bAreaSettingValid = True
                                bFloorValid = True
                                ' IsDesignSelected is tested before IsLongTermSelected. When only
                                ' IsAndLongTerm is true, neither case matches and the label keeps
                                ' whatever text it already had.
                                Select Case True
                                    Case _document.Properties.IsDesignSelected
                                        lblKaiComment.Text = "※各階の床面積は長期優良住宅の規模基準における床面積を入力してください。(評価書に転記される面積となります)"
                                    Case _document.Properties.IsLongTermSelected
                                        lblKaiComment.Text = "※各階の床面積は長期優良住宅の規模基準における床面積を入力してください。(確認書に転記される面積となります)"
                                End Select
                            Case Else
                                bFloorValid = True
                                lblKaiComment.Text = "※評価単独の申請では各階の床面積の入力は不要です。"
                        End Select
                    ' For any other new-standard style, such as 新基準1, all three flags are set only
                    ' for long-term documents. Otherwise the floor panel, the comment and the date
                    ' group all stay off.
                    Case Else
                        Select Case True
                            Case _document.Properties.IsLongTermSelected, _document.Properties.IsAndLongTerm
                                bStartDateValid = True
                                bFloorValid = True
                                bAreaSettingValid = True
                                '#341　階別面積欄の脇にコメント追記
                                lblKaiComment.Text = "※認定申請書に記載される床面積です。必要に応じて入力してください。"

                                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                                    Panel3.Visible = True
                                    Panel3.Top = GroupBox1.Top + 102
                                End If
                        End Select
                End Select
            End If
        End If

        Panel2.Enabled = bAreaSettingValid
        lblKaiComment.Visible = bFloorValid

        ' The pickers are marked checked only when the floor panel is enabled and a stored date
        ' parses. The change seasons then hide the date group, even though its enabled state is
        ' still set.
        If bStartDateValid Then
            ' Child is passed straight to a DatePickerEx parameter, relying on VB's implicit
            ' narrowing conversion.
            spSetdate(_startDate.Child, DocumentObjects.DocumentOverviewKeys.着手予定日, bAreaSettingValid)
            spSetdate(_applicationDate.Child, DocumentObjects.DocumentOverviewKeys.認定申請日, bAreaSettingValid)
            Select Case _root.MainWindow.Season
                Case ZALRETRAConstants.Season.変更建設評価, ZALRETRAConstants.Season.長期優良住宅変更
                    bStartDateValid = False
            End Select
            GroupBox1.Enabled = bAreaSettingValid
        End If
        ' When bStartDateValid is False the group is hidden and its enabled state is left as it
        ' was. CanLeave skips it either way.
        GroupBox1.Visible = bStartDateValid

    End Sub

    ''' <summary>
    ''' An empty stored value forces the picker unchecked. The picker is changed only when its
    ''' checked state differs from the wanted one. When bChk is True but the stored text does not
    ''' parse, the picker is left unchecked. Because bChk is passed ByVal, clearing it here does not
    ''' affect the caller.
    ''' </summary>
    Private Sub spSetdate(prmDate As DatePickerEx, sKey As DocumentObjects.DocumentOverviewKeys, bChk As Boolean)
        If _document.Overview.GetValue(sKey) = "" Then
            bChk = False
        End If
        If bChk <> prmDate.IsChecked Then
            If bChk Then
                Dim _dateValue As Date = Nothing
                If Date.TryParse(_document.Overview.GetValue(sKey), _dateValue) Then
                    prmDate.IsChecked = True
                    prmDate.SelectedDate = _dateValue
                End If
            Else
                prmDate.IsChecked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes every control back to the overview. Check boxes become "1" or an empty string, which
    ''' matches the "1" test in RefreshPage. Prefecture and region text are stored untrimmed; the
    ''' other text fields are trimmed.
    ''' </summary>
    Public Overrides Sub StorePage()
        MyBase.StorePage()

        Dim _dataValue As String
        _dataValue = ""

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名都道府県, _addressPref.Text)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名市区郡, _addressCity.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名区町村, _addressTown.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名番地, _addressNumber.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.温熱環境地域区分, _thermalRegion.Text)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示都道府県, _displayPref.Text)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示市区郡, _displayCity.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示区町村, _displayTown.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示番地, _displayNumber.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.市街化区域, If(_cityPlanUrbanization.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.市街化調整区域, If(_cityPlanControl.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.区域区分未設定, If(_cityPlanNotSet.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.準都市計画区域内, If(_cityPlanQuasi.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.都市計画区域及び準都市計画区域外, If(_cityPlanOutside.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.防火地域, If(_firePreventive.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.準防火地域, If(_firePreventiveSemi.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.指定なし, If(_firePreventiveNone.Checked, "1", ""))

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.敷地面積, _lotArea.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.建築面積, _constructionArea.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.延べ面積, _totalArea.Text.Trim)

        ' Floor rows are stored whether or not the floor panel is enabled, so cleared rows
        ' overwrite earlier values.
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階1, _floor1.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積1, _area1.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階2, _floor2.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積2, _area2.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階3, _floor3.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積3, _area3.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階4, _floor4.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積4, _area4.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階5, _floor5.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積5, _area5.Text.Trim)

        _dataValue = ""
        ' An unchecked picker stores an empty string. A checked one stores SelectedDate turned
        ' into text by implicit conversion, which RefreshPage reads back through spSetdate's
        ' Date.TryParse.
        If CType(_startDate.Child, DatePickerEx).IsChecked Then _dataValue = CType(_startDate.Child, DatePickerEx).SelectedDate
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.着手予定日, _dataValue)
        _dataValue = ""
        If CType(_applicationDate.Child, DatePickerEx).IsChecked Then _dataValue = CType(_applicationDate.Child, DatePickerEx).SelectedDate
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.認定申請日, _dataValue)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.建物全体, _totalUnit.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.評価対象住戸, _targetUnit.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.最高の高さ, _highest.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.最高の軒の高さ, _highestEaves.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地上, _upperFloor.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地下, _lowerFloor.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.持家, If(_ownHouse.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.賃貸, If(_rentHouse.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.給与住宅, If(_issuedHouse.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.分譲住宅, If(_condominium.Checked, "1", ""))

        ' Both ownership keys are written, although RefreshPage reads only the 有 key.
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.区分所有住宅有, If(_kubunAri.Checked, "1", ""))
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.区分所有住宅無, If(_kubunNasi.Checked, "1", ""))

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.その他事項1, _other1.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.その他事項2, _other2.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.その他事項3, _other3.Text.Trim)

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.備考1, _memo1.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.備考2, _memo2.Text.Trim)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.備考3, _memo3.Text.Trim)

        ' The floor layers are seeded only when a floor count was entered and the first layer's
        ' check flag is not yet True. Once that flag is written as True, later stores leave the
        ' layers alone. If no labels can be built, it is written as False, and the next store
        ' tries again.
        If _upperFloor.Text.Trim.Length > 0 OrElse _lowerFloor.Text.Trim.Length > 0 Then
            'チェック状態の確認
            If Not _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_階チェック) Then
                Dim _floorCount As Integer = 0
                Dim _floorList As New List(Of String)
                Dim _checkCount As Integer = 5

                '階情報を作成
                _floorCount = _document.Overview.GetIntValue(DocumentObjects.DocumentOverviewKeys.地下)
                If _floorCount > 0 Then
                    For _lp As Integer = _floorCount To 1 Step -1
                        If _floorList.Count < _checkCount Then
                            _floorList.Add("B" & _lp.ToString)
                        End If
                    Next
                End If
                _floorCount = _document.Overview.GetIntValue(DocumentObjects.DocumentOverviewKeys.地上)
                If _floorCount > 0 Then
                    For _lp As Integer = 1 To _floorCount
                        If _floorList.Count < _checkCount Then
                            _floorList.Add(_lp.ToString)
                        End If
                    Next
                End If
                ' Layer n gets the nth label and a "True" flag. Layers with no label get "False"
                ' and an empty label, so layers left over from an earlier seeding are cleared.
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_階チェック, If(_floorList.Count > 0, "True", "False"))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_階, If(_floorList.Count > 0, _floorList(0), ""))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_階チェック, If(_floorList.Count > 1, "True", "False"))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_階, If(_floorList.Count > 1, _floorList(1), ""))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_階チェック, If(_floorList.Count > 2, "True", "False"))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_階, If(_floorList.Count > 2, _floorList(2), ""))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_階チェック, If(_floorList.Count > 3, "True", "False"))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_階, If(_floorList.Count > 3, _floorList(3), ""))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_階チェック, If(_floorList.Count > 4, "True", "False"))
                _document.TemplateDesign.SetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_階, If(_floorList.Count > 4, _floorList(4), ""))

            End If
        End If
    End Sub

#Region " Control Event "

    ''' <summary>
    ''' Matches the typed prefecture against item text, ignoring case because of Option Compare
    ''' Text, and selects the index taken from the item's IndexOf value. If nothing matches, the
    ''' current selection is left unchanged.
    ''' </summary>
    Private Sub _addressPref_LostFocus(sender As Object, e As System.EventArgs) Handles _addressPref.LostFocus
        Dim _pref As String = _addressPref.Text.Trim

        For Each _prefItem As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.PrefectureTypes, Belsara.FixedDataObjects.PrefectureTypeKeys) In _addressPref.Items
            If _prefItem.Text = _pref Then
                _addressPref.SelectedIndex = _prefItem.IndexOf
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Index 0 of the prefecture list is treated as no prefecture, the same as in the region check
    ''' of CanLeave. The dialog receives the prefecture text and trimmed city, plus the current
    ''' region key when one is selected.
    ''' </summary>
    Private Sub _regionButton_Click(sender As Object, e As EventArgs) Handles _regionButton.Click
        If _addressPref.SelectedIndex > 0 Then
            Dim _dialog As New DialogObjects.RegionDialog(_addressPref.Text, _addressCity.Text.Trim)
            If _thermalRegion.SelectedIndex >= 0 Then
                _dialog.CurrentRegion = _thermalRegion.SelectedItem.Key
                _dialog.SetStartPositionReset()
            End If
            If _dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim _count As Integer = 0
                ' The items are scanned in list order, and the scan stops at the first key greater
                ' than the chosen region. This assumes the list is sorted by ascending key. If
                ' there is no match, the selection is unchanged. Key is read late-bound from an
                ' Object.
                For Each _itm As Object In _thermalRegion.Items
                    If _itm.Key = _dialog.CurrentRegion Then
                        _thermalRegion.SelectedIndex = _count
                        Exit For
                    Else
                        If _itm.Key > _dialog.CurrentRegion Then
                            Exit For
                        End If
                    End If
                    _count += 1
                Next
            End If

        Else
            MessageBox.Show("都道府県を選択してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Choosing "8地域" while measurement 等級5_1 holds 2 resets that measurement to -1. No other
    ''' region touches it.
    ''' </summary>
    Private Sub _thermalRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _thermalRegion.SelectedIndexChanged

        'あるとは思うが、戸建て防犯の8地域を考慮する
        If _thermalRegion.Text = "8地域" AndAlso _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級5_1) = 2 Then
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級5_1, -1)
        End If

    End Sub

    ''' <summary>
    ''' The lot, building and total area boxes share the same InputDec limits of 9 and 2.
    ''' </summary>
    Private Sub _lotArea_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _lotArea.KeyPress
        TextBoxEx.InputDec(e, _lotArea, 9, 2)
    End Sub

    ''' <summary>
    ''' DecChk runs before ZeroSuppress, so the text is checked first and then reformatted.
    ''' </summary>
    Private Sub _lotArea_LostFocus(sender As Object, e As System.EventArgs) Handles _lotArea.LostFocus
        TextBoxEx.DecChk(_lotArea)
        TextBoxEx.ZeroSuppress(_lotArea)
    End Sub

    Private Sub _constructionArea_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _constructionArea.KeyPress
        TextBoxEx.InputDec(e, _constructionArea, 9, 2)
    End Sub

    Private Sub _constructionArea_LostFocus(sender As Object, e As System.EventArgs) Handles _constructionArea.LostFocus
        TextBoxEx.DecChk(_constructionArea)
        TextBoxEx.ZeroSuppress(_constructionArea)
    End Sub

    Private Sub _totalArea_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _totalArea.KeyPress
        TextBoxEx.InputDec(e, _totalArea, 9, 2)
    End Sub

    Private Sub _totalArea_LostFocus(sender As Object, e As System.EventArgs) Handles _totalArea.LostFocus
        TextBoxEx.DecChk(_totalArea)
        TextBoxEx.ZeroSuppress(_totalArea)
    End Sub

    ''' <summary>
    ''' One handler covers all five floor area boxes by casting sender. Their limits of 5 and 2 are
    ''' tighter than the 9 and 2 used for the site areas.
    ''' </summary>
    Private Sub _area1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _area1.KeyPress, _area2.KeyPress, _area3.KeyPress, _area4.KeyPress, _area5.KeyPress
        TextBoxEx.InputDec(e, CType(sender, TextBoxEx), 5, 2)
    End Sub

    ''' <summary>
    ''' Floor area boxes only get ZeroSuppress on leaving; unlike the site area boxes, they have no
    ''' DecChk step.
    ''' </summary>
    Private Sub _area1_LostFocus(sender As Object, e As System.EventArgs) Handles _area1.LostFocus, _area2.LostFocus, _area3.LostFocus, _area4.LostFocus, _area5.LostFocus
        TextBoxEx.ZeroSuppress(CType(sender, TextBoxEx))
    End Sub

    ''' <summary>
    ''' The two height boxes use InputDec limits of 6 and 3, then DecChk and ZeroSuppress on
    ''' leaving.
    ''' </summary>
    Private Sub _highest_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _highest.KeyPress
        TextBoxEx.InputDec(e, _highest, 6, 3)
    End Sub

    Private Sub _highest_LostFocus(sender As Object, e As System.EventArgs) Handles _highest.LostFocus
        TextBoxEx.DecChk(_highest)
        TextBoxEx.ZeroSuppress(_highest)
    End Sub

    Private Sub _highestEaves_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _highestEaves.KeyPress
        TextBoxEx.InputDec(e, _highestEaves, 6, 3)
    End Sub

    Private Sub _highestEaves_LostFocus(sender As Object, e As System.EventArgs) Handles _highestEaves.LostFocus
        TextBoxEx.DecChk(_highestEaves)
        TextBoxEx.ZeroSuppress(_highestEaves)
    End Sub

    ''' <summary>
    ''' The above-ground count takes up to 3 numeric characters and the basement count up to 2.
    ''' StorePage uses both counts to build the floor layer labels.
    ''' </summary>
    Private Sub _upperFloor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _upperFloor.KeyPress
        TextBoxEx.InputNumeric(e, _upperFloor, 3)
    End Sub

    Private Sub _upperFloor_LostFocus(sender As Object, e As System.EventArgs) Handles _upperFloor.LostFocus
        TextBoxEx.ZeroSuppress(_upperFloor)
    End Sub

    Private Sub _lowerFloor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _lowerFloor.KeyPress
        TextBoxEx.InputNumeric(e, _lowerFloor, 2)
    End Sub

    Private Sub _lowerFloor_LostFocus(sender As Object, e As System.EventArgs) Handles _lowerFloor.LostFocus
        TextBoxEx.ZeroSuppress(_lowerFloor)
    End Sub

#End Region

End Class
End Namespace

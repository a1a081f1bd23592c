Option Compare Text

Namespace ZALRETRA
''' <summary>
''' 物件情報(ホーム)ページ。申請対象、申請予定時期、建築物の名称、建て方、構造、受付番号、日付の表記を
''' 入力する。申請対象はメイン画面のモードボタンの有効・無効と左のメニューを決める。
''' </summary>
Public Class HomeWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' 新基準4で令和7年4月の様式を使わないと利用者が答えた場合 True (文書には保存しない)
    ''' </summary>
    Public Shared Property UserRejected As Boolean = False

    ''' <summary>申請予定時期の選択肢(表示はメイン画面の Label8 と同じ)</summary>
    Private Shared ReadOnly DtStyleTexts As New Dictionary(Of DocumentObjects.ApplicationDtStyle, String) From {
        {DocumentObjects.ApplicationDtStyle.旧基準, "2022年2月19日以前"},
        {DocumentObjects.ApplicationDtStyle.新基準1, "2022年2月20日以降"},
        {DocumentObjects.ApplicationDtStyle.新基準2, "2022年4月1日以降"},
        {DocumentObjects.ApplicationDtStyle.新基準3, "2022年10月1日以降"},
        {DocumentObjects.ApplicationDtStyle.新基準4, "2023年4月1日以降"},
        {DocumentObjects.ApplicationDtStyle.新基準5, "2025年12月1日以降"},
        {DocumentObjects.ApplicationDtStyle.新基準6, "2026年4月1日以降"}}

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal root As Root, ByVal key As WorkPageKeys)
        MyBase.New(root, key)

        InitializeComponent()

        InitializeControlDesignSettings(Me)
        InitializeTabIndex(Me)

        ' LoadData fills the combo lists before any RefreshPage, because RefreshPage selects
        ' entries by looking up their text with IndexOf, and on empty lists every lookup would
        ' give -1.
        LoadData()
    End Sub

    ''' <summary>選択肢の設定</summary>
    Protected Sub LoadData()
        ' Only the display texts go into the list, and SelectedDtStyle maps the chosen text back
        ' to its key, so each text must stay unique in DtStyleTexts.
        _applicationDtStyle.Items.Clear()
        For Each pair As KeyValuePair(Of DocumentObjects.ApplicationDtStyle, String) In DtStyleTexts
            _applicationDtStyle.Items.Add(pair.Value)
        Next

        _structure.Items.Clear()
        _part.Items.Clear()
        ' Structure and part get the same detail type texts, because both are stored in the
        ' overview as text and found again by that text.
        For Each item As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.ConstructionDetailTypes, Belsara.FixedDataObjects.ConstructionDetailTypeKeys) In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
            _structure.Items.Add(item.Text)
            _part.Items.Add(item.Text)
        Next
    End Sub

    Public Overrides Sub RefreshPage()
        MyBase.RefreshPage()

        ' While this is True, the CheckedChanged handler does nothing, so setting the boxes from
        ' the document does not store them back or rebuild the menus.
        _pageResetting = True
        With _document.Properties
            _designSelected.Checked = .IsDesignSelected
            _constructionSelected.Checked = .IsConstructionSelected
            _longTermSelected.Checked = .IsLongTermSelected
            _andLongTerm.Checked = .IsAndLongTerm

            ' 一覧にない値は未選択
            _applicationDtStyle.SelectedIndex = -1
            ' For example, 新基準3 maps to "2022年10月1日以降" and that item is selected; a style missing
            ' from DtStyleTexts leaves the list at -1.
            If DtStyleTexts.ContainsKey(.ApplicationDtStyle) Then
                _applicationDtStyle.SelectedIndex = _applicationDtStyle.Items.IndexOf(DtStyleTexts(.ApplicationDtStyle))
            End If

            _subjectName.Text = .SubjectName
            ' When ConstructionMethod is None, both radio buttons end up unchecked, and StorePage
            ' writes None back.
            _detachedHouse.Checked = (.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅)
            _combinedHouse.Checked = (.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅)

            _designReceiptNumber.Text = .DesignReceiptNumber
            _longTermReceiptNumber.Text = .LongTermReceiptNumber
            _warekiDate.Checked = .IsWarekiDate
        End With

        ' IndexOf gives -1 for a stored value that is not one of the listed texts, which leaves
        ' nothing selected.
        _structure.SelectedIndex = _structure.Items.IndexOf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.構造))
        _part.SelectedIndex = _part.Items.IndexOf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.一部))

        ' This runs only after every value is set, because RefreshEnabled reads the checkboxes and
        ' the chosen style.
        RefreshEnabled()
        _pageResetting = False
    End Sub

    ''' <summary>選択状態に応じた入力可否</summary>
    Private Sub RefreshEnabled()
        ' 評価・長期一体申請は設計と長期を併せて新基準で申請する場合のみ
        _andLongTerm.Enabled = _designSelected.Checked AndAlso _longTermSelected.Checked AndAlso
            SelectedDtStyle() <> DocumentObjects.ApplicationDtStyle.旧基準
        _designReceiptNumber.Enabled = _designSelected.Checked
        _longTermReceiptNumber.Enabled = _longTermSelected.Checked
    End Sub

    ''' <summary>
    ''' Starts from the style stored in the document, so when no list text matches the selected
    ''' item, the stored style is returned unchanged.
    ''' </summary>
    Private Function SelectedDtStyle() As DocumentObjects.ApplicationDtStyle
        Dim ret As DocumentObjects.ApplicationDtStyle = _document.Properties.ApplicationDtStyle
        For Each pair As KeyValuePair(Of DocumentObjects.ApplicationDtStyle, String) In DtStyleTexts
            If pair.Value = CStr(_applicationDtStyle.SelectedItem) Then
                ret = pair.Key
            End If
        Next
        Return ret
    End Function

    Public Overrides Sub StorePage()
        MyBase.StorePage()

        With _document.Properties
            .IsDesignSelected = _designSelected.Checked
            .IsConstructionSelected = _constructionSelected.Checked
            .IsLongTermSelected = _longTermSelected.Checked
            ' The flag is kept only while its box is enabled, so a check left from an earlier
            ' choice is dropped once design or long-term is cleared or 旧基準 is chosen.
            .IsAndLongTerm = _andLongTerm.Enabled AndAlso _andLongTerm.Checked
            .ApplicationDtStyle = SelectedDtStyle()
            .SubjectName = _subjectName.Text.Trim

            If _detachedHouse.Checked Then
                .ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅
            ElseIf _combinedHouse.Checked Then
                .ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅
            Else
                .ConstructionMethod = DocumentObjects.ConstructionMethodKeys.None
            End If

            ' Receipt numbers are trimmed here, and IsReceiptNumber trims as well, so surrounding
            ' spaces neither fail the check nor reach the document.
            .DesignReceiptNumber = _designReceiptNumber.Text.Trim
            .LongTermReceiptNumber = _longTermReceiptNumber.Text.Trim
            .IsWarekiDate = _warekiDate.Checked
        End With

        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.構造, _structure.Text)
        _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.一部, _part.Text)
    End Sub

    ''' <summary>
    ''' 受付番号は入力できる欄に入力されている場合のみ桁数と数字を確認する
    ''' </summary>
    Public Overrides Function CanLeave() As Boolean
        ' A box is checked only while it is enabled, so a number left in a box for an unselected
        ' target never blocks leaving the page.
        If _designReceiptNumber.Enabled AndAlso Not IsReceiptNumber(_designReceiptNumber.Text, ZALRETRAConstants.DesignReceiptNumberLength) Then
            MessageBox.Show("設計の受付番号は" & ZALRETRAConstants.DesignReceiptNumberLength & "桁の数字を入力してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            _designReceiptNumber.Select()
            Return False
        End If
        If _longTermReceiptNumber.Enabled AndAlso Not IsReceiptNumber(_longTermReceiptNumber.Text, ZALRETRAConstants.LongTermReceiptNumberLength) Then
            MessageBox.Show("長期の受付番号は" & ZALRETRAConstants.LongTermReceiptNumberLength & "桁の数字を入力してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            _longTermReceiptNumber.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Blank text passes, and anything else needs the exact length and IsNumeric; with a length of
    ''' 5, "12345" passes and "1234" fails on length.
    ''' </summary>
    Private Function IsReceiptNumber(ByVal value As String, ByVal length As Integer) As Boolean
        Dim text As String = value.Trim
        Return text.Length = 0 OrElse (text.Length = length AndAlso IsNumeric(text))
    End Function

    ''' <summary>
    ''' 申請対象等を文書へ格納し、モードボタンと左のメニューを作り直す
    ''' </summary>
    Private Sub ApplyApplicationTargets()
        ' RefreshEnabled must run before StorePage, because StorePage keeps IsAndLongTerm only
        ' while that box is enabled; the other order would store the old state.
        RefreshEnabled()
        StorePage()

        ' The mode is captured first so that a switch made by RefreshOperationMode can be told
        ' apart from no change.
        Dim mode As MainWindow.OperationModeKeys = _root.MainWindow.OperationMode
        ' 現在のモードが無効になった場合はここでモードが切り替わる
        _root.MainWindow.RefreshOperationMode()
        If _root.MainWindow.OperationMode = mode Then
            ' 同じモードを設定し直してメニューを作り直す
            _root.MainWindow.OperationMode = mode
        End If
    End Sub

#Region " Control Event "

    Private Sub _selected_CheckedChanged(sender As Object, e As EventArgs) Handles _designSelected.CheckedChanged, _constructionSelected.CheckedChanged, _longTermSelected.CheckedChanged, _andLongTerm.CheckedChanged
        ' Skips events raised while RefreshPage fills the boxes from the document.
        If Not _pageResetting Then
            ApplyApplicationTargets()
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by user changes, not when RefreshPage sets
    ''' SelectedIndex, so this handler needs no _pageResetting check.
    ''' </summary>
    Private Sub _applicationDtStyle_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles _applicationDtStyle.SelectionChangeCommitted
        ' UserRejected changes only when 新基準4 is chosen; choosing another style keeps the last
        ' answer.
        If SelectedDtStyle() = DocumentObjects.ApplicationDtStyle.新基準4 Then
            UserRejected = MessageBox.Show("令和7年4月施行の基準に対応した様式を使用しますか?", Application.ProductName,
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No
        End If
        ApplyApplicationTargets()
    End Sub

#End Region

End Class
End Namespace

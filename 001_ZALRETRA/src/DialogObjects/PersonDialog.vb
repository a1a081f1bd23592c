Option Compare Text

Imports CommonDataObjects

Namespace DialogObjects
''' <summary>
''' 共通データに登録された申請者等(RegisteredCompanies)のうち指定の種類を一覧する。
''' 参照では選んだ登録内容を ResultSet に返し、登録では ResultSet(画面の入力内容)を新規又は上書きで登録する。
''' 登録内容は共通データファイルに保存される。
''' </summary>
Public Class PersonDialog
    Inherits DialogBase

    Public Enum ReferenceModes
        参照
        登録
    End Enum

    ''' <summary>
    ''' The constructor always overwrites this default, and the visible buttons follow it.
    ''' </summary>
    Private _mode As ReferenceModes = ReferenceModes.参照
    ''' <summary>
    ''' Filters the list and is stamped onto ResultSet before it is stored.
    ''' </summary>
    Private _type As RegisteredCompany.ReferenceTypes
    ''' <summary>一覧の行と同じ順の登録内容</summary>
    Private _entries As New List(Of RegisteredCompany)

    ''' <summary>参照では選んだ登録内容、登録では登録する内容</summary>
    Public Property ResultSet As New RegisteredCompany.CompanyStructClass

    Public Sub New(ByVal root As ZALRETRA.Root, ByVal mode As ReferenceModes, ByVal type As RegisteredCompany.ReferenceTypes)
        MyBase.New(root)

        InitializeComponent()

        _mode = mode
        _type = type
        ResultSet.Type = type

        ' 参照は選択のみ、登録は新規・上書きのみ
        _selectButton.Visible = (mode = ReferenceModes.参照)
        _addButton.Visible = (mode = ReferenceModes.登録)
        _overwriteButton.Visible = (mode = ReferenceModes.登録)
        Me.Text = If(mode = ReferenceModes.参照, "登録内容の参照", "登録内容の登録")

        ' The list is built only once; every add or overwrite closes the dialog, so no refresh
        ' follows them.
        RefreshList()
    End Sub

    ''' <summary>入力欄(内容の表示)の設定</summary>
    Public Sub SetInputArea(ByVal data As RegisteredCompany.CompanyStructClass)
        Dim lines As New List(Of String)
        AddLine(lines, "会社名カナ", data.会社名カナ)
        AddLine(lines, "会社名", data.会社名)
        AddLine(lines, "氏名カナ", data.氏名カナ)
        AddLine(lines, "氏名", data.氏名)
        ' Blank parts still leave their separating spaces, for example "  " when all three are
        ' empty, and AddLine drops such lines.
        AddLine(lines, "建築士資格", data.建築士資格 & " " & data.建築士登録 & " " & data.建築士登録番号)
        AddLine(lines, "事務所", data.事務所資格 & " " & data.事務所登録 & " " & data.事務所登録番号)
        AddLine(lines, "建設業許可", data.許可登録 & " " & data.許可登録番号)
        AddLine(lines, "郵便番号", data.郵便番号)
        AddLine(lines, "住所", data.都道府県 & data.市区郡 & data.区町村 & data.番地)
        AddLine(lines, "電話番号", data.電話番号)
        _inputArea.Text = String.Join(Environment.NewLine, lines.ToArray)
    End Sub

    Private Sub AddLine(ByVal lines As List(Of String), ByVal caption As String, ByVal value As String)
        ' 空の郵便番号欄は "-" だけになるので除く
        If value IsNot Nothing AndAlso value.Trim(" "c, "-"c).Length > 0 Then
            lines.Add(caption & "：" & value.Trim)
        End If
    End Sub

    ''' <summary>指定の種類の登録内容を番号順に一覧する</summary>
    Private Sub RefreshList()
        _entries.Clear()
        For Each item As RegisteredCompany In Root.CommonData.RegisteredCompanies
            If item.CompanyData.Type = _type Then
                _entries.Add(item)
            End If
        Next
        ' Sorting before the list is filled keeps list rows and _entries in the same order, which
        ' every lookup of _entries by SelectedIndex relies on.
        _entries.Sort(Function(x, y) x.CompanyData.Index.CompareTo(y.CompanyData.Index))

        _companyList.Items.Clear()
        For Each item As RegisteredCompany In _entries
            ' The two names are joined with a full-width space, which Trim also removes, so an
            ' entry with no company name shows only the person's name.
            _companyList.Items.Add((item.CompanyData.会社名 & "　" & item.CompanyData.氏名).Trim)
        Next
    End Sub

    Private ReadOnly Property SelectedEntry As RegisteredCompany
        Get
            ' With no selection the user is told and Nothing is returned; both callers check for
            ' Nothing.
            If _companyList.SelectedIndex < 0 Then
                MessageBox.Show("一覧から選択してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return Nothing
            End If
            Return _entries(_companyList.SelectedIndex)
        End Get
    End Property

    ''' <summary>会社名又は氏名のない内容は登録しない</summary>
    Private Function CanRegister() As Boolean
        ' VB's & treats Nothing as empty, so missing or blank-only names give length 0.
        If (ResultSet.会社名 & ResultSet.氏名).Trim.Length = 0 Then
            MessageBox.Show("会社名又は氏名を入力してから登録してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

#Region " Control Event "

    Private Sub _companyList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _companyList.SelectedIndexChanged
        ' 参照では選んだ内容を表示する(登録では登録する内容のまま)
        If _mode = ReferenceModes.参照 AndAlso _companyList.SelectedIndex >= 0 Then
            SetInputArea(_entries(_companyList.SelectedIndex).CompanyData)
        End If
    End Sub

    Private Sub _selectButton_Click(sender As Object, e As EventArgs) Handles _selectButton.Click
        Dim entry As RegisteredCompany = SelectedEntry
        If entry IsNot Nothing Then
            ' The caller reads ResultSet after OK, and it is now the stored entry's data.
            ResultSet = entry.CompanyData
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub _companyList_DoubleClick(sender As Object, e As EventArgs) Handles _companyList.DoubleClick
        If _mode = ReferenceModes.参照 AndAlso _companyList.SelectedIndex >= 0 Then
            ' Goes through the select button so that the same selection check and closing steps
            ' run.
            _selectButton.PerformClick()
        End If
    End Sub

    Private Sub _addButton_Click(sender As Object, e As EventArgs) Handles _addButton.Click
        If Not CanRegister() Then Return
        ' The limit counts only entries of this type, because _entries is filtered by _type.
        If _entries.Count >= Root.CommonData.RegisteredCompanies.MaxRecordOfType Then
            MessageBox.Show("登録できるのは" & Root.CommonData.RegisteredCompanies.MaxRecordOfType & "件までです。不要な登録内容を選んで上書き登録してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' 同じ種類の最大の番号の次
        Dim index As Integer = 1
        For Each item As RegisteredCompany In _entries
            If index <= item.CompanyData.Index Then
                index = item.CompanyData.Index + 1
            End If
        Next
        ResultSet.Type = _type
        ResultSet.Index = index
        ' Add() returns the new entry, which the With block fills with the data and with the
        ' company name as its text.
        With Root.CommonData.RegisteredCompanies.Add()
            .CompanyData = ResultSet
            .Text = ResultSet.会社名
        End With
        ' Written to the common data file at once, before the dialog closes.
        Root.CommonData.Save()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub _overwriteButton_Click(sender As Object, e As EventArgs) Handles _overwriteButton.Click
        If Not CanRegister() Then Return
        Dim entry As RegisteredCompany = SelectedEntry
        If entry Is Nothing Then Return

        ResultSet.Type = _type
        ' Keeping the selected entry's Index keeps its place in the sorted list; every other field
        ' is replaced by ResultSet.
        ResultSet.Index = entry.CompanyData.Index
        entry.CompanyData = ResultSet
        entry.Text = ResultSet.会社名
        Root.CommonData.Save()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub _closeButton_Click(sender As Object, e As EventArgs) Handles _closeButton.Click
        ' Cancel tells the caller that nothing was selected or saved here.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
End Namespace

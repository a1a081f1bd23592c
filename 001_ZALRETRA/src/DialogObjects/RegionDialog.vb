' Lets the user choose an energy-saving region key for one prefecture, and search that
' prefecture's municipality texts. Construction builds the prefecture list and then reads the
' comma-separated region table into EnergySavingRegion rows sorted by region key. On load, the
' rows for the current prefecture fill the list box and any row whose key equals CurrentRegion is
' preselected. Selecting a row writes its key to CurrentRegion and shows its municipality text;
' the previous and next buttons walk the rows through SearchMunicipalityName, which shares
' _startPosition and _isChangeSearchItem with them. Option Compare Text makes the = string
' comparisons here, such as the prefecture name lookup, case-insensitive.
Option Compare Text

Imports System.Text
Imports System.IO

Namespace DialogObjects
Public Class RegionDialog
    Inherits DialogBase

    ''' <summary>
    ''' Direction of a municipality search. 前 searches backward with LastIndexOf in the text before
    ''' the last match, and 次 searches forward with IndexOf in the text after it.
    ''' </summary>
    Private Enum SearchDirections As Integer
        前
        次
    End Enum

    ''' <summary>
    ''' Pairs an integer key with a display object. ToString returns the object's text, so list
    ''' controls show the label rather than the type name.
    ''' </summary>
    Public Structure KeyedItem
        Public Key As Integer
        Public Item As Object
        Public Overrides Function ToString() As String
            Return Item.ToString()
        End Function
    End Structure

    ''' <summary>
    ''' One row of the region table: a prefecture key, a region key and the municipality text that
    ''' row covers. Each row builds its own old-standard and new-standard label lists, so it can
    ''' render its label without the dialog's Regions list.
    ''' </summary>
    Public Class EnergySavingRegion

        Private _parent As RegionDialog = Nothing

        Private _PrefectureKey As Integer = 0
        Private _EnergySavingRegionKey As Integer = 0
        Private _MunicipalityText As String = ""
        Private _Text As String = ""
        Private _Text2 As String = ""

        ''' <summary>
        ''' Region labels for keys 1 to 8. The old set gives keys 1 and 2 the same label, and keys 5
        ''' and 6 the same label.
        ''' </summary>
        Protected Friend _old_regions As List(Of KeyedItem) = Nothing
        Protected Friend _new_regions As List(Of KeyedItem) = Nothing

        ''' <summary>
        ''' The fields are passed ByRef, so setRegionList replaces them with filled lists.
        ''' setRegionList is private to the containing dialog, which the nested class is allowed to
        ''' call.
        ''' </summary>
        Public Sub New(ByVal parent As RegionDialog)
            _parent = parent
            _parent.setRegionList(_old_regions, False)
            _parent.setRegionList(_new_regions, True)
        End Sub

        Public Property PrefectureKey() As Integer
            Get
                Return _PrefectureKey
            End Get
            Set(ByVal value As Integer)
                _PrefectureKey = value
            End Set
        End Property

        Public Property EnergySavingRegionKey() As Integer
            Get
                Return _EnergySavingRegionKey
            End Get
            Set(ByVal value As Integer)
                _EnergySavingRegionKey = value
            End Set
        End Property

        Public Property MunicipalityText() As String
            Get
                Return _MunicipalityText
            End Get
            Set(ByVal value As String)
                _MunicipalityText = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return _Text
            End Get
            Set(ByVal value As String)
                _Text = value
            End Set
        End Property

        Public Property Text2() As String
            Get
                Return _Text2
            End Get
            Set(ByVal value As String)
                _Text2 = value
            End Set
        End Property

        Public Sub SetRegionKey(ByVal key As Integer)
            EnergySavingRegionKey = key
        End Sub

        ''' <summary>
        ''' Reads the parent's _IsNewStandard on every call, so the same row shows a different label
        ''' after the standard changes. A key with no entry, such as 0 from a non-numeric file
        ''' field, gives an empty string.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim _resultText As String = ""

            If _parent._IsNewStandard = True Then
                _resultText = _parent.GetTextByKey(_new_regions, EnergySavingRegionKey)
            Else
                _resultText = _parent.GetTextByKey(_old_regions, EnergySavingRegionKey)
            End If

            Return _resultText
        End Function

    End Class

    ''' <summary>
    ''' Prefecture key used to filter RegionTable. It is 0 when the name is not in Prefs, and then
    ''' it matches the rows whose prefecture name was not recognised.
    ''' </summary>
    Protected Friend _currentPrefCode As Integer = 0
    Protected Friend _currentPrefName As String = ""
    Protected Friend _currentMunicName As String = ""
    ''' <summary>
    ''' Rows of the current prefecture, in RegionTable order. Load adds them to the list box in this
    ''' same order, so list indexes and this list line up.
    ''' </summary>
    Protected Friend _currentRegionList As List(Of EnergySavingRegion)
    ''' <summary>
    ''' Set when the last search attempt found nothing more in the current row, which tells the
    ''' search loop to move to the adjacent row before trying again.
    ''' </summary>
    Protected Friend _isChangeSearchItem As Boolean = False
    ''' <summary>
    ''' Absolute index of the last match inside the current row's municipality text, or -1 to search
    ''' that row's whole text from scratch.
    ''' </summary>
    Protected Friend _startPosition As Integer = -1

    Private _Regions As List(Of KeyedItem)
    Private _Prefs As List(Of KeyedItem)
    Private _RegionTable As New List(Of EnergySavingRegion)

    ''' <summary>
    ''' Key of the chosen region. 0 means nothing is chosen, and the OK button refuses to close in
    ''' that case.
    ''' </summary>
    Private _CurrentRegion As Integer = 0

    Private _IsNewStandard As Boolean = False

    ''' <summary>
    ''' Keeps the old standard. Looking up an empty prefecture name gives key 0, because no
    ''' prefecture has an empty name.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        BuildRegionList(_IsNewStandard)
        BuildPrefList()
        ReadRegionTable()
        ' BuildPrefList must run before ReadRegionTable, which turns each line's prefecture name
        ' into a key through Prefs.
        _currentPrefCode = GetKeyByText(Prefs, "")
        _currentPrefName = ""
        _currentMunicName = ""
    End Sub

    ''' <summary>
    ''' Switches to the new standard and presets the prefecture and municipality. Load shows the
    ''' municipality name in the search box.
    ''' </summary>
    Public Sub New(ByVal prefectureName As String, ByVal municipalName As String)
        MyBase.New()
        InitializeComponent()
        _IsNewStandard = True
        BuildRegionList(_IsNewStandard)
        BuildPrefList()
        ReadRegionTable()
        _currentPrefCode = GetKeyByText(Prefs, prefectureName)
        _currentPrefName = prefectureName
        _currentMunicName = municipalName
    End Sub

    Public Property Regions() As List(Of KeyedItem)
        Get
            Return _Regions
        End Get
        Set(ByVal value As List(Of KeyedItem))
            _Regions = value
        End Set
    End Property

    Public Property Prefs() As List(Of KeyedItem)
        Get
            Return _Prefs
        End Get
        Set(ByVal value As List(Of KeyedItem))
            _Prefs = value
        End Set
    End Property

    Public Property RegionTable() As List(Of EnergySavingRegion)
        Get
            Return _RegionTable
        End Get
        Set(ByVal value As List(Of EnergySavingRegion))
            _RegionTable = value
        End Set
    End Property

    Public Property CurrentRegion() As Integer
        Get
            Return _CurrentRegion
        End Get
        Set(ByVal value As Integer)
            _CurrentRegion = value
        End Set
    End Property

    Public Property IsNewStandard() As Boolean
        Get
            Return _IsNewStandard
        End Get
        Set(value As Boolean)
            _IsNewStandard = value
        End Set
    End Property

    ''' <summary>
    ''' An unknown name leaves the code at 0, while the given text is still what the label shows.
    ''' </summary>
    Public Sub SetCurrentPrefName(ByVal prefectureName As String)
        _currentPrefCode = GetKeyByText(Prefs, prefectureName)
        _currentPrefName = prefectureName
    End Sub

    Public Sub SetCurrentMunicName(ByVal municipalName As String)
        _currentMunicName = municipalName
    End Sub

    ''' <summary>
    ''' Clears the search state so that the next search starts over from the whole text of the
    ''' selected row.
    ''' </summary>
    Public Sub SetStartPositionReset()
        _startPosition = -1
        _isChangeSearchItem = False
        ' Removes any highlighted match in the municipality text box.
        _municipalityTextBox.Select(0, 0)
    End Sub

    ''' <summary>
    ''' The property is passed ByRef, so VB copies the filled list back through the Regions setter
    ''' after the call. The New list assigned just before it is therefore replaced.
    ''' </summary>
    Public Sub BuildRegionList(ByVal isNewStandard As Boolean)
        _IsNewStandard = isNewStandard
        Regions = New List(Of KeyedItem)()
        setRegionList(Regions, isNewStandard)
    End Sub

    Private Sub setRegionList(ByRef regs As List(Of KeyedItem), ByVal isNewStandard As Boolean)
        ' Always starts a new list, so whatever the caller passed in is discarded rather than
        ' appended to.
        regs = New List(Of KeyedItem)()
        If isNewStandard = True Then
            regs.Add(New KeyedItem() With {.Key = 1, .Item = "1地域"})
            regs.Add(New KeyedItem() With {.Key = 2, .Item = "2地域"})
            regs.Add(New KeyedItem() With {.Key = 3, .Item = "3地域"})
            regs.Add(New KeyedItem() With {.Key = 4, .Item = "4地域"})
            regs.Add(New KeyedItem() With {.Key = 5, .Item = "5地域"})
            regs.Add(New KeyedItem() With {.Key = 6, .Item = "6地域"})
            regs.Add(New KeyedItem() With {.Key = 7, .Item = "7地域"})
            regs.Add(New KeyedItem() With {.Key = 8, .Item = "8地域"})
        Else
            regs.Add(New KeyedItem() With {.Key = 1, .Item = "Ⅰ地域"})
            regs.Add(New KeyedItem() With {.Key = 2, .Item = "Ⅰ地域"})
            regs.Add(New KeyedItem() With {.Key = 3, .Item = "Ⅱ地域"})
            regs.Add(New KeyedItem() With {.Key = 4, .Item = "Ⅲ地域"})
            regs.Add(New KeyedItem() With {.Key = 5, .Item = "Ⅳ地域"})
            regs.Add(New KeyedItem() With {.Key = 6, .Item = "Ⅳ地域"})
            regs.Add(New KeyedItem() With {.Key = 7, .Item = "Ⅴ地域"})
            regs.Add(New KeyedItem() With {.Key = 8, .Item = "Ⅵ地域"})
        End If
    End Sub

    Private Sub BuildPrefList()
        Prefs = New List(Of KeyedItem)()
        Prefs.Add(New KeyedItem() With {.Key = 1, .Item = "北海道"})
        Prefs.Add(New KeyedItem() With {.Key = 2, .Item = "青森県"})
        Prefs.Add(New KeyedItem() With {.Key = 3, .Item = "岩手県"})
        Prefs.Add(New KeyedItem() With {.Key = 4, .Item = "宮城県"})
        Prefs.Add(New KeyedItem() With {.Key = 5, .Item = "秋田県"})
        Prefs.Add(New KeyedItem() With {.Key = 6, .Item = "山形県"})
        Prefs.Add(New KeyedItem() With {.Key = 7, .Item = "福島県"})
        Prefs.Add(New KeyedItem() With {.Key = 8, .Item = "茨城県"})
        Prefs.Add(New KeyedItem() With {.Key = 9, .Item = "栃木県"})
        Prefs.Add(New KeyedItem() With {.Key = 10, .Item = "群馬県"})
        Prefs.Add(New KeyedItem() With {.Key = 11, .Item = "埼玉県"})
        Prefs.Add(New KeyedItem() With {.Key = 12, .Item = "千葉県"})
        Prefs.Add(New KeyedItem() With {.Key = 13, .Item = "東京都"})
        Prefs.Add(New KeyedItem() With {.Key = 14, .Item = "神奈川県"})
        Prefs.Add(New KeyedItem() With {.Key = 15, .Item = "新潟県"})
        Prefs.Add(New KeyedItem() With {.Key = 16, .Item = "富山県"})
        Prefs.Add(New KeyedItem() With {.Key = 17, .Item = "石川県"})
        Prefs.Add(New KeyedItem() With {.Key = 18, .Item = "福井県"})
        Prefs.Add(New KeyedItem() With {.Key = 19, .Item = "山梨県"})
        Prefs.Add(New KeyedItem() With {.Key = 20, .Item = "長野県"})
        Prefs.Add(New KeyedItem() With {.Key = 21, .Item = "岐阜県"})
        Prefs.Add(New KeyedItem() With {.Key = 22, .Item = "静岡県"})
        Prefs.Add(New KeyedItem() With {.Key = 23, .Item = "愛知県"})
        Prefs.Add(New KeyedItem() With {.Key = 24, .Item = "三重県"})
        Prefs.Add(New KeyedItem() With {.Key = 25, .Item = "滋賀県"})
        Prefs.Add(New KeyedItem() With {.Key = 26, .Item = "京都府"})
        Prefs.Add(New KeyedItem() With {.Key = 27, .Item = "大阪府"})
        Prefs.Add(New KeyedItem() With {.Key = 28, .Item = "兵庫県"})
        Prefs.Add(New KeyedItem() With {.Key = 29, .Item = "奈良県"})
        Prefs.Add(New KeyedItem() With {.Key = 30, .Item = "和歌山県"})
        Prefs.Add(New KeyedItem() With {.Key = 31, .Item = "鳥取県"})
        Prefs.Add(New KeyedItem() With {.Key = 32, .Item = "島根県"})
        Prefs.Add(New KeyedItem() With {.Key = 33, .Item = "岡山県"})
        Prefs.Add(New KeyedItem() With {.Key = 34, .Item = "広島県"})
        Prefs.Add(New KeyedItem() With {.Key = 35, .Item = "山口県"})
        Prefs.Add(New KeyedItem() With {.Key = 36, .Item = "徳島県"})
        Prefs.Add(New KeyedItem() With {.Key = 37, .Item = "香川県"})
        Prefs.Add(New KeyedItem() With {.Key = 38, .Item = "愛媛県"})
        Prefs.Add(New KeyedItem() With {.Key = 39, .Item = "高知県"})
        Prefs.Add(New KeyedItem() With {.Key = 40, .Item = "福岡県"})
        Prefs.Add(New KeyedItem() With {.Key = 41, .Item = "佐賀県"})
        Prefs.Add(New KeyedItem() With {.Key = 42, .Item = "長崎県"})
        Prefs.Add(New KeyedItem() With {.Key = 43, .Item = "熊本県"})
        Prefs.Add(New KeyedItem() With {.Key = 44, .Item = "大分県"})
        Prefs.Add(New KeyedItem() With {.Key = 45, .Item = "宮崎県"})
        Prefs.Add(New KeyedItem() With {.Key = 46, .Item = "鹿児島県"})
        Prefs.Add(New KeyedItem() With {.Key = 47, .Item = "沖縄県"})
    End Sub

    ''' <summary>
    ''' Reads the region table file as UTF-8, one row per line. Field 0 is the region key, field 1
    ''' is the prefecture name and field 2 is the municipality text; any further fields are ignored.
    ''' For example, "5,宮城県," gives region key 5, prefecture key 4 and empty municipality text. A
    ''' missing file makes the StreamReader constructor throw.
    ''' </summary>
    Private Sub ReadRegionTable()

        Dim _filePath As String = Application.StartupPath & "\" & "地域区分.txt"
        RegionTable = New List(Of EnergySavingRegion)()
        Dim _sReader As StreamReader = New StreamReader(_filePath, System.Text.Encoding.GetEncoding("utf-8"))
        Do While _sReader.Peek() > -1
            Dim _line As String = _sReader.ReadLine()
            If _line.Length > 0 Then
                Dim _datas() As String = Split(_line, ",")
                ' Requires at least three fields. "5,宮城県" has an upper bound of 1 and is skipped,
                ' while a trailing comma still counts as an empty third field.
                If UBound(_datas) - LBound(_datas) >= 2 Then
                    Dim _energySavingRegion As New EnergySavingRegion(Me)
                    _energySavingRegion.PrefectureKey = GetKeyByText(Prefs, _datas(1))
                    ' A non-numeric key becomes 0, which no region label uses and which the OK
                    ' button treats as nothing chosen.
                    _energySavingRegion.SetRegionKey(If(IsNumeric(_datas(0)), CInt(_datas(0)), 0))
                    _energySavingRegion.MunicipalityText = _datas(2)
                    RegionTable.Add(_energySavingRegion)
                End If
            End If
        Loop
        _sReader.Close()

        ' List.Sort is not stable, so rows with equal region keys may lose their file order.
        RegionTable.Sort(AddressOf CompareByTop)
    End Sub

    ''' <summary>
    ''' Sort comparison by region key, with Nothing ordered before any row. Keys 2 and 5 give -3, so
    ''' the key 2 row comes first.
    ''' </summary>
    Public Shared Function CompareByTop(ByVal x As EnergySavingRegion, ByVal y As EnergySavingRegion) As Integer

        Dim _result As Integer = 0

        Select Case True
            Case x Is Nothing AndAlso y Is Nothing
                _result = 0
            Case x Is Nothing 'x が空の場合は、y のほうが大きい
                _result = -1
            Case y Is Nothing 'y が空の場合は、x のほうが大きい
                _result = 1
            Case Else
                _result = x.EnergySavingRegionKey - y.EnergySavingRegionKey
        End Select

        Return _result
    End Function

    ''' <summary>
    ''' Linear scan that returns the key of the first item whose text equals text, or 0 when none
    ''' does.
    ''' </summary>
    Private Function GetKeyByText(ByVal target As List(Of KeyedItem), ByVal text As String) As Integer

        Dim _key As Integer = 0

        For Each _item As KeyedItem In target
            ' Under Option Compare Text this = is a text comparison, so case differences do not
            ' prevent a match.
            If _item.Item.ToString() = text Then
                _key = _item.Key
                Exit For
            End If
        Next

        Return _key
    End Function

    ''' <summary>
    ''' Returns the first label for key, or an empty string when no item has that key.
    ''' </summary>
    Private Function GetTextByKey(ByVal target As List(Of KeyedItem), ByVal key As Integer) As String

        Dim _text As String = ""

        For Each _item As KeyedItem In target
            If _item.Key = key Then
                _text = _item.Item.ToString()
                Exit For
            End If
        Next

        Return _text
    End Function

    ''' <summary>
    ''' Returns a default KeyedItem, with key 0 and no Item, when the key is absent.
    ''' </summary>
    Private Function GetItem(ByVal target As List(Of KeyedItem), ByVal key As Integer) As KeyedItem

        Dim _item As New KeyedItem()

        For Each _regionItem As KeyedItem In target
            If _regionItem.Key = key Then
                _item = _regionItem
                Exit For
            End If
        Next

        Return _item
    End Function

    ''' <summary>
    ''' Collects the rows of the current prefecture and stores each row's label in Text at this
    ''' moment. BuildRegionList must set the standard first, or Text keeps the labels of the
    ''' previous standard.
    ''' </summary>
    Private Sub SetCurrentRegionTable()
        _currentRegionList = New List(Of EnergySavingRegion)()
        For Each _regionTableItem As EnergySavingRegion In RegionTable
            If _regionTableItem.PrefectureKey = _currentPrefCode Then
                _regionTableItem.Text = _regionTableItem.ToString
                _currentRegionList.Add(_regionTableItem)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rows are treated as the same when their region key, prefecture key and municipality text all
    ''' match.
    ''' </summary>
    Private Function IsSameRegion(ByVal verify As EnergySavingRegion, ByVal target As EnergySavingRegion) As Boolean
        Dim _isSame As Boolean = False

        If verify.EnergySavingRegionKey = target.EnergySavingRegionKey AndAlso _
            verify.PrefectureKey = target.PrefectureKey AndAlso _
            verify.MunicipalityText = target.MunicipalityText Then
            _isSame = True
        End If

        Return _isSame
    End Function

    ''' <summary>
    ''' Looks for searchText in the list row at listIndex, continuing from _startPosition. It
    ''' returns that row and updates _startPosition when a match is found. Otherwise it returns
    ''' Nothing, resets _startPosition to -1 and sets _isChangeSearchItem so that the caller moves
    ''' to another row.
    ''' </summary>
    Private Function SearchMunicipalityName(ByVal listIndex As Integer, ByVal searchText As String, ByVal searchDierction As SearchDirections) As EnergySavingRegion

        Dim _returnRegion As EnergySavingRegion = Nothing
        Dim _targetRegion As EnergySavingRegion = CType(_energySavingRegionTypeListBox.Items(listIndex), EnergySavingRegion)
        Dim _targetMuncipalityText As String = ""

        ' Protects the Substring calls when _startPosition came from a longer text in another row.
        If _startPosition > _targetRegion.MunicipalityText.Length Then _startPosition = -1
        If _startPosition = -1 Then
            _targetMuncipalityText = _targetRegion.MunicipalityText
        Else
            ' A backward search looks only at the text before the last match. That text starts at
            ' index 0, so its LastIndexOf is already an absolute index.
            If searchDierction = SearchDirections.前 Then
                _targetMuncipalityText = _targetRegion.MunicipalityText.Substring(0, _startPosition)
            Else
                ' A forward search skips past the whole last match. When nothing is left, the
                ' empty string makes the search fail.
                If _targetRegion.MunicipalityText.Length >= _startPosition + searchText.Length Then
                    _targetMuncipalityText = _targetRegion.MunicipalityText.Substring(_startPosition + searchText.Length)
                Else
                    _targetMuncipalityText = ""
                End If
            End If
        End If

        ' Contains and IndexOf are method calls, so Option Compare Text does not apply to them.
        If _targetMuncipalityText.Contains(searchText) Then
            If searchDierction = SearchDirections.前 Then
                _startPosition = _targetMuncipalityText.LastIndexOf(searchText)
            Else
                ' Turns the offset into an absolute index. Searching "AB" in "ABCAB" from -1 gives
                ' -1+0+1 = 0. The next call searches "CAB" from index 2 and gives 0+1+2 = 3. The
                ' call after that finds only the empty text after index 5, so it fails and resets.
                _startPosition += _targetMuncipalityText.IndexOf(searchText) + IIf(_startPosition = -1, 1, searchText.Length)
            End If
            _isChangeSearchItem = False
            _returnRegion = _targetRegion
        Else
            _startPosition = -1
            _isChangeSearchItem = True
        End If

        Return _returnRegion
    End Function

    ''' <summary>
    ''' Rebuilds the labels because IsNewStandard may have changed after construction, then fills
    ''' the list and preselects a row. The loop does not stop at the first match, so when several
    ''' rows share CurrentRegion the last one is selected.
    ''' </summary>
    Private Sub frmRegionDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps a search match highlighted while the focus is on the buttons.
        _municipalityTextBox.HideSelection = False

        _prefectureLabel.Text = _currentPrefName
        _searchMunicipalityTextBox.Text = _currentMunicName

        Dim _foundRegion As EnergySavingRegion = Nothing

        BuildRegionList(_IsNewStandard)
        SetCurrentRegionTable()
        _energySavingRegionTypeListBox.Items.Clear()

        For Each _regionTableItem As EnergySavingRegion In _currentRegionList
            _energySavingRegionTypeListBox.Items.Add(_regionTableItem)
            If _regionTableItem.EnergySavingRegionKey = CurrentRegion Then
                _foundRegion = _regionTableItem
            End If
        Next

        ' With no row to preselect, the focus goes to the search box and the municipality text is
        ' cleared.
        If IsNothing(_foundRegion) Then
            _searchMunicipalityTextBox.Select()
            _municipalityTextBox.Text = String.Empty
        Else
            _energySavingRegionTypeListBox.SelectedItem = _foundRegion
            _energySavingRegionTypeListBox.Select()
        End If
    End Sub

    ''' <summary>
    ''' Records the selected row's key and shows what the row covers. A row with empty municipality
    ''' text covers the rest of the prefecture, so its description is built from the other rows.
    ''' </summary>
    Private Sub _energySavingRegionTypeListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _energySavingRegionTypeListBox.SelectedIndexChanged
        If Not IsNothing(_energySavingRegionTypeListBox.SelectedIndex) Then
            Dim _selectedRegion As EnergySavingRegion = CType(_energySavingRegionTypeListBox.SelectedItem, EnergySavingRegion)
            If Not IsNothing(_selectedRegion) Then
                CurrentRegion = _selectedRegion.EnergySavingRegionKey
                If _selectedRegion.MunicipalityText.Length = 0 Then
                    Dim _text As String = ""
                    For Each _regionList As EnergySavingRegion In _currentRegionList
                        If _selectedRegion IsNot _regionList Then
                            ' Joins the Text of every other row in the current list with "、". With
                            ' other rows "4地域" and "6地域" the result is "4地域、6地域以外の市区町村". When no
                            ' other row exists it is "すべての市区町村".
                            _text += IIf(_text.Length = 0, "", "、") + _regionList.Text
                        End If
                    Next
                    If _text.Length = 0 Then
                        _text = "すべての市区町村"
                    Else
                        _text += "以外の市区町村"
                    End If
                    _municipalityTextBox.Text = _text
                Else
                    _municipalityTextBox.Text = _selectedRegion.MunicipalityText
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the search box after an edit restarts the search from the whole text.
    ''' </summary>
    Private Sub _searchMunicipalityTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _searchMunicipalityTextBox.Validated
        _isChangeSearchItem = False
        _startPosition = -1
    End Sub

    ''' <summary>
    ''' Setting DialogResult to None keeps the dialog open after the warning so that the user can
    ''' pick a region.
    ''' </summary>
    Private Sub _okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _okButton.Click
        If CurrentRegion <> 0 Then
            DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("省エネルギー基準地域区分を選択してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DialogResult = System.Windows.Forms.DialogResult.None
        End If
    End Sub

    ''' <summary>
    ''' Handles both search buttons and tells them apart by sender. Nothing happens for blank search
    ''' text or an empty list. Without a selection, a backward search starts at the last row and a
    ''' forward search at the first.
    ''' </summary>
    Private Sub _searchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _searchNextButton.Click, _searchPreviousButton.Click

        Dim _searchButton As Button = CType(sender, Button)

        Dim _searchText As String = Trim(_searchMunicipalityTextBox.Text)

        Dim _searchIndex As Integer = _energySavingRegionTypeListBox.SelectedIndex
        Dim _searchRegion As EnergySavingRegion = Nothing
        Dim _regionCount As Integer = _energySavingRegionTypeListBox.Items.Count
        Dim _searchLoopCount As Integer = 0

        If _searchText.Length <> 0 AndAlso _regionCount <> 0 Then

            If _searchButton Is _searchPreviousButton Then
                '--- 前へ
                If _searchIndex = -1 Then _searchIndex = _energySavingRegionTypeListBox.Items.Count - 1
                ' Stays on the current row until it yields no more matches, then steps back one
                ' row, wrapping from the first row to the last. Each click makes at most as many
                ' attempts as there are rows.
                Do
                    If _isChangeSearchItem Then
                        _searchIndex -= 1
                        If _searchIndex = -1 Then _searchIndex = _regionCount - 1
                    End If
                    _searchRegion = SearchMunicipalityName(_searchIndex, _searchText, SearchDirections.前)
                    _searchLoopCount += 1
                    If Not _searchRegion Is Nothing OrElse _searchLoopCount = _regionCount Then Exit Do
                Loop
            ElseIf _searchButton Is _searchNextButton Then
                '--- 次へ
                If _searchIndex = -1 Then _searchIndex = 0
                ' Same pattern going forward, wrapping from the last row to the first.
                Do
                    If _isChangeSearchItem Then
                        _searchIndex += 1
                        If _searchIndex = _regionCount Then _searchIndex = 0
                    End If
                    _searchRegion = SearchMunicipalityName(_searchIndex, _searchText, SearchDirections.次)
                    _searchLoopCount += 1
                Loop Until _searchRegion IsNot Nothing OrElse _searchLoopCount = _regionCount
            End If

            ' The row is selected first, because the selection handler replaces the municipality
            ' text box contents. Only then can _startPosition be used to highlight the match
            ' within that text.
            If _searchRegion IsNot Nothing Then
                _energySavingRegionTypeListBox.SelectedItem = _searchRegion
                _municipalityTextBox.Select(_startPosition, _searchText.Length)
            Else
                ' The failing attempt has already reset _startPosition and set
                ' _isChangeSearchItem, so the next click starts from a fresh row.
                MessageBox.Show("'" + _searchText + "' は見つかりません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking confirms the dialog through the OK button and its check, but only when the
    ''' click falls within the height taken by the items, not in the empty area below them.
    ''' </summary>
    Private Sub _energySavingRegionTypeListBox_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _energySavingRegionTypeListBox.MouseDoubleClick
        Dim _listBoxHegiht As Integer = _energySavingRegionTypeListBox.ItemHeight * _energySavingRegionTypeListBox.Items.Count
        If e.Y < _listBoxHegiht Then
            _okButton.PerformClick()
        End If
    End Sub

End Class
End Namespace

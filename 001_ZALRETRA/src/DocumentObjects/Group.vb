' Holds a group's integer-keyed string values together with its summary, creation status, editable
' and fixed flags, and arranged number, inside a GroupCollection. Its status comes from the owning
' document's project mode, and its Number comes from its position. It makes itself active through
' the owner collection. Import copies another group's state, and EqualDataDictionary compares
' contents. AppendXml and LoadXml keep summary, status and editable as attributes next to the base
' class data. Option Compare Text makes the value comparisons here case-insensitive.
Option Compare Text

Imports Belsara.BaseCollections
Imports System.Xml
Imports Belsara.Utilitys

Namespace DocumentObjects

    Public Class Group
        Inherits DocumentDataCountKeyObjectItemBase(Of GroupCollection, Group)

        Private Const _valueHeader As String = "Value" 'データの要素名
        Private Const _unitsHeader As String = "Units"

        ''' <summary>
        ''' Holds the group's values. GroupDocumentBase reads and writes it through its Base*
        ''' methods when this group is the target. Import replaces its contents, and Clear empties
        ''' it.
        ''' </summary>
        Private _dataDictionary As Dictionary(Of Integer, String) = Nothing
        Private _tag As Object = Nothing
        Private _arrangedGroupNumber As Integer = 0
        Private _fixed As Boolean = False '整理済みにされたかどうか
        ''' <summary>
        ''' Starts as None. LoadXml turns a stored 0 or None into 新規設計.
        ''' </summary>
        Private _status As GroupCreationTypeKeys = GroupCreationTypeKeys.None
        Private _summary As String = ""
        Private _editable As Boolean = True


        Public Sub New(ByVal ownerCollection As GroupCollection, ByVal key As Integer)
            MyBase.New(ownerCollection, key)
            _dataDictionary = New Dictionary(Of Integer, String)
        End Sub

        Public Overrides Sub Import(ByVal item As Group)
            ' The base state is copied first. Tag is not copied.
            MyBase.Import(item)
            Me._summary = item.Summary
            Me._status = item.Status
            Me._fixed = item.Fixed
            Me._arrangedGroupNumber = item.ArrangedGroupNumber
            Me._editable = item.Editable
            ' Emptied first so that Import replaces the values instead of merging them. The
            ' entries are copied one by one, so the two groups do not share a dictionary.
            Me._dataDictionary.Clear()
            For Each pair As KeyValuePair(Of Integer, String) In item.DataDictionary
                Me._dataDictionary.Add(pair.Key, pair.Value)
            Next
        End Sub

        Public Sub SetActiveStatus()
            ' Each project mode maps to its matching status. Any other mode leaves the status
            ' unchanged, and a group with no owner gets 新規設計.
            If Not _ownerCollection Is Nothing Then
                Select Case _ownerCollection.Document.Properties.ProjectFileMode
                    Case ProjectFileModeKeys.新規
                        _status = GroupCreationTypeKeys.新規設計
                    Case ProjectFileModeKeys.変更
                        _status = GroupCreationTypeKeys.変更設計
                    Case ProjectFileModeKeys.建設
                        _status = GroupCreationTypeKeys.建設評価
                    Case ProjectFileModeKeys.変更建設
                        _status = GroupCreationTypeKeys.変更建設
                End Select
            Else
                _status = GroupCreationTypeKeys.新規設計
            End If
        End Sub

        Public Function GetIncludedUnitsTypeName() As String
            Dim typeNames As New List(Of String)
            Return ""
        End Function

        Public Property Status As GroupCreationTypeKeys
            Get
                Return _status
            End Get
            Set(ByVal value As GroupCreationTypeKeys)
                _status = value
            End Set
        End Property

        Public ReadOnly Property DataDictionary As Dictionary(Of Integer, String)
            Get
                Return _dataDictionary
            End Get
        End Property

        Public ReadOnly Property Number As Integer
            Get
                ' Position counted from 1, so index 0 gives Number 1. It changes when groups
                ' before this one are removed or moved.
                Return Me.IndexOf + 1
            End Get
        End Property

        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(ByVal value As Boolean)
                _editable = value
            End Set
        End Property

        ''' <summary>
        ''' Empties only the data; summary, status and flags are kept.
        ''' </summary>
        Public Overridable Sub Clear()
            _dataDictionary.Clear()
        End Sub

        Public Property ArrangedGroupNumber As Integer
            Get
                Return _arrangedGroupNumber
            End Get
            Set(ByVal value As Integer)
                _arrangedGroupNumber = value
            End Set
        End Property

        Public Property Fixed As Boolean
            Get
                Return _fixed
            End Get
            Set(ByVal value As Boolean)
                _fixed = value
            End Set
        End Property

        ''' <summary>
        ''' Joins the values with commas in the dictionary's enumeration order, so {1:"A",2:"B"}
        ''' gives "A,B" and an empty dictionary gives "". A comma is added only once the result is
        ''' non-empty, so {1:"",2:"B"} gives "B". Commas inside values are not escaped.
        ''' </summary>
        Public Function GetCombinedGroupData() As String
            Dim result As String = ""
            '取得した要素をすべて結合
            For Each pair As KeyValuePair(Of Integer, String) In _dataDictionary
                If result.Length > 0 Then
                    result &= ","
                End If
                result &= pair.Value
            Next
            Return result
        End Function


        Public ReadOnly Property GroupColor As System.Drawing.Color
            Get
                Return Nothing
            End Get
        End Property

        Public Property Summary As String
            Get
                Return _summary
            End Get
            Set(ByVal value As String)
                _summary = value
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return _tag
            End Get
            Set(ByVal value As Object)
                _tag = value
            End Set
        End Property

        Public Sub Activate()
            ' Goes through the owner's ActiveGroup setter, which checks membership and raises
            ' ActiveGroupChanged unless that event is suppressed. An owner collection is required.
            _ownerCollection.ActiveGroup = Me
        End Sub

        ''' <summary>
        ''' 自身と対象のグループのデータを比較し、同じならTrue、異なるならFalseを返す
        ''' </summary>
        Public Overridable Function EqualDataDictionary(ByVal target As Group, Optional cancelKeys As List(Of Integer) = Nothing) As Boolean
            ' Different counts give False at once. Otherwise each own key outside cancelKeys must
            ' exist in the target with an equal value. A cancelled key skips only the value check
            ' and still goes into allKeys. The second loop then fails on any target key not seen.
            ' Example: own {1:"a",2:"b"}, target {1:"A",3:"b"}, cancelKeys {2}. Key 1 matches
            ' because the compare is case-insensitive and key 2 is skipped, but target key 3 is
            ' not in allKeys, so the result is False.
            Dim result As Boolean = True
            If DataDictionary.Count <> target.DataDictionary.Count Then
                result = False
            Else
                '共通のキーを持ち、値も同じであることを確認
                Dim allKeys As New List(Of Integer)
                For Each pair As KeyValuePair(Of Integer, String) In DataDictionary
                    allKeys.Add(pair.Key)
                    If Not cancelKeys Is Nothing AndAlso cancelKeys.Contains(pair.Key) Then
                        Continue For
                    End If
                    If target.DataDictionary.ContainsKey(pair.Key) Then
                        If pair.Value <> target.DataDictionary.Item(pair.Key) Then
                            result = False
                            Exit For
                        End If
                    Else
                        result = False
                        Exit For
                    End If
                Next
                For Each pair As KeyValuePair(Of Integer, String) In target.DataDictionary
                    If Not allKeys.Contains(pair.Key) Then
                        result = False
                        Exit For
                    End If
                Next
            End If
            Return result
        End Function

        Public Overrides Function ToString() As String
            ' A tab separates the number from the summary.
            Return Me.Number.ToString & vbTab & Me.Summary
        End Function

        Public Overrides Sub AppendXml(ByVal parent As System.Xml.XmlElement)
            MyBase.AppendXml(parent)
            XmlTools.AppendAttribute(parent, "Summary", _summary)
            ' Status is written as its integer value.
            XmlTools.AppendAttribute(parent, "Status", CInt(_status).ToString)
            XmlTools.AppendAttribute(parent, "Editable", _editable.ToString)
        End Sub

        Public Overrides Sub LoadXml(ByVal parent As System.Xml.XmlElement)
            MyBase.LoadXml(parent)
            _summary = XmlTools.GetAttributeValue(parent, "Summary", "")
            _status = CType(XmlTools.GetAttributeValueInteger(parent, "Status"), GroupCreationTypeKeys)
            ' An unknown status stored as 0 or None falls back to 新規設計.
            If _status = 0 Or _status = GroupCreationTypeKeys.None Then _status = GroupCreationTypeKeys.新規設計
            Dim temp As String = XmlTools.GetAttributeValue(parent, "Editable", "")
            ' A missing or unparsable Editable attribute defaults to True.
            If temp.Length = 0 Then
                _editable = True
            Else
                If Boolean.TryParse(temp, _editable) = False Then
                    _editable = True
                End If
            End If

        End Sub

    End Class


End Namespace

' Holds a keyed collection of records, each with an integer type code, an index, an info string,
' four title/text pairs and four item/rank/number triples, all strings except the two integers.
' Each record moves to and from XML as attributes on one element. LoadXml reads them into the
' properties and AppendXml writes them back under the same lowercase names, each letting the base
' class handle its own part first. The collection adds only a fixed limit of 30 that callers can
' read, while keying and item handling come from the generic base classes.
Imports Belsara.Utilitys.XmlTools

Namespace CommonDataObjects
Public Class AuthorizedBookNumberCollection
    Inherits Belsara.BaseCollections.DataCountKeyCollectionBase(Of AuthorizedBookNumberCollection, AuthorizedBookNumber)
    ''' <summary>
    ''' Nothing in the body reads the document argument, so construction depends only on the base
    ''' class's implicit parameterless setup.
    ''' </summary>
    Sub New(ByVal document As CommonData)
    End Sub

    ''' <summary>
    ''' Limit of 30 records per type, fixed when compiled; being private, it reaches other code only
    ''' through MaxRecordOfType.
    ''' </summary>
    Private Const _maxRecordOfType As Integer = 30
    ReadOnly Property MaxRecordOfType() As Integer
        Get
            Return _maxRecordOfType
        End Get
    End Property

End Class

''' <summary>
''' One record, identified by the integer key passed to its constructor together with the collection
''' that owns it.
''' </summary>
Public Class AuthorizedBookNumber
    Inherits Belsara.BaseCollections.DataCountKeyObjectItemBase(Of AuthorizedBookNumberCollection, AuthorizedBookNumber)
    Sub New(ByVal ownerCollection As AuthorizedBookNumberCollection, ByVal key As Integer)
        MyBase.New(ownerCollection, key)
    End Sub

#Region "Types enumration"
    ''' <summary>
    ''' Codes for the Type property, which is declared Integer rather than Types, so any integer
    ''' read from XML is kept even when it matches no member here.
    ''' </summary>
    Public Enum Types
        None = -1
        構造 = 0
        耐火 = 1
        劣化 = 2
        省エネ = 3
    End Enum
#End Region

    ''' <summary>
    ''' Starts at Types.None (-1), so a new record differs from every real code 0 to 3 until LoadXml
    ''' or a caller sets it.
    ''' </summary>
    Private _Type As Integer = Types.None
    Public Property Type() As Integer
        Get
            Return _Type
        End Get
        Set(ByVal Value As Integer)
            _Type = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 0, which is also an ordinary value, so unlike Type it cannot show that a record
    ''' was never loaded.
    ''' </summary>
    Private _Index As Integer = 0
    Public Property Index() As Integer
        Get
            Return _Index
        End Get
        Set(ByVal Value As Integer)
            _Index = Value
        End Set
    End Property

    ''' <summary>
    ''' String fields start as empty strings rather than Nothing, so a record that was never loaded
    ''' still hands AppendAttribute an empty string, not Nothing.
    ''' </summary>
    Private _Info As String = ""
    Public Property Info() As String
        Get
            Return _Info
        End Get
        Set(ByVal Value As String)
            _Info = Value
        End Set
    End Property

    ''' <summary>
    ''' Title1 to Title4 and Text1 to Text4 form four numbered pairs, read and written title before
    ''' text in LoadXml and AppendXml.
    ''' </summary>
    Private _Title1 As String = ""
    Public Property Title1() As String
        Get
            Return _Title1
        End Get
        Set(ByVal Value As String)
            _Title1 = Value
        End Set
    End Property

    Private _Text1 As String = ""
    Public Property Text1() As String
        Get
            Return _Text1
        End Get
        Set(ByVal Value As String)
            _Text1 = Value
        End Set
    End Property

    Private _Title2 As String = ""
    Public Property Title2() As String
        Get
            Return _Title2
        End Get
        Set(ByVal Value As String)
            _Title2 = Value
        End Set
    End Property

    Private _Text2 As String = ""
    Public Property Text2() As String
        Get
            Return _Text2
        End Get
        Set(ByVal Value As String)
            _Text2 = Value
        End Set
    End Property

    Private _Title3 As String = ""
    Public Property Title3() As String
        Get
            Return _Title3
        End Get
        Set(ByVal Value As String)
            _Title3 = Value
        End Set
    End Property

    Private _Text3 As String = ""
    Public Property Text3() As String
        Get
            Return _Text3
        End Get
        Set(ByVal Value As String)
            _Text3 = Value
        End Set
    End Property

    Private _Title4 As String = ""
    Public Property Title4() As String
        Get
            Return _Title4
        End Get
        Set(ByVal Value As String)
            _Title4 = Value
        End Set
    End Property

    Private _Text4 As String = ""
    Public Property Text4() As String
        Get
            Return _Text4
        End Get
        Set(ByVal Value As String)
            _Text4 = Value
        End Set
    End Property

    ''' <summary>
    ''' Item, Rank and Number form four numbered triples kept as strings, so ranks and numbers are
    ''' stored exactly as given, with no parsing or range check.
    ''' </summary>
    Private _Item1 As String = ""
    Public Property Item1() As String
        Get
            Return _Item1
        End Get
        Set(ByVal Value As String)
            _Item1 = Value
        End Set
    End Property

    Private _Rank1 As String = ""
    Public Property Rank1() As String
        Get
            Return _Rank1
        End Get
        Set(ByVal Value As String)
            _Rank1 = Value
        End Set
    End Property

    Private _Number1 As String = ""
    Public Property Number1() As String
        Get
            Return _Number1
        End Get
        Set(ByVal Value As String)
            _Number1 = Value
        End Set
    End Property

    Private _Item2 As String = ""
    Public Property Item2() As String
        Get
            Return _Item2
        End Get
        Set(ByVal Value As String)
            _Item2 = Value
        End Set
    End Property

    Private _Rank2 As String = ""
    Public Property Rank2() As String
        Get
            Return _Rank2
        End Get
        Set(ByVal Value As String)
            _Rank2 = Value
        End Set
    End Property

    Private _Number2 As String = ""
    Public Property Number2() As String
        Get
            Return _Number2
        End Get
        Set(ByVal Value As String)
            _Number2 = Value
        End Set
    End Property

    Private _Item3 As String = ""
    Public Property Item3() As String
        Get
            Return _Item3
        End Get
        Set(ByVal Value As String)
            _Item3 = Value
        End Set
    End Property

    Private _Rank3 As String = ""
    Public Property Rank3() As String
        Get
            Return _Rank3
        End Get
        Set(ByVal Value As String)
            _Rank3 = Value
        End Set
    End Property

    Private _Number3 As String = ""
    Public Property Number3() As String
        Get
            Return _Number3
        End Get
        Set(ByVal Value As String)
            _Number3 = Value
        End Set
    End Property

    Private _Item4 As String = ""
    Public Property Item4() As String
        Get
            Return _Item4
        End Get
        Set(ByVal Value As String)
            _Item4 = Value
        End Set
    End Property

    Private _Rank4 As String = ""
    Public Property Rank4() As String
        Get
            Return _Rank4
        End Get
        Set(ByVal Value As String)
            _Rank4 = Value
        End Set
    End Property

    Private _Number4 As String = ""
    Public Property Number4() As String
        Get
            Return _Number4
        End Get
        Set(ByVal Value As String)
            _Number4 = Value
        End Set
    End Property

    ''' <summary>
    ''' Base loader runs first, then each attribute is copied into its property. The names must
    ''' match AppendXml exactly, since XML attribute names are case-sensitive.
    ''' </summary>
    Public Overrides Sub LoadXml(ByVal parent As System.Xml.XmlElement)
        MyBase.LoadXml(parent)
        ' type and index are read as integers and the rest as strings; Type goes through the
        ' Integer property, so nothing here checks it against the Types members.
        Type = GetAttributeValueInteger(parent, "type")
        Index = GetAttributeValueInteger(parent, "index")
        Info = GetAttributeValueString(parent, "info")
        Title1 = GetAttributeValueString(parent, "title1")
        Text1 = GetAttributeValueString(parent, "text1")
        Title2 = GetAttributeValueString(parent, "title2")
        Text2 = GetAttributeValueString(parent, "text2")
        Title3 = GetAttributeValueString(parent, "title3")
        Text3 = GetAttributeValueString(parent, "text3")
        Title4 = GetAttributeValueString(parent, "title4")
        Text4 = GetAttributeValueString(parent, "text4")
        Item1 = GetAttributeValueString(parent, "item1")
        Rank1 = GetAttributeValueString(parent, "rank1")
        Number1 = GetAttributeValueString(parent, "number1")
        Item2 = GetAttributeValueString(parent, "item2")
        Rank2 = GetAttributeValueString(parent, "rank2")
        Number2 = GetAttributeValueString(parent, "number2")
        Item3 = GetAttributeValueString(parent, "item3")
        Rank3 = GetAttributeValueString(parent, "rank3")
        Number3 = GetAttributeValueString(parent, "number3")
        Item4 = GetAttributeValueString(parent, "item4")
        Rank4 = GetAttributeValueString(parent, "rank4")
        Number4 = GetAttributeValueString(parent, "number4")

    End Sub

    ''' <summary>
    ''' Mirror of LoadXml: base attributes first, then the same 23 attributes in the same order. A
    ''' new field needs one line here and one in LoadXml with the same name.
    ''' </summary>
    Public Overrides Sub AppendXml(ByVal parent As System.Xml.XmlElement)
        MyBase.AppendXml(parent)
        AppendAttribute(parent, "type", Type)
        AppendAttribute(parent, "index", Index)
        AppendAttribute(parent, "info", Info)
        AppendAttribute(parent, "title1", Title1)
        AppendAttribute(parent, "text1", Text1)
        AppendAttribute(parent, "title2", Title2)
        AppendAttribute(parent, "text2", Text2)
        AppendAttribute(parent, "title3", Title3)
        AppendAttribute(parent, "text3", Text3)
        AppendAttribute(parent, "title4", Title4)
        AppendAttribute(parent, "text4", Text4)
        AppendAttribute(parent, "item1", Item1)
        AppendAttribute(parent, "rank1", Rank1)
        AppendAttribute(parent, "number1", Number1)
        AppendAttribute(parent, "item2", Item2)
        AppendAttribute(parent, "rank2", Rank2)
        AppendAttribute(parent, "number2", Number2)
        AppendAttribute(parent, "item3", Item3)
        AppendAttribute(parent, "rank3", Rank3)
        AppendAttribute(parent, "number3", Number3)
        AppendAttribute(parent, "item4", Item4)
        AppendAttribute(parent, "rank4", Rank4)
        AppendAttribute(parent, "number4", Number4)
    End Sub

End Class
End Namespace

' Base items carrying a key, and a variant that adds display text persisted as a Text XML
' attribute. The base LoadXml and WriteXml do nothing, so each subclass that needs persistence
' overrides them; ToString shows the key, or the text in the variant.
Imports System.Xml
Imports Belsara.BaseCollections
Imports Belsara.Utilitys

<Serializable()> Public Class KeyedItemBase(Of TKey)

    Private _key As TKey

    Public Sub New(ByVal pKey As TKey)
        Key = pKey
    End Sub

    ''' <summary>
    ''' Leaves Key at TKey's default until it is set.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property Key() As TKey
        Get
            Return _key
        End Get
        Set(ByVal value As TKey)
            _key = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Key.ToString()
    End Function

    Public Overridable Sub LoadXml(ByVal parent As XmlElement, ByVal args As XmlIOArgs)
    End Sub

    Public Overridable Sub WriteXml(ByVal writer As XmlWriter, ByVal args As XmlIOArgs)
    End Sub

End Class

<Serializable()> Public Class KeyedTextItemBase(Of TKey)
    Inherits KeyedItemBase(Of TKey)

    ''' <summary>
    ''' Starts as an empty string rather than Nothing when only a key is given.
    ''' </summary>
    Private _text As String = ""

    Public Sub New(ByVal pKey As TKey)
        MyBase.New(pKey)
    End Sub

    Public Sub New(ByVal pKey As TKey, ByVal pText As String)
        MyBase.New(pKey)
        Text = pText
    End Sub

    Public Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Text
    End Function

    Public Overrides Sub LoadXml(ByVal parent As XmlElement, ByVal args As XmlIOArgs)
        ' Reads the same attribute name WriteXml writes, so the two must change together for
        ' values to round-trip.
        Text = XmlTools.GetAttributeValueString(parent, "Text")
    End Sub

    Public Overrides Sub WriteXml(ByVal writer As XmlWriter, ByVal args As XmlIOArgs)
        XmlTools.WriteAttribute(writer, "Text", Text)
    End Sub

End Class

' Provides a base store that maps integer keys to string values, plus description texts grouped by
' group key, for document sections. Values are set, read and removed through the Base* methods.
' Reads return an empty string for a missing key and can reformat date-like text. LoadXml and
' AppendXml round-trip the values as attributes named "Value" plus the key on one child element.
' Import replaces both the values and the descriptions with copies taken from another instance.
Option Compare Text

Imports ZALRETRA
Imports Belsara.FixedDataObjects
Imports System.Xml

Namespace DocumentObjects

    Public MustInherit Class SimpleDocumentBase

#Region "Protected定数"

        Protected Const _keyHeader As String = "Key"
        ''' <summary>
        ''' Prefix of each XML attribute name; the key follows it, for example key 12 becomes
        ''' "Value12".
        ''' </summary>
        Protected Const _valueHeader As String = "Value"
        Protected Const _descriptionHeader As String = "Description"

#End Region

#Region "Protected変数"

        Protected _document As Document = Nothing

        Protected _displayItemName As String = ""
        Protected _displayItemKey As WorkPageKeys = WorkPageKeys.None

        Protected _dataDictionary As Dictionary(Of Integer, String) = Nothing
        ''' <summary>
        ''' Outer key is the description group, inner key the item. The constructor seeds group
        ''' グループ1 with _firstDescriptionItems.
        ''' </summary>
        Protected _descriptions As Dictionary(Of DescriptionGroupKeys, Dictionary(Of DescriptionItemKeys, String)) = Nothing
        Protected _firstDescriptionItems As Dictionary(Of DescriptionItemKeys, String) = Nothing
        Protected _useDescription As Boolean = True
        Private _printingFlg As Boolean = False

#End Region

#Region "Publicメソッド"

        ''' <summary>
        ''' Registers the empty first group, so Description() with its default key works on a new
        ''' instance.
        ''' </summary>
        Public Sub New(ByVal document As Document)

            _document = document
            _dataDictionary = New Dictionary(Of Integer, String)

            'テキスト説明書きの初期化
            _descriptions = New Dictionary(Of DescriptionGroupKeys, Dictionary(Of DescriptionItemKeys, String))
            _firstDescriptionItems = New Dictionary(Of DescriptionItemKeys, String)
            _descriptions.Add(DescriptionGroupKeys.グループ1, _firstDescriptionItems)

        End Sub

        ''' <summary>
        ''' Replaces each UTF-16 unit in the Private Use Area range U+E000 to U+F8FF with
        ''' replaceChar and copies all other units. Example: "A" &amp; ChrW(&amp;HE001) &amp; "B"
        ''' with "?" gives "A?B".
        ''' </summary>
        Public Overridable Function ReplaceInvalidChar(ByVal target As String, ByVal replaceChar As String) As String
            Dim result As String = String.Empty
            For i As Integer = 0 To target.Length - 1
                If AscW(target(i)) >= &HE000 AndAlso AscW(target(i)) <= &HF8FF Then
                    result &= replaceChar
                Else
                    result &= target(i)
                End If
            Next
            Return result
        End Function

        ''' <summary>
        ''' Stops at the first non-empty value for which ZALRETRAConstants.InstrExternalStr returns
        ''' 0 or more; empty values are never passed to it.
        ''' </summary>
        Public Overridable Function IsIncludedInvalidChar() As Boolean
            Dim result As Boolean = False
            For Each pair In _dataDictionary
                If pair.Value.Length > 0 Then
                    If ZALRETRAConstants.InstrExternalStr(pair.Value) >= 0 Then
                        result = True
                        Exit For
                    End If
                End If
            Next
            Return result
        End Function

        Public Overridable ReadOnly Property DataDictionary As Dictionary(Of Integer, String)
            Get
                Return _dataDictionary
            End Get
        End Property

        ''' <summary>
        ''' Removes only the values; description groups stay as they are.
        ''' </summary>
        Public Overridable Sub Clear()
            _dataDictionary.Clear()
        End Sub

        ''' <summary>
        ''' 所持するドキュメント
        ''' </summary>
        Public ReadOnly Property Document As Document
            Get
                Return _document
            End Get
        End Property

        ''' <summary>
        ''' Rebuilds both dictionaries from fresh collections, so later edits to source do not show
        ''' here. After the call, the グループ1 entry is a new dictionary rather than
        ''' _firstDescriptionItems.
        ''' </summary>
        Public Overridable Sub Import(ByVal source As SimpleDocumentBase)
            'データの初期化
            _dataDictionary.Clear()
            'データのコピー
            For Each pair In source.DataDictionary
                Me.DataDictionary.Add(pair.Key, pair.Value)
            Next
            'テキスト説明書きの初期化
            _descriptions.Clear()
            'テキスト説明書きのコピー
            For Each layer In source.Descriptions
                Dim groupList As New Dictionary(Of DescriptionItemKeys, String)
                _descriptions.Add(layer.Key, groupList)
                For Each item In layer.Value
                    groupList.Add(item.Key, item.Value)
                Next
            Next
        End Sub

        ''' <summary>
        ''' 説明書き
        ''' </summary>
        Public ReadOnly Property Description(Optional ByVal key As DescriptionGroupKeys = DescriptionGroupKeys.グループ1) As Dictionary(Of DescriptionItemKeys, String)
            Get
                ' Throws KeyNotFoundException when the group is absent, for example after Import
                ' from a source that lacks it.
                Return _descriptions(key)
            End Get
        End Property

        Public ReadOnly Property Descriptions As Dictionary(Of DescriptionGroupKeys, Dictionary(Of DescriptionItemKeys, String))
            Get
                Return _descriptions
            End Get
        End Property

        Protected Property UseDescription As Boolean
            Get
                Return _useDescription
            End Get
            Set(value As Boolean)
                _useDescription = value
            End Set
        End Property

        Public Property PrintingFlg As Boolean
            Get
                Return _printingFlg
            End Get
            Set(value As Boolean)
                _printingFlg = value
            End Set
        End Property

#Region "Xml"

        Public Overridable Sub LoadXml(ByVal parent As Xml.XmlElement)
            ' Element names compare case-insensitively under Option Compare Text. Every child node
            ' must be an XmlElement for the loop cast to succeed.
            For Each child As XmlElement In parent.ChildNodes
                If child.Name = Document.XmlNodeName.Values Then
                    For Each attribute As XmlAttribute In child.Attributes
                        ' Drops the first five characters without checking them, so "Value7"
                        ' yields key 7. A non-numeric remainder makes CInt throw, and a key
                        ' already in the dictionary makes Add throw.
                        Dim key As Integer = CInt(attribute.Name.Substring(_valueHeader.Length))
                        _dataDictionary.Add(key, attribute.Value)
                    Next
                End If
            Next
        End Sub

        Public Overridable Sub AppendXml(ByVal parent As Xml.XmlElement)
            ' Writes one attribute per entry, which is the exact form LoadXml reads back.
            Dim content As XmlElement = Belsara.Utilitys.XmlTools.AppendElement(parent, Document.XmlNodeName.Values)
            For Each pair In _dataDictionary
                Belsara.Utilitys.XmlTools.AppendAttribute(content, _valueHeader & pair.Key.ToString, pair.Value)
            Next
        End Sub

#End Region

#End Region

#Region "Publicプロパティ"

        Public ReadOnly Property DisplayItemName As String
            Get
                ' Resolves the name through FixedDatas using DisplayItemKey, so it changes
                ' whenever the key does.
                Return FixedDatas.DisplayItemTypes(DisplayItemKey).Text
            End Get
        End Property

        Public Overridable ReadOnly Property XmlElementName As String
            Get
                Return ZALRETRAConstants.CheckXmlElementNameText(DisplayItemName)
            End Get
        End Property

        ''' <summary>
        ''' 定型項目のキー
        ''' </summary>
        Public Property DisplayItemKey As WorkPageKeys
            Get
                Return _displayItemKey
            End Get
            Set(value As WorkPageKeys)
                _displayItemKey = value
            End Set
        End Property

        ''' <summary>
        ''' A missing key yields "". IsDate is checked first, so Substring never runs on an empty
        ''' string. Only date-parsable text whose first character is not a digit is rewritten as a
        ''' short date in the current culture; text starting with a digit is returned as stored.
        ''' </summary>
        Public Overridable Function BaseGetValue(ByVal key As Integer) As String
            Dim value As String = ""
            If Not _dataDictionary.TryGetValue(key, value) Then value = ""
            If IsDate(value) Then
                If Not IsNumeric(value.Substring(0, 1)) Then
                    value = CDate(value).ToShortDateString
                End If
            End If
            Return value
        End Function

        Public Overridable Function BaseGetIntValue(ByVal key As Integer) As Integer
            Dim number As Integer = 0
            ' A failed parse leaves 0, so "12" gives 12 while "" or "abc" gives 0.
            Integer.TryParse(BaseGetValue(key), number)
            Return number
        End Function

        Public Overridable Function BaseGetBoolValue(ByVal key As Integer) As Boolean
            Dim bvalue As Boolean = False
            ' Only "True" or "False", in any case, parse; "1" or "" gives False.
            Boolean.TryParse(BaseGetValue(key), bvalue)
            Return bvalue
        End Function

        Public Overridable Function BaseTryGetValue(ByVal key As Integer, ByRef value As String) As Boolean
            ' Returns the raw stored text, without the date reformatting that BaseGetValue
            ' applies.
            Return _dataDictionary.TryGetValue(key, value)
        End Function

        ''' <summary>
        ''' Inserts or overwrites, so a repeated key never throws, unlike Add in LoadXml.
        ''' </summary>
        Public Overridable Sub BaseSetValue(ByVal key As Integer, ByVal value As String)
            With _dataDictionary
                If .ContainsKey(key) Then
                    .Item(key) = value
                Else
                    .Add(key, value)
                End If
            End With
        End Sub

        ''' <summary>
        ''' Removing a key that is not present does nothing.
        ''' </summary>
        Public Overridable Sub BaseRemoveValue(ByVal key As Integer)
            With _dataDictionary
                If .ContainsKey(key) Then
                    .Remove(key)
                End If
            End With
        End Sub

#End Region

    End Class

End Namespace

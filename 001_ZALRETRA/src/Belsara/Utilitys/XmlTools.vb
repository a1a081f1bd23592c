Imports System.IO
Imports System.Xml

Namespace Belsara.Utilitys
    ''' <summary>
    ''' XML 操作の共通関数
    ''' </summary>
    Public NotInheritable Class XmlTools

        Private Sub New()
        End Sub

#Region "ドキュメント"
        ''' <summary>XML 宣言 (UTF-8) だけを持つ新しいドキュメント</summary>
        Public Shared Function CreateXmlDocument() As XmlDocument
            Dim doc As New XmlDocument()
            ' Standalone is left out (Nothing), and the declaration is the only child, so callers
            ' add the root element next.
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            Return doc
        End Function

        ''' <summary>ファイルを読み込む。読めない時は Nothing</summary>
        Public Shared Function LoadXml(ByVal filePath As String) As XmlDocument
            Try
                Dim doc As New XmlDocument()
                ' Any failure, such as a missing file, denied access or malformed XML, is
                ' swallowed and returned as Nothing, so callers must check the result.
                doc.Load(filePath)
                Return doc
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>ファイルが存在し、読み取り専用属性を持つ時 True</summary>
        Public Shared Function IsFileReadOnly(ByVal filePath As String) As Boolean
            ' A null, empty or missing path gives False instead of letting GetAttributes throw.
            If String.IsNullOrEmpty(filePath) OrElse Not File.Exists(filePath) Then Return False
            ' Only the ReadOnly flag is tested, so other attributes such as Hidden do not change
            ' the answer.
            Return (File.GetAttributes(filePath) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly
        End Function
#End Region

#Region "要素"
        ''' <summary>name の子要素を追加して返す</summary>
        Public Shared Function AppendElement(ByVal parent As XmlNode, ByVal name As String) As XmlElement
            ' A document's OwnerDocument is Nothing, so when parent is the document itself, it is
            ' used directly to create the element.
            Dim doc As XmlDocument = If(TypeOf parent Is XmlDocument, DirectCast(parent, XmlDocument), parent.OwnerDocument)
            Dim element As XmlElement = doc.CreateElement(name)
            parent.AppendChild(element)
            Return element
        End Function

        ''' <summary>
        ''' テキスト value を持つ子要素を追加して返す。
        ''' value が空の時は appendEmpty が True の場合だけ空要素を追加する（追加しない時は Nothing）。
        ''' </summary>
        Public Shared Function AppendElement(ByVal parent As XmlNode, ByVal name As String, ByVal value As String, Optional ByVal appendEmpty As Boolean = False) As XmlElement
            ' Without appendEmpty, an empty or null value adds nothing and returns Nothing, so
            ' callers must check before using the result.
            If String.IsNullOrEmpty(value) AndAlso Not appendEmpty Then Return Nothing
            Dim element As XmlElement = AppendElement(parent, name)
            ' With appendEmpty, an empty value leaves the element without text, and it is written
            ' as an empty element.
            If Not String.IsNullOrEmpty(value) Then
                element.InnerText = value
            End If
            Return element
        End Function

        ''' <summary>作成済みの要素 child を parent の子として追加する</summary>
        Public Shared Function AppendElementIsChild(ByVal parent As XmlNode, ByVal child As XmlElement) As XmlElement
            ' child must have been created by parent's document, because AppendChild rejects nodes
            ' from another document.
            parent.AppendChild(child)
            Return child
        End Function
#End Region

#Region "属性"
        Public Shared Function AppendAttribute(ByVal element As XmlElement, ByVal name As String, ByVal value As String) As XmlAttribute
            Dim attr As XmlAttribute = element.OwnerDocument.CreateAttribute(name)
            ' A null value becomes an empty attribute rather than failing.
            attr.Value = If(value, "")
            ' Appending a name that is already present replaces the old attribute instead of
            ' adding a second one.
            element.Attributes.Append(attr)
            Return attr
        End Function

        Public Shared Function AppendAttribute(ByVal element As XmlElement, ByVal name As String, ByVal value As Integer) As XmlAttribute
            ' Invariant culture matches GetAttributeValueInteger, which parses with the same
            ' culture, so the value reads back unchanged.
            Return AppendAttribute(element, name, value.ToString(Globalization.CultureInfo.InvariantCulture))
        End Function

        ''' <summary>"True" / "False" で書く</summary>
        Public Shared Function AppendAttribute(ByVal element As XmlElement, ByVal name As String, ByVal value As Boolean) As XmlAttribute
            ' Boolean.ToString gives "True" or "False", which GetAttributeValueBoolean reads back
            ' with Boolean.TryParse.
            Return AppendAttribute(element, name, value.ToString())
        End Function

        ''' <summary>属性の値。属性が無い時は defaultValue</summary>
        Public Shared Function GetAttributeValue(ByVal element As XmlElement, ByVal name As String, ByVal defaultValue As String) As String
            If element Is Nothing Then Return defaultValue
            Dim attr As XmlAttribute = element.Attributes(name)
            ' Only an absent attribute gives defaultValue; an attribute that is present but empty
            ' returns "".
            If attr Is Nothing Then Return defaultValue
            Return attr.Value
        End Function

        ''' <summary>属性の値。属性が無い時は ""</summary>
        Public Shared Function GetAttributeValueString(ByVal element As XmlElement, ByVal name As String) As String
            Return GetAttributeValue(element, name, "")
        End Function

        ''' <summary>属性の整数値。無い・整数でない時は defaultValue (0)</summary>
        Public Shared Function GetAttributeValueInteger(ByVal element As XmlElement, ByVal name As String, Optional ByVal defaultValue As Integer = 0) As Integer
            Dim result As Integer
            ' A missing attribute reads as "", which fails the parse. Surrounding spaces are
            ' trimmed, so " 12 " gives 12, while "1,000" returns defaultValue because group
            ' separators are not allowed.
            If Integer.TryParse(GetAttributeValue(element, name, "").Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, result) Then
                Return result
            End If
            Return defaultValue
        End Function

        ''' <summary>
        ''' 属性の真偽値。"True"/"False" のほか数値（0 以外が True）も読む。無い時は defaultValue (False)
        ''' </summary>
        Public Shared Function GetAttributeValueBoolean(ByVal element As XmlElement, ByVal name As String, Optional ByVal defaultValue As Boolean = False) As Boolean
            Dim text As String = GetAttributeValue(element, name, "").Trim()
            Dim result As Boolean
            ' Boolean.TryParse ignores case, so "true" works. Otherwise any integer is read, so
            ' "2" gives True and "0" gives False, and text such as "yes" falls back to
            ' defaultValue.
            If Boolean.TryParse(text, result) Then Return result
            Dim number As Integer
            If Integer.TryParse(text, number) Then Return number <> 0
            Return defaultValue
        End Function

        ''' <summary>XmlWriter の現在の要素に属性を書く</summary>
        Public Shared Sub WriteAttribute(ByVal writer As XmlWriter, ByVal name As String, ByVal value As String)
            ' Must be called while the writer is inside a start tag, before any content; a null
            ' value is written as empty.
            writer.WriteAttributeString(name, If(value, ""))
        End Sub
#End Region

    End Class
End Namespace

Imports System.IO
Imports System.Xml

Namespace Belsara.Utilitys
    ''' <summary>
    ''' XML の設定ファイル。
    ''' キーは KeySeparator 区切りの要素の階層、値はキー要素の子要素（Value 属性に値、他の属性も持てる）。
    ''' 例: &lt;Config&gt;&lt;GeneralOption&gt;&lt;CurrentFolderPath Value="C:\"/&gt;&lt;/GeneralOption&gt;&lt;/Config&gt;
    ''' </summary>
    Public Class ConfigFile
        Implements IDisposable

        ''' <summary>キー名の階層の区切り</summary>
        Public Const KeySeparator As String = "/"

        ''' <summary>
        ''' Name of the root element that the constructor creates when the file is missing,
        ''' unreadable or has no root element.
        ''' </summary>
        Protected Shared ReadOnly _rootName As String = "Config"
        ''' <summary>
        ''' Each value element keeps its value in this attribute, so GetValue and SetValue are
        ''' GetAttr and SetAttr with this attribute name.
        ''' </summary>
        Protected Shared ReadOnly _valueAttrName As String = "Value"

        Protected _filePath As String = ""
        ''' <summary>
        ''' When True, Save returns without writing, so a second instance can read settings but
        ''' never overwrites the file.
        ''' </summary>
        Protected _isNextInstance As Boolean = False
        ''' <summary>
        ''' Set to Nothing by Dispose, after which Save does nothing.
        ''' </summary>
        Protected _document As XmlDocument = Nothing
        Protected _disposed As Boolean = False

        ''' <summary>属性名と値の組</summary>
        Public Class AttrItem
            Private _name As String = ""
            Private _value As String = ""

            Public Sub New(ByVal name As String, ByVal value As String)
                _name = name
                _value = value
            End Sub

            Public ReadOnly Property Name() As String
                Get
                    Return _name
                End Get
            End Property

            Public ReadOnly Property Value() As String
                Get
                    Return _value
                End Get
            End Property
        End Class

        ''' <summary>
        ''' ファイルがあれば読み込む（無い・壊れている時は空の設定から始める）。
        ''' isNextInstance が True（２つ目以降の起動）の時は読むだけで保存しない。
        ''' </summary>
        Public Sub New(ByVal filePath As String, Optional ByVal isNextInstance As Boolean = False)
            ' The path is kept even when no file exists yet, so Save can create it later.
            _filePath = filePath
            _isNextInstance = isNextInstance
            If File.Exists(_filePath) Then
                _document = XmlTools.LoadXml(_filePath)
            End If
            ' A load that gives Nothing, or a document with no root, falls back to an empty
            ' document holding only the Config root. A loaded file whose root has another name is
            ' still used as it is.
            If _document Is Nothing OrElse _document.DocumentElement Is Nothing Then
                _document = XmlTools.CreateXmlDocument()
                _document.AppendChild(_document.CreateElement(_rootName))
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' The flag makes any further Dispose call do nothing.
            If Not _disposed Then
                _document = Nothing
                _disposed = True
            End If
        End Sub

        Public ReadOnly Property FilePath() As String
            Get
                Return _filePath
            End Get
        End Property

        ''' <summary>ファイルに書き込む（フォルダが無ければ作る）</summary>
        Public Sub Save()
            ' Nothing is written for a second instance or after Dispose.
            If _isNextInstance OrElse _document Is Nothing Then Return
            Dim folder As String = Path.GetDirectoryName(_filePath)
            ' For a bare file name the folder is an empty string, so no folder is created and the
            ' file goes to the current directory.
            If folder.Length > 0 AndAlso Not Directory.Exists(folder) Then
                Directory.CreateDirectory(folder)
            End If
            Dim settings As New XmlWriterSettings()
            settings.Indent = True
            ' UTF-8 without a byte order mark; Indent makes the saved file one element per line.
            settings.Encoding = New System.Text.UTF8Encoding(False)
            ' The file is overwritten as a whole, and leaving the Using block flushes and closes
            ' it.
            Using writer As XmlWriter = XmlWriter.Create(_filePath, settings)
                _document.Save(writer)
            End Using
        End Sub

#Region "キー"
        ''' <summary>キーの要素。create が True なら無い階層を作る</summary>
        Protected Function GetKeyElement(ByVal key As String, ByVal create As Boolean) As XmlElement
            ' The walk starts at the root, so every key is relative to the Config element.
            Dim current As XmlElement = _document.DocumentElement
            ' Empty parts are dropped, so "A//B/" walks A then B, and an empty key or "/" resolves
            ' to the root itself.
            For Each part As String In key.Split(New String() {KeySeparator}, StringSplitOptions.RemoveEmptyEntries)
                Dim child As XmlElement = FindChild(current, part)
                If child Is Nothing Then
                    ' In lookup mode the first missing level returns Nothing and no element is
                    ' added.
                    If Not create Then Return Nothing
                    ' Each part is encoded so any text is a legal element name; for example
                    ' "Current Folder" is stored as "Current_x0020_Folder".
                    child = XmlTools.AppendElement(current, XmlConvert.EncodeLocalName(part))
                End If
                current = child
            Next
            Return current
        End Function

        Protected Shared Function FindChild(ByVal parent As XmlElement, ByVal name As String) As XmlElement
            ' The name is encoded the same way as on creation, so lookups match what GetKeyElement
            ' and AddValueAttr stored. When several children share the name, the first in document
            ' order is returned.
            Dim encoded As String = XmlConvert.EncodeLocalName(name)
            For Each node As XmlNode In parent.ChildNodes
                If node.NodeType = XmlNodeType.Element AndAlso node.Name = encoded Then Return DirectCast(node, XmlElement)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Only element nodes are collected, in document order, so text and comments never shift
        ''' the indexes used by the index-based DeleteValue and GetAttr.
        ''' </summary>
        Protected Shared Function GetChildElements(ByVal parent As XmlElement) As List(Of XmlElement)
            Dim result As New List(Of XmlElement)
            For Each node As XmlNode In parent.ChildNodes
                If node.NodeType = XmlNodeType.Element Then result.Add(DirectCast(node, XmlElement))
            Next
            Return result
        End Function

        ''' <summary>キーと、その下のすべての値を削除する</summary>
        Public Sub DeleteKey(ByVal key As String)
            Dim element As XmlElement = GetKeyElement(key, False)
            ' An empty key resolves to the root, which is never removed, so the document always
            ' keeps its root.
            If element IsNot Nothing AndAlso element IsNot _document.DocumentElement Then
                element.ParentNode.RemoveChild(element)
            End If
        End Sub
#End Region

#Region "値"
        ''' <summary>値の要素。create が True なら作る</summary>
        Protected Function GetValueElement(ByVal key As String, ByVal valueName As String, ByVal create As Boolean) As XmlElement
            ' The create flag is passed on, so a write builds every missing key level before the
            ' value element.
            Dim keyElement As XmlElement = GetKeyElement(key, create)
            If keyElement Is Nothing Then Return Nothing
            Dim element As XmlElement = FindChild(keyElement, valueName)
            If element Is Nothing AndAlso create Then
                ' When several values share a name, only the first is found here; later ones are
                ' reached only by index.
                element = XmlTools.AppendElement(keyElement, XmlConvert.EncodeLocalName(valueName))
            End If
            Return element
        End Function

        Public Function GetValue(ByVal key As String, ByVal valueName As String, ByVal defaultValue As String) As String
            Return GetAttr(key, valueName, _valueAttrName, defaultValue)
        End Function

        Public Function GetValue(ByVal key As String, ByVal valueName As String, ByVal defaultValue As Integer) As Integer
            ' Text that is not an integer gives defaultValue.
            Return GetAttr(key, valueName, _valueAttrName, defaultValue)
        End Function

        Public Function GetValue(ByVal key As String, ByVal valueName As String, ByVal defaultValue As Boolean) As Boolean
            Dim result As Boolean
            ' TryParse takes "True" or "false" in any case, which round-trips what the Boolean
            ' SetValue writes; "1" or any other text gives defaultValue.
            If Boolean.TryParse(GetValue(key, valueName, ""), result) Then Return result
            Return defaultValue
        End Function

        Public Sub SetValue(ByVal key As String, ByVal valueName As String, ByVal value As String)
            SetAttr(key, valueName, _valueAttrName, value)
        End Sub

        Public Sub SetValue(ByVal key As String, ByVal valueName As String, ByVal value As Integer)
            SetAttr(key, valueName, _valueAttrName, value)
        End Sub

        Public Sub SetValue(ByVal key As String, ByVal valueName As String, ByVal value As Boolean)
            SetAttr(key, valueName, _valueAttrName, value.ToString())
        End Sub

        ''' <summary>キーの下の値の数</summary>
        Public Function GetValueCount(ByVal key As String) As Integer
            ' Every child element is counted, so sub-keys under the same key are counted as values
            ' too.
            Dim keyElement As XmlElement = GetKeyElement(key, False)
            If keyElement Is Nothing Then Return 0
            Return GetChildElements(keyElement).Count
        End Function

        Public Sub DeleteValue(ByVal key As String, ByVal valueName As String)
            Dim element As XmlElement = GetValueElement(key, valueName, False)
            If element IsNot Nothing Then element.ParentNode.RemoveChild(element)
        End Sub

        ''' <summary>キーの下の index 番目（0 から）の値を削除する</summary>
        Public Sub DeleteValue(ByVal key As String, ByVal index As Integer)
            Dim keyElement As XmlElement = GetKeyElement(key, False)
            If keyElement Is Nothing Then Return
            Dim elements As List(Of XmlElement) = GetChildElements(keyElement)
            ' An index outside 0 to Count - 1 is ignored without error.
            If index >= 0 AndAlso index < elements.Count Then
                keyElement.RemoveChild(elements(index))
            End If
        End Sub

        ''' <summary>同じ名前があっても新しい値を追加する</summary>
        Public Sub AddValueAttr(ByVal key As String, ByVal valueName As String, ByVal attrs As AttrItem())
            Dim keyElement As XmlElement = GetKeyElement(key, True)
            ' The element is always appended, so several values can share one name.
            Dim element As XmlElement = XmlTools.AppendElement(keyElement, XmlConvert.EncodeLocalName(valueName))
            For Each attr As AttrItem In attrs
                ' Attribute names are encoded like element names, and a Nothing value is stored as
                ' an empty string.
                element.SetAttribute(XmlConvert.EncodeLocalName(attr.Name), If(attr.Value, ""))
            Next
        End Sub
#End Region

#Region "属性"
        Public Function GetAttr(ByVal key As String, ByVal valueName As String, ByVal attrName As String, ByVal defaultValue As String) As String
            Dim element As XmlElement = GetValueElement(key, valueName, False)
            ' A missing key, value or attribute gives defaultValue; an attribute that is present
            ' but empty gives an empty string.
            Return GetAttrOf(element, attrName, defaultValue)
        End Function

        Public Function GetAttr(ByVal key As String, ByVal valueName As String, ByVal attrName As String, ByVal defaultValue As Integer) As Integer
            Dim result As Integer
            ' The text is read with an empty default, so a missing value or a non-integer one both
            ' give defaultValue.
            If Integer.TryParse(GetAttr(key, valueName, attrName, ""), result) Then Return result
            Return defaultValue
        End Function

        ''' <summary>キーの下の index 番目（0 から）の値の属性</summary>
        Public Function GetAttr(ByVal key As String, ByVal index As Integer, ByVal attrName As String, ByVal defaultValue As String) As String
            Dim keyElement As XmlElement = GetKeyElement(key, False)
            If keyElement Is Nothing Then Return defaultValue
            Dim elements As List(Of XmlElement) = GetChildElements(keyElement)
            ' Indexes count all child elements of the key, including sub-keys and values with
            ' repeated names.
            If index < 0 OrElse index >= elements.Count Then Return defaultValue
            Return GetAttrOf(elements(index), attrName, defaultValue)
        End Function

        Public Sub SetAttr(ByVal key As String, ByVal valueName As String, ByVal attrName As String, ByVal value As String)
            ' Missing key levels and the value element are created, and an existing attribute of
            ' the same name is replaced.
            GetValueElement(key, valueName, True).SetAttribute(XmlConvert.EncodeLocalName(attrName), If(value, ""))
        End Sub

        Public Sub SetAttr(ByVal key As String, ByVal valueName As String, ByVal attrName As String, ByVal value As Integer)
            ' The Integer is stored as text and read back by the Integer GetAttr through TryParse.
            SetAttr(key, valueName, attrName, value.ToString())
        End Sub

        Protected Shared Function GetAttrOf(ByVal element As XmlElement, ByVal attrName As String, ByVal defaultValue As String) As String
            If element Is Nothing Then Return defaultValue
            ' The attribute is looked up by its encoded name, matching how SetAttr and
            ' AddValueAttr stored it.
            Dim attr As XmlAttribute = element.Attributes(XmlConvert.EncodeLocalName(attrName))
            If attr Is Nothing Then Return defaultValue
            Return attr.Value
        End Function
#End Region

    End Class
End Namespace

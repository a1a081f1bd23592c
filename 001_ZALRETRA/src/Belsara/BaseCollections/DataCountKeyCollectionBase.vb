Imports System.Xml
Imports Belsara.Utilitys

Namespace Belsara.BaseCollections
    ''' <summary>
    ''' テキストを持ち、XML で保存・読込できる連番キーのコレクション。
    ''' アイテム１つを子要素１つ（ItemElementName）で表す。
    ''' </summary>
    <Serializable()> Public MustInherit Class DataCountKeyCollectionBase(Of TCollection As DataCountKeyCollectionBase(Of TCollection, TItem), _
                                                                             TItem As DataCountKeyObjectItemBase(Of TCollection, TItem))
        Inherits CountKeyCollectionBase(Of TCollection, TItem)

        ''' <summary>
        ''' The same name is used when writing and when filtering on load. Changing it means
        ''' elements written under the old name are skipped on load.
        ''' </summary>
        Public Shared ReadOnly ItemElementName As String = "Item"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' parent の子要素からアイテムを作り直す。今あるアイテムは消える。
        ''' </summary>
        Public Overridable Sub LoadXml(ByVal parent As XmlElement)
            ' Clear only empties the list and does not reset _newKey. A replacement key given
            ' below therefore continues from the counter's earlier value. Stored valid keys are
            ' kept as written.
            Me.Clear()
            For Each node As XmlNode In parent.ChildNodes
                Dim element As XmlElement = TryCast(node, XmlElement)
                ' Text, comment and other non-element nodes, and elements with any other name, are
                ' skipped.
                If element IsNot Nothing AndAlso element.Name = ItemElementName Then
                    ' 保存されたキーが使えない（無い・重複）ときは新しいキーにする
                    Dim key As Integer = XmlTools.GetAttributeValueInteger(element, DataCountKeyObjectItemBase(Of TCollection, TItem).KeyAttributeName)
                    ' Suppose the stored keys are 1, 1, 0 and the counter starts at 1. The first
                    ' element keeps key 1 and the counter becomes 2. The duplicate 1 gets 2, and
                    ' the counter becomes 3. The 0 gets 3.
                    If key <= 0 OrElse Me.ContainsKey(key) Then key = _newKey
                    Dim item As TItem = CType(CreateItem(key, _objectCreateItemArgs), TItem)
                    ' The key is fixed at construction; the item's own LoadXml reads only its
                    ' remaining data. Add runs after it, which advances the counter.
                    item.LoadXml(element)
                    Add(item)
                End If
            Next
        End Sub

        ''' <summary>
        ''' アイテムごとに子要素を１つ parent に追加する。
        ''' </summary>
        Public Overridable Sub AppendXml(ByVal parent As XmlElement)
            ' Elements are written in list order, and each one stores its key, so a later LoadXml
            ' keeps the same keys when they are positive and unique.
            For Each item As TItem In Me
                Dim element As XmlElement = XmlTools.AppendElement(parent, ItemElementName)
                item.AppendXml(element)
            Next
        End Sub

    End Class

    ''' <summary>
    ''' DataCountKeyCollectionBase のアイテム。キーとテキストを属性で保存する。
    ''' </summary>
    <Serializable()> Public MustInherit Class DataCountKeyObjectItemBase(Of TCollection As DataCountKeyCollectionBase(Of TCollection, TItem), _
                                                                             TItem As DataCountKeyObjectItemBase(Of TCollection, TItem))
        Inherits CountKeyObjectItemBase(Of TCollection, TItem)

        ''' <summary>
        ''' Friend so the collection's LoadXml can read the key attribute that AppendXml writes
        ''' here.
        ''' </summary>
        Friend Shared ReadOnly KeyAttributeName As String = "Key"
        Friend Shared ReadOnly TextAttributeName As String = "Text"

        ''' <summary>
        ''' Starts as an empty string, so ToString and AppendXml get "" for an item whose text was
        ''' never set.
        ''' </summary>
        Protected _text As String = ""

        Public Sub New(ByVal ownerCollection As TCollection, ByVal key As Integer)
            MyBase.New(ownerCollection, key)
        End Sub

        Public Overridable Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            ' Display of an item shows its text only, not its key.
            Return _text
        End Function

        Public Overrides Sub Import(ByVal item As TItem)
            ' The base Import does nothing. Only the text is copied, and the key and owner stay as
            ' they are.
            MyBase.Import(item)
            _text = item.Text
        End Sub

        Public Overridable Sub LoadXml(ByVal parent As XmlElement)
            ' Reads only the text. The key was already given at construction by the collection's
            ' LoadXml.
            _text = XmlTools.GetAttributeValueString(parent, TextAttributeName)
        End Sub

        Public Overridable Sub AppendXml(ByVal parent As XmlElement)
            ' Derived items that override this should call the base, or the key and text
            ' attributes are not written.
            XmlTools.AppendAttribute(parent, KeyAttributeName, _key)
            XmlTools.AppendAttribute(parent, TextAttributeName, _text)
        End Sub

    End Class
End Namespace

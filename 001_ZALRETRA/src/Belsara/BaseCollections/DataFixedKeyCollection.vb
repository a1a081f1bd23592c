Namespace Belsara.BaseCollections
    ''' <summary>
    ''' キーと表示テキスト・備考の固定一覧（選択肢の表など）
    ''' </summary>
    <Serializable()> Public Class DataFixedKeyCollection(Of TCollection As DataFixedKeyCollection(Of TCollection, TKey), TKey As Structure)
        Inherits FixedKeyCollectionBase(Of TCollection, TKey, DataFixedKeyObjectItem(Of TCollection, TKey))

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Builds the item directly instead of going through the Activator-based default, so the
        ''' args parameter is not used.
        ''' </summary>
        Protected Overrides Function CreateItem(ByVal key As TKey, ByVal args As ObjectCreateItemArgs) As Object
            Return New DataFixedKeyObjectItem(Of TCollection, TKey)(CType(Me, TCollection), key)
        End Function

        ''' <summary>
        ''' キーとテキストのアイテムを追加し、返す
        ''' </summary>
        Protected Overloads Function Add(ByVal key As TKey, ByVal text As String) As DataFixedKeyObjectItem(Of TCollection, TKey)
            ' MyBase.Add creates and appends the item. The text is set afterwards, so the new item
            ' is already in the list.
            Dim item As DataFixedKeyObjectItem(Of TCollection, TKey) = MyBase.Add(key)
            item.Text = text
            Return item
        End Function

        ''' <summary>
        ''' テキストが一致する最初のアイテム。無い場合は Nothing
        ''' </summary>
        Public Function ItemOfText(ByVal text As String) As DataFixedKeyObjectItem(Of TCollection, TKey)
            ' A linear scan in insertion order with ordinal, case-sensitive comparison. Texts
            ' start as "", so passing "" matches the first item whose text was never set.
            For Each item As DataFixedKeyObjectItem(Of TCollection, TKey) In _items
                If String.Equals(item.Text, text) Then Return item
            Next
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' DataFixedKeyCollection のアイテム（キー・テキスト・備考）
    ''' </summary>
    <Serializable()> Public Class DataFixedKeyObjectItem(Of TCollection As DataFixedKeyCollection(Of TCollection, TKey), TKey As Structure)
        Inherits FixedKeyObjectItemBase(Of TCollection, TKey, DataFixedKeyObjectItem(Of TCollection, TKey))

        ''' <summary>
        ''' Both strings start empty rather than Nothing, so ToString and ItemOfText never see
        ''' Nothing unless it is assigned.
        ''' </summary>
        Protected _text As String = ""
        Protected _note As String = ""

        Public Sub New(ByVal ownerCollection As TCollection, ByVal key As TKey)
            MyBase.New(ownerCollection, key)
        End Sub

        ''' <summary>表示テキスト</summary>
        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
            End Set
        End Property

        ''' <summary>備考（正式名称など）</summary>
        Public Property Note() As String
            Get
                Return _note
            End Get
            Set(ByVal value As String)
                _note = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return _text
        End Function

    End Class
End Namespace

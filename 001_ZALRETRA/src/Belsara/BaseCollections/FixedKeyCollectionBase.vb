Namespace Belsara.BaseCollections
    ''' <summary>
    ''' 決まったキー（列挙値など）で管理するコレクションの基底クラス。
    ''' Add(key) でアイテムを作成して追加する。
    ''' </summary>
    <Serializable()> Public MustInherit Class FixedKeyCollectionBase(Of TCollection As FixedKeyCollectionBase(Of TCollection, TKey, TItem), _
                                                                         TKey As Structure, _
                                                                         TItem As FixedKeyObjectItemBase(Of TCollection, TKey, TItem))
        Inherits KeyItemCollectionBase(Of TKey, TItem)

        ''' <summary>
        ''' Each item returns its fixed key for the base class's Item and ContainsKey scans.
        ''' </summary>
        Protected Overrides Function KeyOf(ByVal item As TItem) As TKey
            Return item.Key
        End Function

        ''' <summary>
        ''' キーのアイテムを作成して追加し、返す。
        ''' </summary>
        Protected Overridable Function Add(ByVal key As TKey) As TItem
            ' There is no key counter here; the caller chooses every key. Add is Protected, so
            ' each derived collection decides which keys exist.
            Dim item As TItem = CType(CreateItem(key, _objectCreateItemArgs), TItem)
            ' Nothing stops the same key from being added twice. In that case Item(key) returns
            ' the earlier item, because it scans in list order.
            _items.Add(item)
            Return item
        End Function

    End Class

    ''' <summary>
    ''' FixedKeyCollectionBase のアイテムの基底クラス
    ''' </summary>
    <Serializable()> Public MustInherit Class FixedKeyObjectItemBase(Of TCollection As FixedKeyCollectionBase(Of TCollection, TKey, TItem), _
                                                                         TKey As Structure, _
                                                                         TItem As FixedKeyObjectItemBase(Of TCollection, TKey, TItem))
        Inherits KeyObjectItemBase(Of TCollection, TKey, TItem)

        ''' <summary>
        ''' Only stores the owner and key.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As TCollection, ByVal key As TKey)
            MyBase.New(ownerCollection, key)
        End Sub

    End Class
End Namespace

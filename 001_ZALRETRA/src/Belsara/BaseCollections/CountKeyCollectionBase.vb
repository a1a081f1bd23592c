Namespace Belsara.BaseCollections
    ''' <summary>
    ''' 連番キー（1,2,3…）で管理するコレクションの基底クラス。
    ''' アイテムはコレクション自身が作成し、キーは一度使うと再利用しない。
    ''' </summary>
    <Serializable()> Public MustInherit Class CountKeyCollectionBase(Of TCollection As CountKeyCollectionBase(Of TCollection, TItem), _
                                                                         TItem As CountKeyObjectItemBase(Of TCollection, TItem))
        Inherits KeyItemCollectionBase(Of Integer, TItem)

        ''' <summary>次に作成するアイテムのキー</summary>
        Protected _newKey As Integer = 1

        ''' <summary>
        ''' The base class's key lookups (Item, ContainsKey) compare keys through this method, so
        ''' every lookup in this collection uses each item's own Key.
        ''' </summary>
        Protected Overrides Function KeyOf(ByVal item As TItem) As Integer
            Return item.Key
        End Function

        ''' <summary>
        ''' 新しいキーでアイテムを作成して追加し、そのアイテムを返す。
        ''' </summary>
        Public Overridable Function Add() As TItem
            ' CreateItem gets the next unused key, and with the default CreateItem it calls the
            ' item type's (collection, key) constructor. Add(item) then moves the counter past
            ' that key. For example, with _newKey = 1 the item gets key 1 and _newKey becomes 2.
            Dim item As TItem = CType(CreateItem(_newKey, _objectCreateItemArgs), TItem)
            Add(item)
            Return item
        End Function

        ''' <summary>
        ''' 作成済みのアイテムを追加する。次のキーは追加したキーより大きくなる。
        ''' </summary>
        Protected Overridable Sub Add(ByVal item As TItem)
            ' The item is appended without a duplicate-key check, so key uniqueness is the
            ' caller's job. LoadXml checks ContainsKey before it gets here.
            _items.Add(item)
            ' The counter only moves forward. Adding key 7 while _newKey is 3 sets it to 8, and
            ' adding key 2 leaves it at 8. Remove and Clear never lower it, so a key is not handed
            ' out twice.
            If item.Key >= _newKey Then
                _newKey = item.Key + 1
            End If
        End Sub

    End Class

    ''' <summary>
    ''' CountKeyCollectionBase のアイテムの基底クラス
    ''' </summary>
    <Serializable()> Public MustInherit Class CountKeyObjectItemBase(Of TCollection As CountKeyCollectionBase(Of TCollection, TItem), _
                                                                         TItem As CountKeyObjectItemBase(Of TCollection, TItem))
        Inherits KeyObjectItemBase(Of TCollection, Integer, TItem)

        ''' <summary>
        ''' A new item starts out marked as saved.
        ''' </summary>
        Protected _saved As Boolean = True

        ''' <summary>
        ''' Only passes the owner and key to the base class. Items are normally built by the
        ''' collection's CreateItem.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As TCollection, ByVal key As Integer)
            MyBase.New(ownerCollection, key)
        End Sub

        ''' <summary>保存済みかどうか</summary>
        Public Overridable Property Saved() As Boolean
            Get
                Return _saved
            End Get
            Set(ByVal value As Boolean)
                _saved = value
            End Set
        End Property

        ''' <summary>
        ''' 他のアイテムの内容を取り込む（キーと所属は変えない）。派生クラスで各自の値を写す。
        ''' </summary>
        Public Overridable Sub Import(ByVal item As TItem)
        End Sub

    End Class
End Namespace

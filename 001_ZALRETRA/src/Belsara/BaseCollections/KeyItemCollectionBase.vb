Namespace Belsara.BaseCollections
    ''' <summary>
    ''' CountKeyCollectionBase と FixedKeyCollectionBase に共通の、キー付きアイテムの一覧。
    ''' アイテムはコレクション自身が作成する。
    ''' </summary>
    <Serializable()> Public MustInherit Class KeyItemCollectionBase(Of TKey, TItem As Class)
        Implements IEnumerable(Of TItem), IDisposable

        ''' <summary>
        ''' List order is insertion order, and Item, ItemAt, IndexOf and enumeration all follow it.
        ''' </summary>
        Protected _items As New List(Of TItem)
        Protected _disposed As Boolean = False
        Protected _objectCreateItemArgs As ObjectCreateItemArgs = Nothing

        Public Sub New()
            ' The args are built once with TItem, and the default CreateItem uses this type.
            ' Derived collections that build items themselves still get a valid ItemType.
            _objectCreateItemArgs = New ObjectCreateItemArgs(GetType(TItem))
        End Sub

#Region "Dispose"
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' 一覧を空にする。アイテム自体の破棄は各アイテムの Close/Dispose で行う。
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' This runs once, and only the list is cleared. Items are not disposed here, so
            ' anything an item holds stays until the item itself is disposed.
            If Not _disposed Then
                _items.Clear()
                _disposed = True
            End If
        End Sub
#End Region

        ''' <summary>アイテムのキー</summary>
        Protected MustOverride Function KeyOf(ByVal item As TItem) As TKey

        ''' <summary>作成するアイテムの型</summary>
        Public ReadOnly Property ItemType() As Type
            Get
                Return _objectCreateItemArgs.ItemType
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _items.Count
            End Get
        End Property

        ''' <summary>キーで検索する。無い場合は Nothing</summary>
        Default Public ReadOnly Property Item(ByVal key As TKey) As TItem
            Get
                ' A linear scan with the default equality comparer for TKey, so a lookup costs
                ' time in proportion to Count. When no item matches, the property returns Nothing,
                ' which TItem As Class allows.
                For Each i As TItem In _items
                    If EqualityComparer(Of TKey).Default.Equals(KeyOf(i), key) Then Return i
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>位置で取得する</summary>
        Public ReadOnly Property ItemAt(ByVal index As Integer) As TItem
            Get
                ' The List indexer throws ArgumentOutOfRangeException for an index outside 0 to
                ' Count - 1.
                Return _items(index)
            End Get
        End Property

        Public Function ContainsKey(ByVal key As TKey) As Boolean
            ' Uses the same linear scan as Item, so it costs the same.
            Return Me.Item(key) IsNot Nothing
        End Function

        Public Function Contains(ByVal item As TItem) As Boolean
            Return _items.Contains(item)
        End Function

        Public Function IndexOf(ByVal item As TItem) As Integer
            Return _items.IndexOf(item)
        End Function

        ''' <summary>
        ''' 一覧から外す（アイテムは破棄しない）。一覧に無い時は False
        ''' </summary>
        Public Overridable Function Remove(ByVal item As TItem) As Boolean
            ' Only removes the entry from the list. The item keeps its owner reference and is not
            ' disposed.
            Return _items.Remove(item)
        End Function

        ''' <summary>一覧を空にする（アイテムは破棄しない）</summary>
        Public Overridable Sub Clear()
            ' A key counter in a derived class is not reset here.
            _items.Clear()
        End Sub

        ''' <summary>
        ''' アイテムを作成する。既定では args の型の (コレクション, キー) コンストラクタを呼ぶ。
        ''' </summary>
        Protected Overridable Function CreateItem(ByVal key As TKey, ByVal args As ObjectCreateItemArgs) As Object
            ' The item type needs a public constructor taking (collection, key), or Activator
            ' throws MissingMethodException. Collections whose items take other arguments, such as
            ' TemporaryFiles, override this method.
            Return Activator.CreateInstance(args.ItemType, New Object() {Me, key})
        End Function

        ''' <summary>アイテムの破棄時に一覧から外す</summary>
        Friend Sub DetachItem(ByVal item As TItem)
            ' Called from an item's Dispose. Removing an item while the collection is being
            ' enumerated makes the List enumerator throw.
            _items.Remove(item)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of TItem) Implements IEnumerable(Of TItem).GetEnumerator
            ' This is the List enumerator, so Add, Remove or item Dispose during a For Each over
            ' the collection throws InvalidOperationException.
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumeratorObject() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' KeyItemCollectionBase のアイテムに共通の基底クラス（所属コレクション、キー、破棄）。
    ''' </summary>
    <Serializable()> Public MustInherit Class KeyObjectItemBase(Of TCollection As KeyItemCollectionBase(Of TKey, TItem), _
                                                                    TKey, _
                                                                    TItem As KeyObjectItemBase(Of TCollection, TKey, TItem))
        Implements IDisposable

        Protected _ownerCollection As TCollection = Nothing
        Protected _key As TKey
        Protected _disposed As Boolean = False

        ''' <summary>
        ''' Item and owner are linked only here. The item is not put into the owner's list; the
        ''' collection's Add does that.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As TCollection, ByVal key As TKey)
            _ownerCollection = ownerCollection
            _key = key
        End Sub

#Region "Dispose"
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' 所属コレクションの一覧から外す。所属コレクションへの参照は残す。
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not _disposed Then
                ' The owner reference is kept after detaching. OwnerCollection still returns it,
                ' and IndexOf then returns -1 because the item is no longer in the list.
                If _ownerCollection IsNot Nothing Then
                    _ownerCollection.DetachItem(CType(Me, TItem))
                End If
                _disposed = True
            End If
        End Sub
#End Region

        Public ReadOnly Property OwnerCollection() As TCollection
            Get
                Return _ownerCollection
            End Get
        End Property

        Public ReadOnly Property Key() As TKey
            Get
                Return _key
            End Get
        End Property

        ''' <summary>所属コレクション内の位置（無い場合 -1）</summary>
        Public ReadOnly Property IndexOf() As Integer
            Get
                If _ownerCollection Is Nothing Then Return -1
                ' Asks the owner's list, so the position changes as earlier items are removed.
                Return _ownerCollection.IndexOf(CType(Me, TItem))
            End Get
        End Property

    End Class
End Namespace

Namespace Belsara.BaseCollections
    ''' <summary>
    ''' 決まったキー（列挙値など）で管理するコレクションの基底クラス。
    ''' Add(key) でアイテムを作成して追加する。
    ''' </summary>
    <Serializable()> Public MustInherit Class FixedKeyCollectionBase(Of TCollection As FixedKeyCollectionBase(Of TCollection, TKey, TItem), _
                                                                         TKey As Structure, _
                                                                         TItem As FixedKeyObjectItemBase(Of TCollection, TKey, TItem))
        Inherits KeyItemCollectionBase(Of TKey, TItem)

        Protected Overrides Function KeyOf(ByVal item As TItem) As TKey
            Return item.Key
        End Function

        ''' <summary>
        ''' キーのアイテムを作成して追加し、返す。
        ''' </summary>
        Protected Overridable Function Add(ByVal key As TKey) As TItem
            Dim item As TItem = CType(CreateItem(key, _objectCreateItemArgs), TItem)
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
        Implements IDisposable

        Protected _ownerCollection As TCollection = Nothing
        Protected _key As TKey
        Protected _disposed As Boolean = False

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
                Return _ownerCollection.IndexOf(CType(Me, TItem))
            End Get
        End Property

    End Class
End Namespace

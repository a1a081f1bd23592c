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

        Protected Overrides Function KeyOf(ByVal item As TItem) As Integer
            Return item.Key
        End Function

        ''' <summary>
        ''' 新しいキーでアイテムを作成して追加し、そのアイテムを返す。
        ''' </summary>
        Public Overridable Function Add() As TItem
            Dim item As TItem = CType(CreateItem(_newKey, _objectCreateItemArgs), TItem)
            Add(item)
            Return item
        End Function

        ''' <summary>
        ''' 作成済みのアイテムを追加する。次のキーは追加したキーより大きくなる。
        ''' </summary>
        Protected Overridable Sub Add(ByVal item As TItem)
            _items.Add(item)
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
        Implements IDisposable

        Protected _ownerCollection As TCollection = Nothing
        Protected _key As Integer = 0
        Protected _saved As Boolean = True
        Protected _disposed As Boolean = False

        Public Sub New(ByVal ownerCollection As TCollection, ByVal key As Integer)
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

        Public ReadOnly Property Key() As Integer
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

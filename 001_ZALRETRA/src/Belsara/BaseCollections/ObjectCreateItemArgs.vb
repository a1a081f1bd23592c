Namespace Belsara.BaseCollections
    ''' <summary>
    ''' コレクションがアイテムを作成する時の引数（作成するアイテムの型）
    ''' </summary>
    <Serializable()> Public Class ObjectCreateItemArgs

        Protected _itemType As Type = Nothing

        ''' <summary>
        ''' Holds only the item type. KeyItemCollectionBase fills it with TItem, and the default
        ''' CreateItem passes it to Activator.
        ''' </summary>
        Public Sub New(ByVal itemType As Type)
            _itemType = itemType
        End Sub

        ''' <summary>作成するアイテムの型</summary>
        Public ReadOnly Property ItemType() As Type
            Get
                Return _itemType
            End Get
        End Property

    End Class
End Namespace

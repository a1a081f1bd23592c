' Base classes that bind the shared keyed-collection framework to a Document, in two pairs: one
' for integer count keys and one for fixed structure keys. Each collection base stores the
' Document it was constructed with and exposes that Document and its Root. Each item base keeps no
' document reference of its own. It reaches both values through its owner collection, so an item
' always reports the same document as its owner. The reference is not serialized and is cleared on
' Dispose, so Document and Root only work on a live, non-deserialized collection.
Imports ZALRETRA
Imports Belsara.BaseCollections

Namespace DocumentObjects

''' <summary>
''' ドキュメントオブジェクトコレクション(DataKeyCollectionBase派生)
''' </summary>
''' <remarks></remarks>
<Serializable()> Public MustInherit Class DocumentDataCountKeyCollectionBase(Of TCollection As DocumentDataCountKeyCollectionBase(Of TCollection, TItem), _
                                             TItem As DocumentDataCountKeyObjectItemBase(Of TCollection, TItem))
    Inherits DataCountKeyCollectionBase(Of TCollection, TItem)

    '------------------------------------------------------------------------------------------------------------
    ' データメンバー
    <NonSerialized()> _
    Protected m_document As Document = Nothing

    '------------------------------------------------------------------------------------------------------------
    ' コンストラクタ
    Public Sub New(ByVal document As Document)
        MyBase.New()

        ' The reference is stored exactly as passed, and Nothing is accepted here. In that case
        ' Root throws on its first read, because it dereferences this field without a check.
        m_document = document     ' ドキュメント

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' デストラクタ
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _disposed is the base class's flag. Checking it stops a repeated Dispose from clearing
        ' the reference again and from calling the base disposal a second time.
        If (_disposed = False) Then
            '------------------------------------
            ' プロパティ参照の解除
            ' ドキュメント関連
            m_document = Nothing

            ' The document link is dropped before the base disposal runs, and both steps happen
            ' only inside the not-yet-disposed guard.
            MyBase.Dispose(disposing)
        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' ドキュメントオブジェクトプロパティ
    Public ReadOnly Property Document() As Document
        Get
            ' Returns Nothing after Dispose or after deserialization, because m_document is marked
            ' NonSerialized and is not restored.
            Return m_document
        End Get
    End Property

    '------------------------------------------------------------------------------------------------------------
    ' ルートオブジェクトプロパティ
    Public ReadOnly Property Root() As Root
        Get
            ' Root has no null check on m_document, so it throws a NullReferenceException whenever
            ' Document would return Nothing.
            Return m_document.Root
        End Get
    End Property

End Class

''' <summary>
''' ドキュメントオブジェクトアイテム(DataKeyObjectItemBase派生)
''' </summary>
''' <remarks></remarks>
<Serializable()> Public MustInherit Class DocumentDataCountKeyObjectItemBase(Of TCollection As DocumentDataCountKeyCollectionBase(Of TCollection, TItem), _
                                                         TItem As DocumentDataCountKeyObjectItemBase(Of TCollection, TItem))
    Inherits DataCountKeyObjectItemBase(Of TCollection, TItem)

    '------------------------------------------------------------------------------------------------------------
    ' コンストラクタ
    Public Sub New(ByVal ownerCollection As TCollection, key As Integer)
        MyBase.New(ownerCollection, key)

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' ドキュメントオブジェクトプロパティ
    Public ReadOnly Property Document() As Document
        Get
            ' The item reaches its document by casting its owner to TCollection. The generic
            ' constraint makes that owner a DocumentDataCountKeyCollectionBase, so the cast
            ' matches the declared owner type, and the item follows whatever the owner currently
            ' holds.
            Return CType(Me.OwnerCollection, TCollection).Document
        End Get
    End Property

    '------------------------------------------------------------------------------------------------------------
    ' ルートオブジェクトプロパティ
    Public ReadOnly Property Root() As Root
        Get
            ' Root goes through the owner's Root, which dereferences the owner's document. It
            ' therefore throws once the owner has been disposed.
            Return CType(Me.OwnerCollection, TCollection).Root
        End Get
    End Property

End Class

''' <summary>
''' ドキュメントオブジェクトコレクション(FixedKeyCollectionBase派生)
''' </summary>
''' <remarks></remarks>
<Serializable()> Public MustInherit Class DocumentFixedKeyCollectionBase(Of TCollection As DocumentFixedKeyCollectionBase(Of TCollection, TKey, TItem), _
                                             TKey As Structure, TItem As FixedKeyObjectItemBase(Of TCollection, TKey, TItem))
    Inherits FixedKeyCollectionBase(Of TCollection, TKey, TItem)

    '------------------------------------------------------------------------------------------------------------
    ' データメンバー
    <NonSerialized()> _
    Protected m_document As Document = Nothing

    '------------------------------------------------------------------------------------------------------------
    ' コンストラクタ
    Public Sub New(ByVal document As Document)
        MyBase.New()

        ' The rules of the count-key collection apply here as well: the reference is stored as
        ' given, is not serialized, and Nothing is not rejected.
        m_document = document     ' ドキュメント

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' デストラクタ
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The same guard is used: the reference is cleared and the base disposal is called only
        ' while the base's _disposed flag is still False.
        If (_disposed = False) Then
            '------------------------------------
            ' プロパティ参照の解除
            ' ドキュメント関連
            m_document = Nothing

            MyBase.Dispose(disposing)

        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' ドキュメントオブジェクトプロパティ
    Public ReadOnly Property Document() As Document
        Get
            Return m_document
        End Get
    End Property

    '------------------------------------------------------------------------------------------------------------
    ' ルートオブジェクトプロパティ
    Public ReadOnly Property Root() As Root
        Get
            ' This read throws if m_document is Nothing, which happens after Dispose, after
            ' deserialization, or when the collection was constructed with Nothing.
            Return m_document.Root
        End Get
    End Property

End Class

''' <summary>
''' ドキュメントオブジェクトアイテム(FixedKeyObjectItemBase派生)
''' </summary>
''' <remarks></remarks>
<Serializable()> Public MustInherit Class DocumentFixedKeyObjectItemBase(Of TCollection As DocumentFixedKeyCollectionBase(Of TCollection, TKey, TItem), _
                                                         TKey As Structure, TItem As DocumentFixedKeyObjectItemBase(Of TCollection, TKey, TItem))
    Inherits FixedKeyObjectItemBase(Of TCollection, TKey, TItem)

    '------------------------------------------------------------------------------------------------------------
    ' コンストラクタ
    Public Sub New(ByVal ownerCollection As TCollection, key As TKey)
        ' The key is any structure type chosen by TKey and is passed to the base constructor
        ' together with the owner.
        MyBase.New(ownerCollection, key)

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' ドキュメントオブジェクトプロパティ
    Public ReadOnly Property Document() As Document
        Get
            ' The item keeps no document of its own. It casts its owner to TCollection, which the
            ' constraint requires to be a DocumentFixedKeyCollectionBase, and returns that
            ' collection's Document.
            Return CType(OwnerCollection, TCollection).Document
        End Get
    End Property

    '------------------------------------------------------------------------------------------------------------
    ' ルートオブジェクトプロパティ
    Public ReadOnly Property Root() As Root
        Get
            ' Root is read through the owner collection, so it fails in the same cases as the
            ' owner's Root.
            Return CType(OwnerCollection, TCollection).Root
        End Get
    End Property

End Class

End Namespace

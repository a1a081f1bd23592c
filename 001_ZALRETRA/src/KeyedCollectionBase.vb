' A list of keyed items with linear key lookup and reflection-based item creation. The constructor
' calls CreateObjects to record default creation arguments for TItem; a non-null
' CustamObjectCreateItemArgs replaces them, and CreateItem builds an instance of the chosen
' ItemType through its constructor that takes the key. Lookups scan in list order, so duplicate
' keys are allowed and the first match wins.
Imports Belsara.BaseCollections

<Serializable()> Public Class KeyedCollectionBase(Of TKey, TItem As KeyedItemBase(Of TKey))
    Inherits List(Of TItem)

    Protected _objectCreateItemArgs As ObjectCreateItemArgs = Nothing
    Protected _custamObjectCreateItemArgs As ObjectCreateItemArgs = Nothing

    Public Sub New()
        ' Derived overrides of CreateObjects run here, before their own constructor bodies.
        CreateObjects()
    End Sub

    Protected Overridable Sub CreateObjects()
        _objectCreateItemArgs = New ObjectCreateItemArgs(GetType(TItem))
    End Sub

    Default Public ReadOnly Property ItemOfKey(ByVal key As TKey) As TItem
        Get
            Dim rtnItem As TItem = Nothing
            For Each item As KeyedItemBase(Of TKey) In Me
                ' Each item's Key must be set, since Equals is called on it; a key that no item
                ' has returns Nothing.
                If item.Key.Equals(key) Then
                    rtnItem = TryCast(item, TItem)
                    Exit For
                End If
            Next
            Return rtnItem
        End Get
    End Property

    Public ReadOnly Property ContainsKey(ByVal key As TKey) As Boolean
        Get
            Dim bRtn As Boolean = False
            For Each item As KeyedItemBase(Of TKey) In Me
                If item.Key.Equals(key) Then
                    bRtn = True
                    Exit For
                End If
            Next
            Return bRtn
        End Get
    End Property

    Protected Overridable Function CreateItem(ByVal key As TKey) As Object
        Return CreateItem(key, GetObjectCreateItemArgs())
    End Function

    Protected Overridable Function CreateItem(ByVal key As TKey, ByVal args As ObjectCreateItemArgs) As Object
        ' InvokeMember with CreateInstance calls the public constructor whose single parameter
        ' accepts the key; if none fits, it throws.
        Return args.ItemType.InvokeMember(Nothing, Reflection.BindingFlags.CreateInstance, Nothing, Nothing, New Object() {key})
    End Function

    Public Overridable Property CustamObjectCreateItemArgs() As ObjectCreateItemArgs
        Get
            Return _custamObjectCreateItemArgs
        End Get
        Set(ByVal value As ObjectCreateItemArgs)
            _custamObjectCreateItemArgs = value
        End Set
    End Property

    Public Overridable Function GetObjectCreateItemArgs() As ObjectCreateItemArgs
        If _custamObjectCreateItemArgs Is Nothing Then
            Return _objectCreateItemArgs
        End If
        Return _custamObjectCreateItemArgs
    End Function

End Class

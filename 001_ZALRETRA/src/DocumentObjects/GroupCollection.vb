' Holds a document's groups and tracks which one is active. The ActiveGroup setter clears on
' Nothing without an event and accepts only members of the collection. For any other group it
' shows a warning and leaves the active group unchanged. ActiveGroupChangeEventCancel suppresses
' the change event.
Imports Belsara.BaseCollections
Imports Belsara.Utilitys


Namespace DocumentObjects

    Public Class GroupCollection
        Inherits DocumentDataCountKeyCollectionBase(Of GroupCollection, Group)

        Public Event ActiveGroupChanged(ByVal sender As Object, ByVal e As EventArgs)

        Private _activeGroup As Group = Nothing
        Private _activeGroupChangeEventCancel As Boolean = False

        Public Sub New(ByVal document As Document)
            MyBase.New(document)
        End Sub

        Public Property ActiveGroupChangeEventCancel As Boolean
            Get
                Return _activeGroupChangeEventCancel
            End Get
            Set(ByVal value As Boolean)
                _activeGroupChangeEventCancel = value
            End Set
        End Property

        Public Property ActiveGroup As Group
            Get
                Return _activeGroup
            End Get
            Set(ByVal value As Group)
                If value Is Nothing Then
                    _activeGroup = Nothing
                Else
                    ' The event is raised even when the same group is assigned again.
                    If Me.Contains(value) Then
                        _activeGroup = value
                        If Not _activeGroupChangeEventCancel Then
                            RaiseEvent ActiveGroupChanged(Me, New EventArgs)
                        End If
                    Else
                        MessageBox.Show("コレクションに存在しないグループをアクティブ化しようとしました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End Set
        End Property

        Public Overrides Sub Clear()
            ' Also empties the data of every group before the base Clear removes them.
            For Each sg As Group In DirectCast(Me, IEnumerable(Of Group))
                sg.Clear()
            Next
            MyBase.Clear()
            ' Reset after the base clear, without raising ActiveGroupChanged.
            _activeGroup = Nothing
        End Sub

    End Class
End Namespace

' Menu command that opens the liquefaction items dialog. It is always enabled. It is visible only
' when a main window exists, its menu is in Detail mode and MasterReferenceKey is above zero.
Namespace CommandObjects
Public Class LiquefactionCommand
    Inherits Command

    Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
        MyBase.New(ownerCollection, image)
    End Sub


    Public Overrides ReadOnly Property Text() As String
        Get
            Return "液状化項目の参照・登録 "
        End Get
    End Property

    Public Overrides ReadOnly Property Enabled() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property Visible() As Boolean
        Get
            Dim _ret As Boolean = False
            If IsNothing(Root.MainWindow) = False Then
                If Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Detail Then
                    _ret = Root.MainWindow.MasterReferenceKey > 0
                Else
                    _ret = False
                End If
            End If
            Return _ret
        End Get
    End Property

    Public Overrides Sub [Click]()
        ' When the collection is empty, it is cleared and filled with defaults so the dialog opens
        ' with default items. Existing items are left as they are.
        If Root.CommonData.AboutLiquefaction.Count = 0 Then
            Root.CommonData.AboutLiquefaction.Clear()
            Root.CommonData.AboutLiquefaction.SetDefaultData()
        End If
        Root.Dialogs.ShowLiquefactionDialog()
    End Sub

End Class
End Namespace

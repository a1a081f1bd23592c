' Event arguments carrying the item picked in a combo box, or Nothing when built without one.
Namespace CommandObjects
    Public Class CommandArgs
        Inherits EventArgs


        Public ComboBoxSelectedItem As Object = Nothing

        Sub New()
        End Sub

        Sub New(selectedItem As Object)
            ComboBoxSelectedItem = selectedItem
        End Sub

    End Class
End Namespace

' Selects all text on focus, posting SelectAll through BeginInvoke so it runs after the current
' focus handling finishes.
Namespace ZALRETRA
Public Class MaskedTextBoxEx
    Inherits MaskedTextBox

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)

        Me.BeginInvoke(New MethodInvoker(AddressOf Me.SelectAll))
    End Sub

End Class
End Namespace

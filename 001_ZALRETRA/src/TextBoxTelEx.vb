' A text box for telephone numbers that selects all on focus and lets through only digits, -, +,
' parentheses, backspace, and keys typed with Ctrl held.
Option Compare Text

Namespace ZALRETRA
Public Class TextBoxTelEx
    Inherits TextBox

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        MyBase.OnGotFocus(e)

        Me.BeginInvoke(New MethodInvoker(AddressOf Me.SelectAll))

    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)

        ' Filters after the base raises KeyPress; setting Handled here still stops the character
        ' from being inserted.
        InputTel(e)

    End Sub

#Region " 汎用関数 "

    ''' <summary>
    ''' 数値入力（電話番号用）
    ''' </summary>
    Private Sub InputTel(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> "-" And _
            e.KeyChar <> "+" And _
            e.KeyChar <> "(" And _
            e.KeyChar <> ")" And _
            e.KeyChar <> vbBack And _
            (Windows.Forms.Control.ModifierKeys And Keys.Control) <> Keys.Control Then
            e.Handled = True
        End If

    End Sub

#End Region

End Class
End Namespace

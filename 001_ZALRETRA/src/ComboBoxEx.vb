' A combo box that drops mouse-wheel messages before the base window procedure sees them, so the
' wheel does not change its selection.
Namespace ZALRETRA
Public Class ComboBoxEx
    Inherits ComboBox

    ' 無効にするメッセージ 
    Private Const WM_MOUSEWHEEL As Integer = &H20A '(マウスホイール) 

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'マウスホイールメッセージは処理をしない 
        If (m.Msg <> WM_MOUSEWHEEL) Then
            MyBase.WndProc(m)
        End If
    End Sub

End Class
End Namespace

' A TreeView that swallows the left-button double-click message, so the base TreeView never
' performs its default double-click handling; all other messages pass through.
Imports System.Windows.Forms

Namespace ZALRETRA
    ''' <summary>
    ''' ツリーコントロール
    ''' </summary>
    Public Class TreeViewEx
        Inherits System.Windows.Forms.TreeView

        Protected Const WM_LBUTTONDBLCLK As Integer = &H203

        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

            If m.Msg = WM_LBUTTONDBLCLK Then
            Else
                MyBase.WndProc(m)
            End If

        End Sub
    End Class

End Namespace

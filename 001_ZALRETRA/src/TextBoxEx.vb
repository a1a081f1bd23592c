' A text box that selects all on focus, plus shared helpers for numeric entry: the input routines
' run from KeyPress handlers and cancel a key by setting Handled, while DecChk and ZeroSuppress
' tidy the finished text. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Namespace ZALRETRA
Public Class TextBoxEx
    Inherits TextBox

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        MyBase.OnGotFocus(e)

        Me.BeginInvoke(New MethodInvoker(AddressOf Me.SelectAll))

    End Sub

#Region " 汎用関数 "

    ''' <summary>
    ''' 数値入力（整数のみ）
    ''' </summary>
    Public Shared Sub InputNumeric(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal txtbox As TextBoxEx, ByVal iKetaAll As Integer)

        ' Anything but a digit or backspace is cancelled, unless Ctrl is held, so shortcuts such
        ' as Ctrl+C and Ctrl+V still reach the box.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack And _
            (Windows.Forms.Control.ModifierKeys And Keys.Control) <> Keys.Control Then
            e.Handled = True
        End If
        '桁数チェック
        If e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            ' The length is tested before the new digit is added, less any selected text that the
            ' digit replaces, so the box holds at most iKetaAll characters.
            If Len(txtbox.Text) - txtbox.SelectionLength >= iKetaAll Then
                '整数のバイト数を超えた
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' 数値検証
    ''' </summary>
    Public Shared Sub DecChk(ByVal txtbox As TextBoxEx)

        Dim aarrinput() As String

        ' Blank or space-only text is left as it is.
        If Trim(txtbox.Text) <> "" Then
            '　最後の文字が"."ならば、"."を削除する
            If Mid(txtbox.Text, Len(txtbox.Text), 1) = "." Then
                aarrinput = txtbox.Text.Split("."c)
                ' Keeps the part before the first dot, for example "12." becomes "12".
                txtbox.Text = aarrinput(LBound(aarrinput))
            End If
        End If

    End Sub
    ''' <summary>
    ''' iKetaAll caps the total length, dot included, and iD_keta caps the digits after the dot;
    ''' iD_keta is only read.
    ''' </summary>
    Public Shared Sub InputDec(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal txtbox As TextBoxEx, ByVal iKetaAll As Integer, ByRef iD_keta As Integer)

        Dim n As Integer
        Dim aarrinput() As String

        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack And _
            (Windows.Forms.Control.ModifierKeys And Keys.Control) <> Keys.Control Then

            '　入力文字列のチェック
            '　./0-9以外の時は許可しない
            If e.KeyChar = "." Then
                '　先頭"."不可
                If Len(txtbox.Text) = 0 Then
                    e.Handled = True
                    Exit Sub
                End If
                '　"."の二重、三重入力不可
                For n = 1 To Len(txtbox.Text)
                    ' Any dot already in the text blocks another one, so at most one dot is typed.
                    If Mid(txtbox.Text, n, 1) = "." Then
                        e.Handled = True
                        Exit Sub
                    End If
                Next n
            Else
                e.Handled = True
                Exit Sub
            End If

        End If
        '桁数チェック
        If e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            ' The dot counts toward iKetaAll: with iKetaAll 5, "12.3" has length 4 and takes one
            ' more digit.
            If Len(txtbox.Text) - txtbox.SelectionLength >= iKetaAll Then
                '整数のバイト数を超えた
                e.Handled = True
                Exit Sub
            End If

            aarrinput = txtbox.Text.Split("."c)
            ' With iD_keta 2, "1.25" splits into "1" and "25"; the fraction is full, so a digit is
            ' blocked unless text is selected.
            If aarrinput.Length > 1 AndAlso Len(aarrinput(UBound(aarrinput))) = iD_keta Then
                If txtbox.SelectionLength <= 0 Then
                    '小数点以下が入力桁数を超えた
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' ゼロサプレス　共通
    ''' </summary>
    Public Shared Sub ZeroSuppress(ByVal txtbox As TextBoxEx)

        If IsNumeric(txtbox.Text) = True Then
            ' CDec and the implicit conversion back to a string drop leading zeros, so "007"
            ' becomes "7".
            txtbox.Text = CDec(txtbox.Text)
        End If

    End Sub

#End Region


End Class
End Namespace

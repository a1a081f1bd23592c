Imports System.Globalization

Namespace Belsara.Utilitys
    ''' <summary>
    ''' 文字列などから数値への変換。変換できない値は 0 になる。
    ''' </summary>
    Public NotInheritable Class ConvertValue

        Private Sub New()
        End Sub

        ''' <summary>整数にする。"1,234" も読む。整数でない時は 0</summary>
        Public Shared Function ToInt(ByVal value As Object) As Integer
            ' Parses with the current culture, allowing a sign, surrounding spaces and group
            ' separators, so "1,234" gives 1234 where a comma groups digits; empty, non-numeric
            ' and out-of-range text all fall back to 0.
            Dim result As Integer
            If Integer.TryParse(ToText(value), NumberStyles.Integer Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, result) Then
                Return result
            End If
            Return 0
        End Function

        ''' <summary>Decimal にする。数値でない時は 0</summary>
        Public Shared Function ToDecimal(ByVal value As Object) As Decimal
            Dim result As Decimal
            ' NumberStyles.Number also accepts a decimal point but no exponent, so "1.5e3" yields
            ' 0.
            If Decimal.TryParse(ToText(value), NumberStyles.Number, CultureInfo.CurrentCulture, result) Then
                Return result
            End If
            Return 0D
        End Function

        ''' <summary>
        ''' 小数点以下 digits 桁で切り上げる（0 から離れる方向）。例: RoundUp(1.231, 2) = 1.24
        ''' </summary>
        Public Shared Function RoundUp(ByVal value As Decimal, ByVal digits As Integer) As Decimal
            ' Scales up, rounds away from zero, then scales back: RoundUp(-1.231, 2) gives -123.1,
            ' floored to -124, then -1.24.
            Dim scale As Decimal = CDec(Math.Pow(10, digits))
            If value >= 0 Then
                Return Math.Ceiling(value * scale) / scale
            Else
                Return Math.Floor(value * scale) / scale
            End If
        End Function

        Private Shared Function ToText(ByVal value As Object) As String
            ' Nothing and database nulls both become "", which the parsers reject, so they give 0.
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString().Trim()
        End Function

    End Class
End Namespace

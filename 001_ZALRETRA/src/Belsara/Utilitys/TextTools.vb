Imports System.IO

Namespace Belsara.Utilitys
    ''' <summary>
    ''' 文字列の共通関数
    ''' </summary>
    Public NotInheritable Class TextTools

        ''' <summary>Windows でファイル名に使えない文字</summary>
        Private Shared ReadOnly _invalidFileNameChars As Char() = "\/:*?""<>|".ToCharArray()

        Private Sub New()
        End Sub

        ''' <summary>
        ''' ファイル名に使えない文字（\ / : * ? " &lt; &gt; | と制御文字）を除き、前後の空白と末尾の "." を取る。
        ''' 何も残らない時は ""
        ''' </summary>
        Public Shared Function GetValidateFileName(ByVal fileName As String) As String
            If fileName Is Nothing Then Return ""
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In fileName
                ' A character is kept only if it is in neither the fixed list nor the platform's
                ' own list and is not a control character, so the fixed characters are dropped
                ' even where the platform list is shorter.
                If Array.IndexOf(_invalidFileNameChars, c) < 0 AndAlso Array.IndexOf(Path.GetInvalidFileNameChars(), c) < 0 AndAlso Not Char.IsControl(c) Then
                    sb.Append(c)
                End If
            Next
            ' The second Trim removes spaces left behind once the dots are gone: "abc ." becomes
            ' "abc " and then "abc".
            Return sb.ToString().Trim().TrimEnd("."c).Trim()
        End Function

    End Class
End Namespace

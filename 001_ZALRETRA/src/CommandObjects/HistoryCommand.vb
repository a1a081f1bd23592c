Namespace CommandObjects
Public Class HistoryCommand
    Inherits Command

    Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
        MyBase.New(ownerCollection, image)
    End Sub


    Public Overrides ReadOnly Property Text() As String
        Get
            Return "修正履歴"
        End Get
    End Property

    Public Overrides Sub [Click]()
        Dim fn As String = "修正履歴.txt"
        ' The file is looked up beside the executable rather than in the working directory, so the
        ' location does not depend on how the program was started.
        fn = System.IO.Path.Combine(Application.StartupPath, fn)
        ' Checked first so a missing file shows a warning; xdg-open returns at once and would
        ' report nothing.
        If System.IO.File.Exists(fn) Then
            System.Diagnostics.Process.Start("xdg-open", """" & fn & """") ' Mono の Process.Start(文書) は開けないため xdg-open で開く
        Else
            MessageBox.Show(Root.MainWindow, "修正履歴" + ".txtが見つかりません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

End Class
End Namespace

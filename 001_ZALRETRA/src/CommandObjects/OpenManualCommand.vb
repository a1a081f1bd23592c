Imports System.Windows.Forms

Namespace CommandObjects
Public Class OpenManualCommand : Inherits Command

    Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
        MyBase.New(ownerCollection, image)
    End Sub

    Public Overrides ReadOnly Property Text() As String
        Get
            Return "操作マニュアル"
        End Get
    End Property

    Public Overrides Sub [Click]()
        Dim fm As Form = Root.MainWindow
        ' The wait cursor is reset on both the failure path and the normal path, and only when a
        ' main window exists.
        If fm IsNot Nothing Then fm.Cursor = Cursors.WaitCursor
        Dim fn As String = "性能評価申請書作成ツール(戸建住宅等)マニュアル.pdf"
        fn = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, fn)
        Try
            ' xdg-open returns at once, so a missing file or no associated viewer is not reported here;
            ' only a failure to start xdg-open is caught and shown with the full path.
            System.Diagnostics.Process.Start("xdg-open", """" & fn & """") ' Mono の Process.Start(文書) は開けないため xdg-open で開く
        Catch ex As Exception
            If fm IsNot Nothing Then fm.Cursor = Cursors.Default
            MessageBox.Show("'" & fn & "' を開くことができませんでした。" & Environment.NewLine & Environment.NewLine & ex.Message, System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        If fm IsNot Nothing Then fm.Cursor = Cursors.Default
    End Sub

End Class
End Namespace

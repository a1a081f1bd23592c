Imports ZALRETRA.Base

Namespace ZALRETRA
Friend Module Program

    ''' <summary>
    '''  アプリケーションのメイン エントリ ポイントです。
    ''' </summary>
    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        ' Both calls must come before any window or control is created.
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' Mono ends the program on an exception left to the message loop; .NET shows this dialog.
        AddHandler Application.ThreadException, Sub(s, e) If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then Application.Exit()

        Dim rt As New Root(args)
        rt.Run()
    End Sub

End Module

End Namespace

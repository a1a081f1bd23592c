Imports System.Windows.Forms
Imports ZALRETRA
<Collection("App")>
Public Class StartupDebugTests
    <Fact>
    Public Sub Dbg()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", "/tmp/startup-dbg")
        AddHandler Application.ThreadException, Sub(s, e) Console.Error.WriteLine("THREADEX " & e.Exception.ToString())
        Dim w = AppRunner.Run(Sub(rt, ww)
                                  AddHandler rt.MainWindow.FormClosed, Sub(s, e) Console.Error.WriteLine("CLOSED")
                                  AddHandler rt.MainWindow.FormClosing, Sub(s, e) Console.Error.WriteLine("CLOSING " & e.CloseReason.ToString())
                              End Sub)
        Console.Error.WriteLine(String.Join("|", w.Messages))
    End Sub
End Class

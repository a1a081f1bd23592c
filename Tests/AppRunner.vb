Imports System.Windows.Forms
Imports ZALRETRA

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as Program.Main does (Root.Run), runs the steps on the UI thread once the main
''' window shows, then closes the window through its close box. Message boxes are answered by the watcher.
''' </summary>
Public Module AppRunner
    Public Function Run(steps As Action(Of Root, UiWatcher), Optional args() As String = Nothing,
                        Optional onForm As Action(Of Form) = Nothing) As UiWatcher
        AppFolder.Prepare()
        Dim rt As New Root(If(args, New String() {}))
        Dim failure As Exception = Nothing
        Dim w As New UiWatcher(DialogResult.Yes, onForm)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick,
            Sub()
                If rt.MainWindow Is Nothing OrElse Not rt.MainWindow.Visible Then Return
                t.Stop()
                Try
                    steps(rt, w)
                Catch ex As Exception
                    failure = ex
                End Try
                w.Answer = DialogResult.Yes
                rt.MainWindow.Close()
            End Sub
        t.Start()
        Try
            rt.Run()
        Finally
            t.Dispose()
            w.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception("step failed", failure)
        Return w
    End Function
End Module

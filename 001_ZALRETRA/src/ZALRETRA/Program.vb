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

        Dim rt As New Root(args)
        rt.Run()
    End Sub

End Module

End Namespace

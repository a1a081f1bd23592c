Imports System.Reflection
Imports Microsoft.Win32

''' <summary>The launcher's jobs, run through its own Sub Main.</summary>
Public Class LauncherTests
    ''' <summary>
    ''' The launcher reads program paths from value names under this key in HKLM; the tests create
    ''' and delete the key themselves.
    ''' </summary>
    Private Const KeyPath As String = "SOFTWARE\FENLANIX\ERITOOL"
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "launcher-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Main is looked up by name on the module type in the launcher's assembly. args is wrapped in
    ''' an Object() so that Invoke passes it as the single String() parameter instead of spreading
    ''' it out.
    ''' </summary>
    Private Shared Sub RunMain(ParamArray args() As String)
        Dim main = GetType(FENLANIX.VersionSelector.MainForm).Assembly.GetType("FENLANIX.VersionSelector.MainModule").GetMethod("Main")
        main.Invoke(Nothing, New Object() {args})
    End Sub

    ''' <summary>Registers a fake 2.0 program that writes its arguments to out.txt, and a 1.2 one.</summary>
    Private Function Register() As String
        Directory.CreateDirectory(_dir)
        Dim program = Path.Combine(_dir, "fake20.sh")
        ' The fake program writes each argument followed by "|" to out.txt. A path with a space
        ' that arrives as one argument reads "…/a b.zalretra|"; a split path would show two
        ' fields.
        File.WriteAllText(program, "#!/bin/sh" & vbLf & "printf '%s|' ""$@"" > """ & Path.Combine(_dir, "out.txt") & """" & vbLf)
        Process.Start("chmod", "+x """ & program & """").WaitForExit()
        Dim program12 = Path.Combine(_dir, "fake12.sh")
        ' The 1.2 entry points at an empty file, so it is registered but writes nothing.
        File.WriteAllText(program12, "")
        Using key = Registry.LocalMachine.CreateSubKey(KeyPath)
            key.SetValue("ZALRETRA 2.0", program)
            key.SetValue("ZALRETRA 1.20", program12)
        End Using
        Return Path.Combine(_dir, "out.txt")
    End Function

    ''' <summary>
    ''' Polls for up to five seconds (50 × 100 ms) until the file exists and is not empty; returns
    ''' Nothing if it never is.
    ''' </summary>
    Private Shared Function WaitFor(path As String) As String
        For i = 1 To 50
            If File.Exists(path) AndAlso New FileInfo(path).Length > 0 Then Return File.ReadAllText(path)
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub NoArgumentAsksForCommandLineOption()
        Using w As New UiWatcher()
            RunMain()
            Assert.Contains("コマンドラインオプションを指定してください。", w.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Version20DocumentStartsThe20ProgramWithQuotedPath()
        Dim out = Register()
        Dim doc = Path.Combine(_dir, "a b.zalretra")
        ' The DataVersion of 2.00.0000 is what picks the 2.0 registry entry.
        File.WriteAllText(doc, "<Document Name=""x"" DataVersion=""2.00.0000""/>")
        Using w As New UiWatcher()
            RunMain("TELLARA", doc)
            Assert.Empty(w.Messages)
        End Using
        Assert.Equal(doc & "|", WaitFor(out))
        ' Without 2.0, the installed 1.2 program starts, alone and beside 1.0.
        For Each other In {"", Path.Combine(_dir, "fake12.sh")}
            ' out.txt is deleted before each pass, so WaitFor sees only that pass's output.
            File.Delete(out)
            Using key = Registry.LocalMachine.CreateSubKey(KeyPath)
                ' With the 2.0 value removed, the 1.20 value is pointed at the writing script. The
                ' unversioned value is set first to "" and then to the empty 1.2 file, and the
                ' document must still reach the writing script in both passes.
                key.DeleteValue("ZALRETRA 2.0", False)
                key.SetValue("ZALRETRA 1.20", Path.Combine(_dir, "fake20.sh"))
                key.SetValue("ZALRETRA", other)
            End Using
            Using w As New UiWatcher()
                RunMain("TELLARA", doc)
                Assert.Empty(w.Messages)
            End Using
            Assert.Equal(doc & "|", WaitFor(out))
        Next
    End Sub

    <Fact>
    Public Sub UnreadableDocumentShowsErrorAndMissingRegistrationIsReported()
        Register()
        Dim doc = Path.Combine(_dir, "broken.zalretra")
        ' A truncated element that cannot be parsed as XML.
        File.WriteAllText(doc, "<Document")
        Using w As New UiWatcher()
            RunMain("TELLARA", doc)
            Assert.StartsWith("error : ", w.Messages.First())
        End Using
        ' After the whole key is deleted, the lookup must report the missing registration rather
        ' than an error.
        Registry.LocalMachine.DeleteSubKeyTree(KeyPath)
        Using w As New UiWatcher()
            RunMain("TELLARA", doc)
            Assert.Contains("起動情報を取得できませんでした。", w.Messages.Single())
        End Using
    End Sub
End Class

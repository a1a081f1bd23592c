Imports System.Windows.Forms

''' <summary>
''' The program reads its data files (Templates, text tables, help files) from Application.StartupPath,
''' which in the test host is the host's folder: copy them there from the program's output folder once.
''' </summary>
Public Module AppFolder
    Private _done As Boolean

    Public Sub Prepare()
        If _done Then Return
        Dim source = Path.GetDirectoryName(New Uri(GetType(ZALRETRA.Root).Assembly.CodeBase).LocalPath)
        Dim target = Application.StartupPath
        For Each file In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim ext = Path.GetExtension(file).ToLowerInvariant()
            If ext = ".txt" OrElse ext = ".pdf" OrElse file.Contains(Path.DirectorySeparatorChar & "Templates" & Path.DirectorySeparatorChar) Then
                Dim dest = Path.Combine(target, file.Substring(source.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(dest))
                IO.File.Copy(file, dest, True)
            End If
        Next
        _done = True
    End Sub
End Module

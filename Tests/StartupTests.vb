Imports System.Windows.Forms
Imports ZALRETRA
Imports CommonDataObjects

''' <summary>The start and exit jobs: first screen, settings and common data written at exit and read back, a common data file that cannot be loaded.</summary>
<Collection("App")>
Public Class StartupTests

    ''' <summary>
    ''' Each test gets its own empty data folder, because xUnit creates a new class instance for
    ''' each test and so a new Guid. The two runs inside one test share the same folder.
    ''' </summary>
    Private ReadOnly _dataHome As String = Path.Combine(Path.GetTempPath(), "startup-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>Per-user folder of the program (LocalApplicationData\ZALRETRA) under a fresh XDG_DATA_HOME.</summary>
    Private Function UserFolder() As String
        ' Under .NET on Linux and macOS, LocalApplicationData resolves from XDG_DATA_HOME, so the
        ' program's per-user files land under _dataHome. The variable is process-wide, so every
        ' test sets it before starting the program.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", _dataHome)
        Return Path.Combine(_dataHome, "ZALRETRA")
    End Function

    <Fact>
    Public Sub StartShowsMainWindowWithUntitledDocument()
        ' Called only to point the data folder at the empty one, so the program starts with no
        ' saved settings or common file.
        UserFolder()
        AppRunner.Run(Sub(rt, w)
                          Assert.Empty(w.Messages)
                          Assert.Equal("", rt.ActiveDocument.FilePath)
                          Assert.Equal(MainWindow.OperationModeKeys.申請対象未選択, rt.MainWindow.OperationMode)
                          Dim strip = DirectCast(rt.MainWindow.Controls.Find("_workPagesToolStrip", True).Single(), ToolStrip)
                          Dim texts = strip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()
                          ' Items with empty text are dropped, so only the two page buttons are
                          ' compared, in their strip order.
                          Assert.Equal({"ホーム", "物件情報"}, texts.Where(Function(t) t <> "").ToArray())
                          ' This also passes when no control has this name, since Any over an
                          ' empty result is False.
                          Assert.False(rt.MainWindow.Controls.Find("_modeDesignToolStripButton", True).Any(Function(c) c.Enabled))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ExitWritesSettingsAndCommonFileThatTheNextStartReads()
        Dim folder = UserFolder()
        Dim recent = Path.Combine(_dataHome, "recent.zalretra")
        Dim w = AppRunner.Run(Sub(rt, ww)
                                  ' The window is put in Normal state before resizing. The second
                                  ' run expects the same 700 x 500 back from Program.config.
                                  rt.MainWindow.WindowState = FormWindowState.Normal
                                  rt.MainWindow.Size = New Drawing.Size(700, 500)
                                  rt.Documents.AddFileAccessHistry(recent)
                                  rt.CommonData.RegisteredCompanies.Add().CompanyData.会社名 = "共通株式会社"
                                  ' Exit shows a confirmation message box. Its text is checked
                                  ' after Run returns, through the watcher Run gives back.
                                  rt.Commands.Exit.Click()
                              End Sub)
        Assert.Contains("プログラムを終了しますか?", w.Messages)
        Dim config As New Xml.XmlDocument()
        config.Load(Path.Combine(folder, "Program.config"))
        Assert.Equal("700", config.SelectSingleNode("//MainWindow/FormBounds/@Width").Value)
        Assert.Contains("共通株式会社", File.ReadAllText(Path.Combine(folder, "ZALRETRA Common File.eriasu")))

        ' This run uses the same _dataHome, so it reads the Program.config and common file that
        ' the first run wrote on exit.
        AppRunner.Run(Sub(rt, ww)
                          Assert.Equal(recent, rt.Documents.FileAccessHistrys.Single())
                          Assert.Equal(New Drawing.Size(700, 500), rt.MainWindow.Size)
                          Assert.Equal("共通株式会社", rt.CommonData.RegisteredCompanies.ItemAt(0).CompanyData.会社名)
                      End Sub)
    End Sub

    <Fact>
    Public Sub CommonFileThatCannotBeLoadedAsksAndNoEndsTheProgram()
        Dim folder = UserFolder()
        Directory.CreateDirectory(folder)
        ' Well-formed XML whose root holds stray text before Datas. The test expects loading this
        ' file to fail.
        Dim broken = "<?xml version=""1.0""?><UserMasterDocument DataID=""ZALRETRA"" DataVersion=""0.90.0001"">x<Datas/></UserMasterDocument>"
        File.WriteAllText(Path.Combine(folder, "ZALRETRA Common File.eriasu"), broken)
        ' Root is built directly, not through AppRunner, so the test can supply a watcher that
        ' answers No to every message box and can inspect rt after Run returns.
        Dim rt As New Root(New String() {})
        Using w As New UiWatcher(DialogResult.No)
            rt.Run()
            Assert.StartsWith("共通データのロードに失敗しました。", w.Messages(0))
            Assert.EndsWith("標準の共通データフォルダから開きますか?", w.Messages(0))
            Assert.Equal("共通データをロードできないためプログラムを終了します。", w.Messages(1))
        End Using
        ' Answering No ends the program before any main window is created.
        Assert.Null(rt.MainWindow)
        ' The unreadable common file is left exactly as it was written.
        Assert.Equal(broken, File.ReadAllText(Path.Combine(folder, "ZALRETRA Common File.eriasu")))
    End Sub

    <Fact>
    Public Sub YesRetriesCommonDataFromTheDefaultFolder()
        Dim folder = UserFolder()
        Directory.CreateDirectory(folder)
        ' An empty file at this path means the configured common path file/sub can never be a
        ' folder, so loading common data from it fails.
        Dim notAFolder = Path.Combine(folder, "file")
        File.WriteAllText(notAFolder, "")
        File.WriteAllText(Path.Combine(folder, "Program.config"),
                          "<?xml version=""1.0""?><Config><GeneralOption><CommonFilePath Value=""" & Path.Combine(notAFolder, "sub") & """ /></GeneralOption></Config>")
        ' After the retry, the configured common path has become the per-user folder, and the
        ' common file has been created there.
        Dim w = AppRunner.Run(Sub(rt, ww) Assert.Equal(folder, rt.AppConfig.CommonFilePath))
        Assert.StartsWith("共通データのロードに失敗しました。", w.Messages(0))
        Assert.True(File.Exists(Path.Combine(folder, "ZALRETRA Common File.eriasu")))
    End Sub
End Class

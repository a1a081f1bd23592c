Imports System.Reflection
Imports System.Windows.Forms
Imports DocumentObjects
Imports OfficeOpenXml
Imports ZALRETRA

''' <summary>
''' 建設評価用ファイル出力: 建設評価モードで 結果出力 > 建設評価用ファイル出力 のページを開き、
''' 帳票に印を付けて出力ボタンを押す。書かれた .xlsx を EPPlus で読み返す。
''' </summary>
<Collection("App")>
Public Class ExcelExportTests

    ''' <summary>
    ''' Each test instance gets its own temporary folder, named with a fresh GUID in the N format
    ''' (no dashes). xUnit creates a new instance for every test, so no two tests share output files
    ''' or saved documents.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "excel-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' The variable is set for the whole process before any AppRunner.Run, pointing XDG_DATA_HOME
    ''' at a cfg folder inside this test's Dir; it is not restored after the test.
    ''' </summary>
    Public Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Dir, "cfg"))
    End Sub

    ''' <summary>
    ''' The search runs recursively through the active page's form by control name. Single throws
    ''' when the name matches no control or several, so a renamed or duplicated control fails at the
    ''' lookup rather than at a later assertion.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(rt As Root, name As String) As T
        Return CType(rt.ActiveWorkPage.WorkPageForm.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>ページを開く: メニューの見出し、次にページのボタン。</summary>
    Private Shared Sub GoTo_(rt As Root, key As WorkPageKeys)
        ' The menu mode that shows the page has to be set before its command is clicked; the page
        ' button is only clicked after the menu heading has been switched.
        rt.MainWindow.MenuMode = rt.MainWindow.GetMenuMode(key)
        rt.Commands.GetWorkPageCommandFromWorkPageKey(key).Click()
    End Sub

    ''' <summary>物件情報 (戸建・木造、一部 part) と申請者を入れて Dir に保存し、建設評価モードで出力ページを開く。</summary>
    Private Sub OpenExportPage(rt As Root, part As String)
        GoTo_(rt, WorkPageKeys.Home)
        ' The page controls are filled first and committed by StorePage below; the overview and
        ' applicant values after it go straight into the document, so StorePage cannot overwrite
        ' them.
        Find(Of CheckBox)(rt, "_constructionSelected").Checked = True
        Find(Of TextBox)(rt, "_subjectName").Text = "テスト邸"
        Find(Of RadioButton)(rt, "_detachedHouse").Checked = True
        Find(Of ComboBox)(rt, "_structure").SelectedItem = "木造（在来工法）"
        Find(Of ComboBox)(rt, "_part").SelectedItem = part
        rt.ActiveWorkPage.StorePage()
        With rt.ActiveDocument
            .Overview.SetValue(DocumentOverviewKeys.地名都道府県, "東京都")
            .Overview.SetValue(DocumentOverviewKeys.地名市区郡, "港区")
            .ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名, "申請太郎")
            .ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名, "施工株式会社")
            .ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名, "施工次郎")
            ' The document is saved inside Dir, and Export relies on this: it asserts that the
            ' export folder shown on the page equals Dir.
            Directory.CreateDirectory(Dir)
            .FilePath = Path.Combine(Dir, "excel.zalretra")
            Assert.True(.Save())
        End With
        ' The mode button is private, so it is read by reflection as a non-public instance
        ' property (VB exposes WithEvents fields as properties) and then clicked.
        Dim mode = rt.MainWindow.GetType().GetProperty("_modeConstructionToolStripButton", BindingFlags.NonPublic Or BindingFlags.Instance)
        CType(mode.GetValue(rt.MainWindow), ToolStripButton).PerformClick()
        GoTo_(rt, WorkPageKeys.建設_エクセル出力)
    End Sub

    ''' <summary>名前が forms の帳票にだけ印を付け、フォルダを開く印は既定 (付いている) のまま出力ボタンを押す。帳票の一覧を返す。</summary>
    Private Function Export(rt As Root, ParamArray forms() As String) As String()
        ' Only the children of the first top node are form entries. Each one is ticked exactly
        ' when its text is in forms, so an entry ticked by an earlier call is cleared again. The
        ' texts are returned in tree order.
        Dim nodes = Find(Of TreeView)(rt, "_itemTree").Nodes(0).Nodes.Cast(Of TreeNode)().ToArray()
        For Each node In nodes
            node.Checked = forms.Contains(node.Text)
        Next
        ' The open-folder box is expected to stay at its default ticked state, and every export in
        ' this class passes through this check.
        Assert.True(Find(Of CheckBox)(rt, "_openOutputFolderCheckBox").Checked)
        Assert.Equal(Dir, Find(Of TextBox)(rt, "_exportFolderPathTextBox").Text)
        Find(Of Button)(rt, "_exportButton").PerformClick()
        Return nodes.Select(Function(n) n.Text).ToArray()
    End Function

    Private Function Cell(file As String, sheet As String, address As String) As String
        ' Output files are named "<form>_テスト邸.xlsx" in Dir, with the subject name set in
        ' OpenExportPage. For example, Cell("変更申告書", "変更申告書", "C9") opens 変更申告書_テスト邸.xlsx and
        ' reads sheet 変更申告書.
        Using p As New ExcelPackage(New FileInfo(Path.Combine(Dir, file & "_テスト邸.xlsx")))
            Return CStr(p.Workbook.Worksheets(sheet).Cells(address).Value)
        End Using
    End Function

    <Fact>
    Public Sub ExportWritesEachCheckedFormWithDocumentValues()
        ' The array is listed in tree order, because Export returns the texts in that order: the
        ' equality check also proves that no other form is offered and that the order is
        ' unchanged.
        Dim all = {"施工状況報告書", "施工状況報告書(混構造)", "検査対象工程完了通知", "変更申告書", "申請者等変更届"}
        ' 出力のあとフォルダは xdg-open に渡る: PATH の先頭に置いた代わりの xdg-open が引数を書き留める
        Dim bin = Path.Combine(Dir, "bin"), log = Path.Combine(Dir, "opened.txt")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' With bin first on PATH, this script is found before any other xdg-open.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Dim w As UiWatcher
        Try
            w = AppRunner.Run(Sub(rt, ww)
                                  OpenExportPage(rt, "ＲＣ造（一般）")
                                  Assert.Equal(all, Export(rt, all))
                                  Assert.Equal({"出力が完了しました。"}, ww.Messages)
                                  ' 既にあるファイルは上書きを尋ねる (Yes で上書き)
                                  Export(rt, "変更申告書")
                                  ' フォルダを開いたあともプログラムは動いている
                                  Assert.True(rt.MainWindow.Visible)
                              End Sub)
        Finally
            ' PATH is restored in Finally even when the run throws; the log itself is only read
            ' afterwards.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        ' Polls up to 50 times at 100 ms (about five seconds) until the log holds two lines, one
        ' per export, since the folder is opened by a separate process.
        For i = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Both exports kept the open-folder box ticked, so Dir is logged twice.
        Assert.Equal({Dir, Dir}, File.ReadAllLines(log))
        ' w is only assigned inside Try; the overwrite question must name the existing file.
        Assert.Contains(w.Messages, Function(m) m.Contains("変更申告書_テスト邸.xlsx") AndAlso m.Contains("上書きしますか"))
        Assert.Equal("テスト邸", Cell("変更申告書", "変更申告書", "C9"))
        Assert.Equal("施工次郎", Cell("変更申告書", "変更申告書", "C11"))
        Assert.Equal("東京都港区", Cell("申請者等変更届", "申請者等変更届", "I18"))
        Assert.Equal("申請太郎", Cell("申請者等変更届", "申請者等変更届", "I20"))
        ' The written file and its sheet carry the name 検査対象工程完了通知書, not the tree entry's text
        ' 検査対象工程完了通知.
        Assert.Equal("テスト邸", Cell("検査対象工程完了通知書", "検査対象工程完了通知書", "F24"))
        ' The company name and the person's name are joined by two spaces.
        Assert.Equal("施工株式会社  施工次郎", Cell("検査対象工程完了通知書", "検査対象工程完了通知書", "M25"))
        ' 施工状況報告書: 表紙と報告書のシートだけが残り、構造の節が見出しの下に入る
        Assert.Equal("テスト邸", Cell("施工状況報告書", "表紙", "C5"))
        ' A3 of the report sheet holds the heading of the structure section.
        Assert.Equal("１．構造の安定に関すること", Cell("施工状況報告書", "施工状況報告書(戸建)", "A3"))
        ' Reading every sheet name checks that exactly these two sheets remain, in this order.
        Using p As New ExcelPackage(New FileInfo(Path.Combine(Dir, "施工状況報告書_テスト邸.xlsx")))
            Assert.Equal({"表紙", "施工状況報告書(戸建)"}, p.Workbook.Worksheets.Select(Function(s) s.Name).ToArray())
        End Using
        ' 混構造: 一部の構造 (RC) の節に一部の構造名が入る
        Assert.Equal("１．構造の安定に関すること(RC)", Cell("施工状況報告書(混構造)", "施工状況報告書(戸建)", "A3"))
        ' B4 holds the part structure passed to OpenExportPage.
        Assert.Equal("ＲＣ造（一般）", Cell("施工状況報告書(混構造)", "施工状況報告書(戸建)", "B4"))
        ' 混構造の報告書にも表紙が付く
        Assert.Equal("テスト邸", Cell("施工状況報告書(混構造)", "表紙", "C5"))
    End Sub

    <Fact>
    Public Sub MissingTemplateShowsTheMessageAndWritesNothing()
        AppFolder.Prepare()
        ' Renaming the template to .bak makes it missing for the export; Finally moves it back
        ' even when an assertion fails, so later tests still find it.
        Dim template = Path.Combine(Application.StartupPath, "Templates", "施工状況報告書", "変更申告書.xlsx")
        File.Move(template, template & ".bak")
        Try
            Dim w = AppRunner.Run(Sub(rt, ww)
                                      ' An empty part means no part structure is chosen.
                                      OpenExportPage(rt, "")
                                      ' 一部の構造がなければ 混構造 の帳票はない
                                      Assert.DoesNotContain("施工状況報告書(混構造)", Export(rt, "変更申告書"))
                                  End Sub)
            ' The failure message must name the missing template file, and no completion message
            ' may appear.
            Assert.Contains(w.Messages, Function(m) m.Contains("変更申告書.xlsx"))
            Assert.DoesNotContain("出力が完了しました。", w.Messages)
        Finally
            File.Move(template & ".bak", template)
        End Try
        ' This is checked after the template is restored: the failed export left no output file.
        Assert.False(File.Exists(Path.Combine(Dir, "変更申告書_テスト邸.xlsx")))
    End Sub
    <Fact>
    Public Sub CompletionNoticeWithTwoStagesOfOneCountShowsTheFailureMessage()
        ' 二つの工程が同じ回: シート名 第1回 が重なり、通知書は作れない。例外で止まらずメッセージを出す
        Dim w = AppRunner.Run(Sub(rt, ww)
                                  ' An empty part keeps only the single-structure forms.
                                  OpenExportPage(rt, "")
                                  With rt.ActiveDocument.TemplateConstruction
                                      ' Both inspection stages are given count "1", so both would
                                      ' need the same sheet name.
                                      .SetValue(DocumentConstructionKeys.第三面_予定年月日1_回, "1")
                                      .SetValue(DocumentConstructionKeys.第三面_予定年月日1_検査時期, "基礎配筋工事の完了時")
                                      .SetValue(DocumentConstructionKeys.第三面_予定年月日2_回, "1")
                                      .SetValue(DocumentConstructionKeys.第三面_予定年月日2_検査時期, "竣工時")
                                  End With
                                  Export(rt, "検査対象工程完了通知")
                              End Sub)
        ' Unlike the substring checks above, this requires the exact message text.
        Assert.Contains("EXCELの出力に失敗しました。", w.Messages)
        Assert.DoesNotContain("出力が完了しました。", w.Messages)
        Assert.False(File.Exists(Path.Combine(Dir, "検査対象工程完了通知書_テスト邸.xlsx")))
    End Sub
End Class

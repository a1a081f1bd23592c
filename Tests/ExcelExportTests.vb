Imports System.Reflection
Imports System.Windows.Forms
Imports DocumentObjects
Imports OfficeOpenXml
Imports ZALRETRA

''' <summary>
''' 建設評価用ファイル出力 (ExcelExportWorkPage) の仕事: プログラムを起動し、値を入れた新しい物件で
''' ページのボタンを押し、書かれた .xlsx を EPPlus で読み返す。
''' </summary>
Public Class ExcelExportTests
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "excel-tests-" & Guid.NewGuid().ToString("N"))
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>Root.Run でプログラムを起動し、メインウィンドウが出たら job を行って閉じる。</summary>
    Private Shared Sub RunProgram(job As Action(Of Root))
        Dim root As New Root(New String() {})
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   If root.MainWindow Is Nothing OrElse Not root.MainWindow.Visible Then Return
                                   timer.Stop()
                                   Try
                                       job(root)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   ' 閉じるときに保存を尋ねないように
                                   If root.ActiveDocument IsNot Nothing Then root.ActiveDocument.Saved = True
                                   root.MainWindow.Close()
                               End Sub
        timer.Start()
        GetType(Root).GetMethod("Run", Flags).Invoke(root, Nothing)
        timer.Dispose()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>建設評価モードで、戸建・木造(一部ＲＣ造)の新しい物件に値を入れて開く。</summary>
    Private Shared Function NewDocument(root As Root) As Document
        Dim docs As Documents = root.Documents
        Dim doc = DirectCast(GetType(Documents).GetMethod("CreateItem", Flags).Invoke(docs, New Object() {1000, Nothing}), Document)
        GetType(Documents).GetMethod("Add", Flags, Nothing, New Type() {GetType(Document)}, Nothing).Invoke(docs, New Object() {doc})
        docs.ActiveItem = doc
        root.MainWindow.OperationMode = MainWindow.OperationModeKeys.建設評価
        doc.Properties.SubjectName = "テスト邸"
        doc.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅
        doc.Overview.SetValue(DocumentOverviewKeys.構造, "木造（在来工法）")
        doc.Overview.SetValue(DocumentOverviewKeys.一部, "ＲＣ造（一般）")
        doc.Overview.SetValue(DocumentOverviewKeys.地名都道府県, "東京都")
        doc.Overview.SetValue(DocumentOverviewKeys.地名市区郡, "港区")
        doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名, "申請株式会社")
        doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名, "申請太郎")
        doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名, "施工株式会社")
        doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名, "施工次郎")
        Return doc
    End Function

    ''' <summary>出力ページで、名前が forms の帳票に印を付けて出力ボタンを押す。</summary>
    Private Sub Export(root As Root, ParamArray forms() As String)
        Directory.CreateDirectory(_dir)
        Using page As New ExcelExportWorkPage(root, WorkPageKeys.建設_エクセル出力)
            Dim field = Function(name As String) GetType(ExcelExportWorkPage).GetField(name, Flags).GetValue(page)
            DirectCast(field("_exportFolderPathTextBox"), TextBox).Text = _dir
            DirectCast(field("_openOutputFolderCheckBox"), CheckBox).Checked = False
            For Each node As TreeNode In DirectCast(field("_itemTree"), TreeView).Nodes(0).Nodes
                node.Checked = forms.Contains(node.Text)
            Next
            GetType(ExcelExportWorkPage).GetMethod("_exportButton_Click", Flags).Invoke(page, New Object() {Nothing, EventArgs.Empty})
        End Using
    End Sub

    Private Function Cell(file As String, sheet As String, address As String) As String
        Using p As New ExcelPackage(New FileInfo(Path.Combine(_dir, file)))
            Return CStr(p.Workbook.Worksheets.Single(Function(s) s.Name = sheet).Cells(address).Value)
        End Using
    End Function

    <Fact>
    Public Sub ExportWritesEveryCheckedFormWithDocumentValues()
        Using w As New UiWatcher()
            RunProgram(Sub(root)
                           NewDocument(root)
                           Export(root, "施工状況報告書", "施工状況報告書(混構造)", "検査対象工程完了通知", "変更申告書", "申請者等変更届")
                       End Sub)
            Assert.Contains("出力が完了しました。", w.Messages)
        End Using
        Assert.Equal("テスト邸", Cell("変更申告書_テスト邸.xlsx", "変更申告書", "C9"))
        Assert.Equal("施工次郎", Cell("変更申告書_テスト邸.xlsx", "変更申告書", "C11"))
        Assert.Equal("東京都港区", Cell("申請者等変更届_テスト邸.xlsx", "申請者等変更届", "I18"))
        Assert.Equal("申請太郎", Cell("申請者等変更届_テスト邸.xlsx", "申請者等変更届", "I20"))
        Assert.Equal("テスト邸", Cell("検査対象工程完了通知書_テスト邸.xlsx", "検査対象工程完了通知書", "F24"))
        Assert.Equal("施工株式会社  施工次郎", Cell("検査対象工程完了通知書_テスト邸.xlsx", "検査対象工程完了通知書", "M25"))
        ' 施工状況報告書: 表紙と報告書のシートだけが残り、構造の節が見出しの下に連結される
        Assert.Equal("テスト邸", Cell("施工状況報告書_テスト邸.xlsx", "表紙", "C5"))
        Assert.Equal("１．構造の安定に関すること", Cell("施工状況報告書_テスト邸.xlsx", "施工状況報告書(戸建)", "A3"))
        Using p As New ExcelPackage(New FileInfo(Path.Combine(_dir, "施工状況報告書_テスト邸.xlsx")))
            Assert.Equal({"表紙", "施工状況報告書(戸建)"}, p.Workbook.Worksheets.Select(Function(s) s.Name).ToArray())
        End Using
        ' 混構造: 一部の構造の節 (RC) に一部の構造名が入る
        Assert.Equal("１．構造の安定に関すること(RC)", Cell("施工状況報告書(混構造)_テスト邸.xlsx", "施工状況報告書(戸建)", "A3"))
        Assert.Equal("ＲＣ造（一般）", Cell("施工状況報告書(混構造)_テスト邸.xlsx", "施工状況報告書(戸建)", "B4"))
    End Sub

    <Fact>
    Public Sub MissingTemplateShowsTheMessageAndWritesNothing()
        Dim template = Path.Combine(Application.StartupPath, "Templates", "施工状況報告書", "変更申告書.xlsx")
        File.Move(template, template & ".bak")
        Try
            Using w As New UiWatcher()
                RunProgram(Sub(root)
                               NewDocument(root)
                               Export(root, "変更申告書")
                           End Sub)
                Assert.Contains(w.Messages, Function(m) m.Contains("変更申告書.xlsx"))
                Assert.DoesNotContain("出力が完了しました。", w.Messages)
            End Using
        Finally
            File.Move(template & ".bak", template)
        End Try
        Assert.False(File.Exists(Path.Combine(_dir, "変更申告書_テスト邸.xlsx")))
    End Sub
End Class

Imports System.Reflection
Imports System.Windows.Forms
Imports ZALRETRA
Imports DocumentObjects

''' <summary>The document jobs: new, open, save, rebuild from an application XML, output, change, imports.</summary>
<Collection("App")>
Public Class DocumentTests

    ''' <summary>
    ''' One temp folder is shared by every test in this class. NewPath creates it when first needed,
    ''' and each run keeps its settings in its own cfg-* subfolder inside it.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "doc-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>Runs the program with a fresh settings folder; file dialogs get the path in files (one per dialog).</summary>
    Private Shared Function Run(steps As Action(Of Root, UiWatcher), Optional files As Queue(Of String) = Nothing,
                                Optional args() As String = Nothing) As UiWatcher
        ' Every Run gets a new settings folder, so two runs in one test share only the files
        ' written under Dir.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Dir, "cfg-" & Guid.NewGuid().ToString("N")))
        ' paths left over when the steps end are not used by the save asked at closing
        Return AppRunner.Run(Sub(rt, w)
                                 ' files is cleared in the Finally whether steps pass or fail.
                                 Try
                                     steps(rt, w)
                                 Finally
                                     If files IsNot Nothing Then files.Clear()
                                 End Try
                             End Sub, args, Sub(f) AnswerFileDialog(f, files))
    End Function

    ''' <summary>Mono's file dialog: types the next path into the file name box and presses Open/Save.</summary>
    Private Shared Sub AnswerFileDialog(f As Form, files As Queue(Of String))
        ' The owner field links Mono's dialog form to the FileDialog that opened it. For any form
        ' without that field the result is Nothing, and that form is cancelled below.
        Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim dlg = If(owner Is Nothing, Nothing, TryCast(owner.GetValue(f), FileDialog))
        If TypeOf dlg Is SaveFileDialog AndAlso (files Is Nothing OrElse files.Count = 0) Then
            ' a save asked when the window closes goes to a spare file, so closing never stalls
            files = Q(NewPath("spare-" & Guid.NewGuid().ToString("N") & ".zalretra"))
        End If
        ' A form that is not a file dialog, or an open dialog with no path queued, is closed with
        ' Cancel, so an unexpected dialog ends the same way as a user's cancel.
        If dlg Is Nothing OrElse files Is Nothing OrElse files.Count = 0 Then
            f.DialogResult = DialogResult.Cancel : f.Close() : Return
        End If
        Dim t = GetType(FileDialog)
        ' The name box and the button handler are private, so the path is typed in and the press
        ' is made through reflection. Dequeue uses up one path per dialog, in queue order.
        CType(t.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), ComboBox).Text = files.Dequeue()
        t.GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Queue order is dialog order: the first path answers the first file dialog.
    ''' </summary>
    Private Shared Function Q(ParamArray paths() As String) As Queue(Of String)
        Return New Queue(Of String)(paths)
    End Function

    ''' <summary>
    ''' CreateDirectory does nothing when Dir already exists. Only the folder is created; the file
    ''' at the returned path is not.
    ''' </summary>
    Private Shared Function NewPath(name As String) As String
        Directory.CreateDirectory(Dir)
        Return Path.Combine(Dir, name)
    End Function

    <Fact>
    Public Sub NewAsksToSaveChangedDocument()
        Dim w = Run(Sub(rt, ww)
                        Dim first = rt.ActiveDocument
                        ' Each run starts with an untitled document, whose FilePath is an empty
                        ' string.
                        Assert.Equal("", first.FilePath)
                        first.Properties.SubjectName = "変更あり"
                        ww.Answer = DialogResult.No
                        rt.Commands.New.Click()
                        Assert.NotSame(first, rt.ActiveDocument)
                        Assert.Equal("", rt.ActiveDocument.Properties.SubjectName)
                        ' Saved is True, so the new document has no unsaved changes.
                        Assert.True(rt.ActiveDocument.Saved)
                    End Sub)
        Assert.Contains(w.Messages, Function(m) m.Contains("変更を保存しますか"))
    End Sub

    <Fact>
    Public Sub SaveAsThenReopenGivesBackValues()
        Dim file = NewPath("saved.zalretra")
        Run(Sub(rt, w)
                rt.ActiveDocument.Properties.SubjectName = "保存テスト邸"
                rt.ActiveDocument.Properties.IsDesignSelected = True
                rt.Commands.SaveAs.Click()
                Assert.Equal(file, rt.ActiveDocument.FilePath)
                ' locked: another writer is refused
                Assert.Throws(Of IOException)(Sub() IO.File.Open(file, FileMode.Open, FileAccess.ReadWrite, FileShare.Read).Dispose())
                rt.Commands.New.Click()
                Assert.True(rt.MainWindow.OpenDocument(file, False))
                Assert.Equal("保存テスト邸", rt.ActiveDocument.Properties.SubjectName)
                Assert.True(rt.ActiveDocument.Properties.IsDesignSelected)
                ' The file just reopened must be the first entry of the history.
                Assert.Equal(file, rt.Documents.FileAccessHistrys(0))
            End Sub, Q(file))
        ' The file is read after the run, when the program has closed it; its root element must
        ' carry DataVersion 2.00.0000.
        Dim x As New Xml.XmlDocument()
        x.Load(file)
        Assert.Equal("2.00.0000", x.DocumentElement.GetAttribute("DataVersion"))
    End Sub

    <Fact>
    Public Sub OtherMajorVersionRefused()
        Dim file = NewPath("old.zalretra")
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?><Document DataID=""ZALRETRA"" DataVersion=""1.00.0000""><Datas/></Document>")
        Dim w = Run(Sub(rt, ww)
                        Dim before = rt.ActiveDocument
                        Assert.False(rt.MainWindow.OpenDocument(file, False))
                        Assert.Same(before, rt.ActiveDocument)
                    End Sub)
        Assert.Contains(w.Messages, Function(m) m.Contains("ファイルバージョン1.00.0000のファイルはサポートされていない"))
    End Sub

    <Fact>
    Public Sub FileOfOtherKindRefused()
        Dim file = NewPath("common.zalretra")
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?><UserMasterDocument DataID=""ZALRETRA"" DataVersion=""2.00.0000""><Datas/></UserMasterDocument>")
        Dim w = Run(Sub(rt, ww)
                        Dim before = rt.ActiveDocument
                        Assert.False(rt.MainWindow.OpenDocument(file, False))
                        Assert.Same(before, rt.ActiveDocument)
                    End Sub)
        Assert.Contains(w.Messages, Function(m) m.Contains("のファイルではありません"))
    End Sub

    ''' <summary>
    ''' Single fails if the name is missing or repeated on the active page, so callers must move to
    ''' the right page first.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(rt As Root, name As String) As T
        Return CType(rt.ActiveWorkPage.WorkPageForm.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Opens a page as the user does: its menu group title, then the page button.</summary>
    Private Shared Sub GoTo_(rt As Root, key As WorkPageKeys)
        ' The menu group that holds key is selected first, and then that page's command is
        ' clicked.
        rt.MainWindow.MenuMode = rt.MainWindow.GetMenuMode(key)
        rt.Commands.GetCommandFromWorkPageKey(key).Click()
    End Sub

    Private Shared Sub Mode(rt As Root, name As String)
        ' The tool-strip buttons are private properties of MainWindow, so the button is found
        ' through reflection and clicked with PerformClick.
        Dim p = rt.MainWindow.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        CType(p.GetValue(rt.MainWindow), ToolStripButton).PerformClick()
    End Sub

    ''' <summary>物件情報 on Home: design, construction and long-term, a wooden detached house.</summary>
    Private Shared Sub FillHome(rt As Root)
        GoTo_(rt, WorkPageKeys.Home)
        ' All three boxes are ticked, so the design, construction and long-term modes each have
        ' something to output.
        For Each box In {"_designSelected", "_constructionSelected", "_longTermSelected"}
            Find(Of CheckBox)(rt, box).Checked = True
        Next
        Find(Of TextBox)(rt, "_subjectName").Text = "出力邸"
        Find(Of RadioButton)(rt, "_detachedHouse").Checked = True
        Find(Of ComboBox)(rt, "_structure").SelectedItem = "木造（在来工法）"
        ' The receipt number goes into the design and construction output names, for example
        ' EA12345678SK.xml.
        Find(Of TextBox)(rt, "_designReceiptNumber").Text = "12345678"
        rt.ActiveWorkPage.StorePage()
    End Sub

    ''' <summary>申請ファイル作成 in the current mode: returns the file written (name proposed by the page).</summary>
    Private Shared Function OutputXml(rt As Root) As String
        GoTo_(rt, WorkPageKeys.申請ファイル作成)
        ' The proposed name is read before the click, so the caller knows which file was written.
        Dim file = Find(Of TextBox)(rt, "_fileNameTextBox").Text
        ' The box is unticked so that output does not open the folder in an outside program during
        ' the test.
        Find(Of CheckBox)(rt, "_openOutputFolderCheckBox").Checked = False
        Find(Of Button)(rt, "_outputXMLButton").PerformClick()
        Return file
    End Function

    <Fact>
    Public Sub OutputXmlForEachMode()
        Dim doc = NewPath("output.zalretra")
        Dim files As New List(Of String)
        Run(Sub(rt, w)
                FillHome(rt)
                rt.Commands.SaveAs.Click()
                Mode(rt, "_modeDesignToolStripButton")
                files.Add(OutputXml(rt))
                Assert.True(rt.ActiveDocument.Properties.IsDesignCreatedXML)
                Mode(rt, "_modeConstructionToolStripButton")
                files.Add(OutputXml(rt))
                Mode(rt, "_modeLongTermToolStripButton")
                files.Add(OutputXml(rt))
            End Sub, Q(doc))
        ' GetFileName drops any folder part. Design and construction use the receipt number with
        ' SK or KN, and long-term uses the subject name: EA + 出力邸 + LQ.
        Assert.Equal({"EA12345678SK.xml", "EA12345678KN.xml", "EA出力邸LQ.xml"}, files.Select(Function(f) Path.GetFileName(f)).ToArray())
        Dim roots = files.Select(Function(f) XDocument.Load(f).Root.Name.LocalName).ToArray()
        Assert.Equal({"seino_hyoka_sekkei", "seino_hyoka_kensetsu", "gijyutu_shinsa"}, roots)
    End Sub

    <Fact>
    Public Sub OutputXmlInfoWithNoBoxCheckedIsEmpty()
        Dim file As String = Nothing
        Run(Sub(rt, w)
                FillHome(rt)
                Mode(rt, "_modeDesignToolStripButton")
                rt.ActiveDocument.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_備考, "地図の備考")
                file = OutputXml(rt)
            End Sub)
        ' Elements are matched by LocalName, so any namespace in the output does not matter.
        Dim rireki = XDocument.Load(file).Descendants().First(Function(e) e.Name.LocalName = "rireki_info")
        Assert.Equal("", rireki.Elements().First(Function(e) e.Name.LocalName = "info").Value)
    End Sub

    <Fact>
    Public Sub OutputXmlNotSavedIsNotMarkedCreated()
        Run(Sub(rt, w)
                FillHome(rt)
                Mode(rt, "_modeDesignToolStripButton")
                GoTo_(rt, WorkPageKeys.申請ファイル作成)
                ' NewPath creates Dir but not no-such-folder, so the folder for the target file is
                ' missing.
                Find(Of TextBox)(rt, "_fileNameTextBox").Text = NewPath(Path.Combine("no-such-folder", "out.xml"))
                Find(Of CheckBox)(rt, "_openOutputFolderCheckBox").Checked = False
                Find(Of Button)(rt, "_outputXMLButton").PerformClick()
                Assert.False(rt.ActiveDocument.Properties.IsDesignCreatedXML)
            End Sub)
    End Sub

    <Fact>
    Public Sub OutputXmlOfChangedLongTermWritesOneSummary()
        Run(Sub(rt, w)
                FillHome(rt)
                Mode(rt, "_modeLongTermToolStripButton")
                ' a requester on the first page (二名用 form); the default style takes the 変更確認 summary
                With rt.ActiveDocument
                    .Properties.IsModifiedLontTerm = True
                    .ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示, "True")
                    .TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_4_変更の概要_1行目, "依頼書の概要")
                    .TemplateLongTerm.SetValue(DocumentLongTermKeys.変更確認_第一面_変更の概要, "変更の概要")
                End With
                Dim summaries = XDocument.Load(OutputXml(rt)).Descendants("henkougaiyou").Select(Function(e) e.Value)
                ' Equal compares the sequences, so there must be exactly one henkougaiyou element,
                ' holding 変更の概要.
                Assert.Equal({"変更の概要"}, summaries)
            End Sub)
    End Sub

    ''' <summary>Runs the message loop until cond holds (posted messages such as PostOpenDocument).</summary>
    Private Shared Sub Pump(cond As Func(Of Boolean))
        ' After 10 seconds the wait ends even if cond never holds, and the caller's assertion then
        ' fails.
        Dim until = Now.AddSeconds(10)
        While Not cond() AndAlso Now < until
            ' DoEvents handles the messages posted to the window, which cannot run while the test
            ' holds the UI thread.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub ApplicationXmlRebuildsUntitledDocument()
        Dim doc = NewPath("application.zalretra")
        Run(Sub(rt, w)
                FillHome(rt)
                rt.Commands.SaveAs.Click()
                Mode(rt, "_modeDesignToolStripButton")
                ' written before 等級・評価方法 is filled
                Dim xml = OutputXml(rt)
                ' OpenDocument accepts an application XML as well as a saved document; here it
                ' returns True.
                Assert.True(rt.MainWindow.OpenDocument(xml, False))
                With rt.ActiveDocument
                    Assert.Equal("", .FilePath)
                    Assert.Equal("出力邸", .Properties.SubjectName)
                End With
                rt.Commands.Save.Click()
                ' Save on the untitled document takes the second queued path as its FilePath.
                Assert.Equal(NewPath("rebuilt.zalretra"), rt.ActiveDocument.FilePath)
            End Sub, Q(doc, NewPath("rebuilt.zalretra")))
    End Sub

    <Fact>
    Public Sub ApplicationXmlOfCombinedHouseReadsBackSectionalOwnership()
        Run(Sub(rt, w)
                FillHome(rt)
                Find(Of RadioButton)(rt, "_combinedHouse").Checked = True
                rt.ActiveWorkPage.StorePage()
                Mode(rt, "_modeDesignToolStripButton")
                ' 申請物件概要 (its 区分所有住宅 有 button) holds WPF date fields that Mono cannot load: store what it stores
                rt.ActiveDocument.Overview.SetValue(DocumentOverviewKeys.区分所有住宅有, "1")
                ' 8_2 graded 6 writes its own method and certificate into its first slot
                rt.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_2, "6")
                rt.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法8_2, "0100")
                rt.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号8_2_1, "N82")
                ' OutputXml writes the file and OpenDocument reads it into a new document: a round
                ' trip through the application XML.
                Assert.True(rt.MainWindow.OpenDocument(OutputXml(rt), False))
                Assert.Equal("1", rt.ActiveDocument.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有))
                Assert.Equal("0100", rt.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_2))
                Assert.Equal("N82", rt.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号8_2_1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplicationXmlReadsBackEscapeFlags2_4()
        Run(Sub(rt, w)
                FillHome(rt)
                Mode(rt, "_modeDesignToolStripButton")
                ' The value 1011 for 等級2_4 must survive the round trip unchanged.
                rt.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, "1011")
                Assert.True(rt.MainWindow.OpenDocument(OutputXml(rt), False))
                Assert.Equal("1011", rt.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConstructionXmlReadsBackItem7_1()
        Run(Sub(rt, w)
                FillHome(rt)
                Mode(rt, "_modeConstructionToolStripButton")
                ' In construction mode, 性能表示項目7_1 set to 1 must survive a round trip through the
                ' construction XML.
                rt.ActiveDocument.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目7_1, "1")
                Assert.True(rt.MainWindow.OpenDocument(OutputXml(rt), False))
                Assert.Equal("1", rt.ActiveDocument.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目7_1))
            End Sub)
    End Sub

    <Fact>
    Public Sub StartModifyCopiesToChangeDocument()
        Dim doc = NewPath("modify.zalretra")
        Dim changed As String = Nothing
        Dim w = Run(Sub(rt, ww)
                        FillHome(rt)
                        rt.Commands.SaveAs.Click()
                        Mode(rt, "_modeDesignToolStripButton")
                        GoTo_(rt, WorkPageKeys.変更設計の開始)
                        Find(Of RadioButton)(rt, "_designHasNotChange").Checked = True
                        ' This first press comes before any output; the refusal message is
                        ' collected.
                        Find(Of Button)(rt, "_startModifyButton").PerformClick()
                        Assert.Contains(ww.Messages, Function(m) m.Contains("変更設計を開始する前に申請ファイルを出力してください"))
                        OutputXml(rt)
                        GoTo_(rt, WorkPageKeys.変更設計の開始)
                        Find(Of RadioButton)(rt, "_designHasNotChange").Checked = True
                        changed = Find(Of TextBox)(rt, "_fileNameTextBox").Text
                        Find(Of Button)(rt, "_startModifyButton").PerformClick()
                        ' The change document opens through a posted message, so Pump waits until
                        ' the active path equals the proposed one.
                        Pump(Function() rt.ActiveDocument IsNot Nothing AndAlso rt.ActiveDocument.FilePath = changed)
                        Assert.Equal(changed, rt.ActiveDocument.FilePath)
                        Assert.True(rt.ActiveDocument.Properties.IsModifiedDesign)
                        Assert.Equal("出力邸", rt.ActiveDocument.Properties.SubjectName)
                    End Sub, Q(doc))
        ' The original saved file still exists, and its path differs from the change document's
        ' path.
        Assert.True(IO.File.Exists(doc))
        Assert.NotEqual(doc, changed)
    End Sub

    <Fact>
    Public Sub StartModifyRefusedOverwriteLeavesDocument()
        Dim doc = NewPath("modify-keep.zalretra")
        Dim w = Run(Sub(rt, ww)
                        FillHome(rt)
                        rt.Commands.SaveAs.Click()
                        Mode(rt, "_modeDesignToolStripButton")
                        OutputXml(rt)
                        GoTo_(rt, WorkPageKeys.変更設計の開始)
                        Find(Of RadioButton)(rt, "_designHasNotChange").Checked = True
                        ' An empty file written at the proposed name makes the overwrite question
                        ' appear.
                        IO.File.WriteAllText(Find(Of TextBox)(rt, "_fileNameTextBox").Text, "")
                        ' Yes to starting the change, then No to overwriting the file already there
                        ww.AnswerOf = Function(m) If(m.Contains("上書きしますか"), DialogResult.No, DialogResult.Yes)
                        Find(Of Button)(rt, "_startModifyButton").PerformClick()
                        ' Refusing the overwrite keeps the saved document active, and it is not
                        ' marked as a change.
                        Assert.Equal(doc, rt.ActiveDocument.FilePath)
                        Assert.False(rt.ActiveDocument.Properties.IsModifiedDesign)
                    End Sub, Q(doc))
        Assert.Contains(w.Messages, Function(m) m.Contains("上書きしますか"))
    End Sub

    <Fact>
    Public Sub OpenInLongTermModeAndOpensThatOpenNothingKeepSaveAndMode()
        ' The queue a, b, a answers the two SaveAs dialogs and then the open dialog.
        Dim a = NewPath("long-a.zalretra"), b = NewPath("long-b.zalretra")
        Run(Sub(rt, w)
                ' item reads a private ToolStripItem property of MainWindow by name.
                Dim item = Function(n As String) CType(rt.MainWindow.GetType().GetProperty(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(rt.MainWindow), ToolStripItem)
                GoTo_(rt, WorkPageKeys.Home)
                Find(Of CheckBox)(rt, "_longTermSelected").Checked = True
                rt.Commands.SaveAs.Click()
                ' The first SaveAs saves to a and the second to b, so b is active when the open
                ' button brings back a.
                rt.Commands.SaveAs.Click()
                ' the open button in long-term mode opens a (long-term only): save stays on
                Mode(rt, "_openToolStripButton")
                Assert.Equal(a, rt.ActiveDocument.FilePath)
                Assert.Equal(MainWindow.OperationModeKeys.長期優良, rt.MainWindow.OperationMode)
                Assert.True(item("_saveToolStripButton").Enabled)
                ' the menu open cancelled at the save question keeps save for the changed document
                GoTo_(rt, WorkPageKeys.Home)
                Find(Of TextBox)(rt, "_subjectName").Text = "変更"
                ' Cancel at the save question stops the open, so the document and its unsaved
                ' change stay.
                w.Answer = DialogResult.Cancel
                item("_openToolStripMenuItem").PerformClick()
                Assert.Contains(w.Messages, Function(m) m.Contains("変更を保存しますか"))
                Assert.Equal(a, rt.ActiveDocument.FilePath)
                Assert.True(item("_saveToolStripMenuItem").Enabled)
                ' a queued open that opens nothing leaves the window in its mode
                Dim nextPath = rt.MainWindow.GetType().GetProperty("NextOpenFilePath", BindingFlags.NonPublic Or BindingFlags.Instance)
                rt.MainWindow.PostOpenDocument(a)
                ' "".Equals is False for Nothing, so the wait ends only when NextOpenFilePath is
                ' an empty string.
                Pump(Function() "".Equals(nextPath.GetValue(rt.MainWindow)))
                Assert.Equal(MainWindow.OperationModeKeys.長期優良, rt.MainWindow.OperationMode)
            End Sub, Q(a, b, a))
    End Sub

    ''' <summary>A tool-strip import (建築確認/BELS/省エネ) on 申請者等の概要 (menu group 基本情報), its OK/Cancel question answered OK; returns the messages.</summary>
    Private Shared Function Import(button As String, content As String, ext As String, check As Action(Of Document)) As List(Of String)
        ' Each import file gets a unique name with the extension that the button's dialog is
        ' given.
        Dim file = NewPath("import-" & Guid.NewGuid().ToString("N") & ext)
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?>" & content)
        Return Run(Sub(rt, w)
                       FillHome(rt)
                       Mode(rt, "_modeDesignToolStripButton")
                       GoTo_(rt, WorkPageKeys.申請者等の概要)
                       ' OK answers the import question, and also every later message box in this
                       ' run.
                       w.Answer = DialogResult.OK
                       Mode(rt, button)
                       ' check runs inside the run, after the import and before the window closes.
                       check(rt.ActiveDocument)
                   End Sub, Q(file)).Messages
    End Function

    <Fact>
    Public Sub ImportBuildingConfirmation()
        ' One import fills both design and construction applicant fields; the test checks one
        ' field of each.
        Import("_referToolStripButton", "<申請><基本情報><区分>1</区分><申請書種別>1</申請書種別><物件名>確認邸</物件名></基本情報>" &
            "<確認申請書_建築物><第一面><申請者><会社名>確認工務店</会社名><氏名>確認太郎</氏名></申請者></第一面>" &
            "<第三面><地名地番><都道府県>東京都</都道府県></地名地番><住居表示/><都市計画区域の内外の別等/><都市計画区域区分/><防火地域/><敷地面積/>" &
            "<主要用途><区分>08010</区分></主要用途><建築面積/><延べ面積/><建築物の高さ等/></第三面></確認申請書_建築物></申請>", ".erirct",
            Sub(d)
                Assert.Equal("確認邸", d.Properties.SubjectName)
                Assert.Equal("確認工務店", d.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名))
                Assert.Equal("確認太郎", d.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名))
                Assert.Equal("東京都", d.Overview.GetValue(DocumentOverviewKeys.地名都道府県))
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportEnergyPlanAndWrongKind()
        Import("_ERIENEToolStripButton", "<計画><基本情報><申請書種別>1</申請書種別><物件名>省エネ邸</物件名></基本情報>" &
            "<計画書><第一面><申請者><住所>東京都千代田区</住所><会社名>省エネ工務店</会社名><氏名>省エネ花子</氏名></申請者></第一面></計画書></計画>", ".eriene",
            Sub(d)
                Assert.Equal("省エネ邸", d.Properties.SubjectName)
                Assert.Equal("省エネ工務店", d.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名))
            End Sub)
        ' 申請書種別 2 is refused with the 区分 message, and the subject name stays 出力邸 from FillHome.
        Dim m = Import("_ERIENEToolStripButton", "<計画><基本情報><申請書種別>2</申請書種別><物件名>別種</物件名></基本情報></計画>", ".eriene",
            Sub(d) Assert.Equal("出力邸", d.Properties.SubjectName))
        Assert.Contains(m, Function(s) s.Contains("区分が異なるデータの為"))
        ' a plan without 第一面 (allowed) is imported too
        Import("_ERIENEToolStripButton", "<計画><基本情報><申請書種別>1</申請書種別><物件名>面なし邸</物件名></基本情報><計画書/></計画>", ".eriene",
            Sub(d) Assert.Equal("面なし邸", d.Properties.SubjectName))
    End Sub

    <Fact>
    Public Sub ImportBels()
        ' The file has an .xml extension; t_name becomes the subject name and kaisya the design
        ' applicant's company.
        Import("_BelsToolStripButton", "<bels><shinsei><basic_info><t_name>BELS邸</t_name></basic_info><shinsei_gaiyou>" &
            "<shinseisya><kaisya_kana>ベルス</kaisya_kana><kaisya>BELS工務店</kaisya><name_kana/><name>BELS次郎</name></shinseisya></shinsei_gaiyou></shinsei></bels>", ".xml",
            Sub(d)
                Assert.Equal("BELS邸", d.Properties.SubjectName)
                Assert.Equal("BELS工務店", d.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名))
            End Sub)
    End Sub

    <Fact>
    Public Sub CommandLineArgumentAndRecentFileOpen()
        Dim file = NewPath("argument.zalretra")
        Run(Sub(rt, w)
                rt.ActiveDocument.Properties.SubjectName = "引数邸"
                rt.Commands.SaveAs.Click()
            End Sub, Q(file))
        Run(Sub(rt, w)
                Assert.Equal(file, rt.ActiveDocument.FilePath)
                Assert.Equal("引数邸", rt.ActiveDocument.Properties.SubjectName)
                rt.Commands.New.Click()
                Dim fileMenu = CType(rt.MainWindow.GetType().GetProperty("_fileToolStripMenuItem", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(rt.MainWindow), ToolStripMenuItem)
                ' The recent entry is found by a Tag equal to the path; First fails if no entry
                ' matches.
                fileMenu.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) file.Equals(i.Tag)).PerformClick()
                Assert.Equal(file, rt.ActiveDocument.FilePath)
            End Sub, args:={file})
    End Sub

    <Fact>
    Public Sub NgWordInGroundImprovementDisablesOutput()
        Run(Sub(rt, w)
                FillHome(rt)
                Mode(rt, "_modeDesignToolStripButton")
                GoTo_(rt, WorkPageKeys.申請ファイル作成)
                rt.ActiveDocument.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤の許容応力度, "True")
                rt.ActiveDocument.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤改良方法, "柱状改良")
                ' RefreshPage is called after each change, so the button state and the message
                ' label follow the new value.
                rt.ActiveWorkPage.RefreshPage()
                Assert.False(Find(Of Button)(rt, "_outputXMLButton").Enabled)
                Assert.Contains("「地盤の許容応力度」を表示する場合における「地盤改良方法」が不適切です", Find(Of Label)(rt, "lblMessage3").Text)
                ' an exemption word (list 3) lets it pass
                rt.ActiveDocument.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤改良方法, "柱状改良・表層改良併用")
                rt.ActiveWorkPage.RefreshPage()
                Assert.True(Find(Of Button)(rt, "_outputXMLButton").Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewDocumentImportsOldCommonIniIntoEmptyRegister()
        Run(Sub(rt, w)
                Assert.Equal(0, rt.CommonData.RegisteredCompanies.Count)
                Directory.CreateDirectory(rt.AppConfig.CommonFilePath)
                ' The ini is written after the program has started, so only the New below reads
                ' it; section shinseisya0 becomes a 申請者 entry.
                IO.File.WriteAllText(Path.Combine(rt.AppConfig.CommonFilePath, "ZALRETRA_Common.ini"), "[shinseisya0]" & vbLf & "kaisya=旧工務店" & vbLf & "name=旧太郎" & vbLf)
                rt.Commands.New.Click()
                Dim c = rt.CommonData.RegisteredCompanies.ItemAt(0).CompanyData
                Assert.Equal("旧工務店", c.会社名)
                Assert.Equal(CommonDataObjects.RegisteredCompany.ReferenceTypes.申請者, c.Type)
            End Sub)
    End Sub

End Class

Imports System.Reflection
Imports System.Windows.Forms
Imports ZALRETRA
Imports DocumentObjects
Imports CommonDataObjects

''' <summary>The data-entry pages and navigation, each job run in the started program.</summary>
<Collection("App")>
Public Class PagesTests

    ''' <summary>Runs job in the started program (AppRunner) on its 物件情報 page; returns the message watcher.</summary>
    Private Shared Function RunApp(job As Action(Of Root, UiWatcher), Optional onForm As Action(Of Form) = Nothing) As UiWatcher
        ' the save asked on closing goes to a temporary file, so no file dialog opens
        Dim saved = Path.Combine(Path.GetTempPath(), "pages-tests-" & Guid.NewGuid().ToString("N") & ".zalretra")
        ' Finally deletes the temporary save file whether the run passed or threw.
        Try
            Return AppRunner.Run(Sub(root, w)
                                     Try
                                         ' Every job starts on the Home page, whatever page the
                                         ' program opened on.
                                         GoTo_(root, WorkPageKeys.Home)
                                         job(root, w)
                                     Finally
                                         ' The save path is set in Finally, so a failing job still
                                         ' saves to the temporary file when the program closes.
                                         root.ActiveDocument.FilePath = saved
                                     End Try
                                 End Sub, onForm:=onForm)
        Finally
            File.Delete(saved)
        End Try
    End Function

    ''' <summary>A designer field (WithEvents property or field) of a form.</summary>
    Private Shared Function Member(Of T)(o As Object, name As String) As T
        Dim f = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        ' The property is tried first, because VB exposes WithEvents members as properties;
        ' otherwise the field is read. If neither exists, GetField returns Nothing and GetValue
        ' throws.
        Dim p = o.GetType().GetProperty(name, f)
        Return CType(If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, f).GetValue(o)), T)
    End Function

    Private Shared Function Find(Of T As Control)(page As WorkPageFormBase, name As String) As T
        ' Single throws unless the name matches exactly one control on the page, searching nested
        ' controls too.
        Return CType(page.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub GoTo_(root As Root, key As WorkPageKeys)
        ' Unlike the Excel tests' helper, this one does not switch the menu mode first; the page
        ' must already be reachable in the current mode.
        root.Commands.GetWorkPageCommandFromWorkPageKey(key).Click()
    End Sub

    ''' <summary>
    ''' Clicks a shown item of the left strip as a user does. A group header also opens the first
    ''' page of its group; where that is a generated (WPF) form, Mono cannot load it and only that fails.
    ''' </summary>
    Private Shared Sub ClickStrip(root As Root, name As String)
        ' Items(name) looks the item up by its Name. A missing name gives Nothing, and the Visible
        ' check then throws.
        Dim item = Member(Of ToolStrip)(root.MainWindow, "_workPagesToolStrip").Items(name)
        Assert.True(item.Visible, name)
        ' Record.Exception captures whatever the click throws. Only a TypeInitializationException
        ' is accepted; any other exception fails the test.
        Dim ex = Record.Exception(AddressOf item.PerformClick)
        If ex IsNot Nothing Then Assert.IsType(Of TypeInitializationException)(ex)
    End Sub

    ''' <summary>Fills 物件情報 for design + long-term.</summary>
    Private Shared Sub FillHome(root As Root, Optional longTerm As Boolean = True)
        Dim home = root.ActiveWorkPage.WorkPageForm
        ' The form is fetched again after each tick, so later lookups use the form that is active
        ' at that moment.
        Find(Of CheckBox)(home, "_designSelected").Checked = True
        home = root.ActiveWorkPage.WorkPageForm
        Find(Of CheckBox)(home, "_longTermSelected").Checked = longTerm
        home = root.ActiveWorkPage.WorkPageForm
        Find(Of TextBox)(home, "_subjectName").Text = "テスト邸"
        Find(Of RadioButton)(home, "_detachedHouse").Checked = True
        Find(Of ComboBox)(home, "_structure").SelectedItem = "木造（在来工法）"
        Find(Of TextBox)(home, "_designReceiptNumber").Text = "12345678"
    End Sub

    <Fact>
    Public Sub HomeSetsTargetsAndEnablesModes()
        RunApp(Sub(root, ui)
                   ' A freshly started program shows the Home page with no target selected.
                   Assert.IsType(Of HomeWorkPage)(root.ActiveWorkPage.WorkPageForm)
                   Assert.Equal(MainWindow.OperationModeKeys.申請対象未選択, root.MainWindow.OperationMode)
                   FillHome(root)
                   ' StorePage commits the controls before the document's properties are read.
                   root.ActiveWorkPage.StorePage()
                   With root.ActiveDocument.Properties
                       Assert.True(.IsDesignSelected AndAlso .IsLongTermSelected AndAlso Not .IsConstructionSelected)
                       Assert.Equal("テスト邸", .SubjectName)
                       Assert.Equal(ConstructionMethodKeys.戸建て住宅, .ConstructionMethod)
                       Assert.Equal("12345678", .DesignReceiptNumber)
                   End With
                   ' The construction type comes from the structure chosen in FillHome.
                   Assert.Equal(ConstructionTypes.木造, root.ActiveDocument.Overview.GetConstructionType())
                   Assert.Equal(MainWindow.OperationModeKeys.設計評価, root.MainWindow.OperationMode)
                   ' Only the long-term button becomes enabled: FillHome ticked long-term but not
                   ' construction.
                   Assert.True(Member(Of ToolStripButton)(root.MainWindow, "_modeLongTermToolStripButton").Enabled)
                   Assert.False(Member(Of ToolStripButton)(root.MainWindow, "_modeConstructionToolStripButton").Enabled)
                   Dim strip = Member(Of ToolStrip)(root.MainWindow, "_workPagesToolStrip")
                   Assert.Contains(strip.Items.Cast(Of ToolStripItem), Function(i) i.Name = "_designBasicSummaryButton")
               End Sub)
    End Sub

    <Fact>
    Public Sub ModeSwitchAndPageMovesKeepPageThatCannotBeLeft()
        Dim w = RunApp(Sub(root, ui)
                           FillHome(root)
                           ' without the 変更申請 group the 結果出力 header still opens its first page
                           root.ActiveDocument.Properties.IsModifiedConstruction = True
                           Member(Of ToolStripButton)(root.MainWindow, "_modeLongTermToolStripButton").PerformClick()
                           Assert.Equal(MainWindow.OperationModeKeys.長期優良, root.MainWindow.OperationMode)
                           Member(Of ToolStripButton)(root.MainWindow, "_modeDesignToolStripButton").PerformClick()
                           GoTo_(root, WorkPageKeys.申請者等の概要)
                           Assert.Equal(WorkPageKeys.申請者等の概要, root.ActiveWorkPage.Key)
                           ' Clicking the results header opens its first page, PDF出力.
                           ClickStrip(root, "_resultTitleLabel")
                           Assert.Equal(WorkPageKeys.PDF出力, root.ActiveWorkPage.Key)
                           GoTo_(root, WorkPageKeys.Home)
                           ' A two-digit receipt number is invalid, so moving to another page
                           ' leaves Home active and shows the digit-count message checked after
                           ' the run.
                           Find(Of TextBox)(root.ActiveWorkPage.WorkPageForm, "_designReceiptNumber").Text = "12"
                           GoTo_(root, WorkPageKeys.申請内容の選択等)
                           Assert.Equal(WorkPageKeys.Home, root.ActiveWorkPage.Key)
                           ' The invalid number is emptied before the job ends.
                           Find(Of TextBox)(root.ActiveWorkPage.WorkPageForm, "_designReceiptNumber").Text = ""
                       End Sub)
        Assert.Contains(w.Messages, Function(m) m.Contains("桁の数字を入力してください"))
    End Sub

    <Fact>
    Public Sub PersonsRegisterReferenceCopyClear()
        ' the register is kept in the common data file of a fresh data folder
        Dim dataHome = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        ' The original XDG_DATA_HOME is kept and restored in Finally, and the fresh folder is
        ' deleted, so the register written here does not reach other tests.
        Dim fresh = Path.Combine(Path.GetTempPath(), "pages-tests-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", fresh)
        Try
            RunApp(Sub(root, ui)
                       FillHome(root, False)
                       GoTo_(root, WorkPageKeys.申請者等の概要)
                       Dim page = root.ActiveWorkPage.WorkPageForm
                       Find(Of TextBox)(page, "txtComp_A1").Text = "登録工務店"
                       Find(Of TextBox)(page, "txtName_A1").Text = "山田太郎"
                       ' Saving opens the register dialog, where onForm presses the add button.
                       Find(Of Button)(page, "btnSave1").PerformClick()
                       Assert.Contains(root.CommonData.RegisteredCompanies, Function(c) c.CompanyData.会社名 = "登録工務店" AndAlso c.CompanyData.Type = RegisteredCompany.ReferenceTypes.申請者)
                       Find(Of TextBox)(page, "txtComp_A1").Text = ""
                       ' Reference opens the same list dialog. onForm selects the last entry and
                       ' presses select, which refills the emptied company name.
                       Find(Of Button)(page, "btnRefer1").PerformClick()
                       Assert.Equal("登録工務店", Find(Of TextBox)(page, "txtComp_A1").Text)
                       ' Copy fills the third block from the first, so the name reaches
                       ' txtName_A3.
                       Find(Of Button)(page, "btnCopy1").PerformClick()
                       Assert.Equal("山田太郎", Find(Of TextBox)(page, "txtName_A3").Text)
                       root.ActiveWorkPage.StorePage()
                       ' StorePage commits the page, so the referenced company is now stored as
                       ' the design applicant.
                       Assert.Equal("登録工務店", root.ActiveDocument.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名))
                       Find(Of Button)(page, "btnClear1").PerformClick()
                       Assert.Equal("", Find(Of TextBox)(page, "txtName_A1").Text)
                   End Sub, Sub(f)
                                ' The dialog's title decides the button: the reference dialog gets
                                ' select, any other dialog gets add.
                                Dim b = If(f.Text = "登録内容の参照", "_selectButton", "_addButton")
                                Dim list = Member(Of ListBox)(f, "_companyList")
                                ' The last entry is selected only when the list has entries; the
                                ' newest registration is expected to be last.
                                If list.Items.Count > 0 Then list.SelectedIndex = list.Items.Count - 1
                                Member(Of Button)(f, b).PerformClick()
                            End Sub)
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
            If Directory.Exists(fresh) Then Directory.Delete(fresh, True)
        End Try
    End Sub

    <Fact>
    Public Sub RegionDialogFindsRegionOfPrefecture()
        RunApp(Sub(root, ui)
                   ' The dialog receives a prefecture and a city. ShowDialog blocks while the
                   ' onForm handler selects the first list entry and presses OK.
                   Dim dlg As New DialogObjects.RegionDialog("沖縄県", "那覇市")
                   Assert.Equal(DialogResult.OK, dlg.ShowDialog())
                   Assert.Equal(8, dlg.CurrentRegion)
               End Sub, Sub(f)
                            Member(Of ListBox)(f, "_energySavingRegionTypeListBox").SelectedIndex = 0
                            Member(Of Button)(f, "_okButton").PerformClick()
                        End Sub)
    End Sub

    <Fact>
    Public Sub SelectionBoxesAllAndCopy()
        RunApp(Sub(root, ui)
                   FillHome(root, False)
                   ' Construction and the combined-house type are chosen so that both the design
                   ' and construction selections exist.
                   Find(Of CheckBox)(root.ActiveWorkPage.WorkPageForm, "_constructionSelected").Checked = True
                   Find(Of RadioButton)(root.ActiveWorkPage.WorkPageForm, "_combinedHouse").Checked = True
                   GoTo_(root, WorkPageKeys.申請内容の選択等)
                   Dim page = root.ActiveWorkPage.WorkPageForm
                   Dim box = Find(Of CheckBox)(page, "_dwelling8_1")
                   Find(Of Button)(page, "_evaluationAllCheckButton").PerformClick()
                   Assert.True(box.Checked)
                   ' The grade is set only after ticking, so the untick below can be seen clearing
                   ' it.
                   root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_1, "2")
                   Find(Of Button)(page, "_evaluationAllUnCheckButton").PerformClick()
                   Assert.False(box.Checked)
                   ' the joined handler of _dwelling8_1 clears its grades
                   Assert.Equal("", root.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.等級8_1))
                   Find(Of Button)(page, "_evaluationAllCheckButton").PerformClick()
                   ' The no-offer option is chosen before switching mode, in both this test and
                   ' the next.
                   Find(Of RadioButton)(page, "_offerNo").Checked = True
                   Member(Of ToolStripButton)(root.MainWindow, "_modeConstructionToolStripButton").PerformClick()
                   GoTo_(root, WorkPageKeys.申請内容の選択等)
                   ' Copying the design selection into construction writes "1" for every ticked
                   ' item, including 8-1.
                   Find(Of Button)(root.ActiveWorkPage.WorkPageForm, "_copyDesignToConst").PerformClick()
                   Assert.Equal("1", root.ActiveDocument.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目8_1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ConstructionSelectionShowsItem2_3OfConstructionData()
        RunApp(Sub(root, ui)
                   FillHome(root, False)
                   Find(Of CheckBox)(root.ActiveWorkPage.WorkPageForm, "_constructionSelected").Checked = True
                   Find(Of RadioButton)(root.ActiveWorkPage.WorkPageForm, "_combinedHouse").Checked = True
                   GoTo_(root, WorkPageKeys.申請内容の選択等)
                   Find(Of Button)(root.ActiveWorkPage.WorkPageForm, "_evaluationAllCheckButton").PerformClick()
                   Find(Of RadioButton)(root.ActiveWorkPage.WorkPageForm, "_offerNo").Checked = True
                   Member(Of ToolStripButton)(root.MainWindow, "_modeConstructionToolStripButton").PerformClick()
                   GoTo_(root, WorkPageKeys.申請内容の選択等)
                   Dim box = Find(Of CheckBox)(root.ActiveWorkPage.WorkPageForm, "_dwelling2_3")
                   ' nothing is selected yet for construction: the tick of the design page does not stay
                   Assert.False(box.Checked)
                   ' Setting the value in the document and refreshing the page is what ticks the
                   ' box.
                   root.ActiveDocument.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目2_3, "1")
                   root.ActiveWorkPage.RefreshPage()
                   Assert.True(box.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub MeasurementChecksOnLeaving()
        Dim w = RunApp(Sub(root, ui)
                           FillHome(root, False)
                           GoTo_(root, WorkPageKeys.申請内容の選択等)
                           Find(Of Button)(root.ActiveWorkPage.WorkPageForm, "_evaluationAllCheckButton").PerformClick()
                           Find(Of RadioButton)(root.ActiveWorkPage.WorkPageForm, "_offerNo").Checked = True
                           ' The detail header is clicked first so its group's buttons are shown.
                           ClickStrip(root, "_designDetailTitleLabel")
                           ClickStrip(root, "_designBasicEvaluationButton")
                           Assert.Equal(WorkPageKeys.等級評価方法, root.ActiveWorkPage.Key)
                           ' The prepared answer is used for the next question box, so with No
                           ' CanLeave returns False.
                           ui.Answer = DialogResult.No   ' 「このまま移動しますか?」に いいえ
                           Assert.False(root.ActiveWorkPage.CanLeave())
                           ' no grade chosen for 5-2 stores none
                           root.ActiveWorkPage.StorePage()
                           ' A measurement with no grade chosen is stored as "".
                           Assert.Equal("", root.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.等級5_2))
                       End Sub)
        Assert.Contains(w.Messages, Function(m) m.Contains("等級が選択されていない項目があります"))
    End Sub

    <Fact>
    Public Sub UseSituationStoresCertificates()
        RunApp(Sub(root, ui)
                   Dim home = root.ActiveWorkPage.WorkPageForm
                   ' The edition style is set to the first entry before FillHome fills the rest.
                   Find(Of ComboBox)(home, "_applicationDtStyle").SelectedIndex = 0
                   FillHome(root)
                   Member(Of ToolStripButton)(root.MainWindow, "_modeLongTermToolStripButton").PerformClick()
                   ClickStrip(root, "_designDetailTitleLabel")
                   ' The detail page for long-term evaluation must be the UseSituation form.
                   ClickStrip(root, "_longTermDetailEvaluationButton")
                   Dim page = root.ActiveWorkPage.WorkPageForm
                   Assert.IsType(Of UseSituation)(page)
                   Find(Of TextBox)(page, "_number1_1").Text = "TK-001"
                   root.ActiveWorkPage.StorePage()
                   Assert.Equal("TK-001", root.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.特任1))
               End Sub)
    End Sub

    <Fact>
    Public Sub UseSituationCertificateClearsOlderTypeNumbers()
        RunApp(Sub(root, ui)
                   Find(Of ComboBox)(root.ActiveWorkPage.WorkPageForm, "_applicationDtStyle").SelectedIndex = 0
                   FillHome(root)
                   Member(Of ToolStripButton)(root.MainWindow, "_modeLongTermToolStripButton").PerformClick()
                   ClickStrip(root, "_designDetailTitleLabel")
                   ClickStrip(root, "_longTermDetailEvaluationButton")
                   ' a fifth type number of section 6 left by an earlier save
                   root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_5, "KS-005")
                   Find(Of TextBox)(root.ActiveWorkPage.WorkPageForm, "_number6_1").Text = "TK-006"
                   root.ActiveWorkPage.StorePage()
                   ' The first number of section 6 is stored in slot 5_1_1, and the older slot
                   ' 5_1_5 is emptied.
                   Assert.Equal("TK-006", root.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_1))
                   Assert.Equal("", root.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号5_1_5))
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoomButtonsStepTheScale()
        RunApp(Sub(root, ui)
                   FillHome(root, False)
                   ' the zoom buttons show with the 詳細情報 group
                   ClickStrip(root, "_designDetailTitleLabel")
                   Dim zoomIn = Member(Of ToolStripButton)(root.MainWindow, "_zoomInToolStripButton")
                   Dim zoomOut = Member(Of ToolStripButton)(root.MainWindow, "_zoomOutToolStripButton")
                   ' Each click moves the scale by 0.1: 1.0 → 1.1 on zoom in, then 1.0 → 0.9 on
                   ' two zoom outs.
                   Assert.Equal(1.0, root.MainWindow.ScaleValue)
                   zoomIn.PerformClick()
                   Assert.Equal(1.1, root.MainWindow.ScaleValue)
                   zoomOut.PerformClick()
                   zoomOut.PerformClick()
                   Assert.Equal(0.9, root.MainWindow.ScaleValue)
               End Sub)
    End Sub
End Class

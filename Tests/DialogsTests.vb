Imports System.Reflection
Imports System.Windows.Forms
Imports ZALRETRA
Imports DocumentObjects
Imports DialogObjects
Imports CommonDataObjects

''' <summary>The dialog jobs (認定書番号, 液状化, options, help, about), each run in the started program.</summary>
<Collection("App")>
Public Class DialogsTests
    ''' <summary>
    ''' Reaches both private and public instance members, so designer controls and private event
    ''' handlers of the dialogs can be read or invoked by name.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' Each call gives a new folder path under the temp folder without creating it, so every test
    ''' starts with its own data home and no settings left by another run; the "N" format writes the
    ''' GUID as 32 hex digits with no dashes.
    ''' </summary>
    Private Shared Function NewDataHome() As String
        Return Path.Combine(Path.GetTempPath(), "dialogs-tests-" & Guid.NewGuid().ToString("N"))
    End Function

    ''' <summary>Runs job in the started program (AppRunner) with its data under dataHome; returns the message watcher.</summary>
    Private Shared Function RunApp(dataHome As String, job As Action(Of Root), Optional onForm As Action(Of Form) = Nothing) As UiWatcher
        ' The assertions below find the program's ZALRETRA files under dataHome, so the program's
        ' data folder follows XDG_DATA_HOME. The variable is process-wide and is not reset
        ' afterwards; the Collection grouping, with parallel tests disabled, keeps one test's
        ' value from reaching another test that is running.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
        ' Each job starts on the Home page, so the control lookups in DesignDocument search the
        ' Home form.
        Return AppRunner.Run(Sub(root, w)
                                 root.Commands.GetWorkPageCommandFromWorkPageKey(WorkPageKeys.Home).Click()
                                 ' Because of the Finally, the close command runs even when job
                                 ' throws. The exception still reaches AppRunner, which rethrows
                                 ' it after the main window has closed.
                                 Try
                                     job(root)
                                 Finally
                                     ' the test document is closed without saving
                                     w.Answer = DialogResult.No
                                     root.Commands.Close.Click()
                                 End Try
                             End Sub, onForm:=onForm)
    End Function

    ''' <summary>An onForm action: runs action on the modal dialog of type T, then closes it; failures go to errors.</summary>
    Private Shared Function OnDialog(Of T As Form)(errors As List(Of Exception), action As Action(Of T)) As Action(Of Form)
        ' The returned action receives every form that the watcher reports. TryCast skips any form
        ' that is not a T, so one action can be passed for the whole run.
        Return Sub(f)
                   Dim d = TryCast(f, T)
                   If d Is Nothing Then Return
                   ' run from the dialog's own loop, so the watcher answers the message boxes it opens
                   d.BeginInvoke(New Action(Sub()
                                                Try
                                                    ' A failed assertion here would throw inside the
                                                    ' dialog's own message loop and not in the test.
                                                    ' Catching it into errors lets the test rethrow it
                                                    ' after RunApp returns.
                                                    action(d)
                                                Catch ex As Exception
                                                    errors.Add(ex)
                                                End Try
                                                ' The dialog is closed only if the action left it
                                                ' open, for example when the action did not press
                                                ' OK. Closing ends the modal loop, so the command
                                                ' that opened the dialog returns.
                                                If d.Visible Then d.Close()
                                            End Sub))
               End Sub
    End Function

    ''' <summary>A designer field (WithEvents property or field) of a form.</summary>
    Private Shared Function Member(Of T)(o As Object, name As String) As T
        ' WithEvents members are properties over a backing field, so the property is tried first
        ' and the field second; a name that is neither makes GetField return Nothing and GetValue
        ' throw.
        Dim p = o.GetType().GetProperty(name, Flags)
        Return CType(If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, Flags).GetValue(o)), T)
    End Function

    Private Shared Sub CallPrivate(o As Object, name As String, ParamArray args() As Object)
        ' This calls an event handler directly with the given sender and arguments. The name must
        ' match exactly one method, because GetMethod throws AmbiguousMatchException when the
        ' method is overloaded.
        o.GetType().GetMethod(name, Flags).Invoke(o, args)
    End Sub

    ''' <summary>A design-evaluation document for a wooden detached house, on the given page.</summary>
    Private Shared Sub DesignDocument(root As Root, page As WorkPageKeys)
        ' ActiveWorkPage is read again after the design box is ticked, so the later lookups search
        ' the form that is active after the change.
        Dim home = root.ActiveWorkPage.WorkPageForm
        ' Find with True also searches nested controls. Single fails the test if the name is
        ' missing or appears more than once.
        home.Controls.Find("_designSelected", True).OfType(Of CheckBox)().Single().Checked = True
        home = root.ActiveWorkPage.WorkPageForm
        home.Controls.Find("_subjectName", True).OfType(Of TextBox)().Single().Text = "テスト邸"
        home.Controls.Find("_detachedHouse", True).OfType(Of RadioButton)().Single().Checked = True
        home.Controls.Find("_structure", True).OfType(Of ComboBox)().Single().SelectedItem = "木造（在来工法）"
        ' The page is switched last. The authorized-number test needs the 等級評価方法 page to be
        ' active; the liquefaction test stays on Home.
        root.Commands.GetWorkPageCommandFromWorkPageKey(page).Click()
    End Sub

    ''' <summary>
    ''' The test edits the 認定 register. It sets a name and a number in row 0 and copies, pastes and
    ''' cuts through the grid's key handler. It then saves with btnDBUpdate, selects row 0 into the
    ''' document, and leaves one more edit for the closing question.
    ''' </summary>
    <Fact>
    Public Sub AuthorizedNumbersAreEditedSavedAndSelectedIntoTheDocument()
        Dim home = NewDataHome()
        Dim errors As New List(Of Exception)
        Dim onForm = OnDialog(Of frmNinsyouTouroku)(errors,
                Sub(d)
                    Dim list = Member(Of DataGridView)(d, "dgvHyouka")
                    Dim numbers = Member(Of DataGridView)(d, "DataGridView3")
                    ' The row count is kept to show that the cut below empties the cells but
                    ' removes no row.
                    Dim rows = list.RowCount
                    ' The DataGridView indexer takes the column first: list(1, 0) is column 1 of
                    ' row 0. The number set in numbers(2, 0) is the one later found in the
                    ' document and as bangou1 in the ini.
                    list(1, 0).Value = "構造認定A"
                    numbers(2, 0).Value = "認定-001"
                    ' copy row 1, paste it on row 2, delete row 2 (keys of the number column)
                    list.CurrentCell = list(0, 0)
                    ' The handler is called with list as sender, so the copy acts on list's
                    ' current cell in row 0. The assertion after the paste shows that the text in
                    ' column 1 is copied along with it.
                    CallPrivate(d, "dgv_KeyDown", list, New KeyEventArgs(Keys.Control Or Keys.C))
                    list.CurrentCell = list(0, 1)
                    CallPrivate(d, "dgv_KeyDown", list, New KeyEventArgs(Keys.Control Or Keys.V))
                    Assert.Equal("構造認定A", list(1, 1).Value)
                    ' The cut on row 1 empties that row in place: RowCount stays as it was and the
                    ' pasted column-1 text is gone.
                    CallPrivate(d, "dgv_KeyDown", list, New KeyEventArgs(Keys.Control Or Keys.X))
                    Assert.Equal(rows, list.RowCount)
                    Assert.True(String.IsNullOrEmpty(CStr(list(1, 1).Value)))
                    ' Row 0 is made current again, so the save and the selection act on the row
                    ' that holds 構造認定A and 認定-001.
                    list.CurrentCell = list(1, 0)
                    Member(Of Button)(d, "btnDBUpdate").PerformClick()
                    ' Pressing this button writes the current row's number into the document's
                    ' 認定書番号1_1_1. The test checks that value after the dialog has closed.
                    Assert.Equal("選択1", Member(Of Button)(d, "btnSelect1").Text)
                    Member(Of Button)(d, "btnSelect1").PerformClick()
                    ' left with an unsaved change: closing asks, and Yes saves it
                    list(1, 0).Value = "構造認定B"
                End Sub)
        ' The onForm action runs while the dialog is modal. The assertion after the Click
        ' therefore runs only once the dialog has closed.
        Dim w = RunApp(home, Sub(root)
                                 DesignDocument(root, WorkPageKeys.等級評価方法)
                                 root.Commands.AuthorizedNumber.Click()
                                 Assert.Equal("認定-001", root.ActiveDocument.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_1))
                             End Sub, onForm)
        ' Errors caught inside the dialog are rethrown here, after the program has exited, with
        ' the full text of the first one.
        If errors.Any() Then Throw New Exception(errors.First().ToString())
        ' The watcher answered Yes to the closing question, which is AppRunner's default answer,
        ' so the pending 構造認定B edit was saved.
        Assert.Contains("データの更新を行いますか？", w.Messages)
        ' The register file sits in the ZALRETRA folder under the XDG_DATA_HOME that RunApp set.
        Dim ini = Path.Combine(home, "ZALRETRA", "ZALRETRA_Ninsyou.ini")
        ' Section Kouzou0 is row 0: info holds the text saved last (B, not A) and bangou1 holds
        ' the number column. A count of 1 means that one entry is stored after the paste and cut
        ' on row 1.
        Assert.Equal("構造認定B", Compatiblility.GetIniString("Kouzou0", "info", "", ini))
        Assert.Equal("認定-001", Compatiblility.GetIniString("Kouzou0", "bangou1", "", ini))
        Assert.Equal("1", Compatiblility.GetIniString("Kouzou", "count", "", ini))
    End Sub

    ''' <summary>
    ''' The test drives the liquefaction phrase dialog for one key. It adds a phrase, deletes the
    ''' first row, reads the list back and writes the added phrase into the document cell.
    ''' </summary>
    <Fact>
    Public Sub LiquefactionPhrasesAreAddedDeletedAndWrittenToTheCell()
        Dim home = NewDataHome()
        Dim key = AboutLiquefaction.LiquefactionDataKey.地形分類_備考n出典
        Dim errors As New List(Of Exception)
        Dim onForm = OnDialog(Of frmEkijouka)(errors,
                Sub(d)
                    Dim grid = Member(Of DataGridView)(d, "dgvEkijouka")
                    Dim exec = Member(Of Button)(d, "_btnExec")
                    ' Four phrases exist for this key at the start. After one add and one delete
                    ' the count is four again, which is checked against CommonData after the
                    ' dialog closes.
                    Assert.Equal(4, grid.RowCount)
                    Member(Of RadioButton)(d, "_updateRadioButton").PerformClick()
                    ' Column 3 holds the phrase text. Row 4 is the row after the four counted
                    ' above.
                    grid(3, 4).Value = "新しい出典"
                    exec.PerformClick()
                    Member(Of RadioButton)(d, "_deleteRadioButton").PerformClick()
                    ' Row 0 is made both current and selected, so the delete acts on the first
                    ' phrase. The DoesNotContain check later shows that it was 国土地理院 土地条件図.
                    grid.CurrentCell = grid(3, 0)
                    grid.Rows(0).Selected = True
                    exec.PerformClick()
                    ' After read mode reloads the list, the added phrase sits at row 3: the row
                    ' removed from the top moves it from index 4 to index 3.
                    Member(Of RadioButton)(d, "_readRadioButton").PerformClick()
                    Assert.Equal("新しい出典", grid(3, 3).Value)
                    grid.CurrentCell = grid(3, 3)
                    ' With row 3 current in read mode, this writes the phrase into the document
                    ' cell named by MasterReferenceKey; the test checks it after
                    ' Liquefaction.Click returns.
                    exec.PerformClick()
                End Sub)
        Dim w = RunApp(home, Sub(root)
                             DesignDocument(root, WorkPageKeys.Home)
                             ' the generated form cell that has focus (a WPF page) sets this key
                             root.MainWindow.MasterReferenceKey = key
                             root.Commands.Liquefaction.Click()
                             ' CType converts one enum to the other by its underlying number. The
                             ' test therefore relies on this key having the same value in both
                             ' enums.
                             Assert.Equal("新しい出典", root.ActiveDocument.TemplateDesign.GetValue(CType(key, DocumentDesignKeys)))
                             ' Only non-empty phrases with this key are counted: 4 at the start +
                             ' 1 added − 1 deleted = 4.
                             Dim values = root.CommonData.AboutLiquefaction.Cast(Of AboutLiquefaction)().Where(Function(a) a.Data.DataKey = key AndAlso a.Data.Value <> "").Select(Function(a) a.Data.Value).ToList()
                             Assert.Equal(4, values.Count)
                             Assert.DoesNotContain("国土地理院 土地条件図", values)
                         End Sub, onForm)
        If errors.Any() Then Throw New Exception(errors.First().ToString())
        ' The watcher must have seen this confirm question at least once during the dialog steps,
        ' and it answered Yes each time.
        Assert.Contains("入力内容を確定してよろしいですか？", w.Messages)
        ' The file's extension is not fixed by the test, so any ZALRETRA Common File.* matches and
        ' Single requires exactly one. Its text containing the phrase shows that the add reached
        ' the disk.
        Dim commonFile = Directory.GetFiles(Path.Combine(home, "ZALRETRA"), "ZALRETRA Common File.*").Single()
        Assert.Contains("新しい出典", IO.File.ReadAllText(commonFile))
    End Sub

    ''' <summary>
    ''' One run sets the options through OptionDialog. A second run on the same data home then
    ''' checks that AppConfig and CommonData read them back.
    ''' </summary>
    <Fact>
    Public Sub OptionsAreStoredAndUsedAfterTheNextStart()
        Dim home = NewDataHome()
        ' newCommon is created before the dialog opens, so the folder has to exist already when
        ' the path box loses focus.
        Dim newCommon = Path.Combine(home, "common2")
        Directory.CreateDirectory(newCommon)
        Dim errors As New List(Of Exception)
        Dim onForm = OnDialog(Of OptionDialog)(errors,
                Sub(d)
                    Member(Of TextBox)(d, "_evaluationOrganizationNameTextBox").Text = "評価機関Ｘ"
                    Member(Of TextBox)(d, "_personNameTextBox").Text = "代表 太郎"
                    Member(Of TextBox)(d, "txtGenNew").Text = "令和"
                    ' This is set to the data home, so the second run can compare
                    ' CurrentFolderPath with home.
                    Member(Of TextBox)(d, "currentFolderPathTextBox").Text = home
                    ' the common data folder: write test on leaving the box, the file moves on OK
                    Dim box = Member(Of TextBox)(d, "_localAppDataPathTextBox")
                    ' The two focus handlers are called in the order focus events arrive, one
                    ' before the text change and one after it.
                    CallPrivate(d, "_localAppDataPathTextBox_GotFocus", box, EventArgs.Empty)
                    box.Text = newCommon
                    CallPrivate(d, "_localAppDataPathTextBox_LostFocus", box, EventArgs.Empty)
                    ' This produces the clear-history message asserted after the run; the
                    ' watcher's default answer is Yes.
                    Member(Of Button)(d, "clearFileAccessHistrysButton").PerformClick()
                    Member(Of Button)(d, "_okButton").PerformClick()
                End Sub)
        ' Option is the only job. RunApp still selects Home first and closes the untouched
        ' document at the end.
        Dim w = RunApp(home, Sub(root) root.Commands.Option.Click(), onForm)
        If errors.Any() Then Throw New Exception(errors.First().ToString())
        Assert.Contains("最近使ったファイルの一覧をクリアします。", w.Messages)
        ' The common data file must be in the new folder right after the first run, named by
        ' CommonData's file name and default extension.
        Assert.True(IO.File.Exists(Path.Combine(newCommon, CommonData.CommonFileName & CommonData.DefaultFileExtension)))
        ' This is a second start on the same XDG_DATA_HOME, so every value checked here was loaded
        ' from the stored settings.
        RunApp(home, Sub(root)
                         Assert.Equal("評価機関Ｘ", root.AppConfig.EvaluationOrganizationName)
                         Assert.Equal("代表 太郎", root.AppConfig.PersonName)
                         Assert.Equal("令和", root.AppConfig.GenNew)
                         Assert.Equal(home, root.AppConfig.CurrentFolderPath)
                         Assert.Equal(newCommon, root.AppConfig.CommonFilePath)
                         ' StartsWith is used because FilePath is the full path of a file inside
                         ' the folder.
                         Assert.StartsWith(newCommon, root.CommonData.FilePath)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Two folders are entered one after another. The first already holds a data file, and it must
    ''' stay unchanged when the second folder is the one kept.
    ''' </summary>
    <Fact>
    Public Sub CommonFolderAcceptedThenLeftKeepsItsFile()
        Dim home = NewDataHome()
        Dim left = Path.Combine(home, "commonA"), chosen = Path.Combine(home, "commonB")
        Directory.CreateDirectory(left) : Directory.CreateDirectory(chosen)
        Dim name = CommonData.CommonFileName & CommonData.DefaultFileExtension
        ' The content A marks this file, so a later read shows whether it was rewritten.
        IO.File.WriteAllText(Path.Combine(left, name), "A")
        Dim errors As New List(Of Exception)
        Dim onForm = OnDialog(Of OptionDialog)(errors,
                Sub(d)
                    ' a folder that holds a data file is accepted (reuse answered OK), then another one
                    Dim box = Member(Of TextBox)(d, "_localAppDataPathTextBox")
                    ' The focus-in, type, focus-out sequence runs once per folder, left first, so
                    ' the box holds chosen when OK is pressed.
                    For Each folder In {left, chosen}
                        CallPrivate(d, "_localAppDataPathTextBox_GotFocus", box, EventArgs.Empty)
                        box.Text = folder
                        CallPrivate(d, "_localAppDataPathTextBox_LostFocus", box, EventArgs.Empty)
                    Next
                    Member(Of Button)(d, "_okButton").PerformClick()
                End Sub)
        ' AppRunner is called directly, so no page is selected and no close command runs before
        ' the window closes.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", home)
        AppRunner.Run(Sub(root, w)
                          ' OK is set before Option opens the dialog, and it answers every message
                          ' box in the rest of the run.
                          w.Answer = DialogResult.OK
                          root.Commands.Option.Click()
                      End Sub, onForm:=onForm)
        If errors.Any() Then Throw New Exception(errors.First().ToString())
        ' left still reads A: its file was not rewritten when the choice moved to chosen.
        Assert.Equal("A", IO.File.ReadAllText(Path.Combine(left, name)))
        ' chosen gets its own data file once OK is pressed.
        Assert.True(IO.File.Exists(Path.Combine(chosen, name)))
    End Sub

    ''' <summary>
    ''' Each help command should hand its target to xdg-open. Renaming the history file between two
    ''' clicks makes the second History click report the file as missing.
    ''' </summary>
    <Fact>
    Public Sub HelpItemsOpenTheirUrlOrFileAndAMissingFileIsReported()
        ' the help items start xdg-open, which returns at once; a stand-in first on PATH records its argument
        Dim bin = NewDataHome()
        Directory.CreateDirectory(bin)
        Dim log = Path.Combine(bin, "opened.txt")
        ' The script appends its first argument as one line to the log. The log path is written
        ' into the script in quotes, so paths with spaces work.
        IO.File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        ' WaitForExit makes sure the script is executable before any command runs it.
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' bin goes first on PATH, so a lookup of xdg-open finds the script before any other; the
        ' Finally restores PATH.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        ' The history file is read from the program's startup folder. This path is both what
        ' History opens and the file that the missing-file message names.
        Dim history = Path.Combine(Application.StartupPath, "修正履歴.txt")
        Try
            Dim w = RunApp(NewDataHome(), Sub(root)
                                          root.Commands.HomePage.Click()
                                          root.Commands.AgencySearch.Click()
                                          root.Commands.OpenManual.Click()
                                          root.Commands.History.Click()
                                          ' The first History click finds the file and the second
                                          ' does not. The file is moved back inside the same step.
                                          IO.File.Move(history, history & ".bak")
                                          root.Commands.History.Click()
                                          IO.File.Move(history & ".bak", history)
                                      End Sub)
            Assert.Contains("修正履歴.txtが見つかりません。", w.Messages)
            ' Only the missing history file gives a message; no command may report that it could
            ' not open its target.
            Assert.DoesNotContain(w.Messages, Function(m) m.Contains("開くことができませんでした"))
            ' xdg-open runs detached, so the test polls up to 50 × 100 ms = 5 s until four lines
            ' are logged: HomePage, AgencySearch, OpenManual and the first History click.
            For i = 1 To 50
                If IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length >= 4 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Dim opened = IO.File.ReadAllLines(log)
            ' Contains on the line array compares whole lines, so each argument must match
            ' exactly.
            Assert.Contains("http://www.housing-review.example/", opened)
            Assert.Contains("http://www.hyoukakyoukai.or.jp/chouki/gyosei.php", opened)
            Assert.Contains(Path.Combine(Application.StartupPath, "性能評価申請書作成ツール(戸建住宅等)マニュアル.pdf"), opened)
            Assert.Contains(history, opened)
        Finally
            ' PATH is restored even when an assertion fails, so later tests do not find the script
            ' first.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    ''' <summary>
    ''' The image and the label are read while the About dialog is open. shown is checked after the
    ''' run, because the action runs on the dialog's loop.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTheSplashImageAndTheVersion()
        Dim errors As New List(Of Exception)
        Dim shown As String = Nothing
        RunApp(NewDataHome(), Sub(root) root.Commands.About.Click(),
               OnDialog(Of AboutDialog)(errors,
                   Sub(d)
                       Assert.NotNull(Member(Of PictureBox)(d, "_mainImagePictureBox").Image)
                       shown = Member(Of Label)(d, "_versionLabel").Text
                   End Sub))
        If errors.Any() Then Throw New Exception(errors.First().ToString())
        ' The whole label is compared, including the prefix; DocumentTests expects the same
        ' 2.00.0000 as the DataVersion of saved files.
        Assert.Equal("Version : 2.00.0000", shown)
    End Sub
End Class

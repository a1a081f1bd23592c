' An options dialog that copies settings from Root.AppConfig into its controls when it is built
' and writes them back when OK is clicked. Moving the common data folder takes the longest path. A
' folder that is typed or browsed is first tested by CheckNewFolder, which creates, writes and
' deletes a scratch file. It is then held in _newCommonFliePath, and only the OK handler calls
' commonFileCheck to move the data file there before SaveDatas runs. _oldCommonFilePath is shared
' by the focus handlers, the browse handler and commonFileCheck, and Option Compare Text makes the
' = and <> comparisons on these paths ignore case.
Option Compare Text

Imports ZALRETRA
Imports ZALRETRA.Root
Imports Belsara.BaseCollections
Imports System.Drawing
Imports System.ComponentModel
Imports CommonDataObjects
Imports System.IO

Namespace DialogObjects
Public Class OptionDialog

    Inherits DialogBase

    Protected ReadOnly colorImageSize As Size = New Size(48, 21)
    Protected customColors As Integer() = Nothing
    Private _toolStripItems As List(Of ToolStripItem) = Nothing

    ''' <summary>
    ''' InitializeComponent has to run before LoadDatas, because LoadDatas fills controls that it
    ''' creates.
    ''' </summary>
    Public Sub New(root As Root)
        MyBase.New(root)
        InitializeComponent()
        InitializeForm()
        LoadDatas()
    End Sub

    Protected Sub LoadDatas()

        currentFolderPathTextBox.Text = Root.AppConfig.CurrentFolderPath
        ' SaveDatas never writes this box back; CommonFilePath changes only in commonFileCheck,
        ' once the data file has been moved.
        _localAppDataPathTextBox.Text = Root.AppConfig.CommonFilePath
        _authorizedNumberPathTextBox.Text = Root.AppConfig.AuthorizedNumberFilePath

        ' When the system default font file is in use, the name box is left empty instead of
        ' showing the stored path, and the checkbox handler disables it.
        If Root.AppConfig.UseSystemDefaultExternalCharacterFontFile Then
            _useDefaultExternalFontFileCheckBox.Checked = True
            _externalCharacterFileNameTextBox.Text = ""
        Else
            _useDefaultExternalFontFileCheckBox.Checked = False
            _externalCharacterFileNameTextBox.Text = Root.AppConfig.ExternalCharacterFontFileName
        End If
        _evaluationOrganizationNameTextBox.Text = Root.AppConfig.EvaluationOrganizationName
        _personNameTextBox.Text = Root.AppConfig.PersonName

        txtGenOld.Text = Root.AppConfig.GenOld
        dtpGenDt.Value = Date.Parse(Root.AppConfig.GenDt) ' Mono の Text 設定は表示書式でしか解析しないため Value に設定
        txtGenNew.Text = Root.AppConfig.GenNew

    End Sub

    Protected Sub SaveDatas()

        Root.AppConfig.CurrentFolderPath = currentFolderPathTextBox.Text
        Root.AppConfig.AuthorizedNumberFilePath = _authorizedNumberPathTextBox.Text
        ' The chosen current folder also becomes the Excel export folder of the active document.
        Root.ActiveDocument.Properties.ExcelExportFolder = currentFolderPathTextBox.Text

        If _useDefaultExternalFontFileCheckBox.Checked Then
            Root.AppConfig.UseSystemDefaultExternalCharacterFontFile = True
            ' The stored name is built from the system Fonts folder, so the setting holds a full
            ' path even in default mode.
            Dim filePath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "EUDC.TTE")
            Root.AppConfig.ExternalCharacterFontFileName = filePath
        Else
            Root.AppConfig.UseSystemDefaultExternalCharacterFontFile = False
            Root.AppConfig.ExternalCharacterFontFileName = _externalCharacterFileNameTextBox.Text
        End If

        Root.AppConfig.EvaluationOrganizationName = _evaluationOrganizationNameTextBox.Text
        Root.AppConfig.PersonName = _personNameTextBox.Text

        Root.AppConfig.GenOld = txtGenOld.Text
        ' The date is stored as a short date string in the current culture. LoadDatas reads it
        ' back with Date.Parse into dtpGenDt.Value.
        Root.AppConfig.GenDt = dtpGenDt.Value.ToShortDateString
        Root.AppConfig.GenNew = txtGenNew.Text

    End Sub

    ''' <summary>
    ''' Folder whose common data is in memory; a focus or browse handler sets it to the shown text,
    ''' and commonFileCheck resets it from the settings.
    ''' </summary>
    Private _oldCommonFilePath As String = ""
    ''' <summary>
    ''' Last folder accepted by CheckNewFolder; while it is empty, commonFileCheck does nothing.
    ''' </summary>
    Private _newCommonFliePath As String = ""

    ''' <summary>
    ''' Moves the common data file to the folder accepted in this dialog, keeps the file already
    ''' there if there is one, and then points the setting at the new folder.
    ''' </summary>
    Private Sub commonFileCheck()

        ' The data in memory belongs to the folder held in the settings, not to a folder picked
        ' earlier in this dialog.
        _oldCommonFilePath = Root.AppConfig.CommonFilePath

        ' Under Option Compare Text, a folder that differs only in letter case counts as unchanged
        ' and nothing is moved.
        If _newCommonFliePath.Length > 0 AndAlso _newCommonFliePath <> _oldCommonFilePath Then

            ' The leading backslash means folders are joined without a trailing separator, e.g.
            ' folder D:\Data gives D:\Data\ followed by the name and extension.
            Dim commonFileName As String = "\" & CommonDataObjects.CommonData.CommonFileName &
            CommonDataObjects.CommonData.DefaultFileExtension

            ' When the new folder has no data file, the in-memory data is saved to the old file
            ' first, so the copy carries the latest changes. The copy is called with overwrite
            ' False, which cannot conflict here because the file was just found to be missing.
            If Not File.Exists(_newCommonFliePath & commonFileName) Then

                Root.CommonData.FilePath = _oldCommonFilePath & commonFileName
                Root.CommonData.Save()

                File.Copy(_oldCommonFilePath & commonFileName,
                          _newCommonFliePath & commonFileName,
                          False)
            End If

            ' A read-only flag on a copied or existing file would make the Save below fail, so it
            ' is cleared.
            Dim attributes As FileAttributes = File.GetAttributes(_newCommonFliePath & commonFileName)

            If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                attributes = attributes And (Not FileAttributes.ReadOnly)
                File.SetAttributes(_newCommonFliePath & commonFileName,
                                   attributes)
            End If

            ' Open loads the file in the new folder, so an existing file there replaces the
            ' in-memory data, as the CheckNewFolder prompt told the user. FilePath is then set and
            ' the data saved in place.
            Root.CommonData.Open(_newCommonFliePath & commonFileName)
            Root.CommonData.FilePath = _newCommonFliePath & commonFileName
            Root.CommonData.Save()

            ' The setting is changed last, so if any step above throws, the configuration still
            ' names the old folder.
            Root.AppConfig.CommonFilePath = _newCommonFliePath
        End If

    End Sub

    ''' <summary>
    ''' Returns True only if a scratch file can be created and written in testPath and, when a
    ''' common data file is already there, the user confirms with OK. The scratch name is
    ''' testWrite.txt or else the first free testWrite_N.txt; e.g. with testWrite.txt and
    ''' testWrite_1.txt present, testWrite_2.txt is used.
    ''' </summary>
    Private Function CheckNewFolder(testPath As String) As Boolean

        Dim result As Boolean = False

        Dim fileName As String = testPath & "\testWrite.txt"

        If File.Exists(fileName) Then

            For i As Integer = 1 To 100000

                fileName = testPath & "\testWrite_" & i.ToString & ".txt"

                If Not File.Exists(fileName) Then

                    Exit For
                End If

            Next
        End If

        Dim isError As Boolean = False
        Dim fs As FileStream = Nothing

        Try
            ' Creation fails for a missing folder or a folder without rights; the exception is
            ' caught and only noted in isError.
            fs = File.Create(fileName)
        Catch ex As Exception
            isError = True
        Finally
            If fs IsNot Nothing Then
                fs.Close()
            End If
            If fs IsNot Nothing Then
                fs.Dispose()
            End If
        End Try

        If isError Then
            MessageBox.Show("指定フォルダにはファイルが作成できません。",
                            Application.ProductName,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        Else
            Dim isWriteError As Boolean = False
            Dim sw As StreamWriter = Nothing

            Try
                ' Reopening the file in append mode and writing to it checks that the folder
                ' allows changes, not just the creation of empty files.
                sw = New StreamWriter(fileName,
                                      True,
                                      System.Text.Encoding.Default)
                sw.Write("TestWrite1234")
                sw.Flush()
            Catch ex As Exception
                isWriteError = True
            Finally
                If sw IsNot Nothing Then
                    sw.Close()
                    sw.Dispose()
                End If
            End Try

            If isWriteError Then
                MessageBox.Show("指定フォルダには編集可能なファイルが作成できません。",
                                Application.ProductName,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            Else
                Dim commonFileName As String = "\" & CommonDataObjects.CommonData.CommonFileName &
                CommonDataObjects.CommonData.DefaultFileExtension

                ' Choosing Cancel here leaves result False, so the caller keeps the previous
                ' folder.
                If File.Exists(testPath & commonFileName) Then
                    If MessageBox.Show("指定フォルダには既に共通データファイルが存在しますので" & vbCrLf &
                                        "既存データを読込んで利用します。",
                                        Application.ProductName,
                                        MessageBoxButtons.OKCancel,
                                        MessageBoxIcon.Information) = DialogResult.OK Then
                        result = True
                    End If
                Else
                    result = True
                End If
            End If
            ' The scratch file is deleted whenever it was created, even after a failed write, but
            ' not after a failed creation.
            File.Delete(fileName)
        End If

        Return result
    End Function

    ''' <summary>
    ''' The current folder is not write-tested; SaveDatas stores whatever the box holds.
    ''' </summary>
    Private Sub currentFolderPathRefButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles currentFolderPathRefButton.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "カレントフォルダを選択してください。"
        fbd.SelectedPath = currentFolderPathTextBox.Text
        If fbd.ShowDialog() = DialogResult.OK Then
            currentFolderPathTextBox.Text = fbd.SelectedPath
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Records the folder shown before editing so that LostFocus can tell whether the text changed.
    ''' </summary>
    Private Sub _localAppDataPathTextBox_GotFocus(sender As System.Object, e As System.EventArgs) _
        Handles _localAppDataPathTextBox.GotFocus
        _oldCommonFilePath = _localAppDataPathTextBox.Text
    End Sub

    Private Sub _localAppDataPathTextBox_LostFocus(sender As System.Object, e As System.EventArgs) _
        Handles _localAppDataPathTextBox.LostFocus
        ' Leaving the box with unchanged text (case ignored) skips the folder test.
        If _localAppDataPathTextBox.Text = _oldCommonFilePath Then
            Return
        End If
        If CheckNewFolder(_localAppDataPathTextBox.Text) Then
            _newCommonFliePath = _localAppDataPathTextBox.Text
        Else
            ' A rejected folder restores the earlier text; _newCommonFliePath keeps any folder
            ' that was accepted earlier.
            _localAppDataPathTextBox.Text = _oldCommonFilePath
        End If
    End Sub

    Private Sub _localAppDataPathRefButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles _localAppDataPathRefButton.Click

        Dim fbd As New FolderBrowserDialog()

        fbd.Description = "共通データ保存フォルダを選択してください。"
        fbd.SelectedPath = _localAppDataPathTextBox.Text
        ' The old path is taken from the text box, as in GotFocus, so picking the folder that was
        ' shown is recognised.
        _oldCommonFilePath = _localAppDataPathTextBox.Text

        If fbd.ShowDialog() = DialogResult.OK Then

            ' Picking the folder already shown closes without a test.
            If fbd.SelectedPath = _oldCommonFilePath Then
                fbd.Dispose()
                Return
            End If

            ' If the test fails, the text box and the pending folder stay as they were.
            If CheckNewFolder(fbd.SelectedPath) Then
                _localAppDataPathTextBox.Text = fbd.SelectedPath
                _newCommonFliePath = fbd.SelectedPath
            End If
        End If
        fbd.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the same create, write and delete test as CheckNewFolder inline, but looks for the
    ''' authorized number master file. The text box is updated only if the test passes; nothing is
    ''' moved, and SaveDatas stores the path.
    ''' </summary>
    Private Sub _authorizedNumberPathRefButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles _authorizedNumberPathRefButton.Click

        Dim fbd As New FolderBrowserDialog()

        fbd.Description = "共通データ保存フォルダを選択してください。"
        fbd.SelectedPath = _authorizedNumberPathTextBox.Text

        If fbd.ShowDialog() = DialogResult.OK Then

            Dim fileName As String = fbd.SelectedPath & "\testWrite.txt"

            If File.Exists(fileName) Then

                For i As Integer = 1 To 100000

                    fileName = fbd.SelectedPath & "\testWrite_" & i.ToString & ".txt"

                    If Not File.Exists(fileName) Then
                        Exit For
                    End If

                Next
            End If

            Dim isError As Boolean = False
            Dim fs As FileStream = Nothing

            Try
                fs = File.Create(fileName)
            Catch ex As Exception
                isError = True
            Finally
                If fs IsNot Nothing Then
                    fs.Close()
                End If
                If fs IsNot Nothing Then
                    fs.Dispose()
                End If
            End Try

            If isError Then
                MessageBox.Show("指定フォルダにはファイルが作成できません。",
                                Application.ProductName,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            Else
                Dim isWriteError As Boolean = False
                Dim sw As StreamWriter = Nothing

                Try
                    sw = New StreamWriter(fileName,
                                          True,
                                          System.Text.Encoding.Default)
                    sw.Write("TestWrite1234")
                    sw.Flush()
                Catch ex As Exception
                    isWriteError = True
                Finally
                    If sw IsNot Nothing Then
                        sw.Close()
                        sw.Dispose()
                    End If
                End Try

                If isWriteError Then
                    MessageBox.Show("指定フォルダには編集可能なファイルが作成できません。",
                                    Application.ProductName,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                Else
                    ' The master file name is used as it is, with no extension appended, unlike
                    ' the common data file name.
                    Dim amFileName As String = "\" & CommonDataObjects.CommonData.AuthorizedNumberMasterFile

                    If File.Exists(fbd.SelectedPath & amFileName) Then
                        If MessageBox.Show("指定フォルダには既に認証番号マスターファイルが存在しますので" & vbCrLf &
                                            "既存データを読込んで利用します。",
                                            Application.ProductName,
                                            MessageBoxButtons.OKCancel,
                                            MessageBoxIcon.Information) = DialogResult.OK Then
                            _authorizedNumberPathTextBox.Text = fbd.SelectedPath
                        End If
                    Else
                        _authorizedNumberPathTextBox.Text = fbd.SelectedPath
                    End If
                End If
                ' The scratch file is removed after both the success and the write-failure paths.
                File.Delete(fileName)
            End If
        End If
        fbd.Dispose()

    End Sub

    ''' <summary>
    ''' The access history is cleared only after Yes; the dialog's OK or Cancel does not affect it.
    ''' </summary>
    Private Sub ClearFileAccessHistrysButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles clearFileAccessHistrysButton.Click
        If MessageBox.Show("最近使ったファイルの一覧をクリアします。",
                            Application.ProductName,
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            Root.Documents.ClearFileAccessHistrys()
        End If
    End Sub

    Private Sub _okButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles _okButton.Click

        ' A custom font file must exist before anything is saved.
        If Not _useDefaultExternalFontFileCheckBox.Checked _
            AndAlso Not File.Exists(_externalCharacterFileNameTextBox.Text) Then
            MessageBox.Show("Windows標準の外字ファイル以外を使用する場合、" & vbCrLf &
                            "有効な外字ファイル名を指定してください。",
                            Application.ProductName,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            _externalCharacterFileNameTextBox.Focus()
            ' Setting the form's DialogResult to None keeps the dialog open so the user can
            ' correct the name.
            DialogResult = Windows.Forms.DialogResult.None
            Return
        End If

        ' commonFileCheck runs before SaveDatas; if it throws, SaveDatas does not run and no other
        ' setting is changed.
        commonFileCheck()
        SaveDatas()

    End Sub

    Private Sub _externalCharacterFileNameBrowsButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles _externalCharacterFileNameBrowsButton.Click

        Dim ofd As New OpenFileDialog()
        ' The dialog opens with the current file name filled in, and it starts in that file's
        ' folder only when the file exists.
        ofd.FileName = Path.GetFileName(_externalCharacterFileNameTextBox.Text)

        If _externalCharacterFileNameTextBox.Text.Length > 0 _
            AndAlso File.Exists(_externalCharacterFileNameTextBox.Text) Then

            ofd.InitialDirectory = Path.GetDirectoryName(_externalCharacterFileNameTextBox.Text)

        End If

        ofd.Filter = "外字フォントファイル(*.tte, *.ttf)|*.tte;*.ttf|全てのファイル(*.*)|*.*"

        If ofd.ShowDialog() = DialogResult.OK Then
            _externalCharacterFileNameTextBox.Text = ofd.FileName
        End If

    End Sub

    ''' <summary>
    ''' Enables the custom file name box and its browse button only while the system default is
    ''' unchecked.
    ''' </summary>
    Private Sub _useDefaultExternalFontFileCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles _useDefaultExternalFontFileCheckBox.CheckedChanged
        _externalCharacterFileNameTextBox.Enabled = Not _useDefaultExternalFontFileCheckBox.Checked
        _externalCharacterFileNameBrowsButton.Enabled = _externalCharacterFileNameTextBox.Enabled
    End Sub
End Class
End Namespace

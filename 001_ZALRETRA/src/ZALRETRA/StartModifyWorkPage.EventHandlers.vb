' Handles the page where the user starts a modification workflow on the open document: it
' validates the page's selections, checks the target path, and then copies the active document to
' a new file flagged for the chosen operation mode. The "new" and "del" check boxes come in pairs
' with the same stem, such as _separate1_2new and _separate1_2del. Delete_CheckedChanged clears
' and locks a pair's "new" box, and Add_CheckedChanged ties "new" boxes to a base box of the same
' stem and to _designHasChange. CanModifyDesign reads that same set of boxes before
' _startModifyButton_Click will proceed. _document.Properties.ConstructionMethod picks which set
' applies: the _separate boxes for 戸建て住宅, the _dwelling boxes for 併用住宅. Option Compare Text makes
' the = and Select Case string comparisons here, such as matching on control names,
' case-insensitive.
Option Compare Text

Namespace ZALRETRA
Partial Public Class StartModifyWorkPage
    Inherits WorkPageFormBase

#Region "メソッド"
    ''' <summary>
    ''' 変更する設計及び評価事項が選択されているかどうかを確認
    ''' </summary>
    ''' <returns>設計及び評価事項が選択されていること</returns>
    Private Function CanModifyDesign() As Boolean
        ' Starts as True, so the check passes when _designHasChange is unchecked or the
        ' construction method is neither 戸建て住宅 nor 併用住宅; only the two Else branches below can turn
        ' it False.
        Dim okFlg = True
        If _designHasChange.Checked Then
            If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then

                ' With flg fixed at True, each "flg = box.Checked" term is simply box.Checked, so
                ' the chain is true as soon as any one listed "new" or "del" box is checked.
                Dim flg = True
                If flg = _separate1_1new.Checked _
                  OrElse flg = _separate1_2new.Checked _
                  OrElse flg = _separate1_3new.Checked _
                  OrElse flg = _separate1_4new.Checked _
                  OrElse flg = _separate1_5new.Checked _
                  OrElse flg = _separate1_6new.Checked _
                  OrElse flg = _separate1_7new.Checked _
                  OrElse flg = _separate2_1new.Checked _
                  OrElse flg = _separate2_4new.Checked _
                  OrElse flg = _separate2_5new.Checked _
                  OrElse flg = _separate2_6new.Checked _
                  OrElse flg = _separate3_1new.Checked _
                  OrElse flg = _separate4_1new.Checked _
                  OrElse flg = _separate5_1new.Checked _
                  OrElse flg = _separate5_2new.Checked _
                  OrElse flg = _separate6_1new.Checked _
                  OrElse flg = _separate6_2new.Checked _
                  OrElse flg = _separate7_1new.Checked _
                  OrElse flg = _separate7_2new.Checked _
                  OrElse flg = _separate8_4new.Checked _
                  OrElse flg = _separate9_1new.Checked _
                  OrElse flg = _separate10_1new.Checked _
                  OrElse flg = _separate1_2del.Checked _
                  OrElse flg = _separate1_4del.Checked _
                  OrElse flg = _separate1_5del.Checked _
                  OrElse flg = _separate2_1del.Checked _
                  OrElse flg = _separate2_4del.Checked _
                  OrElse flg = _separate2_5del.Checked _
                  OrElse flg = _separate2_6del.Checked _
                  OrElse flg = _separate5_1del.Checked _
                  OrElse flg = _separate5_2del.Checked _
                  OrElse flg = _separate6_1del.Checked _
                  OrElse flg = _separate6_2del.Checked _
                  OrElse flg = _separate7_1del.Checked _
                  OrElse flg = _separate7_2del.Checked _
                  OrElse flg = _separate8_4del.Checked _
                  OrElse flg = _separate9_1del.Checked _
                  OrElse flg = _separate10_1del.Checked Then

                    'オプションがひとつでも選択されていればＯＫ
                Else
                    okFlg = False
                End If

            ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                ' Same test as the 戸建て住宅 branch, applied to the _dwelling boxes, whose list also
                ' includes the 2_2, 2_3, 2_7, 4_2, 4_3, 8_1 to 8_3 and 9_2 stems.
                Dim flg = True

                If flg = _dwelling1_1new.Checked _
                OrElse flg = _dwelling1_2new.Checked _
                OrElse flg = _dwelling1_3new.Checked _
                OrElse flg = _dwelling1_4new.Checked _
                OrElse flg = _dwelling1_5new.Checked _
                OrElse flg = _dwelling1_6new.Checked _
                OrElse flg = _dwelling1_7new.Checked _
                OrElse flg = _dwelling2_1new.Checked _
                OrElse flg = _dwelling2_2new.Checked _
                OrElse flg = _dwelling2_3new.Checked _
                OrElse flg = _dwelling2_4new.Checked _
                OrElse flg = _dwelling2_5new.Checked _
                OrElse flg = _dwelling2_6new.Checked _
                OrElse flg = _dwelling2_7new.Checked _
                OrElse flg = _dwelling3_1new.Checked _
                OrElse flg = _dwelling4_1new.Checked _
                OrElse flg = _dwelling4_2new.Checked _
                OrElse flg = _dwelling4_3new.Checked _
                OrElse flg = _dwelling5_1new.Checked _
                OrElse flg = _dwelling5_2new.Checked _
                OrElse flg = _dwelling6_1new.Checked _
                OrElse flg = _dwelling6_2new.Checked _
                OrElse flg = _dwelling7_1new.Checked _
                OrElse flg = _dwelling7_2new.Checked _
                OrElse flg = _dwelling8_1new.Checked _
                OrElse flg = _dwelling8_2new.Checked _
                OrElse flg = _dwelling8_3new.Checked _
                OrElse flg = _dwelling8_4new.Checked _
                OrElse flg = _dwelling9_1new.Checked _
                OrElse flg = _dwelling9_2new.Checked _
                OrElse flg = _dwelling10_1new.Checked _
                OrElse flg = _dwelling1_2del.Checked _
                OrElse flg = _dwelling1_4del.Checked _
                OrElse flg = _dwelling1_5del.Checked _
                OrElse flg = _dwelling2_1del.Checked _
                OrElse flg = _dwelling2_2del.Checked _
                OrElse flg = _dwelling2_3del.Checked _
                OrElse flg = _dwelling2_4del.Checked _
                OrElse flg = _dwelling2_5del.Checked _
                OrElse flg = _dwelling2_6del.Checked _
                OrElse flg = _dwelling2_7del.Checked _
                OrElse flg = _dwelling5_1del.Checked _
                OrElse flg = _dwelling5_2del.Checked _
                OrElse flg = _dwelling6_1del.Checked _
                OrElse flg = _dwelling6_2del.Checked _
                OrElse flg = _dwelling7_1del.Checked _
                OrElse flg = _dwelling7_2del.Checked _
                OrElse flg = _dwelling8_1del.Checked _
                OrElse flg = _dwelling8_2del.Checked _
                OrElse flg = _dwelling8_3del.Checked _
                OrElse flg = _dwelling8_4del.Checked _
                OrElse flg = _dwelling9_1del.Checked _
                OrElse flg = _dwelling9_2del.Checked _
                OrElse flg = _dwelling10_1del.Checked Then

                    'オプションがひとつでも選択されていればＯＫ
                Else
                    okFlg = False
                End If
            End If
        End If
        Return okFlg
    End Function

    ''' <summary>
    ''' コントロールを名前をもとに探す
    ''' </summary>
    ''' <param name="parent">探すコントロールの親コントロール</param>
    ''' <param name="name">探すコントロールの名前</param>
    ''' <returns>探したコントロール/見つからない場合Nothing</returns>
    Private Function GetControlByName(ByVal parent As Control, ByVal name As String) As Control
        ' Stays Nothing unless exactly one match is found, so a missing name and an ambiguous name
        ' give the same result.
        Dim foundControl As Control = Nothing
        ' The True argument makes Find search all nested child controls, not only the direct
        ' children of parent.
        Dim cnt = parent.Controls.Find(name, True)
        If cnt.Count = 1 Then
            foundControl = cnt(0)
        End If
        Return foundControl

    End Function
#End Region

#Region "イベントハンドラ"
    Private Sub StartModifyWorkPage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first, so _aboutNew is checked again each time
        ' the window regains focus; that also fires target_CheckedChanged, which enables the start
        ' button.
        _aboutNew.Checked = True

    End Sub

    Private Sub _browsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim fbd As New FolderBrowserDialog
        fbd.Description = "フォルダを指定してください。"
        fbd.SelectedPath = _document.Properties.ExcelExportFolder
        fbd.ShowNewFolderButton = True
        If fbd.ShowDialog(Me) = DialogResult.OK Then
            '選択されたフォルダを表示する
            _fileNameTextBox.Text = fbd.SelectedPath & "\" & _modifyHeader & _document.Text
        End If

    End Sub

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure with a warning: the page's
    ''' mode-specific selections, the target folder, the document-close validation, and the
    ''' document's flags for the mode. After the user confirms, it writes the copy.
    ''' </summary>
    Private Sub _startModifyButton_Click(sender As System.Object, e As System.EventArgs) Handles _startModifyButton.Click

        If Me._root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' In 設計評価 mode, when _designUnitChange is checked, one of _offerYes or _offerNo must
            ' be selected.
            If Me._designUnitChange.Checked = True AndAlso _
               Me._offerYes.Checked = False AndAlso _
               Me._offerNo.Checked = False Then

                MessageBox.Show("地盤の液状化に関する情報提供が選択されていません。", _
                                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' This check runs before the next one. When neither _designHasChange nor
            ' _designHasNotChange is checked, CanModifyDesign returns True, so that case falls
            ' through to the message below.
            If Not Me.CanModifyDesign() Then

                MessageBox.Show("等級及び評価方法を変更する評価事項が選択されていません。", _
                                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me._designHasChange.Focus()
                Return
            End If

            If Me._designHasChange.Checked = False AndAlso Me._designHasNotChange.Checked = False Then
                MessageBox.Show("等級及び評価方法の変更が選択されていません。", _
                                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        'フォルダ名確認
        Dim existsFolder As Boolean = False
        ' Only the directory part must exist; the file itself may be new. For example, "C:\work\a"
        ' passes when C:\work exists.
        If _fileNameTextBox.Text.Trim.Length > 0 Then
            ' Path methods throw on malformed input; the empty Catch leaves existsFolder False, so
            ' such text gets the same warning as a missing folder.
            Try
                Dim dir = System.IO.Path.GetDirectoryName(_fileNameTextBox.Text.Trim)
                If My.Computer.FileSystem.DirectoryExists(dir) Then
                    existsFolder = True
                End If

            Catch ex As Exception
                ' とりあえず無視

            End Try
        End If
        If existsFolder = False Then
            MessageBox.Show("有効なファイル名を指定してください。", _
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' A False result stops the whole operation; the copy below is made only after the current
        ' document has passed this validation.
        If _root.MainWindow.DocumentCloseValidation(True) = False Then
            MessageBox.Show("物件ファイルを保存しない場合は変更を開始できません。", _
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        '既存物件のコピーをを保存して起動
        Dim mode = Me._root.MainWindow.OperationMode
        Dim message1 = "現在の物件ファイルを"
        Dim message2 = ""
        Dim runModeName = "技術的審査"
        ' The label used in the messages switches from 技術的審査 to 確認申請 once the system date reaches
        ' the fixed cutoff date in the code. The same comparison appears again below.
        If Now.Date >= New Date(2022, 2, 20) Then
            runModeName = "確認申請"
        End If

        Select Case mode
            Case MainWindow.OperationModeKeys.設計評価, MainWindow.OperationModeKeys.建設評価
                ' Under the 旧基準 style, or when long-term is not selected, a document already
                ' flagged IsModifiedLontTerm cannot start a design or construction modification.
                If _document.Properties.ApplicationDtStyle.Equals(DocumentObjects.ApplicationDtStyle.旧基準) OrElse _
                   (Not _document.Properties.IsLongTermSelected) Then
                    If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                        MessageBox.Show("この物件ファイルは変更" & runModeName & "用です。" & vbCrLf & _
                                        "変更設計および変更建設を開始することはできません。", _
                                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If

                ' Each mode requires its own CreatedXML flag before a modification can start;
                ' message2 then holds the label used to build the confirmation text.
                If mode = MainWindow.OperationModeKeys.設計評価 Then
                    '変更技術的審査前変更計画提出取り止めに対応 2021.11.09
                    If _root.ActiveDocument.Properties.IsDesignCreatedXML = False Then
                        MessageBox.Show("変更設計を開始する前に申請ファイルを出力してください。", _
                                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    message2 = "変更設計"
                Else
                    '変更技術的審査前変更計画提出取り止めに対応 2021.11.09
                    If _root.ActiveDocument.Properties.IsConstructionCreatedXML = False Then
                        MessageBox.Show("変更建設を開始する前に申請ファイルを出力してください。", _
                                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    message2 = "変更建設"
                End If

            Case MainWindow.OperationModeKeys.長期優良
                ' The flags exclude each other: a document already flagged for a design or
                ' construction modification cannot start the 長期優良 modification.
                If _root.ActiveDocument.Properties.IsModifiedDesign OrElse _
                   _root.ActiveDocument.Properties.IsModifiedConstruction Then
                    MessageBox.Show("この物件ファイルは変更設計用または変更建設用です。" & vbCrLf & _
                                    "変更" & runModeName & "を開始することはできません。", _
                                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If

                If _root.ActiveDocument.Properties.IsLongTermCreatedXML = False Then
                    MessageBox.Show("変更" & runModeName & "を開始する前に申請ファイルを出力してください。", _
                                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                message2 = "変更技術的審査"
        End Select

        ' Only the 長期優良 branch sets this value. From the cutoff date on, the message and label
        ' switch to the 確認申請 wording.
        If message2 = "変更技術的審査" Then

            If Now.Date >= New Date(2022, 2, 20) Then
                message1 &= "変更確認申請用のファイルとしてコピーし、変更確認申請を開始します。"
                message2 = "変更確認申請"
            End If
        Else
            ' For example, with message2 = "変更設計" this appends a sentence that names 変更設計評価申請
            ' twice, around the copy notice.
            message1 &= message2 & "評価申請用のファイルとしてコピーし、" & message2 & "評価申請を開始します。"
        End If

        If MessageBox.Show(message1, _
                           Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

            Dim destFile = _fileNameTextBox.Text
            If System.IO.File.Exists(destFile) Then
                message1 = destFile & vbCrLf & vbCrLf & _
                    "は既に存在しています。" & vbCrLf & _
                    "上書きしますか?"
                ' MessageBoxDefaultButton.Button2 makes "No" the default, so pressing Enter keeps
                ' the existing file and leaves through Exit Sub.
                If MessageBox.Show(message1, _
                                   Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) _
                    = DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If

            ' StoreDocumentOnSubmit is called before the mode flags below are changed.
            StoreDocumentOnSubmit()

            Select Case mode
                Case MainWindow.OperationModeKeys.設計評価
                    ' This inverts the current flag rather than setting it to True. In this mode,
                    ' IsModifiedLontTerm is also overwritten from _lngSek.
                    Me._root.ActiveDocument.Properties.IsModifiedDesign = Not Me._root.ActiveDocument.Properties.IsModifiedDesign
                    Me._root.ActiveDocument.Properties.IsModifiedLontTerm = Me._lngSek.Checked
                Case MainWindow.OperationModeKeys.建設評価
                    Me._root.ActiveDocument.Properties.IsModifiedConstruction = Not Me._root.ActiveDocument.Properties.IsModifiedConstruction
                Case MainWindow.OperationModeKeys.長期優良
                    ' Before the cutoff date, the copy is also switched to the 旧基準 application
                    ' style.
                    Me._root.ActiveDocument.Properties.IsModifiedLontTerm = Not Me._root.ActiveDocument.Properties.IsModifiedLontTerm
                    If Now.Date < New Date(2022, 2, 20) Then
                        Me._root.ActiveDocument.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.旧基準
                    End If
            End Select

            ' After PostOpenDocument(destFile), the steps below act on whatever
            ' _root.ActiveDocument is at that point. They convert it for the mode, set FilePath to
            ' destFile before calling Save, and then close it.
            Me._root.MainWindow.PostOpenDocument(destFile)

            Me._root.ActiveDocument.ConvertModifyDocument(mode)
            Me._root.ActiveDocument.FilePath = destFile
            _root.ActiveDocument.Save()


            Me._root.ActiveDocument.Close()
        End If

    End Sub

    ''' <summary>
    ''' Wired to _browsButton despite its name. It opens a save dialog seeded with the current text
    ''' box value and writes the chosen path back only on OK, so cancelling leaves the text
    ''' unchanged.
    ''' </summary>
    Private Sub _exportFolderPathRefButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _browsButton.Click
        Dim sdfd As New SaveFileDialog()
        ' The filter shows and accepts only files with Document.DefaultFileExtension.
        sdfd.Filter = "ERI住宅性能評価申請書作成ツール（戸建住宅等） ファイル (*" & DocumentObjects.Document.DefaultFileExtension & ")|*" & DocumentObjects.Document.DefaultFileExtension
        sdfd.FileName = _fileNameTextBox.Text
        If sdfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            _fileNameTextBox.Text = sdfd.FileName

        End If
        ' Disposed explicitly because the dialog is created with New here and not held anywhere
        ' else.
        sdfd.Dispose()

    End Sub

    Private Sub target_CheckedChanged(sender As Object, e As EventArgs) Handles _aboutNew.CheckedChanged, _aboutCurrent.CheckedChanged

        ' The start button stays disabled while neither target option is checked.
        _startModifyButton.Enabled = (_aboutCurrent.Checked OrElse _aboutNew.Checked)

    End Sub

    ''' <summary>
    ''' Couples each "del" box with its "new" partner. Checking a "del" box unchecks and disables
    ''' the partner, and unchecking it enables the partner again while leaving it unchecked. Each
    ''' handled box has a case in both Select blocks below.
    ''' </summary>
    Private Sub Delete_CheckedChanged(sender As Object, e As EventArgs) _
    Handles _separate1_2del.CheckedChanged, _separate1_4del.CheckedChanged, _separate1_5del.CheckedChanged, _separate2_1del.CheckedChanged, _separate2_4del.CheckedChanged, _separate2_5del.CheckedChanged, _separate2_6del.CheckedChanged, _separate5_1del.CheckedChanged, _separate5_2del.CheckedChanged, _separate6_1del.CheckedChanged, _separate6_2del.CheckedChanged, _separate7_1del.CheckedChanged, _
        _separate7_2del.CheckedChanged, _separate8_4del.CheckedChanged, _separate9_1del.CheckedChanged, _separate10_1del.CheckedChanged, _dwelling1_2del.CheckedChanged, _dwelling1_4del.CheckedChanged, _dwelling1_5del.CheckedChanged, _dwelling2_1del.CheckedChanged, _dwelling2_2del.CheckedChanged, _dwelling2_3del.CheckedChanged, _dwelling2_4del.CheckedChanged, _dwelling2_5del.CheckedChanged, _dwelling2_6del.CheckedChanged, _dwelling2_7del.CheckedChanged, _dwelling5_1del.CheckedChanged, _dwelling5_2del.CheckedChanged, _dwelling6_1del.CheckedChanged, _dwelling6_2del.CheckedChanged, _
        _dwelling7_1del.CheckedChanged, _dwelling7_2del.CheckedChanged, _dwelling8_1del.CheckedChanged, _dwelling8_2del.CheckedChanged, _dwelling8_3del.CheckedChanged, _dwelling8_4del.CheckedChanged, _dwelling9_1del.CheckedChanged, _dwelling9_2del.CheckedChanged, _dwelling10_1del.CheckedChanged

        Dim chk As CheckBox = CType(sender, CheckBox)
        Dim isChecked = chk.Checked
        ' The partner is unchecked only when the "del" box becomes checked. Clearing a checked
        ' partner raises its own CheckedChanged, which runs Add_CheckedChanged.
        If isChecked Then
            '削除ボタンにチェックがついていたら、そのオプションの追加にチェックがついているはずだと思われる。
            '追加をはずす
            Select Case chk.Name
                Case Me._separate1_2del.Name
                    Me._separate1_2new.Checked = False

                Case Me._separate1_4del.Name
                    Me._separate1_4new.Checked = False

                Case Me._separate1_5del.Name
                    Me._separate1_5new.Checked = False

                Case Me._separate2_1del.Name
                    Me._separate2_1new.Checked = False

                Case Me._separate2_4del.Name
                    Me._separate2_4new.Checked = False

                Case Me._separate2_5del.Name
                    Me._separate2_5new.Checked = False

                Case Me._separate2_6del.Name
                    Me._separate2_6new.Checked = False

                Case Me._separate5_1del.Name
                    Me._separate5_1new.Checked = False

                Case Me._separate5_2del.Name
                    Me._separate5_2new.Checked = False

                Case Me._separate6_1del.Name
                    Me._separate6_1new.Checked = False

                Case Me._separate6_2del.Name
                    Me._separate6_2new.Checked = False

                Case Me._separate7_1del.Name
                    Me._separate7_1new.Checked = False

                Case Me._separate7_2del.Name
                    Me._separate7_2new.Checked = False

                Case _separate8_4del.Name
                    _separate8_4new.Checked = False
                Case _separate9_1del.Name
                    _separate9_1new.Checked = False
                Case _separate10_1del.Name
                    _separate10_1new.Checked = False
                Case _dwelling1_2del.Name
                    _dwelling1_2new.Checked = False
                Case _dwelling1_4del.Name
                    _dwelling1_4new.Checked = False
                Case _dwelling1_5del.Name
                    _dwelling1_5new.Checked = False
                Case _dwelling2_1del.Name
                    _dwelling2_1new.Checked = False
                Case _dwelling2_2del.Name
                    _dwelling2_2new.Checked = False
                Case _dwelling2_3del.Name
                    _dwelling2_3new.Checked = False
                Case _dwelling2_4del.Name
                    _dwelling2_4new.Checked = False
                Case _dwelling2_5del.Name
                    _dwelling2_5new.Checked = False
                Case _dwelling2_6del.Name
                    _dwelling2_6new.Checked = False
                Case _dwelling2_7del.Name
                    _dwelling2_7new.Checked = False
                Case _dwelling5_1del.Name
                    _dwelling5_1new.Checked = False
                Case _dwelling5_2del.Name
                    _dwelling5_2new.Checked = False
                Case _dwelling6_1del.Name
                    _dwelling6_1new.Checked = False
                Case _dwelling6_2del.Name
                    _dwelling6_2new.Checked = False
                Case _dwelling7_1del.Name
                    _dwelling7_1new.Checked = False
                Case _dwelling7_2del.Name
                    _dwelling7_2new.Checked = False
                Case _dwelling8_1del.Name
                    _dwelling8_1new.Checked = False
                Case _dwelling8_2del.Name
                    _dwelling8_2new.Checked = False
                Case _dwelling8_3del.Name
                    _dwelling8_3new.Checked = False
                Case _dwelling8_4del.Name
                    _dwelling8_4new.Checked = False
                Case _dwelling9_1del.Name
                    _dwelling9_1new.Checked = False
                Case _dwelling9_2del.Name
                    _dwelling9_2new.Checked = False
                Case _dwelling10_1del.Name
                    _dwelling10_1new.Checked = False
            End Select
        End If

        ' This block runs for both states, so Enabled always follows the current state of the
        ' "del" box: for example, unchecking _dwelling8_3del enables _dwelling8_3new.
        Select Case chk.Name
            Case Me._separate1_2del.Name
                Me._separate1_2new.Enabled = Not isChecked

            Case Me._separate1_4del.Name
                Me._separate1_4new.Enabled = Not isChecked

            Case Me._separate1_5del.Name
                Me._separate1_5new.Enabled = Not isChecked

            Case Me._separate2_1del.Name
                Me._separate2_1new.Enabled = Not isChecked

            Case Me._separate2_4del.Name
                Me._separate2_4new.Enabled = Not isChecked

            Case Me._separate2_5del.Name
                Me._separate2_5new.Enabled = Not isChecked

            Case Me._separate2_6del.Name
                Me._separate2_6new.Enabled = Not isChecked

            Case Me._separate5_1del.Name
                Me._separate5_1new.Enabled = Not isChecked

            Case Me._separate5_2del.Name
                Me._separate5_2new.Enabled = Not isChecked

            Case Me._separate6_1del.Name
                Me._separate6_1new.Enabled = Not isChecked

            Case Me._separate6_2del.Name
                Me._separate6_2new.Enabled = Not isChecked

            Case Me._separate7_1del.Name
                Me._separate7_1new.Enabled = Not isChecked

            Case Me._separate7_2del.Name
                Me._separate7_2new.Enabled = Not isChecked

            Case _separate8_4del.Name
                _separate8_4new.Enabled = Not isChecked
            Case _separate9_1del.Name
                _separate9_1new.Enabled = Not isChecked
            Case _separate10_1del.Name
                _separate10_1new.Enabled = Not isChecked
            Case _dwelling1_2del.Name
                _dwelling1_2new.Enabled = Not isChecked
            Case _dwelling1_4del.Name
                _dwelling1_4new.Enabled = Not isChecked
            Case _dwelling1_5del.Name
                _dwelling1_5new.Enabled = Not isChecked
            Case _dwelling2_1del.Name
                _dwelling2_1new.Enabled = Not isChecked
            Case _dwelling2_2del.Name
                _dwelling2_2new.Enabled = Not isChecked
            Case _dwelling2_3del.Name
                _dwelling2_3new.Enabled = Not isChecked
            Case _dwelling2_4del.Name
                _dwelling2_4new.Enabled = Not isChecked
            Case _dwelling2_5del.Name
                _dwelling2_5new.Enabled = Not isChecked
            Case _dwelling2_6del.Name
                _dwelling2_6new.Enabled = Not isChecked
            Case _dwelling2_7del.Name
                _dwelling2_7new.Enabled = Not isChecked
            Case _dwelling5_1del.Name
                _dwelling5_1new.Enabled = Not isChecked
            Case _dwelling5_2del.Name
                _dwelling5_2new.Enabled = Not isChecked
            Case _dwelling6_1del.Name
                _dwelling6_1new.Enabled = Not isChecked
            Case _dwelling6_2del.Name
                _dwelling6_2new.Enabled = Not isChecked
            Case _dwelling7_1del.Name
                _dwelling7_1new.Enabled = Not isChecked
            Case _dwelling7_2del.Name
                _dwelling7_2new.Enabled = Not isChecked
            Case _dwelling8_1del.Name
                _dwelling8_1new.Enabled = Not isChecked
            Case _dwelling8_2del.Name
                _dwelling8_2new.Enabled = Not isChecked
            Case _dwelling8_3del.Name
                _dwelling8_3new.Enabled = Not isChecked
            Case _dwelling8_4del.Name
                _dwelling8_4new.Enabled = Not isChecked
            Case _dwelling9_1del.Name
                _dwelling9_1new.Enabled = Not isChecked
            Case _dwelling9_2del.Name
                _dwelling9_2new.Enabled = Not isChecked
            Case _dwelling10_1del.Name
                _dwelling10_1new.Enabled = Not isChecked

        End Select

    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking of any "new" box. It removes "new" from the sender's
    ''' name and looks up the base control with that stem, for example "_dwelling2_5new" becomes
    ''' "_dwelling2_5".
    ''' </summary>
    Private Sub Add_CheckedChanged(sender As Object, e As EventArgs) _
    Handles _separate1_1new.CheckedChanged, _separate1_2new.CheckedChanged, _separate1_3new.CheckedChanged, _separate1_4new.CheckedChanged, _separate1_5new.CheckedChanged, _separate1_6new.CheckedChanged, _separate1_7new.CheckedChanged, _separate2_1new.CheckedChanged, _separate2_4new.CheckedChanged, _separate2_5new.CheckedChanged, _separate2_6new.CheckedChanged, _separate3_1new.CheckedChanged, _
        _separate4_1new.CheckedChanged, _separate5_1new.CheckedChanged, _separate5_2new.CheckedChanged, _separate6_1new.CheckedChanged, _separate6_2new.CheckedChanged, _separate7_1new.CheckedChanged, _separate7_2new.CheckedChanged, _separate8_4new.CheckedChanged, _separate9_1new.CheckedChanged, _separate10_1new.CheckedChanged, _dwelling1_1new.CheckedChanged, _dwelling1_2new.CheckedChanged, _dwelling1_3new.CheckedChanged, _dwelling1_4new.CheckedChanged, _dwelling1_5new.CheckedChanged, _dwelling1_6new.CheckedChanged, _dwelling1_7new.CheckedChanged, _dwelling2_1new.CheckedChanged, _dwelling2_2new.CheckedChanged, _dwelling2_3new.CheckedChanged, _
        _dwelling2_4new.CheckedChanged, _dwelling2_5new.CheckedChanged, _dwelling2_6new.CheckedChanged, _dwelling2_7new.CheckedChanged, _dwelling3_1new.CheckedChanged, _dwelling4_1new.CheckedChanged, _dwelling4_2new.CheckedChanged, _dwelling4_3new.CheckedChanged, _dwelling5_1new.CheckedChanged, _dwelling5_2new.CheckedChanged, _dwelling6_1new.CheckedChanged, _dwelling6_2new.CheckedChanged, _dwelling7_1new.CheckedChanged, _dwelling7_2new.CheckedChanged, _dwelling8_1new.CheckedChanged, _
        _dwelling8_2new.CheckedChanged, _dwelling8_3new.CheckedChanged, _dwelling8_4new.CheckedChanged, _dwelling9_1new.CheckedChanged, _dwelling9_2new.CheckedChanged, _dwelling10_1new.CheckedChanged

        Dim chk As CheckBox = CType(sender, CheckBox)
        ' String.Replace removes every "new" in the name, not only the suffix, so the lookup
        ' relies on the stem not containing "new" itself.
        Dim ctlName = chk.Name.Replace("new", "")
        Dim ctl As Control = Nothing


        ' The search is limited to the container that matches the construction method. For any
        ' other method, ctl stays Nothing and the handler does nothing.
        If Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
            ctl = Me.GetControlByName(Me._separateContainer, ctlName)

        ElseIf Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
            ctl = Me.GetControlByName(Me._dwellingContainer, ctlName)

        End If

        ' When the base check box exists and is unchecked, _designHasChange is set to True.
        ' GetControlByName returns Nothing for zero or several matches, so an ambiguous name is
        ' skipped.
        If IsNothing(ctl) = False AndAlso _
           TypeOf ctl Is CheckBox AndAlso _
            Not CType(ctl, CheckBox).Checked Then


            Me._designHasChange.Checked = True
        End If
    End Sub

    Private Sub _offerYes_CheckedChanged(sender As Object, e As EventArgs) Handles _offerYes.CheckedChanged

        ' sender is typed Object, so .Checked here is resolved late-bound at run time.
        If sender.Checked Then
            Me._offerYesPanel.Enabled = True
            ' Enabling the panel also selects _byDocument, so the panel never becomes active with
            ' none of its options chosen.
            Me._byDocument.Checked = True
        Else
            Me._offerYesPanel.Enabled = False

            ' Clearing covers only RadioButtons placed directly in _offerYesPanel; ones inside
            ' nested containers are not reached by this loop.
            For Each ctl As Control In Me._offerYesPanel.Controls
                If TypeOf ctl Is RadioButton Then
                    CType(ctl, RadioButton).Checked = False
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as _offerYes_CheckedChanged, applied to the construction-side panel, with
    ''' _byDocumentConstruction as the default choice.
    ''' </summary>
    Private Sub _offerYesConstruction_CheckedChanged(sender As Object, e As EventArgs) Handles _offerYesConstruction.CheckedChanged
        If sender.Checked Then
            Me._offerYesConstructionPanel.Enabled = True
            Me._byDocumentConstruction.Checked = True
        Else
            Me._offerYesConstructionPanel.Enabled = False

            For Each ctl As Control In Me._offerYesConstructionPanel.Controls
                If TypeOf ctl Is RadioButton Then
                    CType(ctl, RadioButton).Checked = False
                End If
            Next
        End If
    End Sub

#End Region

End Class
End Namespace

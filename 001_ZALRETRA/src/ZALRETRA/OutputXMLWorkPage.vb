' Lets the user write the application XML file for the active document in one of three operation
' modes, read each time from _root.MainWindow.OperationMode. RefreshPage runs validation to enable
' or disable the output button, builds a default file name from the receipt number and alteration
' count, shows whether XML was already created, and checks the application date. The output button
' handler confirms with the user, asks before overwriting, calls OutputXmlDocument.OutputXmlFile,
' and on success sets the created flag for the current mode and refreshes the status label.
' StorePage copies the path text box back into the document properties.
Imports System.IO

Namespace ZALRETRA
Public Class OutputXMLWorkPage

#Region "New"
    ''' <summary>
    ''' Runs only designer initialization and passes neither root nor page key to the base class.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' The base constructor receives root and page key before InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
#End Region

    Public Overrides Sub RefreshPage()
        MyBase.RefreshPage()

        ' chkValues also writes any validation error text into lblMessage3, so one call updates
        ' both the button state and the error label.
        If chkValues() = False Then
            _outputXMLButton.Enabled = False '登録ボタンは使用不可
        Else
            _outputXMLButton.Enabled = True '登録ボタンは使用可
        End If

        Dim whoseReceiptNumberString As String = ""
        Dim receiptNumberString As String = ""

        ' The two evaluation modes share the design receipt number, while long-term mode uses its
        ' own; any other mode leaves the string empty.
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価, MainWindow.OperationModeKeys.建設評価
                receiptNumberString = _root.ActiveDocument.Properties.DesignReceiptNumber
            Case MainWindow.OperationModeKeys.長期優良
                receiptNumberString = _root.ActiveDocument.Properties.LongTermReceiptNumber
        End Select

        ' A blank or whitespace-only receipt number is replaced by the subject name, so the file
        ' name is never just the prefix and a suffix.
        If receiptNumberString.Trim.Length = 0 Then
            receiptNumberString = _document.Properties.SubjectName
        End If

        ' The name is "EA", then the number, then a mode suffix: a plain code for a new
        ' application, or a code plus "_" and the alteration count for a modified one.
        whoseReceiptNumberString &= "EA"
        whoseReceiptNumberString &= receiptNumberString

        '申請モード判定
        'String編集_種類 ("EA" & "番号" & "種類CODE")
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                ' Example: design mode, receipt "123", modified with a design count of 2, gives
                ' "EA123HS_2"; unmodified it gives "EA123SK".
                If _document.Properties.IsModifiedDesign = False Then
                    '-変更なし（新規） Case 1
                    whoseReceiptNumberString &= "SK"
                Else
                    '-変更あり Case 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12
                    Dim shinseiNum As Integer = _document.Alteration.GetIntValue(DocumentObjects.DocumentAlterationKeys.設計_回数)
                    whoseReceiptNumberString &= "HS_" & shinseiNum.ToString
                End If
            Case MainWindow.OperationModeKeys.建設評価
                If _document.Properties.IsModifiedConstruction = False Then
                    '-変更なし（新規） Case 1
                    whoseReceiptNumberString &= "KN"
                Else
                    '-変更あり Case 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12
                    Dim shinseiNum As Integer = _document.Alteration.GetIntValue(DocumentObjects.DocumentAlterationKeys.建設_回数)
                    whoseReceiptNumberString &= "HK_" & shinseiNum.ToString
                End If
            Case MainWindow.OperationModeKeys.長期優良
                If _document.Properties.IsModifiedLontTerm = False Then
                    '-変更なし（新規） Case 1
                    whoseReceiptNumberString &= "LQ"
                Else
                    '-変更あり Case 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12
                    Dim shinseiNum As Integer = _document.Alteration.GetIntValue(DocumentObjects.DocumentAlterationKeys.長期_回数)
                    whoseReceiptNumberString &= "HL_" & shinseiNum.ToString
                End If
        End Select

        ' A document that has no file path yet uses the default save path, but only for its
        ' directory.
        Dim defaultFilePath As String = _root.ActiveDocument.FilePath
        If defaultFilePath.Length = 0 Then
            defaultFilePath = _root.ActiveDocument.GetDefaultSaveFilePath
        End If

        ' The file part of the stored path is discarded and replaced by the built name plus
        ' ".xml", so each refresh overwrites whatever the user typed or picked.
        _fileNameTextBox.Text = Path.Combine(Path.GetDirectoryName(defaultFilePath), whoseReceiptNumberString & ".xml")

        ' The status label is refreshed first; the date check then clears lblMessage and sets it
        ' again only if there is a problem.
        RefreshOutputXMLStatus()

        chkShinseiInputChk()

    End Sub


   

    Public Overrides Sub StorePage()
        MyBase.StorePage()
        ' The whole text box value, directory and file name together, is stored.
        _root.ActiveDocument.Properties.XMLFileOutputFolder = _fileNameTextBox.Text
    End Sub

    Protected Sub chkShinseiInputChk()

        ' Clearing first stops a warning from an earlier refresh from staying on screen;
        ' construction mode never sets a message, so it always ends up empty.
        lblMessage.Text = ""

        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                Dim applyDate As String = _root.ActiveDocument.Properties.ApplyDateDesign
                Dim dateChk As DateTime
                ' An empty or unparseable date string falls through to the "not filled in" message
                ' at the Else branch.
                If DateTime.TryParse(applyDate, dateChk) Then
                    ' A parsed date earlier than this lower bound is treated the same as a missing
                    ' date.
                    If DateTime.Parse(applyDate) < CDate("2000/01/01") Then
                        lblMessage.Text = "※申請書の申請日が未記入となっています。"
                        lblMessage.ForeColor = Drawing.Color.Red
                    Else
                        ' The application style decides which range the date must fall in: the old
                        ' style must be on or before its cutoff, the first new style on or after
                        ' its cutoff, and any other style on or after a later cutoff.
                        Select Case _document.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.旧基準
                                If DateTime.Parse(applyDate) <= CDate("2022/02/19") Then
                                Else
                                    lblMessage.Text = "※申請書の申請日をご確認ください。"
                                    lblMessage.ForeColor = Drawing.Color.Red
                                End If
                            Case DocumentObjects.ApplicationDtStyle.新基準1
                                If DateTime.Parse(applyDate) >= CDate("2022/02/20") Then
                                Else
                                    lblMessage.Text = "※申請書の申請日をご確認ください。"
                                    lblMessage.ForeColor = Drawing.Color.Red
                                End If
                            Case Else
                                If DateTime.Parse(applyDate) >= CDate("2022/04/01") Then
                                Else
                                    lblMessage.Text = "※申請書の申請日をご確認ください。"
                                    lblMessage.ForeColor = Drawing.Color.Red
                                End If
                        End Select
                    End If

                Else
                    lblMessage.Text = "※申請書の申請日が未記入となっています。"
                    lblMessage.ForeColor = Drawing.Color.Red
                End If
            Case MainWindow.OperationModeKeys.長期優良
                ' In long-term mode the date is checked only when the application is not combined
                ' with an evaluation; for the old style the method returns with the message
                ' already cleared.
                If _root.ActiveDocument.Properties.IsAndLongTerm = False Then
                    Select Case _document.Properties.ApplicationDtStyle
                        Case DocumentObjects.ApplicationDtStyle.旧基準
                            Exit Sub
                        Case Else
                            Dim applyDate As String = _root.ActiveDocument.Properties.ApplyDateLongTerm
                            Dim dateChk As DateTime
                            If DateTime.TryParse(applyDate, dateChk) Then
                                If DateTime.Parse(applyDate) < CDate("2000/01/01") Then
                                    lblMessage.Text = "※申請書の申請日が未記入となっています。"
                                    lblMessage.ForeColor = Drawing.Color.Red
                                Else
                                    Select Case _document.Properties.ApplicationDtStyle
                                        Case DocumentObjects.ApplicationDtStyle.旧基準
                                            If DateTime.Parse(applyDate) > CDate("2022/02/19") Then
                                                lblMessage.Text = "※申請書の申請日をご確認ください。"

                                            End If
                                            lblMessage.ForeColor = Drawing.Color.Red
                                        Case Else
                                            If DateTime.Parse(applyDate) < CDate("2022/02/20") Then
                                                lblMessage.Text = "※申請書の申請日をご確認ください。"
                                            End If
                                            lblMessage.ForeColor = Drawing.Color.Red
                                    End Select
                                End If
                            Else
                                lblMessage.Text = "※申請書の申請日が未記入となっています。"
                                lblMessage.ForeColor = Drawing.Color.Red
                            End If
                    End Select
                End If

        End Select

    End Sub

    Protected Sub chkIttaiChk()
        ' The text is set only when the application is combined; otherwise lblMessage2 keeps its
        ' previous value.
        If _root.ActiveDocument.Properties.IsAndLongTerm Then
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    lblMessage2.Text = "評価・長期一体申請場合は、長期の申請書を作成する必要はございません。設計評価の申請のみ出力してください。"
                Case Else
                    lblMessage2.Text = ""
            End Select
        End If
    End Sub

    Protected Sub RefreshOutputXMLStatus()
        Dim createdFlag As Boolean = False
        ' Each mode has its own created flag; any other mode leaves the flag False and shows "not
        ' yet created".
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                createdFlag = _document.Properties.IsDesignCreatedXML
            Case MainWindow.OperationModeKeys.建設評価
                createdFlag = _document.Properties.IsConstructionCreatedXML
            Case MainWindow.OperationModeKeys.長期優良
                createdFlag = _document.Properties.IsLongTermCreatedXML
        End Select

        Me._outputXMLStatusLabel.Text = If(createdFlag, "作成済み", "未作成")

    End Sub

    Private Sub _startModifyButton_Click( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles _outputXMLButton.Click

        ' The mode is captured before the dialogs, so the flag set afterwards belongs to the mode
        ' that was active at click time.
        Dim operationModeFlag As MainWindow.OperationModeKeys = _root.MainWindow.OperationMode

        Dim ExportFolderPath As String = _fileNameTextBox.Text
        If MessageBox.Show("申請ファイルを作成します。" & vbCrLf & _
            "よろしいですか?", _
            Application.ProductName, _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then


            ' OrElse short-circuits, so the overwrite prompt appears only when the file already
            ' exists, and its default button is No.
            If Not File.Exists(ExportFolderPath) OrElse _
              MessageBox.Show(ExportFolderPath & vbCrLf & vbCrLf & _
                "は既に存在しています。" & vbCrLf & _
                "上書きしますか?", _
                Application.ProductName, _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Warning, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                ' OutputXmlFile returns a Boolean; the created flag and status change only when it
                ' returns True, so a failed write leaves them untouched.
                Dim _xmlOutput As New DocumentObjects.OutputXmlDocument(_root)
                If _xmlOutput.OutputXmlFile(ExportFolderPath) Then


                    '出力可能になっていたら、xml作成済フラグをtrue
                    Select Case operationModeFlag
                        Case MainWindow.OperationModeKeys.設計評価
                            _root.ActiveDocument.Properties.IsDesignCreatedXML = True
                        Case MainWindow.OperationModeKeys.建設評価
                            _root.ActiveDocument.Properties.IsConstructionCreatedXML = True
                        Case MainWindow.OperationModeKeys.長期優良
                            _root.ActiveDocument.Properties.IsLongTermCreatedXML = True
                    End Select


                    RefreshOutputXMLStatus()

                    ' The directory is wrapped in quotes so a path containing spaces reaches
                    ' xdg-open as a single argument.
                    If _openOutputFolderCheckBox.Checked Then
                        Process.Start("xdg-open", """" & IO.Path.GetDirectoryName(ExportFolderPath) & """") ' Mono の Process.Start(フォルダ) は開けないため xdg-open で開く
                    End If


                End If
            End If
        End If

    End Sub

    Private Sub _exportFolderPathRefButton_Click( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles _browsButton.Click
        Dim dialog As New SaveFileDialog
        dialog.Filter = "*.xml|*.xml"
        dialog.FilterIndex = 0
        ' Seeding FileName with the current text makes the dialog start at the current path;
        ' cancelling keeps the text unchanged.
        dialog.FileName = _fileNameTextBox.Text

        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            _fileNameTextBox.Text = dialog.FileName
        End If

        ' The dialog is disposed whether or not the user confirmed.
        dialog.Dispose()
    End Sub

    Private Function chkValues() As Boolean

        Dim _DataValue As New clsValueCheck
        Dim _base_errMsg As String = String.Empty

        ' Both branches return the same ret; the error text only decides what lblMessage3 shows,
        ' and empty text clears the label.
        Dim ret As Boolean = _DataValue.ChkDataValues(_root, _base_errMsg)
        If _base_errMsg.Length > 0 Then
            Me.lblMessage3.Text = _base_errMsg
            Return ret
        Else
            Me.lblMessage3.Text = String.Empty
        End If
        Return ret
    End Function

End Class
End Namespace

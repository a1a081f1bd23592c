' A work page where the user picks the performance display items to be evaluated and answers
' whether information on ground liquefaction is offered. On construction, LoadData calls
' RedrawScreen, which lays the page out from three document settings: the main window's operation
' mode, the construction method and the application style. Detached houses (戸建て住宅) use the
' _separate* checkboxes and the standalone panel, and every other method uses the _dwelling*
' checkboxes and the dwelling panel. CanLeave then checks that item 5 and the liquefaction answer
' were filled in before the page may be left.
Namespace ZALRETRA
    Partial Public Class SelectionDisplayItemWorkPage
        Inherits WorkPageFormBase

        ''' <summary>
        ''' Only builds the controls; no design settings are applied and no layout is computed from
        ''' document data.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
            ' The base constructor runs first and InitializeComponent second, so the controls
            ' exist before InitializeControlDesignSettings and LoadData read or resize them.
            MyBase.New(root, workpageKeyValue)
            InitializeComponent()
            InitializeControlDesignSettings(Me)
            LoadData()
        End Sub

        ''' <summary>
        ''' Returns False and shows one message when a required choice is missing, otherwise True;
        ''' which checkbox pair is tested follows the same construction-method split as
        ''' RedrawScreen.
        ''' </summary>
        Public Overrides Function CanLeave() As Boolean
            Dim bln As Boolean = True

            ' Item 5 needs 5-1, 5-2 or both; when RedrawScreen has forced both checked through
            ' spCngSel, this test cannot fail.
            If (Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                If (Me._separate5_1.Checked = False) And (Me._separate5_2.Checked = False) Then
                    Me._separate5_1.Focus()
                    MessageBox.Show("性能表示項目「5 温熱環境・エネルギー消費量に関すること」では、「5-1」又は「5-2」、もしくは「5-1」と「5-2」両方の選択が必要となります。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bln = False
                End If
            Else
                If (Me._dwelling5_1.Checked = False) And (Me._dwelling5_2.Checked = False) Then
                    Me._dwelling5_1.Focus()
                    MessageBox.Show("性能表示項目「5 温熱環境・エネルギー消費量に関すること」では、「5-1」又は「5-2」、もしくは「5-1」と「5-2」両方の選択が必要となります。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bln = False
                End If
            End If

            '情報提供情報のチェック
            If bln = True AndAlso Me._offerYes.Checked = False AndAlso Me._offerNo.Checked = False Then
                MessageBox.Show("地盤の液状化に関する情報提供の有無は必ず選択してください。", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bln = False
            End If
            Return bln
        End Function

        ''' <summary>
        ''' データをロードする
        ''' </summary>
        Protected Sub LoadData()
            ' All loading is the redraw; no values are copied from the document into the
            ' checkboxes here.
            Me.RedrawScreen()
        End Sub

        Private Sub RedrawScreen()
            ' The operation-mode switch sets titles and the liquefaction section; the
            ' construction-method switch further down sets the item panels, so the two are
            ' independent.
            Select Case Me._root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    _standAloneTitle.Text = "設計住宅性能評価を希望する性能表示項目"
                    _dwellingTitle.Text = "設計住宅性能評価を希望する性能表示項目"
                    _copyDesignToConst.Visible = False
                    '設計で図面上で変更がなければ、ラジオボタンをNO 固定とする。
                    If (Me._document.Properties.IsModifiedDesign = False) Then
                        Me._offerYesPanel.Visible = False
                        ' With the offer-yes panel hidden, the group box shrinks from 83 to 43,
                        ' which leaves only the top row of choices visible.
                        Me._liquefactionGroupBox.Height = 43
                    End If

                Case MainWindow.OperationModeKeys.建設評価
                    _standAloneTitle.Text = "建設住宅性能評価を希望する性能表示項目"
                    _dwellingTitle.Text = "建設住宅性能評価を希望する性能表示項目"
                    _copyDesignToConst.Visible = True
                    Me._offerYesPanel.Visible = True
                    Me._liquefactionGroupBox.Height = 83
                    ' Each redraw in construction mode resets the sub-choice: if yes is checked,
                    ' _byDocument becomes checked again even if another option had been picked,
                    ' and if not, every radio button inside the panel is cleared.
                    If Me._offerYes.Checked = True Then
                        Me._offerYesPanel.Enabled = True
                        '初期値は、「評価書と同じ」にする
                        Me._byDocument.Checked = True
                    Else
                        Me._offerYesPanel.Enabled = False
                        Dim ctrl As Control
                        For Each ctrl In Me._offerYesPanel.Controls
                            If TypeOf ctrl Is RadioButton Then
                                DirectCast(ctrl, RadioButton).Checked = False
                            End If
                        Next
                    End If
            End Select
            ' bstart is True for any application style outside the three listed ones; it then
            ' locks items 5-1 and 5-2 as checked and hides Label40 and Label13.
            Dim bstart As Boolean = False
            Select Case Me._document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.住宅事業者＿建設工事中, DocumentObjects.ApplicationDtStyle.住宅所有者＿変更設計, DocumentObjects.ApplicationDtStyle.住宅事業者＿変更設計
                    Me.Label40.Visible = True
                    Me.Label13.Visible = True
                Case Else
                    Me.Label40.Visible = False
                    Me.Label13.Visible = False
                    bstart = True
            End Select
            If Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                spCngSel(bstart, Me.Label76, Me._separate5_1)
                spCngSel(bstart, Me.Label77, Me._separate5_2)

                ' The active method's panel is moved into _evaluationPanel at its origin and the
                ' other panel goes back to its own page, so only one set of items sits in the
                ' evaluation area.
                Me._dwellingPanel.Parent = Me._dwellingPage
                Me._standAlonePanel.Parent = Me._evaluationPanel
                Me._standAlonePanel.Location = New System.Drawing.Point(0, 0)

                Select Case _root.MainWindow.OperationMode
                    Case MainWindow.OperationModeKeys.設計評価
                        ' The title height of 44 in design mode against 66 in construction mode is
                        ' the 22-pixel row for item 6-3, which is hidden in design mode; the mount
                        ' heights 534 and 556 differ by the same 22.
                        Me._titleK6.Size = New System.Drawing.Size(Me._titleK6.Size.Width, 44)
                        Me._titleK6_3.Visible = False
                        Me._boxK6_3.Visible = False
                        Me._separate6_3.Visible = False
                        Me._standAloneMount.Size = New System.Drawing.Size(Me._standAloneMount.Size.Width, 534)
                        Me._materialGroupBox.Visible = False
                    Case MainWindow.OperationModeKeys.建設評価
                        Me._titleK6.Size = New System.Drawing.Size(Me._titleK6.Size.Width, 66)
                        Me._titleK6_3.Visible = True
                        Me._boxK6_3.Visible = True
                        Me._separate6_3.Visible = True
                        Me._standAloneMount.Size = New System.Drawing.Size(Me._standAloneMount.Size.Width, 556)
                        ' The material group box follows the 6-3 checkbox, so it is only visible
                        ' in construction mode with 6-3 checked.
                        Me._materialGroupBox.Visible = Me._separate6_3.Checked
                End Select
                ' The item 7 onward panel is placed directly under the item 6 title, so it moves
                ' down 22 pixels when the 6-3 row appears.
                Me._panelK7to.Location = New System.Drawing.Point(Me._panelK7to.Location.X, Me._titleK6.Location.Y + Me._titleK6.Size.Height)
                ' Panel height is mount height plus 21 and the evaluation panel adds 2 more; for
                ' example, construction mode gives 556, then 577, then 579.
                Me._standAlonePanel.Size = New System.Drawing.Size(Me._standAlonePanel.Size.Width, Me._standAloneMount.Size.Height + 21)
                Me._evaluationPanel.Height = Me._standAlonePanel.Height + 2
            Else
                spCngSel(bstart, Me.Label168, Me._dwelling5_1)
                spCngSel(bstart, Me.Label167, Me._dwelling5_2)
                Me._standAlonePanel.Parent = Me._standAlonePage
                Me._dwellingPanel.Parent = Me._evaluationPanel
                Me._dwellingPanel.Location = New System.Drawing.Point(0, 0)

                Select Case _root.MainWindow.OperationMode
                    Case MainWindow.OperationModeKeys.設計評価
                        Me._titleH6.Size = New System.Drawing.Size(Me._titleH6.Size.Width, 44)
                        Me._titleH6_3.Visible = False
                        Me._boxH6_3.Visible = False
                        Me._dwelling6_3.Visible = False
                        ' BringToFront keeps the 6-3 checkbox above the controls it overlaps in
                        ' z-order.
                        Me._dwelling6_3.BringToFront()
                        Me._dwellingMount.Size = New System.Drawing.Size(Me._dwellingMount.Size.Width, 736)
                        Me._materialGroupBox.Visible = False
                    Case MainWindow.OperationModeKeys.建設評価
                        Me._titleH6.Size = New System.Drawing.Size(Me._titleH6.Size.Width, 66)
                        Me._titleH6_3.Visible = True
                        Me._boxH6_3.Visible = True
                        Me._dwelling6_3.Visible = True
                        Me._dwelling6_3.BringToFront()
                        Me._dwellingMount.Size = New System.Drawing.Size(Me._dwellingMount.Size.Width, 758)
                        Me._materialGroupBox.Visible = Me._dwelling6_3.Checked
                End Select

                Me._panelH7to.Location = New System.Drawing.Point(Me._panelH7to.Location.X, Me._titleH6.Location.Y + Me._titleH6.Size.Height)
                ' Same sizing as the detached branch: in construction mode 758 becomes 779 for the
                ' panel and 781 for the evaluation panel.
                Me._dwellingPanel.Size = New System.Drawing.Size(Me._dwellingPanel.Size.Width, Me._dwellingMount.Size.Height + 21)
                Me._evaluationPanel.Height = Me._dwellingPanel.Height + 2
            End If

            ' _otherPanel always starts right under the evaluation panel, whose height was just
            ' set above, so this must run after the branch; it takes 183 when the material box is
            ' shown and 90 otherwise.
            Me._otherPanel.Location = New System.Drawing.Point(Me._otherPanel.Location.X, Me._evaluationPanel.Location.Y + Me._evaluationPanel.Size.Height)
            If _materialGroupBox.Visible = True Then
                Me._otherPanel.Height = 183
            Else
                Me._otherPanel.Height = 90
            End If
        End Sub
        ''' <summary>
        ''' When bBol is True the checkbox is checked and AutoCheck is turned off so clicks no
        ''' longer toggle it, and the label is highlighted; when False the label takes Label40's
        ''' background and clicks work again, but the checked state is left as it was.
        ''' </summary>
        Private Sub spCngSel(ByVal bBol As Boolean, ByRef prmLabel As Label, ByRef prmChk As CheckBox)
            If bBol = True Then
                prmLabel.BackColor = Color.LightCyan
                prmChk.Checked = True
                prmChk.CheckState = CheckState.Checked
                prmChk.AutoCheck = False
            Else
                prmLabel.BackColor = Me.Label40.BackColor
                prmChk.AutoCheck = True
            End If
        End Sub
        ''' <summary>
        ''' For detached houses in design mode with a modified design, each item checkbox is enabled
        ''' only if the document's Alteration value for the matching design key is True; with an
        ''' unmodified design it returns before touching any control.
        ''' </summary>
        Private Sub LockControlForModifi()
            If (Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                Select Case _root.MainWindow.OperationMode
                    Case MainWindow.OperationModeKeys.設計評価
                        If (Me._document.Properties.IsModifiedDesign = False) Then
                            Return
                        End If

                        Me._separate1_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_1)
                        Me._separate1_2.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_2)
                        Me._separate1_3.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_3)
                        Me._separate1_4.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_4)
                        Me._separate1_5.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_5)
                        Me._separate1_6.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_6)
                        Me._separate1_7.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_7)

                        Me._separate2_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_1)
                        Me._separate2_4.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_4)
                        Me._separate2_5.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_5)
                        Me._separate2_6.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_6)

                        Me._separate3_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項3_1)

                        Me._separate4_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_1)

                        Me._separate5_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_1)
                        Me._separate5_2.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_2)

                        Me._separate6_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_1)
                        Me._separate6_2.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_2)

                        Me._separate7_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_1)
                        Me._separate7_2.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_2)

                        Me._separate8_4.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_4)

                        Me._separate9_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項9_1)
                        Me._separate10_1.Enabled = Me._document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項10_1)


                    Case MainWindow.OperationModeKeys.建設評価
                        ' This branch makes no change to any control.
                        If (Me._document.Properties.IsModifiedConstruction = False) Then
                        End If
                End Select
            End If
        End Sub
    End Class
End Namespace

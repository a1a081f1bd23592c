' Writes the user's choice of performance display items from this page back into the document, and
' handles the page's buttons and check boxes. StorePage picks one of two sets of check boxes
' (separate or dwelling) according to the document's construction method. It writes "1" or an
' empty string for each item into the design or construction indication store, depending on the
' main window's operation mode. In construction mode, item 6_3 also decides whether the five
' measured-substance flags in the overview are stored or cleared. The CheckedChanged handlers stop
' some boxes from being unchecked and, in design mode, blank ranges of measurement values when an
' item is deselected. The check-all and uncheck-all buttons trigger those same handlers because
' they set Checked on many boxes at once.
Namespace ZALRETRA
Partial Public Class SelectionDisplayItemWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' 選択された性能表示項目の格納
    ''' </summary>
    Public Overrides Sub StorePage()

        ' The base class's StorePage runs first, before any indication value is written here.
        MyBase.StorePage()

        ' Becomes "1" only in construction mode when item 6_3 is checked in the active layout. It
        ' stays empty in design mode and when the construction method matches neither branch, so
        ' in that case the substance flags below take the clearing path.
        Dim ventCheck As String = ""

        ' Only design and construction evaluation modes store anything here; any other operation
        ' mode leaves the indication stores as they were after the base call.
        Select Case _root.MainWindow.OperationMode
            ' In design mode neither layout writes item 6_3; that key is stored only in
            ' construction mode.
            Case MainWindow.OperationModeKeys.設計評価

                ' Each item is written as "1" when its box is checked and as an empty string
                ' otherwise, so an unchecked box overwrites an earlier selection instead of
                ' keeping it. The separate layout writes fewer keys than the dwelling layout (no
                ' 2_2, 2_3, 2_7, 4_2 to 4_4, 8_1 to 8_3 or 9_2), and keys it does not write keep
                ' their previous value. If the construction method matches neither branch, no item
                ' is written.
                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    '戸建て住宅
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1, IIf(_separate1_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, IIf(_separate1_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3, IIf(_separate1_3.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, IIf(_separate1_4.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, IIf(_separate1_5.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6, IIf(_separate1_6.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7, IIf(_separate1_7.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, IIf(_separate2_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, IIf(_separate2_4.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, IIf(_separate2_5.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, IIf(_separate2_6.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1, IIf(_separate3_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1, IIf(_separate4_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, IIf(_separate5_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, IIf(_separate5_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, IIf(_separate6_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, IIf(_separate6_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, IIf(_separate7_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, IIf(_separate7_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, IIf(_separate8_4.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, IIf(_separate9_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, IIf(_separate10_1.Checked, "1", ""))

                ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    '併用住宅
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1, IIf(_dwelling1_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, IIf(_dwelling1_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3, IIf(_dwelling1_3.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, IIf(_dwelling1_4.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, IIf(_dwelling1_5.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6, IIf(_dwelling1_6.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7, IIf(_dwelling1_7.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, IIf(_dwelling2_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2, IIf(_dwelling2_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3, IIf(_dwelling2_3.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, IIf(_dwelling2_4.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, IIf(_dwelling2_5.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, IIf(_dwelling2_6.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7, IIf(_dwelling2_7.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1, IIf(_dwelling3_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1, IIf(_dwelling4_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_2, IIf(_dwelling4_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_3, IIf(_dwelling4_3.Checked, "1", ""))
                    ' Item 4_4 is stored as "1" without reading any check box, so in the dwelling
                    ' layout it is selected on every save.
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_4, "1")
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, IIf(_dwelling5_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, IIf(_dwelling5_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, IIf(_dwelling6_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, IIf(_dwelling6_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, IIf(_dwelling7_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, IIf(_dwelling7_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1, IIf(_dwelling8_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2, IIf(_dwelling8_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3, IIf(_dwelling8_3.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, IIf(_dwelling8_4.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, IIf(_dwelling9_1.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2, IIf(_dwelling9_2.Checked, "1", ""))
                    _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, IIf(_dwelling10_1.Checked, "1", ""))

                End If

                ' The liquefaction offer yes/no flags sit outside the construction-method branch,
                ' so they are written on every design-mode save, even when neither layout applied.
                _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する, IIf(_offerYes.Checked, "1", ""))
                _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない, IIf(_offerNo.Checked, "1", ""))

            ' Mirrors the design branch but writes to IndicationConstruction, and in both layouts
            ' it also stores item 6_3.
            Case MainWindow.OperationModeKeys.建設評価

                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    '戸建て住宅
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1, IIf(_separate1_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, IIf(_separate1_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3, IIf(_separate1_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, IIf(_separate1_4.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, IIf(_separate1_5.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6, IIf(_separate1_6.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7, IIf(_separate1_7.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, IIf(_separate2_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, IIf(_separate2_4.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, IIf(_separate2_5.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, IIf(_separate2_6.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1, IIf(_separate3_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1, IIf(_separate4_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, IIf(_separate5_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, IIf(_separate5_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, IIf(_separate6_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, IIf(_separate6_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_3, IIf(_separate6_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, IIf(_separate7_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, IIf(_separate7_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, IIf(_separate8_4.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, IIf(_separate9_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, IIf(_separate10_1.Checked, "1", ""))
                    ' Remembers the 6_3 selection so the substance block after the branch can
                    ' choose between storing and clearing.
                    If _separate6_3.Checked = True Then
                        ventCheck = "1"
                    End If
                ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    '併用住宅
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1, IIf(_dwelling1_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, IIf(_dwelling1_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3, IIf(_dwelling1_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, IIf(_dwelling1_4.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, IIf(_dwelling1_5.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6, IIf(_dwelling1_6.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7, IIf(_dwelling1_7.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, IIf(_dwelling2_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2, IIf(_dwelling2_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3, IIf(_dwelling2_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, IIf(_dwelling2_4.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, IIf(_dwelling2_5.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, IIf(_dwelling2_6.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7, IIf(_dwelling2_7.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1, IIf(_dwelling3_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1, IIf(_dwelling4_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_2, IIf(_dwelling4_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_3, IIf(_dwelling4_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_4, "1")
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, IIf(_dwelling5_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, IIf(_dwelling5_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, IIf(_dwelling6_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, IIf(_dwelling6_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_3, IIf(_dwelling6_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, IIf(_dwelling7_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, IIf(_dwelling7_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1, IIf(_dwelling8_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2, IIf(_dwelling8_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3, IIf(_dwelling8_3.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, IIf(_dwelling8_4.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, IIf(_dwelling9_1.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2, IIf(_dwelling9_2.Checked, "1", ""))
                    _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, IIf(_dwelling10_1.Checked, "1", ""))
                    ' Same 6_3 check for the dwelling layout; only one of the two branches can set
                    ' ventCheck on a given save.
                    If _dwelling6_3.Checked = True Then
                        ventCheck = "1"
                    End If
                End If

                ' Example: with 6_3 checked and only formaldehyde and toluene ticked, those two
                ' flags become "1" and the other three become empty. With 6_3 unchecked, all five
                ' are cleared whatever their boxes show.
                If ventCheck.Equals("1") Then
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_ホルムアルデヒド, IIf(_formaldehyde.Checked, "1", ""))
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_トルエン, IIf(_toluene.Checked, "1", ""))
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_キシレン, IIf(_xylene.Checked, "1", ""))
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_エチルベンゼン, IIf(_ethylBenzene.Checked, "1", ""))
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_スチレン, IIf(styrene.Checked, "1", ""))
                Else
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_ホルムアルデヒド, "")
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_トルエン, "")
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_キシレン, "")
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_エチルベンゼン, "")
                    _document.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_スチレン, "")
                End If

                ' Construction mode also stores the two ways of providing the information, which
                ' design mode does not. _offerYes_CheckedChanged preselects _byDocument when the
                ' offer is switched on.
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する, IIf(_offerYes.Checked, "1", ""))
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による, IIf(_byDocument.Checked, "1", ""))
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ, IIf(_sameAsDesign.Checked, "1", ""))
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない, IIf(_offerNo.Checked, "1", ""))

        End Select

    End Sub


    ''' <summary>
    ''' Asks for confirmation only when the construction indication store already holds entries; an
    ''' empty store is filled without asking. The work is TransferDefaultSelection on the design
    ''' store, followed by RefreshPage.
    ''' </summary>
    Private Sub _copyDesignToConst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _copyDesignToConst.Click

        Dim cancelOperation As Boolean = False

        '常に上書きするか?
        If _document.IndicationConstruction.DataDictionary.Count > 0 Then
            ' Button2 (No) is the default button, so pressing Enter cancels the copy.
            If MessageBox.Show("設計の選択項目を建設へコピーします。宜しいですか？",
                            Application.ProductName,
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.Information,
                            MessageBoxDefaultButton.Button2) = DialogResult.No Then

                cancelOperation = True

            End If

        End If

        If Not cancelOperation Then

            ' Runs only when the user did not answer No; on cancel, neither the transfer nor the
            ' refresh happens.
            _document.IndicationDesign.TransferDefaultSelection()

            RefreshPage()

        End If

    End Sub

    ''' <summary>
    ''' Turning the offer on enables the sub-choice panel and preselects _byDocument. Turning it off
    ''' disables the panel and unchecks its radio buttons, so StorePage then stores those
    ''' sub-choices as empty. Checked is read late-bound from sender, which is always _offerYes
    ''' here.
    ''' </summary>
    Private Sub _offerYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _offerYes.CheckedChanged

        If CBool(sender.Checked) Then

            _offerYesPanel.Enabled = True
            _byDocument.Checked = True

        Else

            _offerYesPanel.Enabled = False

            ' Only direct children of the panel are visited; a radio button inside a nested
            ' container would keep its state.
            For Each labItem As Control In _offerYesPanel.Controls

                If TypeOf labItem Is RadioButton Then

                    CType(labItem, RadioButton).Checked = False

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Handles both the check-all and the uncheck-all button, and tells them apart by comparing
    ''' sender with _evaluationAllCheckButton.
    ''' </summary>
    Private Sub _evaluationAllCheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _evaluationAllCheckButton.Click, _evaluationAllUnCheckButton.Click

        Dim checkBoxList As New List(Of CheckBox)

        ' Any construction method other than 戸建て住宅 uses the dwelling containers. StorePage, by
        ' contrast, writes no items for a method that matches neither of its branches.
        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
            '戸建て住宅

            For Each labControl As Control In _standAloneMount.Controls
                ' Disabled or hidden boxes are skipped, so items the page has locked or hidden
                ' keep their state; only direct children of each container are collected.
                If TypeOf labControl Is CheckBox AndAlso labControl.Enabled AndAlso labControl.Visible Then
                    checkBoxList.Add(CType(labControl, CheckBox))
                End If
            Next

            For Each labControl As Control In _panelK7to.Controls
                If TypeOf labControl Is CheckBox AndAlso labControl.Enabled AndAlso labControl.Visible Then
                    checkBoxList.Add(CType(labControl, CheckBox))
                End If
            Next

        Else

            ' Dwelling layout: collects boxes from _dwellingMount and _panelH7to under the same
            ' enabled-and-visible rule.
            For Each labControl As Control In _dwellingMount.Controls
                If TypeOf labControl Is CheckBox AndAlso labControl.Enabled AndAlso labControl.Visible Then
                    checkBoxList.Add(CType(labControl, CheckBox))
                End If
            Next

            For Each labControl As Control In _panelH7to.Controls
                If TypeOf labControl Is CheckBox AndAlso labControl.Enabled AndAlso labControl.Visible Then
                    checkBoxList.Add(CType(labControl, CheckBox))
                End If
            Next

        End If

        ' Setting Checked raises each box's CheckedChanged. Uncheck-all is therefore partly undone
        ' by DisableCheckBoxChanged and DisableCheckBoxChanged2, which re-check their boxes. In
        ' design mode, the separate-layout handlers further down clear measurement values for
        ' boxes they see unchecked.
        For Each labCheck As CheckBox In checkBoxList

            If sender Is _evaluationAllCheckButton Then

                labCheck.Checked = True

            Else

                labCheck.Checked = False

            End If

        Next

    End Sub

    ''' <summary>
    ''' Keeps every listed box checked by reversing any uncheck at once. Setting Checked back to
    ''' True raises CheckedChanged again, but that nested call sees True and does nothing, so the
    ''' recursion stops after one level.
    ''' </summary>
    Private Sub DisableCheckBoxChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles _separate1_1.CheckedChanged, _separate3_1.CheckedChanged, _separate4_1.CheckedChanged, _separate1_3.CheckedChanged, _separate1_6.CheckedChanged, _
                        _separate1_7.CheckedChanged, _dwelling1_1.CheckedChanged, _dwelling3_1.CheckedChanged, _dwelling4_1.CheckedChanged, _dwelling1_3.CheckedChanged, _
                        _dwelling1_6.CheckedChanged, _dwelling1_7.CheckedChanged, _dwelling4_3.CheckedChanged, _dwelling4_2.CheckedChanged

        ' The cast relies on sender being a CheckBox, which holds for every control in the Handles
        ' list.
        Dim labActiveControl As CheckBox = CType(sender, CheckBox)

        If Not labActiveControl.Checked Then
            labActiveControl.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' For application styles 新築, 建売 and 中古, the empty cases let the 5_1 and 5_2 boxes change
    ''' freely. For every other style, the box is forced back to checked, as in
    ''' DisableCheckBoxChanged.
    ''' </summary>
    Private Sub DisableCheckBoxChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling5_2.CheckedChanged, _dwelling5_1.CheckedChanged, _separate5_2.CheckedChanged, _separate5_1.CheckedChanged
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.新築
            Case DocumentObjects.ApplicationDtStyle.建売
            Case DocumentObjects.ApplicationDtStyle.中古
            Case Else
                ' _separate5_1 also has _separate5_1_CheckedChanged attached. That handler reads
                ' the box's current state, so whether it clears measurements after a forced
                ' re-check depends on which of the two handlers runs first.
                Dim labActiveControl As CheckBox = CType(sender, CheckBox)
                If Not labActiveControl.Checked Then
                    labActiveControl.Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' In design mode only, unchecking item 1_2 blanks every measurement key from 等級1_2 up to 10203
    ''' inclusive. Checking the box, or any change in construction mode, leaves the measurements
    ''' alone.
    ''' </summary>
    Private Sub _separate1_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate1_2.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            ' A For loop over an enum type steps by one through every integer in the range, so
            ' values between named keys are passed to SetValue too. If the enum value of 等級1_2
            ' were above 10203, the body would not run.
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級1_2 To 10203
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 1_4: unchecking it in design mode blanks the keys from 等級1_4 up to
    ''' 10403.
    ''' </summary>
    Private Sub _separate1_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate1_4.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級1_4 To 10403
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 1_5, clearing from 等級1_5 up to 10503 on uncheck in design mode.
    ''' </summary>
    Private Sub _separate1_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate1_5.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級1_5 To 10503
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 2_1, clearing from 等級2_1 up to 20103 on uncheck in design mode.
    ''' </summary>
    Private Sub _separate2_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate2_1.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級2_1 To 20103
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 2_4, clearing from 等級2_4 up to 20403 on uncheck in design mode.
    ''' </summary>
    Private Sub _separate2_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate2_4.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級2_4 To 20403
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 2_5, clearing from 等級2_5 up to 20503 on uncheck in design mode.
    ''' </summary>
    Private Sub _separate2_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate2_5.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級2_5 To 20503
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 2_6, clearing from 等級2_6 up to 20603 on uncheck in design mode.
    ''' </summary>
    Private Sub _separate2_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate2_6.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級2_6 To 20603
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for item 5_1, clearing from 等級5_1 up to 50109. DisableCheckBoxChanged2 also
    ''' handles this box and may re-check it for some application styles. Only these separate-layout
    ''' boxes clear measurements; no dwelling box has such a handler.
    ''' </summary>
    Private Sub _separate5_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate5_1.CheckedChanged
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 AndAlso _
                Not CType(sender, CheckBox).Checked Then
            For id As DocumentObjects.DocumentMeasurementKeys = DocumentObjects.DocumentMeasurementKeys.等級5_1 To 50109
                _document.Mearsurement.SetValue(id, "")
            Next
        End If
    End Sub

End Class
End Namespace

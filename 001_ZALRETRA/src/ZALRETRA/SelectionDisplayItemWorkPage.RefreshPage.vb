Option Compare Text

Namespace ZALRETRA
Partial Public Class SelectionDisplayItemWorkPage
    Inherits WorkPageFormBase
    ''' <summary>
    ''' Rebuilds the check and enabled state of every item control from the document on each call.
    ''' The assignments below run after RedrawScreen, so they override anything it set on these
    ''' controls. There is no Case Else, so an operation mode other than the two handled leaves the
    ''' item controls as RedrawScreen left them, apart from the reset of _separate6_3.
    ''' </summary>
    Public Overrides Sub RefreshPage()
        ' Runs the inherited refresh before anything specific to this page. Everything after it,
        ' the redraw included, therefore has the last word on the controls it sets, at least
        ' within this method.
        MyBase.RefreshPage()

        ' Called on every refresh, before any Enabled or Checked value is assigned. Controls that
        ' the active branch below never names keep whatever state they hold after this call.
        ' Examples are the _dwelling set while a detached document is shown, and _dwelling6_3 in
        ' design mode.
        RedrawScreen()

        ' The reset comes before the mode branch so the height and formaldehyde logic after the
        ' detached construction loop reads this refresh's state. Design mode never sets this
        ' control again, so it always stays unchecked there.
        Me._separate6_3.Checked = False


        ' Holds the raw stored string for the key being read. Only the exact value "1" counts as
        ' selected. An empty string, "0" or any other value shows as unchecked.
        Dim demo As String = ""
        ' The mode decides both the data source and how Enabled is derived. Design mode reads and
        ' enables from IndicationDesign. Construction mode enables from IndicationDesign and
        ' checks from IndicationConstruction.
        Select Case Me._root.MainWindow.OperationMode
            ' The dispatch has two levels. The operation mode picks the data store, and the
            ' construction method then picks the _separate or the _dwelling control set. The set
            ' that is not picked is not written at all, so its controls keep their earlier Enabled
            ' and Checked values.
            Case MainWindow.OperationModeKeys.設計評価
                ' In design mode every listed item control is enabled without checking any data.
                ' This also undoes any disabling left by an earlier refresh in construction mode.
                If Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    ' This detached list enables 22 controls. _separate6_3 is not among them, so
                    ' its Enabled keeps its earlier value while its Checked stays at the False set
                    ' above. Controls not in the list, such as a 2_2 or 4_2 equivalent, have no
                    ' detached counterpart to enable.
                    Me._separate1_1.Enabled = True
                    Me._separate1_2.Enabled = True
                    Me._separate1_3.Enabled = True
                    Me._separate1_4.Enabled = True
                    Me._separate1_5.Enabled = True
                    Me._separate1_6.Enabled = True
                    Me._separate1_7.Enabled = True

                    Me._separate2_1.Enabled = True
                    Me._separate2_4.Enabled = True
                    Me._separate2_5.Enabled = True
                    Me._separate2_6.Enabled = True

                    Me._separate3_1.Enabled = True

                    Me._separate4_1.Enabled = True

                    Me._separate5_1.Enabled = True
                    Me._separate5_2.Enabled = True

                    ' Only 6_1 and 6_2 are enabled in this group. The reset to False is the only
                    ' value design mode gives the third control of the group.
                    Me._separate6_1.Enabled = True
                    Me._separate6_2.Enabled = True

                    Me._separate7_1.Enabled = True
                    Me._separate7_2.Enabled = True

                    ' In group 8 only 8_4 exists in the detached set. 8_1 to 8_3 appear only in
                    ' the combined-use branch.
                    Me._separate8_4.Enabled = True

                    Me._separate9_1.Enabled = True

                    Me._separate10_1.Enabled = True

                    ' Walks the enum range from 1_1 to 10_1 by value, so it depends on the
                    ' declaration order of DocumentIndicationKeys. A key declared between them
                    ' with no Case here is read and then ignored. A key outside the range is never
                    ' visited.
                    For i As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目1_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                        ' Design mode reads only IndicationDesign. Construction values are not
                        ' consulted here.
                        demo = Me._document.IndicationDesign.GetValue(i)
                        ' The detached branch has no Case for 2_2, 2_3, 2_7, 4_2, 4_3, 6_3, 8_1 to
                        ' 8_3 or 9_2. If those keys lie inside the walked range, GetValue is still
                        ' called for them and the result is simply overwritten on the next pass.
                        Select Case i
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_1
                                ' Items 1_1, 1_3, 1_6, 1_7, 3_1 and 4_1 are always checked,
                                ' whatever the stored value is.
                                Me._separate1_1.Checked = True
                            ' Option Compare Text makes this = a text comparison. "1" has no
                            ' letters, so case plays no part. A stored " 1" with a space, or "01",
                            ' still fails and leaves the box unchecked. A Nothing result compares
                            ' as an empty string in Visual Basic, so it also yields False.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_2
                                Me._separate1_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_3
                                ' Forced items never look at demo. Clearing or changing their
                                ' stored design value has no effect on what this page shows for
                                ' them.
                                Me._separate1_3.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_4
                                Me._separate1_4.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_5
                                Me._separate1_5.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_6
                                Me._separate1_6.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_7
                                Me._separate1_7.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_1
                                Me._separate2_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_4
                                Me._separate2_4.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_5
                                Me._separate2_5.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_6
                                Me._separate2_6.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目3_1
                                ' Together with 4_1 below, this closes the detached forced set at
                                ' six controls. The other 16 enabled controls follow the stored
                                ' "1".
                                Me._separate3_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_1
                                Me._separate4_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_1
                                Me._separate5_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_2
                                Me._separate5_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_1
                                Me._separate6_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_2
                                Me._separate6_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_1
                                Me._separate7_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_2
                                Me._separate7_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_4
                                ' 8_4 is the only group-8 key handled for detached houses.
                                ' Whatever is stored for 8_1 to 8_3 is ignored in this branch.
                                Me._separate8_4.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目9_1
                                Me._separate9_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                                ' 10_1 is the upper bound of the For range, so it is the last key
                                ' visited. A new key only reaches this Select if its enum value
                                ' falls between 1_1 and 10_1.
                                Me._separate10_1.Checked = (demo = "1")
                        End Select
                    Next
                ElseIf Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    ' The combined-use list enables 31 controls, the detached 22 plus 2_2, 2_3,
                    ' 2_7, 4_2, 4_3, 8_1 to 8_3 and 9_2. _dwelling6_3 is again left out, so its
                    ' Enabled is not changed by design mode.
                    Me._dwelling1_1.Enabled = True
                    Me._dwelling1_2.Enabled = True
                    Me._dwelling1_3.Enabled = True
                    Me._dwelling1_4.Enabled = True
                    Me._dwelling1_5.Enabled = True
                    Me._dwelling1_6.Enabled = True
                    Me._dwelling1_7.Enabled = True

                    Me._dwelling2_1.Enabled = True
                    Me._dwelling2_2.Enabled = True
                    Me._dwelling2_3.Enabled = True
                    Me._dwelling2_4.Enabled = True
                    Me._dwelling2_5.Enabled = True
                    Me._dwelling2_6.Enabled = True
                    Me._dwelling2_7.Enabled = True

                    Me._dwelling3_1.Enabled = True

                    Me._dwelling4_1.Enabled = True
                    Me._dwelling4_2.Enabled = True
                    Me._dwelling4_3.Enabled = True

                    Me._dwelling5_1.Enabled = True
                    Me._dwelling5_2.Enabled = True

                    Me._dwelling6_1.Enabled = True
                    Me._dwelling6_2.Enabled = True

                    Me._dwelling7_1.Enabled = True
                    Me._dwelling7_2.Enabled = True

                    Me._dwelling8_1.Enabled = True
                    Me._dwelling8_2.Enabled = True
                    Me._dwelling8_3.Enabled = True
                    Me._dwelling8_4.Enabled = True

                    Me._dwelling9_1.Enabled = True
                    Me._dwelling9_2.Enabled = True

                    Me._dwelling10_1.Enabled = True

                    ' This walks the same key range over design data as the detached loop. More
                    ' keys have a matching Case here because the combined-use set has more
                    ' controls.
                    For i As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目1_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                        demo = Me._document.IndicationDesign.GetValue(i)
                        Select Case i
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_1
                                ' Here 4_2 and 4_3 are also always checked, in addition to the
                                ' items forced on for detached houses.
                                Me._dwelling1_1.Checked = True
                            ' Gated combined-use items follow the same rule as detached ones. For
                            ' example, a design value of "1" checks the box, while "0", "" or
                            ' Nothing leaves it unchecked.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_2
                                Me._dwelling1_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_3
                                Me._dwelling1_3.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_4
                                Me._dwelling1_4.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_5
                                Me._dwelling1_5.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_6
                                Me._dwelling1_6.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_7
                                Me._dwelling1_7.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_1
                                Me._dwelling2_1.Checked = (demo = "1")
                            ' From here on, 2_2, 2_3 and later 2_7 have a Case only in the
                            ' combined-use loops. They match the extra controls this branch
                            ' enabled above.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_2
                                Me._dwelling2_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_3
                                Me._dwelling2_3.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_4
                                Me._dwelling2_4.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_5
                                Me._dwelling2_5.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_6
                                Me._dwelling2_6.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_7
                                Me._dwelling2_7.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目3_1
                                Me._dwelling3_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_1
                                Me._dwelling4_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_2
                                Me._dwelling4_2.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_3
                                Me._dwelling4_3.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_1
                                Me._dwelling5_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_2
                                Me._dwelling5_2.Checked = (demo = "1")
                            ' There is no Case for 6_3 in this design-mode loop. _dwelling6_3
                            ' therefore keeps the Checked state it had before this refresh,
                            ' because unlike _separate6_3 it is not reset at the top.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_1
                                Me._dwelling6_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_2
                                Me._dwelling6_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_1
                                Me._dwelling7_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_2
                                Me._dwelling7_2.Checked = (demo = "1")
                            ' Group 8 is complete here, 8_1 to 8_4, each gated only by its stored
                            ' design value, because design mode enables them all unconditionally.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_1
                                Me._dwelling8_1.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_2
                                Me._dwelling8_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_3
                                Me._dwelling8_3.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_4
                                Me._dwelling8_4.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目9_1
                                Me._dwelling9_1.Checked = (demo = "1")
                            ' 9_2 exists only for combined use. A detached document never shows or
                            ' reads a control for it.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目9_2
                                Me._dwelling9_2.Checked = (demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                                Me._dwelling10_1.Checked = (demo = "1")
                        End Select
                    Next
                End If

                ' The four liquefaction flags are each read on their own from the design data.
                ' Every control is set to match its own key's "1", with no cross-check between
                ' them.
                demo = Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する)
                ' For example, stored values "1", "0", "", "1" for the four keys check both
                ' _offerYes and _offerNo and leave the other two unchecked.
                Me._offerYes.Checked = (demo = "1")
                demo = Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による)
                Me._byDocument.Checked = (demo = "1")
                demo = Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ)
                Me._sameAsDesign.Checked = (demo = "1")
                demo = Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない)
                Me._offerNo.Checked = (demo = "1")
            ' Construction mode takes Enabled from design data and Checked from construction data.
            ' Only this mode sets the panel height, the Enabled state of _formaldehyde and the
            ' measured-substance boxes.
            Case MainWindow.OperationModeKeys.建設評価
                ' When the method matches neither branch, the item controls, _otherPanel.Height
                ' and _formaldehyde.Enabled are left alone. Execution goes straight to the
                ' substance loop and the liquefaction flags.
                If Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    ' In construction mode, Enabled comes from the design-phase data
                    ' (IndicationDesign), not the construction data. An item can only be changed
                    ' here if it was selected at design time. These assignments must stay ahead of
                    ' the loop, because each Case in the loop reads Enabled.
                    Me._separate1_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1) = "1")
                    ' Worked case: a design value of "1" gives Enabled True. A design value of
                    ' "0", "" or Nothing gives False, and the loop below then forces Checked to
                    ' False for this item whatever the construction data holds.
                    Me._separate1_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) = "1")
                    Me._separate1_3.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3) = "1")
                    Me._separate1_4.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) = "1")
                    Me._separate1_5.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) = "1")
                    ' 1_6 is a forced item, yet its Enabled still follows design data. With a
                    ' design value other than "1" it ends up shown checked but disabled.
                    Me._separate1_6.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6) = "1")
                    Me._separate1_7.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7) = "1")

                    Me._separate2_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1) = "1")
                    Me._separate2_4.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4) = "1")
                    Me._separate2_5.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5) = "1")
                    Me._separate2_6.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6) = "1")

                    Me._separate3_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1) = "1")

                    ' Same pattern for the forced 4_1: enabled only if design stored "1", but
                    ' checked in the loop either way.
                    Me._separate4_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1) = "1")

                    Me._separate5_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1) = "1")
                    Me._separate5_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2) = "1")

                    Me._separate6_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1) = "1")
                    Me._separate6_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2) = "1")

                    Me._separate7_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1) = "1")
                    Me._separate7_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2) = "1")

                    Me._separate8_4.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4) = "1")

                    Me._separate9_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1) = "1")

                    ' Every GetValue call here reads IndicationDesign afresh rather than reusing
                    ' demo. The loop below fills demo from the construction store, so the two
                    ' phases meet only inside the AndAlso expressions.
                    Me._separate10_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1) = "1")

                    ' Checked values come from IndicationConstruction. Enabled values were taken
                    ' from IndicationDesign just above.
                    For i As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目1_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                        demo = Me._document.IndicationConstruction.GetValue(i)
                        ' Unlike the design-mode loops, this Select has a Case for 6_3. That is
                        ' the one key whose control drives layout after the loop.
                        Select Case i
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_1
                                ' Always checked, even when the design data leaves the control
                                ' disabled.
                                Me._separate1_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_2
                                ' Checked needs both the item enabled from design data and "1" in
                                ' the construction data. For example, construction "1" with design
                                ' "0" shows the item unchecked. AndAlso skips the string test when
                                ' the control is disabled.
                                Me._separate1_2.Checked = (Me._separate1_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_3
                                Me._separate1_3.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_4
                                ' For each gated item: enabled with "1" gives checked, enabled
                                ' with any other value gives unchecked, and disabled with any
                                ' value gives unchecked. The third row is why a construction "1"
                                ' cannot show for an item not chosen at design time.
                                Me._separate1_4.Checked = (Me._separate1_4.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_5
                                Me._separate1_5.Checked = (Me._separate1_5.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_6
                                Me._separate1_6.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_7
                                Me._separate1_7.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_1
                                Me._separate2_1.Checked = (Me._separate2_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_4
                                Me._separate2_4.Checked = (Me._separate2_4.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_5
                                Me._separate2_5.Checked = (Me._separate2_5.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_6
                                Me._separate2_6.Checked = (Me._separate2_6.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目3_1
                                Me._separate3_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_1
                                ' 3_1 and 4_1 ignore both the construction value and their own
                                ' Enabled state, exactly as in design mode.
                                Me._separate4_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_1
                                Me._separate5_1.Checked = (Me._separate5_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_2
                                Me._separate5_2.Checked = (Me._separate5_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_1
                                Me._separate6_1.Checked = (Me._separate6_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_2
                                Me._separate6_2.Checked = (Me._separate6_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_3
                                ' Enabled for this control is not assigned anywhere in this
                                ' method, so the result depends on the state the control already
                                ' has.
                                Me._separate6_3.Checked = (Me._separate6_3.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_1
                                Me._separate7_1.Checked = (Me._separate7_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_2
                                Me._separate7_2.Checked = (Me._separate7_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_4
                                ' 8_4 is again the only group-8 key with a detached Case in
                                ' construction mode.
                                Me._separate8_4.Checked = (Me._separate8_4.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目9_1
                                Me._separate9_1.Checked = (Me._separate9_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                                Me._separate10_1.Checked = (Me._separate10_1.Enabled AndAlso demo = "1")
                        End Select
                    Next

                    ' Must follow the loop, because it reads the Checked value the 6_3 case just
                    ' set. The panel height is 183 when 6_3 is checked and 90 otherwise.
                    ' Formaldehyde is disabled while 6_3 is checked, but its Checked state is
                    ' still loaded from the overview further down.
                    Me._otherPanel.Height = If(Me._separate6_3.Checked, 183, 90)
                    ' This sets only Enabled. The substance loop further down still writes
                    ' _formaldehyde.Checked from the overview, so a stored "1" can appear checked
                    ' on a disabled box.
                    Me._formaldehyde.Enabled = Not Me._separate6_3.Checked
                ElseIf Me._document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    ' Same rule as for detached houses: Enabled follows the design-phase
                    ' selection, and must be set before the loop that reads it.
                    Me._dwelling1_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1) = "1")
                    ' This uses the same design-data gate as the detached list. The loop below
                    ' reads each of these Enabled values, so this list has to finish first.
                    Me._dwelling1_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) = "1")
                    Me._dwelling1_3.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3) = "1")
                    Me._dwelling1_4.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) = "1")
                    Me._dwelling1_5.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) = "1")
                    Me._dwelling1_6.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6) = "1")
                    Me._dwelling1_7.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7) = "1")

                    Me._dwelling2_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1) = "1")
                    Me._dwelling2_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2) = "1")
                    Me._dwelling2_3.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3) = "1")
                    Me._dwelling2_4.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4) = "1")
                    Me._dwelling2_5.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5) = "1")
                    Me._dwelling2_6.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6) = "1")
                    Me._dwelling2_7.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7) = "1")

                    Me._dwelling3_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1) = "1")

                    Me._dwelling4_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1) = "1")
                    ' 4_2 and 4_3 belong only to the combined-use set. Like the other forced
                    ' items, their Enabled still follows design data while the loop always checks
                    ' them.
                    Me._dwelling4_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_2) = "1")
                    Me._dwelling4_3.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_3) = "1")

                    Me._dwelling5_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1) = "1")
                    Me._dwelling5_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2) = "1")

                    Me._dwelling6_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1) = "1")
                    Me._dwelling6_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2) = "1")

                    Me._dwelling7_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1) = "1")
                    Me._dwelling7_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2) = "1")

                    Me._dwelling8_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1) = "1")
                    Me._dwelling8_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2) = "1")
                    Me._dwelling8_3.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3) = "1")
                    Me._dwelling8_4.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4) = "1")

                    Me._dwelling9_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1) = "1")
                    Me._dwelling9_2.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2) = "1")

                    ' _dwelling6_3 gets no Enabled assignment here either. Its gate in the loop
                    ' uses whatever Enabled state the control already had.
                    Me._dwelling10_1.Enabled = (Me._document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1) = "1")

                    For i As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目1_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                        ' Construction-phase value. Below, each Checked is ANDed with the Enabled
                        ' state set from design data.
                        demo = Me._document.IndicationConstruction.GetValue(i)
                        ' This covers the full combined-use key set plus 6_3. Any key in the range
                        ' without a Case here is read from the construction store and discarded.
                        Select Case i
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_1
                                ' Items 1_1, 1_3, 1_6, 1_7, 3_1 and 4_1 to 4_3 are always checked,
                                ' even when disabled.
                                Me._dwelling1_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_2
                                ' Example: design "1" with construction "1" checks the box. Design
                                ' "1" with construction "" unchecks it. Design "0" with
                                ' construction "1" also unchecks it, because Enabled is False.
                                Me._dwelling1_2.Checked = (Me._dwelling1_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_3
                                Me._dwelling1_3.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_4
                                Me._dwelling1_4.Checked = (Me._dwelling1_4.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_5
                                Me._dwelling1_5.Checked = (Me._dwelling1_5.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_6
                                Me._dwelling1_6.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目1_7
                                Me._dwelling1_7.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_1
                                Me._dwelling2_1.Checked = (Me._dwelling2_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_2
                                Me._dwelling2_2.Checked = (Me._dwelling2_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_3
                                Me._dwelling2_3.Checked = (Me._dwelling2_3.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_4
                                Me._dwelling2_4.Checked = (Me._dwelling2_4.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_5
                                Me._dwelling2_5.Checked = (Me._dwelling2_5.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_6
                                Me._dwelling2_6.Checked = (Me._dwelling2_6.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_7
                                Me._dwelling2_7.Checked = (Me._dwelling2_7.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目3_1
                                Me._dwelling3_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_1
                                Me._dwelling4_1.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_2
                                ' The forced set is wider for combined use, eight controls against
                                ' six, because 4_2 and 4_3 exist only here.
                                Me._dwelling4_2.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目4_3
                                Me._dwelling4_3.Checked = True
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_1
                                Me._dwelling5_1.Checked = (Me._dwelling5_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目5_2
                                Me._dwelling5_2.Checked = (Me._dwelling5_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_1
                                Me._dwelling6_1.Checked = (Me._dwelling6_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_2
                                Me._dwelling6_2.Checked = (Me._dwelling6_2.Enabled AndAlso demo = "1")
                            ' _dwelling6_3 is not reset before the mode branch the way
                            ' _separate6_3 is. This line is the only place the method sets its
                            ' Checked, and it runs only for combined use in construction mode.
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目6_3
                                Me._dwelling6_3.Checked = (Me._dwelling6_3.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_1
                                Me._dwelling7_1.Checked = (Me._dwelling7_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目7_2
                                Me._dwelling7_2.Checked = (Me._dwelling7_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_1
                                Me._dwelling8_1.Checked = (Me._dwelling8_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_2
                                Me._dwelling8_2.Checked = (Me._dwelling8_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_3
                                Me._dwelling8_3.Checked = (Me._dwelling8_3.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目8_4
                                ' 8_1 to 8_4 are all gated here, unlike the detached branch, which
                                ' has only 8_4.
                                Me._dwelling8_4.Checked = (Me._dwelling8_4.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目9_1
                                Me._dwelling9_1.Checked = (Me._dwelling9_1.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目9_2
                                Me._dwelling9_2.Checked = (Me._dwelling9_2.Enabled AndAlso demo = "1")
                            Case DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                                Me._dwelling10_1.Checked = (Me._dwelling10_1.Enabled AndAlso demo = "1")
                        End Select
                    Next

                    ' Combined-use counterpart of the detached rule. It reads _dwelling6_3, so it
                    ' must also run after the loop.
                    Me._otherPanel.Height = If(Me._dwelling6_3.Checked, 183, 90)
                    ' This runs before the substance loop. The loop changes only Checked on
                    ' _formaldehyde, so the Enabled value set here survives to the end of the
                    ' refresh.
                    Me._formaldehyde.Enabled = Not Me._dwelling6_3.Checked
                End If

                ' The measured substances are loaded only in construction mode; design mode leaves
                ' these checkboxes untouched. The loop runs over DocumentOverviewKeys from
                ' formaldehyde to styrene by value, so it depends on their declaration order. A
                ' key declared between them with no Case is skipped.
                For i As DocumentObjects.DocumentOverviewKeys = DocumentObjects.DocumentOverviewKeys.特定測定物質_ホルムアルデヒド To DocumentObjects.DocumentOverviewKeys.特定測定物質_スチレン
                    ' The substances come from Overview, a third store separate from the two
                    ' indication stores used for the item controls. It is the same store whichever
                    ' construction method is set.
                    demo = Me._document.Overview.GetValue(i)
                    Select Case i
                        Case DocumentObjects.DocumentOverviewKeys.特定測定物質_ホルムアルデヒド
                            ' The first = assigns and the second compares, so this reads as
                            ' Checked = (demo = "1"), the same rule as the item controls.
                            Me._formaldehyde.Checked = demo = "1"
                        Case DocumentObjects.DocumentOverviewKeys.特定測定物質_トルエン
                            ' Only _formaldehyde has its Enabled tied to 6_3 in this method.
                            ' Toluene, xylene, ethylbenzene and styrene keep whatever Enabled
                            ' state they already had.
                            Me._toluene.Checked = demo = "1"
                        Case DocumentObjects.DocumentOverviewKeys.特定測定物質_キシレン
                            Me._xylene.Checked = demo = "1"
                        Case DocumentObjects.DocumentOverviewKeys.特定測定物質_エチルベンゼン
                            Me._ethylBenzene.Checked = demo = "1"
                        Case DocumentObjects.DocumentOverviewKeys.特定測定物質_スチレン
                            ' This is the last key of the range and follows the same "1" rule. A
                            ' value such as "true" or "yes" leaves the box unchecked.
                            Me.styrene.Checked = demo = "1"
                    End Select
                Next

                ' In construction mode the liquefaction flags come from IndicationConstruction, so
                ' design-phase answers are not shown here. Each flag is set only from its own
                ' key's "1".
                demo = Me._document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する)
                ' Example: construction values "", "1", "0", "" check only _byDocument, whatever
                ' the design data held for the same keys. Nothing here catches exceptions, so a
                ' failing GetValue anywhere above stops the refresh with earlier controls already
                ' updated.
                Me._offerYes.Checked = (demo = "1")
                demo = Me._document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による)
                Me._byDocument.Checked = (demo = "1")
                demo = Me._document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ)
                ' This flag is read from the construction store like the others. The design-time
                ' answer for the same key is not consulted in this mode.
                Me._sameAsDesign.Checked = (demo = "1")
                demo = Me._document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない)
                Me._offerNo.Checked = (demo = "1")
        End Select
    End Sub
End Class
End Namespace

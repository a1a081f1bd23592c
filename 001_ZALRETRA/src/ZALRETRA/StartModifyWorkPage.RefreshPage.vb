' Rebuilds the start-of-modification page from the current document on every refresh. The main
' window's operation mode picks which alteration count and flags are read from
' _document.Alteration. In 設計評価 mode, the construction method then picks whether the _separate or
' the _dwelling item checkboxes are filled from IndicationDesign. The count is held in the
' _currentTimes field, and that field drives the wording of the two choice controls, the suggested
' file name and a late reset of _designUnitChange. Panels are then moved between the body panel
' and hidden tab pages so only the active mode's panel shows, and the command panel is placed
' under it. Option Compare Text makes the string comparisons here text-based rather than binary.
Option Compare Text
Imports ZALRETRA.DocumentObjects
Namespace ZALRETRA
Partial Public Class StartModifyWorkPage
    Inherits WorkPageFormBase
    ''' <summary>
    ''' Three passes over the operation mode run in a fixed order: read document values, choose
    ''' wording, then lay out the panels. The passes that follow depend on _currentTimes, which the
    ''' first pass sets. _currentTimes is a field, so if the mode matches none of the three cases it
    ''' keeps whatever value it had from an earlier refresh.
    ''' </summary>
    Public Overrides Sub RefreshPage()
        ' The base page refreshes first, so everything below overrides whatever the base class
        ' sets on shared controls.
        MyBase.RefreshPage()

        ' This runs ahead of every mode-specific assignment on each refresh, so the values read
        ' below are applied after it, not before.
        DesignCheckClear()
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価

                ' The design alteration count says how many modifications already exist. 0 means
                ' none yet, and 2 or more means at least two earlier rounds.
                _currentTimes = _document.Alteration.GetIntValue(DocumentAlterationKeys.設計_回数)
                ' From the second recorded round on, the unit-change box is forced off and its
                ' Enabled state is not touched here. Below that, it shows the stored flag and is
                ' re-enabled.
                If 2 <= _currentTimes Then
                    _designUnitChange.Checked = False
                Else
                    _designUnitChange.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_住戸に関する事項を変更)
                    _designUnitChange.Enabled = True
                End If

                ' This holds the raw indication value for the current item. Only the exact text
                ' "1" marks an optional item as selected.
                Dim ind As String = ""

                ' The 戸建て住宅 branch fills the _separate controls and the 併用住宅 branch fills the
                ' _dwelling controls. For any other construction method, neither set of item
                ' checkboxes is assigned here.
                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then

                    ' Every integer from 性能表示項目1_1 up to 101 is visited, whether or not it names a
                    ' member. GetValue is called for each one, but only the values matched by a
                    ' Case below change a control.
                    For i As DocumentIndicationKeys = DocumentIndicationKeys.性能表示項目1_1 To CType(101, DocumentIndicationKeys)

                        ' In VB a Nothing string compares equal to "", so a missing value makes
                        ' the (ind = "1") tests below False rather than throwing.
                        ind = _document.IndicationDesign.GetValue(i)
                        Select Case i
                            Case DocumentIndicationKeys.性能表示項目1_1
                                ' Items that are always part of the evaluation, such as 1_1, 1_3,
                                ' 1_6, 1_7, 3_1 and 4_1, are checked unconditionally and have no
                                ' deletion control. The matching "new" box still mirrors the
                                ' stored alteration flag.
                                _separate1_1.Checked = True
                                _separate1_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_1)
                            Case DocumentIndicationKeys.性能表示項目1_2
                                ' Optional items are checked only when their indication is "1".
                                ' Their deletion box is enabled only for a checked item, so an
                                ' item that was never selected cannot be offered for deletion.
                                _separate1_2.Checked = (ind = "1")
                                _separate1_2del.Enabled = _separate1_2.Checked
                                _separate1_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_2)
                            Case DocumentIndicationKeys.性能表示項目1_3
                                _separate1_3.Checked = True
                                _separate1_3new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_3)
                            Case DocumentIndicationKeys.性能表示項目1_4
                                _separate1_4.Checked = (ind = "1")
                                _separate1_4del.Enabled = _separate1_4.Checked
                                _separate1_4new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_4)
                            Case DocumentIndicationKeys.性能表示項目1_5
                                _separate1_5.Checked = (ind = "1")
                                _separate1_5del.Enabled = _separate1_5.Checked
                                _separate1_5new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_5)
                            Case DocumentIndicationKeys.性能表示項目1_6
                                _separate1_6.Checked = True
                                _separate1_6new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_6)

                            Case DocumentIndicationKeys.性能表示項目1_7
                                _separate1_7.Checked = True
                                _separate1_7new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_7)

                            Case DocumentIndicationKeys.性能表示項目2_1
                                _separate2_1.Checked = (ind = "1")
                                _separate2_1del.Enabled = _separate2_1.Checked
                                _separate2_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_1)
                                '2_2 FPはない
                            Case DocumentIndicationKeys.性能表示項目2_4
                                _separate2_4.Checked = (ind = "1")
                                _separate2_4del.Enabled = _separate2_4.Checked
                                _separate2_4new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_4)
                            Case DocumentIndicationKeys.性能表示項目2_5
                                _separate2_5.Checked = (ind = "1")
                                _separate2_5del.Enabled = _separate2_5.Checked
                                _separate2_5new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_5)
                            Case DocumentIndicationKeys.性能表示項目2_6
                                _separate2_6.Checked = (ind = "1")
                                _separate2_6del.Enabled = _separate2_6.Checked
                                _separate2_6new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_6)

                            Case DocumentIndicationKeys.性能表示項目3_1
                                _separate3_1.Checked = True
                                _separate3_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項3_1)

                            Case DocumentIndicationKeys.性能表示項目4_1
                                _separate4_1.Checked = True
                                _separate4_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項4_1)

                            Case DocumentIndicationKeys.性能表示項目5_1
                                _separate5_1.Checked = (ind = "1")
                                ' For 5_1, the deletion box is enabled only when
                                ' ApplicationDtStyle falls in the inclusive range 新築 to 新築_H28,
                                ' which relies on the enum's numeric order. Outside that range it
                                ' is always disabled, and the label colour marks which state
                                ' applies.
                                Select Case _document.Properties.ApplicationDtStyle
                                    ' Example: a style numerically between 新築 and 新築_H28 with ind
                                    ' = "1" enables _separate5_1del and paints Label77 with the
                                    ' custom ARGB colour. Any later style disables it and paints
                                    ' the label LightCyan.
                                    Case ApplicationDtStyle.新築 To ApplicationDtStyle.新築_H28
                                        _separate5_1del.Enabled = _separate5_1.Checked
                                        Label77.BackColor = Drawing.Color.FromArgb(255, 255, 192)
                                    Case Else
                                        _separate5_1del.Enabled = False
                                        Label77.BackColor = Drawing.Color.LightCyan
                                End Select
                                _separate5_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項5_1)

                            Case DocumentIndicationKeys.性能表示項目5_2
                                _separate5_2.Checked = (ind = "1")
                                ' This is the same style-range rule as 5_1, applied to item 5_2
                                ' and Label76.
                                Select Case _document.Properties.ApplicationDtStyle
                                    Case ApplicationDtStyle.新築 To ApplicationDtStyle.新築_H28
                                        _separate5_2del.Enabled = _separate5_2.Checked
                                        Label76.BackColor = Drawing.Color.FromArgb(255, 255, 192)
                                    Case Else
                                        _separate5_2del.Enabled = False
                                        Label76.BackColor = Drawing.Color.LightCyan
                                End Select
                                _separate5_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項5_2)

                            Case DocumentIndicationKeys.性能表示項目6_1
                                _separate6_1.Checked = (ind = "1")
                                _separate6_1del.Enabled = _separate6_1.Checked
                                _separate6_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項6_1)

                            Case DocumentIndicationKeys.性能表示項目6_2
                                _separate6_2.Checked = (ind = "1")
                                _separate6_2del.Enabled = _separate6_2.Checked
                                _separate6_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項6_2)
                            Case DocumentIndicationKeys.性能表示項目7_1
                                _separate7_1.Checked = (ind = "1")
                                _separate7_1del.Enabled = _separate7_1.Checked
                                _separate7_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項7_1)
                            Case DocumentIndicationKeys.性能表示項目7_2
                                _separate7_2.Checked = (ind = "1")
                                _separate7_2del.Enabled = _separate7_2.Checked
                                _separate7_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項7_2)
                            Case DocumentIndicationKeys.性能表示項目8_4
                                _separate8_4.Checked = (ind = "1")
                                _separate8_4del.Enabled = _separate8_4.Checked
                                _separate8_4new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項8_4)
                            Case DocumentIndicationKeys.性能表示項目9_1
                                _separate9_1.Checked = (ind = "1")
                                _separate9_1del.Enabled = _separate9_1.Checked
                                _separate9_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項9_1)
                            Case DocumentIndicationKeys.性能表示項目10_1
                                _separate10_1.Checked = (ind = "1")
                                _separate10_1del.Enabled = _separate10_1.Checked
                                _separate10_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項10_1)
                        End Select
                    Next
                ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    ' The 併用住宅 branch follows the same pattern as the 戸建て住宅 branch, but with the
                    ' _dwelling controls. It also covers items the other branch lacks: 2_2, 2_3,
                    ' 2_7, 4_2, 4_3, 8_1 to 8_3 and 9_2.
                    For i As DocumentIndicationKeys = DocumentIndicationKeys.性能表示項目1_1 To CType(101, DocumentIndicationKeys)
                        ind = _document.IndicationDesign.GetValue(i)
                        Select Case i
                            Case DocumentIndicationKeys.性能表示項目1_1
                                _dwelling1_1.Checked = True
                                _dwelling1_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_1)
                            Case DocumentIndicationKeys.性能表示項目1_2
                                _dwelling1_2.Checked = (ind = "1")
                                _dwelling1_2del.Enabled = _dwelling1_2.Checked
                                _dwelling1_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_2)
                            Case DocumentIndicationKeys.性能表示項目1_3
                                _dwelling1_3.Checked = True
                                _dwelling1_3new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_3)
                            Case DocumentIndicationKeys.性能表示項目1_4
                                _dwelling1_4.Checked = (ind = "1")
                                _dwelling1_4del.Enabled = _dwelling1_4.Checked
                                _dwelling1_4new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_4)
                            Case DocumentIndicationKeys.性能表示項目1_5
                                _dwelling1_5.Checked = (ind = "1")
                                _dwelling1_5del.Enabled = _dwelling1_5.Checked
                                _dwelling1_5new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_5)
                            Case DocumentIndicationKeys.性能表示項目1_6
                                _dwelling1_6.Checked = True
                                _dwelling1_6new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_6)
                            Case DocumentIndicationKeys.性能表示項目1_7
                                _dwelling1_7.Checked = True
                                _dwelling1_7new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項1_7)

                            Case DocumentIndicationKeys.性能表示項目2_1
                                _dwelling2_1.Checked = (ind = "1")
                                _dwelling2_1del.Enabled = _dwelling2_1.Checked
                                _dwelling2_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_1)
                            Case DocumentIndicationKeys.性能表示項目2_2
                                _dwelling2_2.Checked = (ind = "1")
                                _dwelling2_2del.Enabled = _dwelling2_2.Checked
                                _dwelling2_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_2)
                            Case DocumentIndicationKeys.性能表示項目2_3
                                _dwelling2_3.Checked = (ind = "1")
                                _dwelling2_3del.Enabled = _dwelling2_3.Checked
                                _dwelling2_3new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_3)
                            Case DocumentIndicationKeys.性能表示項目2_4
                                _dwelling2_4.Checked = (ind = "1")
                                _dwelling2_4del.Enabled = _dwelling2_4.Checked
                                _dwelling2_4new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_4)
                            Case DocumentIndicationKeys.性能表示項目2_5
                                _dwelling2_5.Checked = (ind = "1")
                                _dwelling2_5del.Enabled = _dwelling2_5.Checked
                                _dwelling2_5new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_5)
                            Case DocumentIndicationKeys.性能表示項目2_6
                                _dwelling2_6.Checked = (ind = "1")
                                _dwelling2_6del.Enabled = _dwelling2_6.Checked
                                _dwelling2_6new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_6)
                            Case DocumentIndicationKeys.性能表示項目2_7
                                _dwelling2_7.Checked = (ind = "1")
                                _dwelling2_7del.Enabled = _dwelling2_7.Checked
                                _dwelling2_7new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項2_7)

                            Case DocumentIndicationKeys.性能表示項目3_1
                                _dwelling3_1.Checked = True
                                _dwelling3_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項3_1)

                            Case DocumentIndicationKeys.性能表示項目4_1
                                _dwelling4_1.Checked = True
                                _dwelling4_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項4_1)
                            Case DocumentIndicationKeys.性能表示項目4_2
                                _dwelling4_2.Checked = True
                                _dwelling4_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項4_2)
                            Case DocumentIndicationKeys.性能表示項目4_3
                                _dwelling4_3.Checked = True
                                _dwelling4_3new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項4_3)

                            Case DocumentIndicationKeys.性能表示項目5_1
                                _dwelling5_1.Checked = (ind = "1")
                                ' This is the style-range rule for 5_1 in the 併用住宅 layout, with
                                ' Label168 as the coloured label.
                                Select Case _document.Properties.ApplicationDtStyle
                                    Case ApplicationDtStyle.新築 To ApplicationDtStyle.新築_H28
                                        _dwelling5_1del.Enabled = _dwelling5_1.Checked
                                        Label168.BackColor = Drawing.Color.FromArgb(255, 255, 192)
                                    Case Else
                                        _dwelling5_1del.Enabled = False
                                        Label168.BackColor = Drawing.Color.LightCyan
                                End Select
                                _dwelling5_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項5_1)

                            Case DocumentIndicationKeys.性能表示項目5_2
                                _dwelling5_2.Checked = (ind = "1")
                                ' This is the style-range rule for 5_2 in the 併用住宅 layout, with
                                ' Label167 as the coloured label.
                                Select Case _document.Properties.ApplicationDtStyle
                                    Case ApplicationDtStyle.新築 To ApplicationDtStyle.新築_H28
                                        _dwelling5_2del.Enabled = _dwelling5_2.Checked
                                        Label167.BackColor = Drawing.Color.FromArgb(255, 255, 192)
                                    Case Else
                                        _dwelling5_2del.Enabled = False
                                        Label167.BackColor = Drawing.Color.LightCyan
                                End Select
                                _dwelling5_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項5_2)

                            Case DocumentIndicationKeys.性能表示項目6_1
                                _dwelling6_1.Checked = (ind = "1")
                                _dwelling6_1del.Enabled = _dwelling6_1.Checked
                                _dwelling6_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項6_1)

                            Case DocumentIndicationKeys.性能表示項目6_2
                                _dwelling6_2.Checked = (ind = "1")
                                _dwelling6_2del.Enabled = _dwelling6_2.Checked
                                _dwelling6_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項6_2)
                            Case DocumentIndicationKeys.性能表示項目7_1
                                _dwelling7_1.Checked = (ind = "1")
                                _dwelling7_1del.Enabled = _dwelling7_1.Checked
                                _dwelling7_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項7_1)
                            Case DocumentIndicationKeys.性能表示項目7_2
                                _dwelling7_2.Checked = (ind = "1")
                                _dwelling7_2del.Enabled = _dwelling7_2.Checked
                                _dwelling7_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項7_2)
                            Case DocumentIndicationKeys.性能表示項目8_1
                                _dwelling8_1.Checked = (ind = "1")
                                _dwelling8_1del.Enabled = _dwelling8_1.Checked
                                _dwelling8_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項8_1)
                            Case DocumentIndicationKeys.性能表示項目8_2
                                _dwelling8_2.Checked = (ind = "1")
                                _dwelling8_2del.Enabled = _dwelling8_2.Checked
                                _dwelling8_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項8_2)
                            Case DocumentIndicationKeys.性能表示項目8_3
                                _dwelling8_3.Checked = (ind = "1")
                                label468.Enabled = _dwelling8_3.Checked
                                _dwelling8_3new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項8_3)
                            Case DocumentIndicationKeys.性能表示項目8_4
                                _dwelling8_4.Checked = (ind = "1")
                                _dwelling8_4del.Enabled = _dwelling8_4.Checked
                                _dwelling8_4new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項8_4)
                            Case DocumentIndicationKeys.性能表示項目9_1
                                _dwelling9_1.Checked = (ind = "1")
                                _dwelling9_1del.Enabled = _dwelling9_1.Checked
                                _dwelling9_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項9_1)
                            Case DocumentIndicationKeys.性能表示項目9_2
                                _dwelling9_2.Checked = (ind = "1")
                                _dwelling9_2del.Enabled = _dwelling9_2.Checked
                                _dwelling9_2new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項9_2)
                            Case DocumentIndicationKeys.性能表示項目10_1
                                _dwelling10_1.Checked = (ind = "1")
                                _dwelling10_1del.Enabled = _dwelling10_1.Checked
                                _dwelling10_1new.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_評価事項10_1)
                        End Select
                    Next
                End If

                ' This flag is read for both construction methods, after the item loop.
                _designHasChange.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.設計_等級評価方法の変更)

                '長期用
                If _document.Properties.ApplicationDtStyle.Equals(ApplicationDtStyle.旧基準) = False Then
                    ' The long-term checkboxes in design mode are filled only when the style is
                    ' not 旧基準 and long-term is selected. Otherwise they are not assigned here at
                    ' all. The same condition later decides whether Panel1 is visible.
                    If _document.Properties.IsLongTermSelected = True Then
                        _longSek1.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項1)
                        _longSek2.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項2)
                        _longSek3.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項3)
                        _longSek4.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項4)
                        _longSek5.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項5)
                        _longSek6.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項6)
                    End If
                End If

            Case MainWindow.OperationModeKeys.建設評価
                ' In 建設評価 mode, only the count and a single flag are read, so the item checkboxes
                ' keep whatever state they already had.
                _currentTimes = _document.Alteration.GetIntValue(DocumentAlterationKeys.建設_回数)
                _constructionChange.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.建設_申請する工事の概要)

            Case MainWindow.OperationModeKeys.長期優良
                ' In 長期優良 mode, the count comes from its own key, 長期_回数, so each mode keeps a
                ' separate modification count.
                _currentTimes = _document.Alteration.GetIntValue(DocumentAlterationKeys.長期_回数)

                ''評価事項の内容
                _longTerm1.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項1)
                _longTerm2.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項2)
                _longTerm3.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項3)
                _longTerm4.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項4)
                _longTerm5.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項5)
                _longTerm6.Checked = _document.Alteration.GetBoolValue(DocumentAlterationKeys.長期_評価事項6)
        End Select

        ' With no earlier modification, only the first-round choice is offered. Otherwise the
        ' current round can no longer be picked, and the next round is offered and preselected.
        If _currentTimes = 0 Then
            _aboutCurrent.Text = "1回目の変更"
            _aboutCurrent.Checked = True
            _aboutCurrent.Enabled = True
            _aboutNew.Visible = False
        Else
            ' Example: _currentTimes = 2 gives "2回目の変更の編集" (disabled) and "3回目の変更（元に戻せません）"
            ' (checked).
            _aboutCurrent.Text = _currentTimes.ToString() & "回目の変更の編集"
            _aboutCurrent.Enabled = False
            _aboutNew.Visible = True
            _aboutNew.Text = (_currentTimes + 1).ToString() & "回目の変更（元に戻せません）"
            _aboutNew.Checked = True
        End If

        ' The layout pass parks the inactive panels on tab pages and moves the active one into
        ' _bodyPanel. _bodyPanel's height is then set from the active panel, so the command panel
        ' placed later sits directly under it.
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                Select Case _document.Properties.ConstructionMethod
                    Case ConstructionMethodKeys.戸建て住宅
                        ' The unused item container is moved onto a tab page and the active one
                        ' into _itemContainer. _baseContainer is then sized to the active
                        ' container plus the modify panel plus 2 pixels.
                        _dwellingContainer.Parent = _dwellingPage
                        _separateContainer.Parent = _itemContainer
                        ' Example: a separate container 400 high and a modify panel 30 high give
                        ' _baseContainer a height of 432.
                        _baseContainer.Height = _separateContainer.Height + _hasModifyPanel.Height + 2
                    Case ConstructionMethodKeys.併用住宅
                        _separateContainer.Parent = _standAlonePage
                        _dwellingContainer.Parent = _itemContainer
                        _baseContainer.Height = _dwellingContainer.Height + _hasModifyPanel.Height + 2
                End Select
                _designPanel.Parent = _bodyPanel
                ' The design panel ends exactly at the bottom of _baseContainer. With
                ' _baseContainer at Y = 50 and height 432, the design panel and then _bodyPanel
                ' become 482 high.
                _designPanel.Height = _baseContainer.Location.Y + _baseContainer.Height

                _constructionPanel.Parent = _constructionTabPage
                _longTermPanel.Parent = _longTermTabPage
                _bodyPanel.Size = New Drawing.Size(_bodyPanel.Width, _designPanel.Height)

                ''長期用チェックボックス　不要　2016/12　退避
                _lngSek.Checked = False
                ' This uses the same condition as the earlier block that loads _longSek1 to
                ' _longSek6, so Panel1 shows exactly when those boxes were filled.
                If _document.Properties.ApplicationDtStyle.Equals(ApplicationDtStyle.旧基準) = False AndAlso _document.Properties.IsLongTermSelected = True Then
                    Panel1.Visible = True
                    '表示する項目を選ぶ
                    Select Case _document.Properties.ConstructionMethod
                        ' Panel4 is shown for 戸建て住宅. Panel3 is shown for every other method,
                        ' because this uses Case Else, unlike the 長期優良 layout below.
                        Case ConstructionMethodKeys.戸建て住宅
                            Panel4.Visible = True
                            Panel3.Visible = False
                            Panel4.Location = New Drawing.Point(0, 0)
                        Case Else
                            Panel4.Visible = False
                            Panel3.Visible = True
                            Panel3.Location = New Drawing.Point(0, 0)
                    End Select
                Else
                    Panel1.Visible = False
                End If

            Case MainWindow.OperationModeKeys.建設評価
                _designPanel.Parent = _designTabPage
                ' In 建設評価 mode, both other panels return to their tab pages, and the body takes
                ' the construction panel's height.
                _constructionPanel.Parent = _bodyPanel
                _longTermPanel.Parent = _longTermTabPage
                _bodyPanel.Size = New Drawing.Size(_bodyPanel.Width, _constructionPanel.Height)
            Case MainWindow.OperationModeKeys.長期優良
                _designPanel.Parent = _designTabPage
                _constructionPanel.Parent = _constructionTabPage
                _longTermPanel.Parent = _bodyPanel
                _bodyPanel.Size = New Drawing.Size(_bodyPanel.Width, _longTermPanel.Height)
                ' Only 戸建て住宅 and 併用住宅 are handled here, so for any other construction method the
                ' visibility of _panelK and _panelH is left unchanged.
                Select Case _document.Properties.ConstructionMethod
                    Case ConstructionMethodKeys.戸建て住宅
                        _panelK.Visible = True
                        _panelH.Visible = False
                        _panelK.Location = New Drawing.Point(0, 0)
                    Case ConstructionMethodKeys.併用住宅
                        _panelK.Visible = False
                        _panelH.Visible = True
                        _panelH.Location = New Drawing.Point(0, 0)
                End Select
        End Select
        ' The command panel is placed only after _bodyPanel has its final height, so buttons
        ' follow the active panel's bottom edge. With _bodyPanel at Y = 10 and height 482, it
        ' lands at Y = 492.
        _commandPanel.Location = New Drawing.Point(0, _bodyPanel.Location.Y + _bodyPanel.Size.Height)

        '回数が変わった時、設計住戸に関する項目を元に戻せるようにする
        If 2 <= _currentTimes Then
            ' This reset applies only in design mode, and repeats the earlier forced False after
            ' the layout has been rebuilt.
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    _designUnitChange.Checked = False
            End Select
        End If

        ' This guarantees that at least one round choice is selected before the start button's
        ' Enabled state is computed from them.
        If (_aboutCurrent.Checked = False AndAlso _aboutNew.Checked = False) Then
            _aboutCurrent.Checked = True
        End If

        _startModifyButton.Enabled = (_aboutCurrent.Checked OrElse _aboutNew.Checked)

        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                _fileNameGroupBox.Text = "変更設計評価のファイル名"
            Case MainWindow.OperationModeKeys.建設評価
                _fileNameGroupBox.Text = "変更建設評価のファイル名"
            Case MainWindow.OperationModeKeys.長期優良
                _fileNameGroupBox.Text = "変更技術的審査のファイル名"
        End Select
        ' This runs only when the document has no file path, and before the modify file name is
        ' built below. Its return value, if any, is not used.
        If _document.FilePath.Length = 0 Then
            _document.GetDefaultSaveFilePath()
        End If


        ' The suggested name is built for the next round, _currentTimes + 1. This matches the
        ' number shown in the _aboutNew text. Example: a count of 0 asks for round 1, and a count
        ' of 2 asks for round 3.
        _fileNameTextBox.Text = _root.ActiveDocument.GetModifyFileName(_root.MainWindow.OperationMode, _currentTimes + 1)
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                _startModifyButton.Text = "変更設計評価を開始する"
            Case MainWindow.OperationModeKeys.建設評価
                _startModifyButton.Text = "変更建設評価を開始する"
            Case MainWindow.OperationModeKeys.長期優良
                ' The wording in 長期優良 mode depends on today's date compared with a fixed cutoff.
                ' Before it, the 技術的審査 wording is used and the labels for items 2 and 6 include
                ' "7.その他認定基準". From the cutoff on, the 確認申請 wording is used and item 7 is dropped.
                If Now.Date < #2/20/2022# Then
                    _startModifyButton.Text = "変更技術的審査を開始する"
                    _longTerm2.Text = "4.維持管理・更新の容易性、6.省エネルギー対策、7.その他認定基準"
                    _longTerm6.Text = "6.省エネルギー対策、7.その他認定基準"
                Else
                    _startModifyButton.Text = "変更確認申請を開始する"
                    ' This overwrites the group box text set earlier for 長期優良 mode, so the text
                    ' assigned by mode is only the pre-cutoff wording.
                    _fileNameGroupBox.Text = "変更確認申請のファイル名"
                    _longTerm2.Text = "4.維持管理・更新の容易性、6.省エネルギー対策"
                    _longTerm6.Text = "6.省エネルギー対策"
                End If
        End Select

    End Sub

End Class
End Namespace

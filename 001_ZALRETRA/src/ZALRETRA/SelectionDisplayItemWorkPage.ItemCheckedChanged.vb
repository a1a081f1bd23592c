Imports ZALRETRA.DocumentObjects

Namespace ZALRETRA
Partial Public Class SelectionDisplayItemWorkPage
    Inherits WorkPageFormBase

#Region " その他 "
    '//******************************************************************************
    '//内張り:現場発泡
    '//******************************************************************************
    Private Sub _separate5_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate5_2.CheckedChanged
        ' Values are cleared only in the 設計評価 operation mode. In any other mode, unticking leaves
        ' the recorded measurements in place. Ticking again never restores cleared values.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The state is read from sender rather than the field, so the handler follows
            ' whichever checkbox raised the event. DirectCast throws InvalidCastException if
            ' sender is not a CheckBox.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級5_2 To CType(50209, DocumentMeasurementKeys)
                    ' The loop visits every key number from the named start member up to the
                    ' literal bound, inclusive, in steps of one, and writes an empty string to
                    ' each. The end is a raw number, so renumbering the enum does not move it. If
                    ' the start member's value ever exceeds the bound, nothing is cleared.
                    ' _dwelling5_2 clears this same range.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法:吹込み
    '//******************************************************************************
    Private Sub _separate6_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate6_1.CheckedChanged
        ' Same mode and untick rules as _separate5_2_CheckedChanged.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The inner test runs only after the mode test passes, so in other modes sender is
            ' never cast. CheckedChanged fires after Checked has already changed, so False here
            ' means the box was just unticked, whether by a user click or by code setting Checked.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級6_1n To CType(60110, DocumentMeasurementKeys)
                    ' Same key range as _dwelling6_1, so unticking either checkbox clears the same
                    ' keys.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法:発泡
    '//******************************************************************************
    Private Sub _separate6_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate6_2.CheckedChanged
        ' The operation mode is read afresh from _root.MainWindow on each event, so switching
        ' modes changes this handler's behaviour on the next tick or untick without any re-wiring.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Unticking clears the range below, and ticking does nothing here, so no default
            ' values are written back when the box is ticked again.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法6_2 To CType(60202, DocumentMeasurementKeys)
                    ' Same key range as _dwelling6_2.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法:中空
    '//******************************************************************************
    Private Sub _separate6_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate6_3.CheckedChanged
        ' _separate6_3 and _dwelling6_3 both drive the same group box, formaldehyde box and panel,
        ' so whichever of the two changed last decides their state. Unlike the other handlers
        ' here, this one has no operation mode check and clears no measurement values.
        _materialGroupBox.Visible = _separate6_3.Checked
        ' While the material group is shown, the formaldehyde box is forced on below and disabled
        ' here so it cannot be unticked. Unticking 6_3 enables it again but leaves it ticked.
        _formaldehyde.Enabled = Not _separate6_3.Checked

        ' Tests the checkbox directly, so the result does not depend on whether the page is
        ' currently displayed.
        If _separate6_3.Checked Then
            ' Assigning True raises _formaldehyde's own CheckedChanged event only if it was
            ' unticked. If it was already ticked, no event follows. Code can still set Checked on
            ' a disabled box, because Enabled blocks only the user.
            _formaldehyde.Checked = True
            ' The panel grows from 90 to 183, that is 93 more, to make room for the material group
            ' box that is now visible.
            _otherPanel.Height = 183
        Else
            ' Back to the collapsed height once the material group box is hidden.
            _otherPanel.Height = 90
        End If
    End Sub

    '//******************************************************************************
    '//小屋裏:敷込み
    '//******************************************************************************
    Private Sub _separate7_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate7_1.CheckedChanged
        ' As in the other clearing handlers, nothing happens outside 設計評価 mode, and sender is not
        ' even cast.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Only the change to unticked clears values. Code that sets Checked to False while in
            ' 設計評価 mode clears the keys just as a user click does.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法7_1 To CType(70102, DocumentMeasurementKeys)
                    ' Same key range as _dwelling7_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//小屋裏:吹込み
    '//******************************************************************************
    Private Sub _separate7_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate7_2.CheckedChanged
        ' Both conditions must hold: 設計評価 mode and an unticked box. Any other combination returns
        ' without touching _document.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The loop variable has the enum type, so each step adds one to its underlying value.
            ' Key numbers that fall between named members are still passed to SetValue.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法7_2 To CType(70202, DocumentMeasurementKeys)
                    ' Same key range as _dwelling7_2.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//外張り断熱:中空層付
    '//******************************************************************************
    Private Sub _separate8_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate8_4.CheckedChanged
        ' Its literal bound, 80412, is the highest of the 8_x bounds in this file, and
        ' _dwelling8_4 uses the same bound.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' If the start member's value equals 80412, exactly one key is cleared. Each further
            ' number below the bound adds one SetValue call, and every call writes the same empty
            ' string.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法8_4 To CType(80412, DocumentMeasurementKeys)
                    ' Same key range as _dwelling8_4.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//床:根太間
    '//******************************************************************************
    Private Sub _separate9_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate9_1.CheckedChanged
        ' Paired with _dwelling9_1. Because both checkboxes clear identical keys, the order in
        ' which they are unticked does not change the result.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Unticking again after the values were cleared just writes empty strings again, so
            ' the data ends up as it was after the first untick.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級9_1 To CType(90103, DocumentMeasurementKeys)
                    ' Same key range as _dwelling9_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//床:大引間
    '//******************************************************************************
    Private Sub _separate10_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _separate10_1.CheckedChanged
        ' The bound 100102 is shared with _dwelling10_1 and is the only six-digit bound in the
        ' file. The rest have five digits, and all are written as raw numbers converted with
        ' CType.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Because the state is read through sender, this handler would read the right state
            ' even if its Handles clause named a different CheckBox.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法10_1 To CType(100102, DocumentMeasurementKeys)
                    ' Same key range as _dwelling10_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub
#End Region

#Region " SectionType1 "
    '//******************************************************************************
    '//内張:セルローズファイバー(乾式)
    '//******************************************************************************
    Private Sub _dwelling1_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling1_2.CheckedChanged
        ' Clearing always covers a whole contiguous numeric range. Any key whose number lies
        ' between 等級1_2 and 10203 is cleared by this untick, even if it belongs to another item.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The keys are written one at a time in ascending order. If SetValue throws partway,
            ' the keys before the failing one stay cleared and the later ones keep their values.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級1_2 To CType(10203, DocumentMeasurementKeys)
                    ' Clears 等級1_2 through 10203 inclusive on untick in 設計評価 mode.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//内張:ロックウール
    '//******************************************************************************
    Private Sub _dwelling1_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling1_4.CheckedChanged
        ' Each handler checks the mode on its own. A change to the mode rule in one handler does
        ' not reach the others, so it has to be repeated in each.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' A new enum member numbered between 等級1_4's value and 10403 would be cleared here
            ' too. One numbered above 10403 would not, because the bound is fixed.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級1_4 To CType(10403, DocumentMeasurementKeys)
                    ' Clears 等級1_4 through 10403 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//内張:ポリエステル
    '//******************************************************************************
    Private Sub _dwelling1_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling1_5.CheckedChanged
        ' The comparison uses the MainWindow.OperationModeKeys enum, so renaming that member
        ' breaks every handler in this file at compile time instead of failing silently.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Writes go through _document.Mearsurement as it stands at the moment of the untick,
            ' so the cleared keys belong to whatever document _document holds then.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級1_5 To CType(10503, DocumentMeasurementKeys)
                    ' Clears 等級1_5 through 10503 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '内張り住宅

#Region " SectionType2 "
    '//******************************************************************************
    '//充填断熱工法(2):ロックウール
    '//******************************************************************************
    Private Sub _dwelling2_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_1.CheckedChanged
        ' Every SectionType2 handler ends its range at a bound whose last two digits are 03. For
        ' 2_1 that bound is 20103.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Only the keys from 等級2_1 to 20103 are touched. Boxes for other items in the same
            ' section keep their values.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_1 To CType(20103, DocumentMeasurementKeys)
                    ' Clears 等級2_1 through 20103 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法(2):グラスウール
    '//******************************************************************************
    Private Sub _dwelling2_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_2.CheckedChanged
        ' Identical in shape to _dwelling2_1 apart from the start member and bound. Each of these
        ' handlers repeats the same mode and untick logic, so an edit to one usually has to be
        ' applied to its neighbours.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Ticking the box again writes nothing here, so after an untick and a tick the range
            ' stays empty as far as this handler is concerned.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_2 To CType(20203, DocumentMeasurementKeys)
                    ' Clears 等級2_2 through 20203 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法(2):吹込み用グラスウール
    '//******************************************************************************
    Private Sub _dwelling2_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_3.CheckedChanged
        ' Unlike its neighbours, this handler acts on both directions of the change. The mode gate
        ' still covers both, so outside 設計評価 mode neither the clear nor the "1000" write happens.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Example in 設計評価 mode: ticking writes "1000" to 評価方法2_3. A later untick runs the
            ' loop, which also overwrites 評価方法2_3 with an empty string if that member's value lies
            ' between 等級2_3 and 20303.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_3 To CType(20303, DocumentMeasurementKeys)
                    ' Clears every key number from 等級2_3 through 20303 on untick.
                    _document.Mearsurement.SetValue(i, "")
                Next
            Else
                ' Only this handler writes a value on tick. Each tick in 設計評価 mode sets 評価方法2_3 to
                ' "1000", overwriting whatever was recorded there.
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.評価方法2_3, "1000")
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法(2):セルローズファイバー
    '//******************************************************************************
    Private Sub _dwelling2_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_4.CheckedChanged
        ' Like the other SectionType2 handlers, this one is gated only by 設計評価 mode. Ticking or
        ' unticking in any other mode leaves _document unchanged.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Keys are visited in ascending order, so SetValue receives them from 等級2_4 up to
            ' 20403.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_4 To CType(20403, DocumentMeasurementKeys)
                    ' Clears 等級2_4 through 20403 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法(2):吹込み用ロックウール
    '//******************************************************************************
    Private Sub _dwelling2_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_5.CheckedChanged
        ' The mode is compared before sender is looked at. Swapping the two tests would cast
        ' sender in every mode without changing the outcome.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Neighbouring ranges, such as 2_4 ending at 20403 and this one ending at 20503, do
            ' not overlap as long as 等級2_5 lies above 20403. Under that condition, unticking one
            ' box leaves the other's keys alone.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_5 To CType(20503, DocumentMeasurementKeys)
                    ' Clears 等級2_5 through 20503 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法(2):吹込み用セルローズファイバー
    '//******************************************************************************
    Private Sub _dwelling2_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_6.CheckedChanged
        ' _root.MainWindow is reached on every event, so _root and its MainWindow must be set
        ' before this checkbox can raise CheckedChanged, or the mode read throws.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Unticking this box clears only 等級2_6 through 20603. Other boxes in the same section
            ' keep their values.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_6 To CType(20603, DocumentMeasurementKeys)
                    ' Clears 等級2_6 through 20603 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法(2):吹込み用ポリエステル
    '//******************************************************************************
    Private Sub _dwelling2_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling2_7.CheckedChanged
        ' The last of the SectionType2 handlers, with the same mode and untick rules as the others
        ' in the region.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The loop ends at the literal 20703. Keys added to this item's part of the enum above
            ' that number are not cleared unless this bound is raised too.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級2_7 To CType(20703, DocumentMeasurementKeys)
                    ' Clears 等級2_7 through 20703 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '充填断熱工法(2)

#Region " SectionType5 "
    '//******************************************************************************
    '//屋根断熱工法:敷込み
    '//******************************************************************************
    Private Sub _dwelling5_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling5_1.CheckedChanged
        ' The 5_x bounds, 50109 and 50209, end in 09, while the 1_x and 2_x bounds end in 03.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Unticking clears 等級5_1 through 50109. _dwelling5_2 starts at 等級5_2, so the two
            ' handlers share no keys as long as 等級5_2 lies above 50109.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級5_1 To CType(50109, DocumentMeasurementKeys)
                    ' Clears 等級5_1 through 50109 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//屋根断熱工法:現場発泡
    '//******************************************************************************
    Private Sub _dwelling5_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling5_2.CheckedChanged
        ' Paired with _separate5_2, which applies the same mode check, so both boxes behave alike
        ' in each mode.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' If both paired boxes are ticked and one is unticked, the keys are cleared even
            ' though the other box still shows ticked. Neither handler looks at its partner's
            ' state.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級5_2 To CType(50209, DocumentMeasurementKeys)
                    ' Same key range as _separate5_2, so unticking either checkbox clears the same
                    ' keys.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '屋根断熱工法

#Region " SectionType6 "
    '//******************************************************************************
    '//充填断熱工法:吹込み
    '//******************************************************************************
    Private Sub _dwelling6_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling6_1.CheckedChanged
        ' Of the 6_x handlers, only 6_1 and 6_2 clear values. 6_3 changes the layout and the
        ' formaldehyde box instead.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' As with _dwelling5_2, unticking this box clears the shared keys even while
            ' _separate6_1 is still ticked.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級6_1n To CType(60110, DocumentMeasurementKeys)
                    ' Same key range as _separate6_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法:発泡
    '//******************************************************************************
    Private Sub _dwelling6_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling6_2.CheckedChanged
        ' The 6_2 range starts at an 評価方法 member rather than a 等級 member, so the first key cleared
        ' is 評価方法6_2.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' This handler does not touch _materialGroupBox, _formaldehyde or _otherPanel. Only
            ' the two 6_3 handlers change the layout.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法6_2 To CType(60202, DocumentMeasurementKeys)
                    ' Same key range as _separate6_2.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//充填断熱工法:中空
    '//******************************************************************************
    Private Sub _dwelling6_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling6_3.CheckedChanged
        ' Same shared controls as _separate6_3_CheckedChanged, and likewise no operation mode
        ' check.
        _materialGroupBox.Visible = _dwelling6_3.Checked
        ' Enabled follows this box alone. If _separate6_3 is still ticked when this box is
        ' unticked, the formaldehyde box becomes editable again even though its partner stays
        ' ticked.
        _formaldehyde.Enabled = Not _dwelling6_3.Checked

        ' Tests the checkbox directly, so the result does not depend on whether the page is
        ' currently displayed.
        If _dwelling6_3.Checked Then
            ' Ticking this box always leaves _formaldehyde ticked. Unticking never resets it, so
            ' it stays ticked after the material group is hidden.
            _formaldehyde.Checked = True
            ' Both 183 and 90 must match the heights in _separate6_3_CheckedChanged, or the panel
            ' size will depend on which checkbox changed last.
            _otherPanel.Height = 183
        Else
            ' Runs on every untick in any operation mode, so the panel collapses even in modes
            ' where no values are cleared.
            _otherPanel.Height = 90
        End If
    End Sub

#End Region '充填断熱工法

#Region " SectionType7 "
    '//******************************************************************************
    '//小屋裏:敷込み
    '//******************************************************************************
    Private Sub _dwelling7_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling7_1.CheckedChanged
        ' The 7_x, 6_2, 8_4 and 10_1 ranges start at 評価方法 members, while the other ranges in this
        ' file start at 等級 members.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Unticking clears 評価方法7_1 through 70102 in ascending order, and ticking again writes
            ' nothing back.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法7_1 To CType(70102, DocumentMeasurementKeys)
                    ' Same key range as _separate7_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//小屋裏:吹込み
    '//******************************************************************************
    Private Sub _dwelling7_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling7_2.CheckedChanged
        ' Same mode check as _dwelling7_1. Both 7_x bounds, 70102 and 70202, end in 02.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Clearing here also removes values that belong to _separate7_2's range, because both
            ' handlers write the same keys of the same _document.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法7_2 To CType(70202, DocumentMeasurementKeys)
                    ' Same key range as _separate7_2.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '小屋裏

#Region " SectionType8 "
    '//******************************************************************************
    '//外張り断熱:充填
    '//******************************************************************************
    Private Sub _dwelling8_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling8_1.CheckedChanged
        ' Reads the ticked state from sender, which is the _dwelling8_1 CheckBox.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Unticking clears 等級8_1 through 80103, and ticking again writes nothing back.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級8_1 To CType(80103, DocumentMeasurementKeys)
                    ' Clears 等級8_1 through 80103 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//外張り断熱:繊維系
    '//******************************************************************************
    Private Sub _dwelling8_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling8_2.CheckedChanged
        ' Each SectionType8 handler has its own bound: 80103, 80203, 80303 and 80412 for 8_1 to
        ' 8_4.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The untick writes to _document at once, with no confirmation step, so the cleared
            ' values are gone from the document as soon as the box is unticked.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級8_2 To CType(80203, DocumentMeasurementKeys)
                    ' Clears 等級8_2 through 80203 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//外張り断熱:プラスチック系
    '//******************************************************************************
    Private Sub _dwelling8_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling8_3.CheckedChanged
        ' Same two-level check as the others: the mode first, then the sender's Checked state.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Clears only 8_3's keys. Any ticked 8_1, 8_2 or 8_4 box keeps its values, provided
            ' the ranges do not overlap numerically.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級8_3 To CType(80303, DocumentMeasurementKeys)
                    ' Clears 等級8_3 through 80303 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//外張り断熱:現場発泡
    '//******************************************************************************
    Private Sub _dwelling8_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling8_4.CheckedChanged
        ' Starts at 評価方法8_4, unlike 8_1 to 8_3, which start at 等級 members.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' In 設計評価 mode the loop runs once per number from 評価方法8_4's value up to 80412. The
            ' number of SetValue calls is therefore 80412 minus that value plus one.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法8_4 To CType(80412, DocumentMeasurementKeys)
                    ' Same key range as _separate8_4.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '外張り断熱工法

#Region " SectionType9 "
    '//******************************************************************************
    '//床:根太間
    '//******************************************************************************
    Private Sub _dwelling9_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling9_1.CheckedChanged
        ' The mode gate is identical to _separate9_1's, so the two boxes behave alike in every
        ' mode.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' The number of keys cleared is 90103 minus 等級9_1's underlying value plus one. A start
            ' equal to the bound clears exactly one key.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級9_1 To CType(90103, DocumentMeasurementKeys)
                    ' Same key range as _separate9_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

    '//******************************************************************************
    '//床:大引間
    '//******************************************************************************
    Private Sub _dwelling9_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling9_2.CheckedChanged
        ' Sits in the SectionType9 region next to 9_1 and follows the same mode rule.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Clears 等級9_2 through 90203. The 9_1 range ends at 90103, so the two stay apart as
            ' long as 等級9_2 lies above 90103.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.等級9_2 To CType(90203, DocumentMeasurementKeys)
                    ' Clears 等級9_2 through 90203 inclusive.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '床

#Region " SectionType10 "
    '//******************************************************************************
    '//床:根太間
    '//******************************************************************************
    Private Sub _dwelling10_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _dwelling10_1.CheckedChanged
        ' The last handler in the class, using the same mode gate as every other clearing handler
        ' in this file.
        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' Its bound, 100102, is the largest in the file, so this range reaches the
            ' highest-numbered key cleared by any handler here.
            If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = False Then
                'チェックされていない時は選択解除
                For i As DocumentMeasurementKeys = DocumentMeasurementKeys.評価方法10_1 To CType(100102, DocumentMeasurementKeys)
                    ' Same key range as _separate10_1.
                    _document.Mearsurement.SetValue(i, "")
                Next
            End If
        End If
    End Sub

#End Region '外断熱土台水切り部

End Class
End Namespace

Option Strict On
Option Explicit On

Namespace ZALRETRA
Partial Public Class StartModifyWorkPage
    Inherits WorkPageFormBase

    '変更書類出力へのデータ反映
    Private Sub StoreDocumentOnSubmit()

        ' Copies the change application on this page into _document for the current operation
        ' mode; a mode outside the three cases below writes nothing.
        Dim times As Integer = _currentTimes
        ' A stored count of zero is raised to 1 before any increment. With _currentTimes at 0 and
        ' the box off, the count written later is 1. With _currentTimes at 0 and the enabled
        ' _aboutNew box checked, it is 2. With _currentTimes at 3 and that box checked, it is 4.
        ' Only zero is replaced; any other value, negative included, is used as it stands.
        If times = 0 Then times = 1
        ' _aboutNew is counted only while it is enabled, so a checked but disabled box leaves the
        ' count unchanged.
        If _aboutNew.Enabled AndAlso _aboutNew.Checked Then times += 1

        ' Each case writes only its own stage's keys; keys of other stages already in the document
        ' are left as they are.
        Select Case _root.MainWindow.OperationMode
            ' Only this case writes IndicationDesign and the 設計_ alteration keys; the 建設評価 and
            ' 長期優良 cases leave all of them as stored.
            Case MainWindow.OperationModeKeys.設計評価
                ' Alteration flags are written as "True" when checked and "" when not, never
                ' "False", so an unchecked box overwrites a flag stored by an earlier submission.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_住戸に関する事項を変更, If(_designUnitChange.Checked, "True", ""))
                ' The liquefaction choices are stored as "1" or "" and each key is written on its
                ' own, so the document holds exactly the set of these boxes that are checked at
                ' submit time.
                _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する, If(_offerYes.Checked, "1", ""))
                ' This line and the two around it run before the construction-method branch, so
                ' all four liquefaction keys are stored whatever ConstructionMethod holds,
                ' including a value matched by neither branch.
                _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による, If(_byDocument.Checked, "1", ""))
                ' These values use "1" where the Alteration keys use "True", so a checked box is
                ' stored as a different string in IndicationDesign than in Alteration.
                _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ, If(_sameAsDesign.Checked, "1", ""))
                ' With all four boxes unchecked, all four keys are written as "" and
                ' IndicationDesign holds no liquefaction choice at all.
                _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない, If(_offerNo.Checked, "1", ""))
                ' Item-level deletion and marking happens only for 戸建て住宅 and 併用住宅; for any other
                ' construction method the code goes straight to the shared keys after End If.
                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    '項目別の枠内にに削除のチェックボックスをクリックされている場合は、表示項目クリア
                    If _separate1_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目1_2 )
                    ' All deletions run before the new-item marks further down, so a key cleared
                    ' here can still be set to "1" by a mark in the same submission; moving the
                    ' marks above the deletions would let a delete box undo them.
                    If _separate1_4del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目1_4 )
                    ' Deletion boxes in this branch exist for sixteen items: 1_2, 1_4, 1_5, 2_1,
                    ' 2_4 to 2_6, 5_1, 5_2, 6_1, 6_2, 7_1, 7_2, 8_4, 9_1 and 10_1. Items 1_1, 1_3,
                    ' 1_6, 1_7, 3_1 and 4_1 have no deletion here, so ResetMeasurement is never
                    ' called for them under 戸建て住宅.
                    If _separate1_5del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目1_5 )
                    ' Each deletion is independent of the others. With several delete boxes
                    ' checked, ResetMeasurement runs once for each, in the order written, always
                    ' against IndicationDesign.
                    If _separate2_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_1 )
                    ' 2_1 and 2_4 to 2_6 are the group-2 items that can be deleted here; 2_2, 2_3
                    ' and 2_7 have no deletion line in this branch.
                    If _separate2_4del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_4 )
                    ' Each call passes IndicationDesign together with one item key. Which entries
                    ' change is decided inside ResetMeasurement, not at this call site.
                    If _separate2_5del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign, DocumentObjects.DocumentIndicationKeys.性能表示項目2_5)
                    If _separate2_6del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign, DocumentObjects.DocumentIndicationKeys.性能表示項目2_6)
                    ' An unchecked delete box makes no call at all, so that item's indication
                    ' entries stay as they were before the submit.
                    If _separate5_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目5_1 )
                    If _separate5_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目5_2 )
                    If _separate6_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目6_1 )
                    If _separate6_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目6_2 )
                    If _separate7_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目7_1 )
                    If _separate7_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目7_2 )
                    If _separate8_4del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目8_4 )
                    If _separate9_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目9_1 )
                    ' This is the last deletion. Control falls through to the alteration flags,
                    ' which are written whether or not any deletion ran.
                    If _separate10_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目10_1 )

                    ' Every item's new flag is written on each submit, checked or not, so an item
                    ' unchecked since the last save loses its "True".
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_1, If(_separate1_1new.Checked, "True", ""))
                    ' Twenty-two alteration flags are written in this branch: 1_1 to 1_7, 2_1, 2_4
                    ' to 2_6, 3_1, 4_1, 5_1, 5_2, 6_1, 6_2, 7_1, 7_2, 8_4, 9_1 and 10_1. These are
                    ' the same items that can get an indication mark below.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_2, If(_separate1_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_3, If(_separate1_3new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_4, If(_separate1_4new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_5, If(_separate1_5new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_6, If(_separate1_6new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_7, If(_separate1_7new.Checked, "True", ""))

                    ' No 2_2, 2_3 or 2_7 flag is written for 戸建て住宅, so those 設計_評価事項 keys keep
                    ' whatever value the document already holds.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_1, If(_separate2_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_4, If(_separate2_4new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_5, If(_separate2_5new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_6, If(_separate2_6new.Checked, "True", ""))

                    ' 3_1 gets a new flag here and, below, an indication mark, but it has no
                    ' deletion box in this branch.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項3_1, If(_separate3_1new.Checked, "True", ""))

                    ' 4_1 is the only group-4 item handled for 戸建て住宅.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_1, If(_separate4_1new.Checked, "True", ""))

                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_1, If(_separate5_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_2, If(_separate5_2new.Checked, "True", ""))

                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_1, If(_separate6_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_2, If(_separate6_2new.Checked, "True", ""))

                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_1, If(_separate7_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_2, If(_separate7_2new.Checked, "True", ""))

                    ' 8_4 is the only group-8 item flagged, deleted or marked in this branch, so
                    ' 設計_評価事項8_1 to 8_3 are left as already stored.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_4, If(_separate8_4new.Checked, "True", ""))


                    ' Only 9_1 is written here. The 9_2 flag is not touched under 戸建て住宅.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項9_1, If(_separate9_1new.Checked, "True", ""))

                    ' This is the last flag of the block. The marks that follow read the same new
                    ' boxes a second time, each paired with the item's own box.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項10_1, If(_separate10_1new.Checked, "True", ""))

                    '項目別に使用する実評価等級詳細には、変更がない場合も含め、すべて出力する。

                    If _separate1_1new.Checked AndAlso Not _separate1_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1, "1")
                    ' For this and the other marks in the block, the indication key is set to "1"
                    ' only when the item is newly added and its own box is not already checked; in
                    ' every other case the key is left as it is and never set to "" here.
                    If _separate1_2new.Checked AndAlso Not _separate1_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, "1")
                    ' Worked case: with _separate1_3new checked and _separate1_3 unchecked, the
                    ' key becomes "1". With both checked, or with _separate1_3new unchecked,
                    ' 性能表示項目1_3 keeps its stored value.
                    If _separate1_3new.Checked AndAlso Not _separate1_3.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3, "1")
                    If _separate1_4new.Checked AndAlso Not _separate1_4.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, "1")
                    If _separate1_5new.Checked AndAlso Not _separate1_5.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, "1")
                    ' 1_6, and 1_7 on the next line, can be marked here but never reset, because
                    ' this branch has no deletion for them.
                    If _separate1_6new.Checked AndAlso Not _separate1_6.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6, "1")
                    If _separate1_7new.Checked AndAlso Not _separate1_7.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7, "1")

                    ' Worked case with a delete box: _separate2_1del and _separate2_1new checked
                    ' with _separate2_1 off first resets 2_1 and then writes "1" here. With
                    ' _separate2_1new off, only the reset happens and nothing writes the key back.
                    If _separate2_1new.Checked AndAlso Not _separate2_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, "1")
                    If _separate2_4new.Checked AndAlso Not _separate2_4.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, "1")
                    If _separate2_5new.Checked AndAlso Not _separate2_5.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, "1")
                    If _separate2_6new.Checked AndAlso Not _separate2_6.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, "1")

                    ' No ResetMeasurement call in this method receives the 3_1 key, so once this
                    ' mark is "1" nothing in this method turns it off.
                    If _separate3_1new.Checked AndAlso Not _separate3_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1, "1")

                    ' The same holds for 4_1: its key is never passed to ResetMeasurement in this
                    ' method.
                    If _separate4_1new.Checked AndAlso Not _separate4_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1, "1")

                    If _separate5_1new.Checked AndAlso Not _separate5_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, "1")
                    If _separate5_2new.Checked AndAlso Not _separate5_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, "1")

                    If _separate6_1new.Checked AndAlso Not _separate6_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, "1")
                    If _separate6_2new.Checked AndAlso Not _separate6_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, "1")

                    If _separate7_1new.Checked AndAlso Not _separate7_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, "1")
                    If _separate7_2new.Checked AndAlso Not _separate7_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, "1")

                    If _separate8_4new.Checked AndAlso Not _separate8_4.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, "1")

                    If _separate9_1new.Checked AndAlso Not _separate9_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, "1")

                    ' After this last mark, control leaves the If block. None of the marks writes
                    ' "", so an item whose new box is now cleared keeps its earlier "1" in
                    ' IndicationDesign while its alteration flag becomes "".
                    If _separate10_1new.Checked AndAlso Not _separate10_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, "1")


                ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    '項目別の枠内にに削除のチェックボックスをクリックされている場合は、表示項目クリア
                    If _dwelling1_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目1_2 )
                    ' This branch reads the _dwelling controls instead of _separate but writes the
                    ' same IndicationDesign and Alteration keys, so only the branch matching
                    ' ConstructionMethod decides their values.
                    If _dwelling1_4del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目1_4 )
                    ' The 併用住宅 deletions cover 23 items, and the marks further down cover the same
                    ' 23. In this branch, every item that can be marked can also be reset.
                    If _dwelling1_5del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目1_5 )
                    If _dwelling2_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_1 )
                    ' Besides the detached-house items, this branch can also clear 2_2, 2_3, 2_7,
                    ' 8_1 to 8_3 and 9_2.
                    If _dwelling2_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_2 )
                    If _dwelling2_3del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_3 )
                    If _dwelling2_4del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_4 )
                    If _dwelling2_5del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_5 )
                    If _dwelling2_6del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_6 )
                    If _dwelling2_7del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目2_7 )
                    If _dwelling5_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目5_1 )
                    If _dwelling5_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目5_2 )
                    ' Each deletion tests only its own box; the matching new box and base box play
                    ' no part in whether ResetMeasurement runs.
                    If _dwelling6_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目6_1 )
                    If _dwelling6_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目6_2 )
                    If _dwelling7_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目7_1 )
                    If _dwelling7_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目7_2 )
                    If _dwelling8_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目8_1 )
                    If _dwelling8_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目8_2 )
                    If _dwelling8_3del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目8_3 )
                    If _dwelling8_4del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目8_4 )
                    If _dwelling9_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目9_1 )
                    If _dwelling9_2del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目9_2 )
                    If _dwelling10_1del.Checked Then _document.Mearsurement.ResetMeasurement(_document.IndicationDesign,DocumentObjects.DocumentIndicationKeys.性能表示項目10_1 )

                    ' As above, each new flag is written as "True" or "" on every submit, clearing
                    ' flags from earlier saves.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_1, If(_dwelling1_1new.Checked, "True", ""))
                    ' Thirty-one flags are written here: 1_1 to 1_7, 2_1 to 2_7, 3_1, 4_1 to 4_3,
                    ' 5_1, 5_2, 6_1, 6_2, 7_1, 7_2, 8_1 to 8_4, 9_1, 9_2 and 10_1. They include
                    ' every one of the twenty-two written for 戸建て住宅.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_2, If(_dwelling1_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_3, If(_dwelling1_3new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_4, If(_dwelling1_4new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_5, If(_dwelling1_5new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_6, If(_dwelling1_6new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_7, If(_dwelling1_7new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_1, If(_dwelling2_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_2, If(_dwelling2_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_3, If(_dwelling2_3new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_4, If(_dwelling2_4new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_5, If(_dwelling2_5new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_6, If(_dwelling2_6new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_7, If(_dwelling2_7new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項3_1, If(_dwelling3_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_1, If(_dwelling4_1new.Checked, "True", ""))
                    ' 4_2 and 4_3 get a new flag only in this branch; the detached-house branch
                    ' has no such keys.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_2, If(_dwelling4_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_3, If(_dwelling4_3new.Checked, "True", ""))
                    ' The group 5 to 7 flags match the detached branch key for key, so these keys
                    ' are written under either construction method.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_1, If(_dwelling5_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_2, If(_dwelling5_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_1, If(_dwelling6_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_2, If(_dwelling6_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_1, If(_dwelling7_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_2, If(_dwelling7_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_1, If(_dwelling8_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_2, If(_dwelling8_2new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_3, If(_dwelling8_3new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_4, If(_dwelling8_4new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項9_1, If(_dwelling9_1new.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項9_2, If(_dwelling9_2new.Checked, "True", ""))
                    ' 10_1 closes both the flag list and, further down, the mark list in each
                    ' branch.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項10_1, If(_dwelling10_1new.Checked, "True", ""))


                    '項目別に使用する実評価等級詳細には、変更がない場合も含め、すべて出力する。

                    If _dwelling1_2new.Checked AndAlso Not _dwelling1_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, "1")
                    ' In this branch indication marks are written only for the items listed here;
                    ' 1_1, 1_3, 1_6, 1_7, 3_1 and 4_1 to 4_3 get only their alteration flag above.
                    If _dwelling1_4new.Checked AndAlso Not _dwelling1_4.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, "1")
                    ' Worked case: with _dwelling1_5del checked, _dwelling1_5new checked and
                    ' _dwelling1_5 unchecked, 1_5 is reset above and then set to "1" here. With
                    ' _dwelling1_5 also checked, only the reset happens.
                    If _dwelling1_5new.Checked AndAlso Not _dwelling1_5.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, "1")
                    If _dwelling2_1new.Checked AndAlso Not _dwelling2_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, "1")
                    If _dwelling2_2new.Checked AndAlso Not _dwelling2_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2, "1")
                    If _dwelling2_3new.Checked AndAlso Not _dwelling2_3.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3, "1")
                    If _dwelling2_4new.Checked AndAlso Not _dwelling2_4.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, "1")
                    If _dwelling2_5new.Checked AndAlso Not _dwelling2_5.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, "1")
                    If _dwelling2_6new.Checked AndAlso Not _dwelling2_6.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, "1")
                    If _dwelling2_7new.Checked AndAlso Not _dwelling2_7.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7, "1")
                    If _dwelling5_1new.Checked AndAlso Not _dwelling5_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, "1")
                    If _dwelling5_2new.Checked AndAlso Not _dwelling5_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, "1")
                    If _dwelling6_1new.Checked AndAlso Not _dwelling6_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, "1")
                    If _dwelling6_2new.Checked AndAlso Not _dwelling6_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, "1")
                    If _dwelling7_1new.Checked AndAlso Not _dwelling7_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, "1")
                    If _dwelling7_2new.Checked AndAlso Not _dwelling7_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, "1")
                    ' Marks for 8_1 to 8_3 exist only in this branch; the detached branch has no
                    ' line that marks them.
                    If _dwelling8_1new.Checked AndAlso Not _dwelling8_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1, "1")
                    If _dwelling8_2new.Checked AndAlso Not _dwelling8_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2, "1")
                    If _dwelling8_3new.Checked AndAlso Not _dwelling8_3.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3, "1")
                    If _dwelling8_4new.Checked AndAlso Not _dwelling8_4.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, "1")
                    If _dwelling9_1new.Checked AndAlso Not _dwelling9_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, "1")
                    If _dwelling9_2new.Checked AndAlso Not _dwelling9_2.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2, "1")
                    ' This is the last mark before End If. As in the other branch, no mark writes
                    ' "", so a cleared new box leaves an earlier "1" in place.
                    If _dwelling10_1new.Checked AndAlso Not _dwelling10_1.Checked Then _document.IndicationDesign.SetValue(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, "1")
                End If
                ' This runs after the construction-method branch, so it is written for every
                ' construction method in design mode, including those with no item-level handling.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更, If(_designHasChange.Checked, "True", ""))
                ' The count from the top of the method is stored as text, for example "2".
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.設計_回数, CStr(times))
                ' In design mode the long-term flags are written only while _lngSek is checked;
                ' when it is not, the 長期 keys keep whatever value the document already had, even
                ' if earlier submissions set them to "True".
                If _lngSek.Checked Then
                    ' These are the same 長期 keys as in the 長期優良 case but are read from the
                    ' _longSek boxes rather than the _longTerm boxes.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項1, If(_longSek1.Checked, "True", ""))
                    ' While _lngSek is on, each 長期 flag is written as "True" or "", so an
                    ' unchecked _longSek box clears its flag just as in the 長期優良 case.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項2, If(_longSek2.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項3, If(_longSek3.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項4, If(_longSek4.Checked, "True", ""))
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項5, If(_longSek5.Checked, "True", ""))
                    ' Design mode stores these six flags but never 長期_回数; that count is written
                    ' only in the 長期優良 case.
                    _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項6, If(_longSek6.Checked, "True", ""))

                End If
            ' Construction mode has no item-level deletion or marking; it stores only the overall
            ' change flag, the count and the liquefaction choices.
            Case MainWindow.OperationModeKeys.建設評価
                ' No item-level key is touched in this mode. The 設計_評価事項 flags and 性能表示項目 marks
                ' saved in design mode come through a construction-mode submit unchanged.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.建設_申請する工事の概要, If(_constructionChange.Checked, "True", ""))
                ' Uses the same derived count as the other stages, so _currentTimes and _aboutNew
                ' give the same number whichever mode is active.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.建設_回数, CStr(times))
                ' The liquefaction choices go to IndicationConstruction, not IndicationDesign, so
                ' the design-stage choices stored in design mode are not touched here.
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する, If(_offerYesConstruction.Checked, "1", ""))
                ' These are the same four keys as in design mode, read from the
                ' Construction-suffixed boxes. Each is written as "1" or "", so the stored set
                ' equals the boxes checked now.
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による, If(_byDocumentConstruction.Checked, "1", ""))
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ, If(_sameAsDesignConstruction.Checked, "1", ""))
                ' With all four Construction boxes off, IndicationConstruction holds "" for each
                ' liquefaction key, while IndicationDesign keeps its own values.
                _document.IndicationConstruction.SetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない, If(_offerNoConstruction.Checked, "1", ""))


            ' Unlike the design-mode copy under _lngSek, all six long-term flags are written
            ' unconditionally here, each as "True" or "".
            Case MainWindow.OperationModeKeys.長期優良
                ' This case reads the _longTerm boxes, and the design-mode block reads _longSek
                ' for the same keys. Whichever of the two writes last decides the stored 長期 flags.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項1, If(_longTerm1.Checked, "True", ""))
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項2, If(_longTerm2.Checked, "True", ""))
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項3, If(_longTerm3.Checked, "True", ""))
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項4, If(_longTerm4.Checked, "True", ""))
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項5, If(_longTerm5.Checked, "True", ""))
                ' The six flags are written in order 1 to 6 with no check across them, so any
                ' combination of checked boxes is stored as it is.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項6, If(_longTerm6.Checked, "True", ""))
                ' The long-term count is written after the flags and uses the same derived number
                ' as the other stages.
                _document.Alteration.SetValue(DocumentObjects.DocumentAlterationKeys.長期_回数, CStr(times))

        End Select
    End Sub


End Class
End Namespace

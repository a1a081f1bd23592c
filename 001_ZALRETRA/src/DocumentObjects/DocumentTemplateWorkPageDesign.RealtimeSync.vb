Option Compare Text
Imports ZALRETRA.ZALRETRAConstants
Imports Belsara.Utilitys
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase


    ''' <summary>
    ''' リアルタイム連携
    ''' </summary>
    ''' <param name="dataKey">リアルタイム連携のKEY</param>
    ''' <param name="cellValue">リアルタイム連携の連携元のセルの更新値</param>
    Public Function SyncDesignRealtime(ByVal dataKey As DocumentDesignKeys, _
                                       ByVal cellValue As Object) As Boolean
        ' Each case stores the edited key and updates the fields that depend on it. rtn reports
        ' whether the case made a change. Keys with no case here are not written, and the method
        ' returns False for them.
        Dim rtn As Boolean = False

        ' Option Compare Text makes the string comparisons below ignore letter case.
        Select Case dataKey
            ' These four keys share one handler, so the application date of either first-page
            ' variant and of either change variant feeds the same printable date property. Each
            ' call overwrites that property, so the date edited last is the one printed.
            Case DocumentDesignKeys.第一面一名_申請日, DocumentDesignKeys.第一面二名_申請日 _
                , DocumentDesignKeys.変更_第一面一名_申請日, DocumentDesignKeys.変更_第一面二名_申請日
                '申請日が更新された場合がは印字用の文字列を更新する
                If cellValue.length > 0 AndAlso IsDate(cellValue) Then
                    ' buf is declared inside the If, so it exists only for a value that passed
                    ' both the length check and IsDate. An empty or non-date cell skips this block
                    ' and leaves ApplyDateDesign as it was.
                    Dim buf As String = ""
                    ' The Try covers the CDate conversion, the read of IsWarekiDate through
                    ' _document.Properties and the CalenderFormatString lookup, so an exception
                    ' from any of them ends with the empty string.
                    Try
                        ' IsWarekiDate chooses the calendar format. If formatting fails, the
                        ' printable date becomes an empty string instead of keeping the old text.
                        buf = Format(CDate(cellValue), CalenderFormatString(_document.Properties.IsWarekiDate))
                    Catch ex As Exception
                        ' The exception object is discarded. No message is produced, and rtn is
                        ' not touched in this branch.
                        buf = ""
                    End Try
                    ' Only the printable date in the document properties is written. This case
                    ' does not store the edited key itself and does not set rtn, so the method
                    ' returns False here even when ApplyDateDesign changes.
                    _document.Properties.ApplyDateDesign = buf
                End If

            ' This box is the parent of the two ventilation-structure boxes. Unchecking it clears
            ' both children, and rtn becomes True only if a child was actually on. Checking it
            ' changes neither child.
            Case DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk
                ' Not is applied to the Object cellValue through late binding, so this branch runs
                ' for a value that converts to False, such as the Boolean False. The parent key
                ' itself is not written by this case.
                If Not cellValue Then
                    ' The two children are tested with separate If blocks, not ElseIf, so both are
                    ' cleared when both were on. Each is read first so that a child that is
                    ' already off is not written again.
                    If GetBoolValue(DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等) Then
                        ' The children are stored as the Boolean False here, which matches the
                        ' Boolean True written for them in the two child cases below.
                        SetValue(DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等, False)
                        rtn = True
                    End If

                    ' This is the same read-then-clear step for the second child. Once either step
                    ' sets rtn to True, it stays True.
                    If GetBoolValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等以外) Then
                        SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等以外, False)
                        rtn = True
                    End If
                End If

            ' The parent box stays checked while at least one child is checked. Checking this
            ' child turns the parent on. Unchecking it turns the parent off only when the other
            ' child is also off. The two children do not clear each other. cellValue must be a
            ' value that CBool accepts.
            Case DocumentDesignKeys.戸建併用木造劣化_通気構造等以外
                ' CBool turns a Boolean, or the text "True" or "False", into a Boolean. A number
                ' also converts: 0 gives False and any other number gives True. An exception
                ' raised by CBool is not caught in this method.
                If CBool(cellValue) Then
                    ' The child is stored before the parent check, so the GetBoolValue read of the
                    ' parent below still sees the parent's previous state.
                    SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等以外, True)
                    ' The parent is written only when it is off, so a parent that is already True
                    ' is not written again.
                    If Not GetBoolValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk) Then
                        SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk, True)
                    End If
                Else
                    ' The child is cleared first, and then the sibling is read to decide the
                    ' parent. Example: if this child goes off while 外壁通気構造等 is on, the parent
                    ' stays on.
                    SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等以外, False)
                    ' Comparing the Boolean result with False is the same as Not. The parent is
                    ' turned off only when both children now read as off.
                    If GetBoolValue(DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等) = False Then
                        SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk, False)
                    End If
                End If
                ' rtn is set after both branches, so this case reports True for every input that
                ' CBool converts, whether or not a stored value differed.
                rtn = True

            ' This child follows the same parent rule as 通気構造等以外: the parent stays on while either
            ' child is on.
            Case DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等
                ' This mirrors the 通気構造等以外 case with the roles of the two children swapped, and
                ' the same CBool conversion rules apply.
                If CBool(cellValue) Then
                    ' The child is stored as the Boolean True, the same type that the parent case
                    ' writes when it clears the children.
                    SetValue(DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等, True)
                    If Not GetBoolValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk) Then
                        SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk, True)
                    End If
                Else
                    ' Example: with 通気構造等以外 already off, unchecking this child leaves both
                    ' children off, so the parent is cleared as well.
                    SetValue(DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等, False)
                    If GetBoolValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等以外) = False Then
                        SetValue(DocumentDesignKeys.戸建併用木造劣化_通気構造等排他用Chk, False)
                    End If
                End If
                ' As in the sibling case, rtn is True for any input that CBool converts without
                ' error.
                rtn = True
            ' Checking the allowable-stress calculation or the span table clears 基準法の規定. The two
            ' of them may both stay checked. Unchecking writes nothing, and rtn stays False.
            Case DocumentDesignKeys.戸建併用木造構造_基礎_許容応力度計算, DocumentDesignKeys.戸建併用木造構造_基礎_スパン表
                ' Both method boxes share this branch. SetValue stores True under whichever box
                ' was edited, so the other method box keeps its state.
                If CBool(cellValue) Then
                    ' The box is stored as the Boolean True, unlike the ventilation keys further
                    ' down, which store the text "True" and "False".
                    SetValue(dataKey, True)
                    ' 基準法の規定 is cleared without first reading it, so every check of either method
                    ' box writes it and reports True.
                    SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_基準法の規定, False)
                    rtn = True
                End If
            ' Checking 基準法の規定 clears both the allowable-stress calculation and the span table.
            ' Unchecking writes nothing.
            Case DocumentDesignKeys.戸建併用木造構造_基礎_基準法の規定
                ' This is the opposite direction of the rule above. Once this branch runs, 基準法の規定
                ' cannot stay checked together with either calculation method.
                If CBool(cellValue) Then
                    SetValue(dataKey, True)
                    ' Both method boxes are cleared, whichever of them was on, if any. Example:
                    ' with スパン表 on, checking 基準法の規定 leaves only 基準法の規定 on.
                    SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_許容応力度計算, False)
                    SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_スパン表, False)
                    rtn = True
                End If
            ' UA is rounded up by ConvertValue.RoundUp to 2 decimal places and stored as text with
            ' exactly two decimals, so 0.5 is stored as "0.50". Input that is not numeric,
            ' including an empty cell, stores an empty string.
            Case DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの値を評価書に表示するの値, DocumentDesignKeys.戸建併用RC_5_1_UAの値を評価書に表示するの値
                ' IsNumeric guards the conversion, so only a number, or text that parses as a
                ' number, reaches ToDecimal and the rounding.
                If IsNumeric(cellValue) Then
                    ' The value is converted to Decimal, so the rounding and formatting work on a
                    ' base-10 value without binary fraction error.
                    Dim val As Decimal = ConvertValue.ToDecimal(cellValue)
                    val = ConvertValue.RoundUp(val, 2)
                    ' Format pads the rounded value to exactly two digits after the point. A
                    ' rounded 0.6 prints as "0.60", and a rounded 1 prints as "1.00".
                    SetValue(dataKey, Format(val, "0.00"))
                Else
                    ' The key is still written in this branch, so an earlier UA value is replaced
                    ' by the empty string instead of being kept.
                    SetValue(dataKey, "")
                End If
                ' rtn is True for every input in this case, numeric or not.
                rtn = True
            ' ηA is rounded up to 1 decimal place and stored as text with exactly one decimal, so
            ' 2 is stored as "2.0". Input that is not numeric stores an empty string.
            Case DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの値を評価書に表示するの値, DocumentDesignKeys.戸建併用RC_5_1_ηAの値を評価書に表示するの値
                ' The two ηA keys, one for each structure type, share this formatting. The UA keys
                ' above use two decimals, and these keys use one.
                If IsNumeric(cellValue) Then
                    Dim val As Decimal = ConvertValue.ToDecimal(cellValue)
                    val = ConvertValue.RoundUp(val, 1)
                    ' After rounding, the format gives one decimal. For example, a rounded 1.3
                    ' prints as "1.3", and a rounded 4 prints as "4.0".
                    SetValue(dataKey, Format(val, "0.0"))
                Else
                    ' A non-numeric entry clears the stored ηA text instead of keeping the
                    ' previous value.
                    SetValue(dataKey, "")
                End If
                rtn = True
            ' The design energy value is rounded up to a whole number and stored as a Decimal, not
            ' as formatted text like UA and ηA. Input that is not numeric stores an empty string.
            Case DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の値
                ' The stored type depends on the input. Numeric input stores a Decimal and any
                ' other input stores a String, so code that reads this key must accept both types.
                If IsNumeric(cellValue) Then
                    Dim val As Decimal = ConvertValue.ToDecimal(cellValue)
                    val = ConvertValue.RoundUp(val, 0)
                    ' The rounded Decimal is passed to SetValue directly, without the Format step
                    ' used for UA and ηA.
                    SetValue(dataKey, val)
                Else
                    ' An empty or non-numeric cell replaces any earlier number with the empty
                    ' string.
                    SetValue(dataKey, "")
                End If
                rtn = True
            ' The reduction rate is rounded up to a whole number, with the same numeric-or-empty
            ' rule as the design energy value.
            Case DocumentDesignKeys.戸建併用_5_2_削減率の値
                ' This uses the same Decimal-or-String storage as the design energy value above,
                ' with rounding to 0 decimal places.
                If IsNumeric(cellValue) Then
                    Dim val As Decimal = ConvertValue.ToDecimal(cellValue)
                    val = ConvertValue.RoundUp(val, 0)
                    ' As with the energy value, the Decimal is stored unformatted.
                    SetValue(dataKey, val)
                Else
                    SetValue(dataKey, "")
                End If
                rtn = True
            ' Choosing mechanical ventilation clears the other option and also its free-text
            ' value. Any value other than "True" writes nothing, and rtn stays False in all of
            ' these ventilation cases.
            Case DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_機械換気設備
                ' Because only the text "True" is acted on, unchecking mechanical ventilation
                ' leaves its stored value as it was. Within this method, the box is turned off
                ' only when the その他 case below clears it.
                If cellValue = "True" Then
                    ' cellValue is stored as given, so the stored text keeps whatever letter case
                    ' of "True" arrived.
                    SetValue(dataKey, cellValue)
                    ' The cleared option is written as the text "False", not as a Boolean.
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他, "False")
                    ' Clearing the free text here keeps その他の値 empty each time mechanical
                    ' ventilation is chosen through this method.
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他の値, "")
                End If
            ' Choosing the other option clears mechanical ventilation but keeps the free text
            ' already entered.
            Case DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他
                ' As in the mechanical case, unchecking その他 writes nothing in this method. It is
                ' cleared only when mechanical ventilation is chosen.
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    ' The free text of その他 is not cleared by this case.
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_機械換気設備, "False")
                End If
            ' 該当なし clears all four toilet boxes. Checking one of those boxes later does not clear
            ' 該当なし.
            Case DocumentDesignKeys.戸建併用空気_6_2_便所_該当なし
                ' Example: with 機械換気設備_有 and 換気のできる窓_無 checked, checking 該当なし stores "True" for
                ' 該当なし and "False" for all four boxes.
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    ' The four toilet boxes are written as "False" whether or not they were on.
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_有, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_無, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_有, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_無, "False")
                End If
            ' 有 and 無 of the same item exclude each other. This rule repeats for each toilet,
            ' bathroom and kitchen pair below.
            Case DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_有
                ' Checking 有 clears only its own 無. The window pair and 該当なし are left untouched.
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_無, "False")
                End If
            ' This mirrors the case above: checking 無 clears 有 for the same equipment.
            Case DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_無
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_有, "False")
                End If
            ' The window pair follows the same 有/無 rule, separately from the equipment pair.
            Case DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_有
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_無, "False")
                End If
            ' Checking window 無 clears window 有 and nothing else.
            Case DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_無
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_有, "False")
                End If
            ' The bathroom follows the same rules as the toilet: 該当なし clears the four boxes, and
            ' each 有/無 pair excludes each other.
            Case DocumentDesignKeys.戸建併用空気_6_2_浴室_該当なし
                ' Only the four bathroom boxes are cleared. The toilet and kitchen groups are not
                ' touched.
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_有, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_無, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_有, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_無, "False")
                End If
            ' Bathroom equipment 有 clears bathroom equipment 無 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_有
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_無, "False")
                End If
            ' Bathroom equipment 無 clears bathroom equipment 有 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_無
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_有, "False")
                End If
            ' Bathroom window 有 clears bathroom window 無 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_有
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_無, "False")
                End If
            ' Bathroom window 無 clears bathroom window 有 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_無
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_有, "False")
                End If
            ' The kitchen follows the same rules as the toilet and the bathroom.
            Case DocumentDesignKeys.戸建併用空気_6_2_台所_該当なし
                ' Kitchen 該当なし clears the four kitchen boxes, in the same way as for the toilet
                ' and bathroom.
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_有, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_無, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_有, "False")
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_無, "False")
                End If
            ' Kitchen equipment 有 clears kitchen equipment 無 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_有
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_無, "False")
                End If
            ' Kitchen equipment 無 clears kitchen equipment 有 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_無
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_有, "False")
                End If
            ' Kitchen window 有 clears kitchen window 無 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_有
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_無, "False")
                End If
            ' Kitchen window 無 clears kitchen window 有 only.
            Case DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_無
                If cellValue = "True" Then
                    SetValue(dataKey, cellValue)
                    SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_有, "False")
                End If
            ' The free text is stored as given, even when the other option is not checked.
            Case DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他の値
                ' No conversion or check is applied. Among the ventilation keys, only this case
                ' sets rtn to True.
                SetValue(dataKey, cellValue)
                rtn = True
            ' A value that is not numeric, including an empty cell, is stored as the number 0, not
            ' as an empty string.
            Case DocumentDesignKeys.戸建光視_7_1_単純開口率
                ' IsNumeric accepts numeric text as well as numbers. The value that passes is
                ' handed to SetValue unchanged, without conversion to Decimal.
                If IsNumeric(cellValue) Then
                    SetValue(dataKey, cellValue)
                Else
                    ' The fallback is the Integer 0, so this key may hold either the value as
                    ' entered or that Integer.
                    SetValue(dataKey, 0)
                End If
                rtn = True
            ' The raw decimal is copied to the matching 入力値 key before the shown value is
            ' adjusted, so the exact entry is kept. For example, 0.5 is kept as 0.5 in 入力値, shown
            ' as 0, and given the suffix "以上". 100 is shown as 100 with an empty suffix.
            Case DocumentDesignKeys.戸建光視_7_2_北面, DocumentDesignKeys.戸建光視_7_2_東面, DocumentDesignKeys.戸建光視_7_2_南面, DocumentDesignKeys.戸建光視_7_2_西面, DocumentDesignKeys.戸建光視_7_2_真上
                ' None is only a starting value. The outer Case lists exactly the five directions
                ' matched below, so every path assigns a real suffix key before it is used.
                Dim findDatakey As DocumentDesignKeys = DocumentDesignKeys.None
                ' The conversion runs without an IsNumeric check first. What an empty or
                ' non-numeric cell gives is decided by ConvertValue.ToDecimal.
                Dim val As Decimal = ConvertValue.ToDecimal(cellValue)
                ' This inner Select maps each direction to its suffix key and stores the Decimal
                ' under the matching 入力値 key.
                Select Case dataKey
                    Case DocumentDesignKeys.戸建光視_7_2_北面
                        findDatakey = DocumentDesignKeys.戸建光視_7_2_北面以上
                        ' The 入力値 key receives the converted Decimal val, not the raw cellValue.
                        SetValue(DocumentDesignKeys.光視_北面_入力値, val)
                    Case DocumentDesignKeys.戸建光視_7_2_東面
                        findDatakey = DocumentDesignKeys.戸建光視_7_2_東面以上
                        SetValue(DocumentDesignKeys.光視_東面_入力値, val)
                    Case DocumentDesignKeys.戸建光視_7_2_南面
                        findDatakey = DocumentDesignKeys.戸建光視_7_2_南面以上
                        SetValue(DocumentDesignKeys.光視_南面_入力値, val)
                    Case DocumentDesignKeys.戸建光視_7_2_西面
                        findDatakey = DocumentDesignKeys.戸建光視_7_2_西面以上
                        SetValue(DocumentDesignKeys.光視_西面_入力値, val)
                    Case DocumentDesignKeys.戸建光視_7_2_真上
                        findDatakey = DocumentDesignKeys.戸建光視_7_2_真上以上
                        SetValue(DocumentDesignKeys.光視_真上_入力値, val)
                End Select
                ' The suffix is set only for values above 0. A value of 0 or below leaves the
                ' current suffix unchanged.
                If val > 0 AndAlso val <> 100 Then
                    ' Example: 45 gives the suffix "以上", 100 gives an empty suffix, and 0 leaves
                    ' the suffix as it was.
                    SetValue(findDatakey, "以上")
                ElseIf val = 100 Then
                    SetValue(findDatakey, "")
                End If
                ' Only values strictly between 0 and 1 are shown as 0. Exactly 1 and larger values
                ' are stored as entered, including their decimals.
                If val > 0 AndAlso val < 1 Then
                    ' The shown value becomes the Integer 0, while 入力値 keeps the real fraction.
                    ' For example, 0.25 is kept in 入力値 and 0 is shown.
                    SetValue(dataKey, 0)
                Else
                    ' The raw cellValue is stored, not val, so the shown value keeps the type and
                    ' text it arrived with.
                    SetValue(dataKey, cellValue)
                End If
                ' rtn is True for every direction edit, whichever branch ran above.
                rtn = True
            ' These suffix keys are normally written by the direction entries above. A direct edit
            ' is stored without checking it.
            Case DocumentDesignKeys.戸建光視_7_2_北面以上, DocumentDesignKeys.戸建光視_7_2_東面以上, DocumentDesignKeys.戸建光視_7_2_南面以上, DocumentDesignKeys.戸建光視_7_2_西面以上, DocumentDesignKeys.戸建光視_7_2_真上以上
                'データのセットのみ
                Dim val As String = cellValue.ToString
                ' ToString is called on cellValue, so a value of Nothing cannot pass this point.
                SetValue(dataKey, val)
                rtn = True
            Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_均質単板, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_ボイド, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_1, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_2, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_3, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_1, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_2, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_3, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_4, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_5, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_6, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_7, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_8, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_1, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_2, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_受音室面積, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造等価厚さ, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最高_変化効果

                'チェックボックス
                Dim val As String = cellValue.ToString
                ' The inner Select only clears sibling boxes. For every key in this block, the
                ' edited value itself is stored after the Select.
                Select Case dataKey
                    Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_均質単板, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_ボイド
                        ' A checked box arrives as the text "True". Under Option Compare Text,
                        ' "true" in any letter case also matches. A cleared box is stored as an
                        ' empty string, not "False", unlike the ventilation keys further up.
                        If val = "True" Then
                            ' This loop walks every DocumentDesignKeys value from 均質単板 to ボイド, so
                            ' the two keys must stay next to each other in the enum. Any key added
                            ' between them would also be cleared whenever one floor type is
                            ' checked.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_均質単板 To DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_ボイド
                                ' Skipping dataKey keeps the loop from clearing the box being
                                ' checked. That box's own value is written after the Select.
                                If i <> dataKey Then
                                    ' Cleared boxes receive the empty string, so the GetBoolValue
                                    ' reads further down see that value for every floor box except
                                    ' the edited one.
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    ' All thirteen adjustment boxes share one exclusive group. A P5 box, a ZR box
                    ' and an M5 box cannot stay checked together once one of them is checked here.
                    Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_4, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_5, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_6, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_7, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_ZR_8, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_2
                        ' Example: checking ZR_3 clears all three P5 boxes, the other seven ZR
                        ' boxes and both M5 boxes, so levelDown below becomes 0.
                        If val = "True" Then
                            ' The loop clears every enum value from P5_1 to M5_2 except the
                            ' checked one. P5_1..P5_3, ZR_1..ZR_8 and M5_1..M5_2 therefore form
                            ' one group in which at most one box is checked, and they must stay in
                            ' one contiguous enum range.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_1 To DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_2
                                ' The checked key is skipped, so it survives the loop and is
                                ' stored after the Select.
                                If i <> dataKey Then
                                    ' The empty string is used to clear the boxes here too, not
                                    ' the text "False".
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    ' Only the 端部拘束 boxes react to "True" here. The area, equivalent-thickness and
                    ' change-effect values fall through and are only stored below. Checking one
                    ' edge-restraint box clears the other four. Unchecking a box clears nothing.
                    Case Else
                        ' Each inner case names the other four edge keys explicitly, so unlike the
                        ' loops above this clearing does not depend on enum order.
                        If val = "True" Then
                            Select Case dataKey
                                ' Checking 0辺 clears 1辺 to 4辺.
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺, "")
                                ' Checking 4辺 clears 0辺 to 3辺, which completes the rule that at
                                ' most one edge-restraint box is on after a check.
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺
                                    If val = "True" Then
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺, "")
                                    End If
                            End Select

                        End If
                End Select

                'データのセット
                rtn = valueChange(dataKey, val)

                '端部拘束程度（低）と（高）の順位
                Dim staffHigh As Integer = -1
#Disable Warning BC42016
                ' This runs after the entry has been stored, so GetBoolValue sees the new state of
                ' the edited box. The first checked edge-restraint box wins, in order 0 to 4.
                ' staffHigh stays -1 when none is checked, and that -1 is passed as is to
                ' calc換算スラブ厚 as a BindSides value.
                Select Case True
#Enable Warning BC42016
#Disable Warning BC42016
                    ' Select Case True tests each Case in order and stops at the first one that
                    ' evaluates to True, so the remaining GetBoolValue calls are skipped once a
                    ' box is found.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束0辺)
#Enable Warning BC42016
                        staffHigh = 0
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束1辺)
#Enable Warning BC42016
                        ' Example: if both 1辺 and 3辺 read as on, 1辺 wins because its Case comes
                        ' before 3辺.
                        staffHigh = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束2辺)
#Enable Warning BC42016
                        staffHigh = 2
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束3辺)
#Enable Warning BC42016
                        staffHigh = 3
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_端部拘束4辺)
#Enable Warning BC42016
                        staffHigh = 4
                End Select

                ' intStaff is 1 for 均質単板, 2 for ボイド and 0 when neither is checked. It is cast to
                ' FloorStructs for the slab calculation.
                Dim intStaff As Integer = 0     ''床構造の順位 1:均質単板 2:ボイド

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    ' 均質単板 is tested before ボイド, so it decides intStaff when both read as on.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_均質単板)
                        intStaff = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造_ボイド)
#Enable Warning BC42016
                        intStaff = 2
                End Select

                ' levelDown is a Decimal because it is passed on as the level reduction amount of
                ' the slab calculation.
                Dim levelDown As Decimal = 0

#Disable Warning BC42016
                ' levelDown is +5 for any P5 box, -5 for any M5 box, and 0 for a ZR box or no box.
                ' calc換算スラブ厚 receives the result together with the keys of the area, correction
                ' factor, equivalent thickness and change-effect fields, so it reads their stored
                ' values. Its result replaces the earlier value of rtn.
                Select Case True
#Enable Warning BC42016
                    ' P5 boxes are tested before M5 boxes, so a P5 box that reads as on gives +5
                    ' even if an M5 box also reads as on.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_1)
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_2)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_3)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_1)
#Enable Warning BC42016
                        levelDown = -5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最高_M5_2)
#Enable Warning BC42016
                        levelDown = -5
                End Select

                '換算スラブ計算（床）
                rtn = calc換算スラブ厚(CType(intStaff, FloorStructs), _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最高_受音室面積, _
                                       CType(staffHigh, BindSides), _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最高_b補正係数, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最高_床構造等価厚さ, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最高_変化効果, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最高_等級換算スラブ厚, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最高_レベル低減量, _
                                       levelDown)

            ' Same rules as the upper-floor highest block, applied to the upper-floor lowest keys.
            ' The grade goes to 上階界床_等級_最低.
            Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_均質単板, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_ボイド, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_1, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_2, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_3, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_1, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_2, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_3, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_4, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_5, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_6, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_7, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_8, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_1, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_2, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_受音室面積, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造等価厚さ, _
                DocumentDesignKeys.併用音_8_1イ_2_上階_最低_変化効果
                'チェックボックス
                Dim val As String = cellValue.ToString
                ' The upper-floor lowest block repeats the clearing rules of the highest block,
                ' using its own keys and enum ranges.
                Select Case dataKey
                    Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_均質単板, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_ボイド
                        If val = "True" Then
                            ' The lowest-floor 均質単板 and ボイド keys must also be next to each other
                            ' in the enum for this loop to clear only the other floor type.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_均質単板 To DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_ボイド
                                If i <> dataKey Then
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_4, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_5, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_6, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_7, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_ZR_8, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_2
                        If val = "True" Then
                            ' P5_1 to M5_2 of the lowest-floor set must also form one contiguous
                            ' enum range for this loop.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_1 To DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_2
                                If i <> dataKey Then
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    ' As in the highest block, the area, equivalent-thickness and change-effect
                    ' values pass through here without clearing anything and are only stored
                    ' below.
                    Case Else
                        If val = "True" Then
                            Select Case dataKey
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺
                                    If val = "True" Then
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺, "")
                                    End If
                            End Select

                        End If
                End Select

                'データのセット
                SetValue(dataKey, val)

                '端部拘束程度（低）と（高）の順位
                Dim staffHigh As Integer = -1
#Disable Warning BC42016
                ' The edited value is stored with SetValue just above, not through valueChange as
                ' in the highest block, so rtn in this block comes only from the slab calculation.
                Select Case True
#Enable Warning BC42016
#Disable Warning BC42016
                    ' The first edge box that reads as on, in order 0 to 4, sets staffHigh. If
                    ' none is on, it stays -1.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束0辺)
#Enable Warning BC42016
                        staffHigh = 0
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束1辺)
#Enable Warning BC42016
                        staffHigh = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束2辺)
#Enable Warning BC42016
                        staffHigh = 2
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束3辺)
#Enable Warning BC42016
                        staffHigh = 3
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_端部拘束4辺)
#Enable Warning BC42016
                        staffHigh = 4
                End Select

                ' The floor-structure code is 1 or 2 as in the highest block, or 0 when neither
                ' box reads as on.
                Dim intStaff As Integer = 0     ''床構造の順位 1:均質単板 2:ボイド

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_均質単板)
                        intStaff = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造_ボイド)
#Enable Warning BC42016
                        intStaff = 2
                End Select

                ' levelDown keeps the same +5, -5 or 0 rule, applied to the lowest-floor boxes.
                Dim levelDown As Decimal = 0

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    ' The lowest-floor P5 boxes also take precedence over its M5 boxes.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_1)
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_2)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_P5_3)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_1)
#Enable Warning BC42016
                        levelDown = -5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_上階_最低_M5_2)
#Enable Warning BC42016
                        levelDown = -5
                End Select

                '換算スラブ計算（床）
                rtn = calc換算スラブ厚(CType(intStaff, FloorStructs), _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最低_受音室面積, _
                                       CType(staffHigh, BindSides), _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最低_b補正係数, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最低_床構造等価厚さ, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最低_変化効果, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最低_等級換算スラブ厚, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, _
                                       DocumentDesignKeys.併用音_8_1イ_2_上階_最低_レベル低減量, _
                                       levelDown)
            ' Same rules as the upper-floor highest block, applied to the lower-floor highest
            ' keys. The grade goes to 下階界床_等級_最高.
            Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_均質単板, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_ボイド, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_1, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_2, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_3, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_1, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_2, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_3, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_4, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_5, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_6, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_7, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_8, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_1, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_2, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_受音室面積, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造等価厚さ, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最高_変化効果
                'チェックボックス
                Dim val As String = cellValue.ToString
                ' The lower-floor highest block uses the same clearing rules with the lower-floor
                ' highest key ranges.
                Select Case dataKey
                    Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_均質単板, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_ボイド
                        If val = "True" Then
                            ' This loop relies on the lower-floor highest 均質単板 and ボイド keys being
                            ' next to each other in the enum.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_均質単板 To DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_ボイド
                                If i <> dataKey Then
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_4, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_5, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_6, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_7, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_ZR_8, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_2
                        If val = "True" Then
                            ' The lower-floor highest P5_1 to M5_2 keys must form one contiguous
                            ' enum range.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_1 To DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_2
                                If i <> dataKey Then
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    ' Values other than the edge boxes are only stored below, with no clearing.
                    Case Else
                        If val = "True" Then
                            Select Case dataKey
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺
                                    If val = "True" Then
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺, "")
                                    End If
                            End Select

                        End If
                End Select

                'データのセット
                SetValue(dataKey, val)

                '端部拘束程度（低）と（高）の順位
                Dim staffHigh As Integer = -1
#Disable Warning BC42016
                ' As in the lowest block, SetValue has already stored the edit, and rtn is decided
                ' by the calculation alone.
                Select Case True
#Enable Warning BC42016
#Disable Warning BC42016
                    ' Edge boxes are tested in order 0 to 4, and the first one on sets staffHigh.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束0辺)
#Enable Warning BC42016
                        staffHigh = 0
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束1辺)
#Enable Warning BC42016
                        staffHigh = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束2辺)
#Enable Warning BC42016
                        staffHigh = 2
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束3辺)
#Enable Warning BC42016
                        staffHigh = 3
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_端部拘束4辺)
#Enable Warning BC42016
                        staffHigh = 4
                End Select

                ' intStaff follows the same 1, 2 or 0 code for the lower-floor highest floor
                ' boxes.
                Dim intStaff As Integer = 0     ''床構造の順位 1:均質単板 2:ボイド

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_均質単板)
                        intStaff = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造_ボイド)
#Enable Warning BC42016
                        intStaff = 2
                End Select

                ' levelDown starts at 0, which also covers a checked ZR box.
                Dim levelDown As Decimal = 0

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    ' The P5 boxes are tested first and give +5.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_1)
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_2)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_P5_3)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_1)
#Enable Warning BC42016
                        levelDown = -5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最高_M5_2)
#Enable Warning BC42016
                        levelDown = -5
                End Select

                '換算スラブ計算（床）
                rtn = calc換算スラブ厚(CType(intStaff, FloorStructs), _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最高_受音室面積, _
                                       CType(staffHigh, BindSides), _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最高_b補正係数, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最高_床構造等価厚さ, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最高_変化効果, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最高_等級換算スラブ厚, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最高_レベル低減量, _
                                       levelDown)
            ' Same rules as the upper-floor highest block, applied to the lower-floor lowest keys.
            ' The grade goes to 下階界床_等級_最低.
            Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_均質単板, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_ボイド, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_1, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_2, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_3, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_1, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_2, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_3, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_4, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_5, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_6, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_7, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_8, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_1, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_2, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_受音室面積, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造等価厚さ, _
                    DocumentDesignKeys.併用音_8_1イ_2_下階_最低_変化効果
                'チェックボックス
                Dim val As String = cellValue.ToString
                ' The lower-floor lowest block is the last copy of these rules and uses its own
                ' key ranges.
                Select Case dataKey
                    Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_均質単板, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_ボイド
                        If val = "True" Then
                            ' This loop relies on the lower-floor lowest 均質単板 and ボイド keys being
                            ' next to each other in the enum.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_均質単板 To DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_ボイド
                                If i <> dataKey Then
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_2, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_3, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_4, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_5, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_6, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_7, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_ZR_8, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_1, _
                        DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_2
                        If val = "True" Then
                            ' The lower-floor lowest P5_1 to M5_2 keys must form one contiguous
                            ' enum range.
                            For i As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_1 To DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_2
                                If i <> dataKey Then
                                    SetValue(i, "")
                                End If
                            Next
                        End If
                    ' As in the other blocks, only the edge-restraint boxes clear siblings here.
                    Case Else
                        If val = "True" Then
                            Select Case dataKey
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺, "")
                                    SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺, "")
                                Case DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺
                                    If val = "True" Then
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺, "")
                                        SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺, "")
                                    End If
                            End Select

                        End If
                End Select

                'データのセット
                SetValue(dataKey, val)

                '端部拘束程度（低）と（高）の順位
                Dim staffHigh As Integer = -1
#Disable Warning BC42016
                ' The edit is already stored, so these reads see the new state, and rtn comes only
                ' from the calculation.
                Select Case True
#Enable Warning BC42016
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束0辺)
#Enable Warning BC42016
                        staffHigh = 0
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束1辺)
#Enable Warning BC42016
                        staffHigh = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束2辺)
#Enable Warning BC42016
                        staffHigh = 2
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束3辺)
#Enable Warning BC42016
                        staffHigh = 3
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_端部拘束4辺)
#Enable Warning BC42016
                        staffHigh = 4
                End Select

                ' The lower-floor lowest floor boxes give 1, 2 or 0 as in the other blocks.
                Dim intStaff As Integer = 0     ''床構造の順位 1:均質単板 2:ボイド

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_均質単板)
                        intStaff = 1
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造_ボイド)
#Enable Warning BC42016
                        intStaff = 2
                End Select

                ' levelDown stays 0 unless a P5 box or an M5 box of this block reads as on.
                Dim levelDown As Decimal = 0

#Disable Warning BC42016
                Select Case True
#Enable Warning BC42016
                    ' P5 is tested first and gives +5. M5 gives -5 below.
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_1)
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_2)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_P5_3)
#Enable Warning BC42016
                        levelDown = 5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_1)
#Enable Warning BC42016
                        levelDown = -5
#Disable Warning BC42016
                    Case GetBoolValue(DocumentDesignKeys.併用音_8_1イ_2_下階_最低_M5_2)
#Enable Warning BC42016
                        levelDown = -5
                End Select

                '換算スラブ計算（床）
                rtn = calc換算スラブ厚(CType(intStaff, FloorStructs), _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最低_受音室面積, _
                                       CType(staffHigh, BindSides), _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最低_b補正係数, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最低_床構造等価厚さ, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最低_変化効果, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最低_等級換算スラブ厚, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, _
                                       DocumentDesignKeys.併用音_8_1イ_2_下階_最低_レベル低減量, _
                                       levelDown)
            ' The value is stored first because calc相当スラブ厚 reads both inputs through their keys.
            ' Editing either the level reduction or the equivalent thickness therefore
            ' recalculates the equivalent slab thickness.
            Case DocumentDesignKeys.併用音_8_1ロ_上階界床_最高_レベル低減量, DocumentDesignKeys.併用音_8_1ロ_上階界床_最高_等価厚さ
                '数値

                Dim val As String = cellValue.ToString
                ' The value is stored as the text from ToString, and the calculation then reads it
                ' back through its key.
                SetValue(dataKey, val)
                ' Both input keys and the result key of the same floor and grade are passed, so
                ' editing either input triggers the same recalculation. rtn takes the
                ' calculation's result.
                rtn = calc相当スラブ厚(DocumentDesignKeys.併用音_8_1ロ_上階界床_最高_レベル低減量, _
                                      DocumentDesignKeys.併用音_8_1ロ_上階界床_最高_等価厚さ, _
                                      DocumentDesignKeys.併用音_8_1ロ_上階界床_最高_相当スラブ厚)
            ' Same as the upper-floor highest pair, using the upper-floor lowest keys.
            Case DocumentDesignKeys.併用音_8_1ロ_上階界床_最低_レベル低減量, DocumentDesignKeys.併用音_8_1ロ_上階界床_最低_等価厚さ
                '数値
                Dim val As String = cellValue.ToString
                ' The upper-floor lowest input is stored as text before its recalculation.
                SetValue(dataKey, val)
                ' The result goes to the upper-floor lowest 相当スラブ厚 key.
                rtn = calc相当スラブ厚(DocumentDesignKeys.併用音_8_1ロ_上階界床_最低_レベル低減量, _
                                      DocumentDesignKeys.併用音_8_1ロ_上階界床_最低_等価厚さ, _
                                      DocumentDesignKeys.併用音_8_1ロ_上階界床_最低_相当スラブ厚)
            ' Same as the upper-floor highest pair, using the lower-floor highest keys.
            Case DocumentDesignKeys.併用音_8_1ロ_下階界床_最高_レベル低減量, DocumentDesignKeys.併用音_8_1ロ_下階界床_最高_等価厚さ
                '数値
                Dim val As String = cellValue.ToString
                ' The lower-floor highest input is stored as text before its recalculation.
                SetValue(dataKey, val)
                rtn = calc相当スラブ厚(DocumentDesignKeys.併用音_8_1ロ_下階界床_最高_レベル低減量, _
                                      DocumentDesignKeys.併用音_8_1ロ_下階界床_最高_等価厚さ, _
                                      DocumentDesignKeys.併用音_8_1ロ_下階界床_最高_相当スラブ厚)
            ' Same as the upper-floor highest pair, using the lower-floor lowest keys.
            Case DocumentDesignKeys.併用音_8_1ロ_下階界床_最低_レベル低減量, DocumentDesignKeys.併用音_8_1ロ_下階界床_最低_等価厚さ
                '数値
                Dim val As String = cellValue.ToString
                ' The lower-floor lowest input is stored as text before its recalculation.
                SetValue(dataKey, val)
                ' The result goes to the lower-floor lowest 相当スラブ厚 key, and rtn takes the
                ' calculation's result.
                rtn = calc相当スラブ厚(DocumentDesignKeys.併用音_8_1ロ_下階界床_最低_レベル低減量, _
                                      DocumentDesignKeys.併用音_8_1ロ_下階界床_最低_等価厚さ, _
                                      DocumentDesignKeys.併用音_8_1ロ_下階界床_最低_相当スラブ厚)
            ' The change-notice fields are written only when the value differs from the stored
            ' one, so rtn is True only for a real change.
            Case DocumentDesignKeys.変更_第一面一名_交付番号, DocumentDesignKeys.変更_第一面一名_交付年月日, DocumentDesignKeys.変更_第一面一名_交付者_上段, DocumentDesignKeys.変更_第一面一名_交付者_下段, _
                DocumentDesignKeys.変更_第一面二名_交付番号, DocumentDesignKeys.変更_第一面二名_交付年月日, DocumentDesignKeys.変更_第一面二名_交付者_上段, DocumentDesignKeys.変更_第一面二名_交付者_下段
                ' The comparison uses the raw cellValue, before any date conversion. Equals also
                ' compares types, so values that look the same but have different types count as a
                ' change.
                If Not GetValue(dataKey).Equals(cellValue) Then
                    ' Only the two issue-date keys get extra conversion. Issue numbers and issuer
                    ' lines are stored as given.
                    Select Case dataKey
                        ' The minimum-date check uses Equals with a String, so it matches only
                        ' when cellValue arrives as that exact text. A Date value holding the
                        ' minimum date passes IsDate and is stored.
                        Case DocumentDesignKeys.変更_第一面一名_交付年月日, DocumentDesignKeys.変更_第一面二名_交付年月日
                            ''日付変換　0001/01/01の場合は空白にする
                            If Not IsDate(cellValue) OrElse cellValue.Equals("0001/01/01 0:00:00") Then
                                ' An invalid date is stored as the empty string. Example: an entry
                                ' of "abc" clears the field, and rtn is still True because the raw
                                ' "abc" differed from the stored value.
                                cellValue = ""
                            End If
                    End Select
                    ' The possibly converted cellValue is stored, so the issue-date keys hold
                    ' either the original date value or the empty string.
                    SetValue(dataKey, cellValue)
                    ' rtn is True only on this path, after a value that differed from the stored
                    ' one has been written.
                    rtn = True
                End If
        End Select

        ' True tells the caller that this entry changed stored values. In the floor cases, it
        ' carries the result of the slab calculation.
        Return rtn
    End Function

End Class
End Namespace

' Loads measurement pages 5 to 10 of the work page from `_document`, and stores the page back.
' Each RefreshPage method checks a per-item indication flag in `_document.Properties`; only for
' flagged items does it read the document's measurement values. Those values arrive as an integer
' rank code, a four-character method string and certificate-number strings, and go into rank
' boxes, method boxes and text boxes. RefreshPage5 also moves, shows and hides its rank boxes
' according to `ApplicationDtStyle` and `ConstructionMethod` before it loads any value. `Option
' Compare Text` makes the `= "1"` string tests below compare in text mode.
Option Compare Text
Imports ZALRETRA.DocumentObjects
Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Runs in three stages: layout by style, visibility of the extra 5_1 boxes, then values. The
    ''' order matters: the layout and visibility steps uncheck every box they hide, and Case Else
    ''' also unchecks `_rank5_2_5` and `_rank5_2_6`. Loading values afterwards lets stored codes 17
    ''' and 18 re-check those two boxes instead of being wiped.
    ''' </summary>
    Private Sub RefreshPage5()

        ' The `Left` of `_rank5_1_1` marks which layout was last applied: 6 for 新基準 and 新基準1, 65
        ' for 新基準2 and 新基準3. The `<>` tests skip the repositioning once the row is already in
        ' place.
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準1
                ' Columns step by 59 pixels: 6, 65, 124, 183. The fifth 5_1 box and the 5_2 boxes
                ' 4 to 6 are hidden and also unchecked, so no selection stays in a control the
                ' user cannot see.
                If _rank5_1_1.Left <> 6 Then
                    _rank5_1_5.Visible = False
                    _rank5_1_5.Checked = False
                    _rank5_1_1.Left = 6
                    _rank5_1_2.Left = 65
                    _rank5_1_3.Left = 124
                    _rank5_1_4.Left = 183
                    _rank5_2_4.Visible = False
                    _rank5_2_4.Checked = False
                    _rank5_2_5.Visible = False
                    _rank5_2_5.Checked = False
                    _rank5_2_6.Visible = False
                    _rank5_2_6.Checked = False
                    _rank5_2_1.Left = 6
                    _rank5_2_2.Left = 65
                    _rank5_2_3.Left = 124
                End If
            ' Trace from the 新基準 layout: `_rank5_1_1.Left` is 6, so the first block is skipped.
            ' The second block then runs because 6 is not 65.
            Case DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3
                If _rank5_1_1.Left <> 6 Then
                    _rank5_2_4.Visible = True
                    _rank5_2_5.Visible = False
                    _rank5_2_5.Checked = False
                    _rank5_2_6.Visible = False
                    _rank5_2_6.Checked = False
                    _rank5_2_4.Left = 6
                    _rank5_2_1.Left = 65
                    _rank5_2_2.Left = 124
                    _rank5_2_3.Left = 183
                End If
                ' Shifts row 5_1 one column right so `_rank5_1_5` can take the first column: 5_1_1
                ' to 5_1_4 go to 65, 124, 183 and 242. Row 5_2 shifts to 124, 183 and 242, and
                ' `_rank5_2_4` is shown.
                If _rank5_1_1.Left <> 65 Then
                    _rank5_1_5.Visible = True
                    _rank5_1_1.Left = 65
                    _rank5_1_2.Left = 124
                    _rank5_1_3.Left = 183
                    _rank5_1_4.Left = 242
                    _rank5_2_4.Visible = True
                    _rank5_2_1.Left = 124
                    _rank5_2_2.Left = 183
                    _rank5_2_3.Left = 242
                End If
            ' Every other style shows all six 5_2 boxes and lays them out right to left: 5_2_6 at
            ' 6, 5_2_5 at 65, 5_2_4 at 124, then 5_2_1 to 5_2_3 at 183, 242 and 301. This branch
            ' has no marker test, so it runs on every refresh, and row 5_1 is not moved here.
            Case Else
                _rank5_2_4.Visible = True
                _rank5_2_5.Visible = True
                _rank5_2_5.Checked = False
                _rank5_2_6.Visible = True
                _rank5_2_6.Checked = False
                _rank5_2_6.Left = 6
                _rank5_2_5.Left = 65
                _rank5_2_4.Left = 124
                _rank5_2_1.Left = 183
                _rank5_2_2.Left = 242
                _rank5_2_3.Left = 301
        End Select

        ' `merond_flg` decides whether `_rank5_1_6` and `_rank5_1_7` are offered. For 戸建て住宅 it
        ' stays False under 新基準, 新基準1 and 新基準12. For any other construction method it stays False
        ' only under 新基準 and 新基準1. Every other case sets it True.
        Dim merond_flg As Boolean = False
        If _document.Properties.ConstructionMethod.Equals(ConstructionMethodKeys.戸建て住宅) Then

            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準12
                Case Else
                    merond_flg = True
            End Select
        Else

            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準1
                Case Else
                    merond_flg = True
            End Select
        End If
        ' Showing the two extra boxes makes `GroupBox34` 63 pixels high instead of 42, a 21-pixel
        ' difference. When they are hidden, they are also unchecked.
        If merond_flg = True Then
            _rank5_1_6.Visible = True
            _rank5_1_7.Visible = True
            Me.GroupBox34.Height = 63
        Else
            _rank5_1_7.Visible = False
            _rank5_1_7.Checked = False
            _rank5_1_6.Visible = False
            _rank5_1_6.Checked = False
            Me.GroupBox34.Height = 42
        End If

        ' Runs only when item 5_1 is flagged. Otherwise every 5_1 control keeps whatever state it
        ' already had.
        If _document.Properties(DocumentIndicationKeys.性能表示項目5_1) Then

            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級5_1)

            ' Outside 新基準 and 新基準1, code 5 checks `_rank5_1_5`. Taken together, the two nested
            ' selects below work like this: for 戸建て住宅, codes 16 and 17 are read under every such
            ' style. For other construction methods they are read only under 新基準2 to 新基準5. So
            ' under 新基準12 a non-戸建て住宅 document shows those boxes (`merond_flg` is True) but leaves
            ' them unset here.
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準1
                Case Else
                    _rank5_1_5.Checked = (rank = 5)

                    If _document.Properties.ConstructionMethod.Equals(ConstructionMethodKeys.戸建て住宅) Then


                        Select Case _document.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3, DocumentObjects.ApplicationDtStyle.新基準4, DocumentObjects.ApplicationDtStyle.新基準5
                            Case Else

                                _rank5_1_6.Checked = (rank = 16)
                                _rank5_1_7.Checked = (rank = 17)
                        End Select
                    End If


                    Select Case _document.Properties.ApplicationDtStyle
                        Case DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3, DocumentObjects.ApplicationDtStyle.新基準4, DocumentObjects.ApplicationDtStyle.新基準5
                            _rank5_1_6.Checked = (rank = 16)
                            _rank5_1_7.Checked = (rank = 17)
                    End Select

            End Select


            ' Codes 4 down to 1 map, in descending order, to the first four boxes, so a rank of 3
            ' checks only `_rank5_1_2`. A code that matches no box, such as 0, leaves all four
            ' unchecked.
            _rank5_1_1.Checked = (rank = 4)
            _rank5_1_2.Checked = (rank = 3)
            _rank5_1_3.Checked = (rank = 2)
            _rank5_1_4.Checked = (rank = 1)

            ' Each of the first four characters is one flag, read with 1-based `Mid`. A "1" checks
            ' the matching box. For example, "1001" checks boxes 1 and 4. A string shorter than
            ' four characters clears all four boxes, and characters after the fourth are ignored.
            ' The same decoding is repeated for every item in the file.
            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法5_1)
            _method5_1_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method5_1_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method5_1_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method5_1_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            ' The eight certificate numbers are copied as they are into the text boxes, with no
            ' check on format.
            _number5_1_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_1)
            _number5_1_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_2)
            _number5_1_3.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_3)
            _number5_1_4.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_4)
            _number5_1_5.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_5)
            _number5_1_6.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_6)
            _number5_1_7.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_7)
            _number5_1_8.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_8)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目5_2) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級5_2)

            ' Only code 16 is read back under 新基準2 and 新基準3. Under any style past 新基準1 outside
            ' those two, codes 16 to 18 are read.
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準1
                Case DocumentObjects.ApplicationDtStyle.新基準2, DocumentObjects.ApplicationDtStyle.新基準3
                    _rank5_2_4.Checked = (rank = 16)
                Case Else
                    _rank5_2_4.Checked = (rank = 16)
                    _rank5_2_5.Checked = (rank = 17)
                    _rank5_2_6.Checked = (rank = 18)
            End Select

            ' Code 5 checks `_rank5_2_1`, code 4 checks `_rank5_2_2` and code 1 checks
            ' `_rank5_2_3`. No 5_2 box has code 2 or 3, so those codes leave all of them
            ' unchecked. Under 新基準 and 新基準1, `_rank5_2_4` is not written by this block.
            _rank5_2_1.Checked = (rank = 5)
            _rank5_2_2.Checked = (rank = 4)
            _rank5_2_3.Checked = (rank = 1)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法5_2)
            _method5_2_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method5_2_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method5_2_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method5_2_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number5_2_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_1)
            _number5_2_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_2)
            _number5_2_3.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_3)
            _number5_2_4.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_4)
            _number5_2_5.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_5)
            _number5_2_6.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_6)
            _number5_2_7.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_7)
            _number5_2_8.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_8)
        End If

    End Sub

    ''' <summary>
    ''' Item 6_1 feeds two separate rank groups, from keys 等級6_1n and 等級6_1t, both gated by the same
    ''' 6_1 flag. Item 6_2 has only method flags and certificate numbers.
    ''' </summary>
    Private Sub RefreshPage6()

        If _document.Properties(DocumentIndicationKeys.性能表示項目6_1) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級6_1n)
            ' Codes 3, 2 and 1 map to boxes 1 to 3 in descending order, and code 91 maps to the
            ' fourth box.
            _rank6_1n_1.Checked = (rank = 3)
            _rank6_1n_2.Checked = (rank = 2)
            _rank6_1n_3.Checked = (rank = 1)
            _rank6_1n_4.Checked = (rank = 91)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法6_1)
            _method6_1_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method6_1_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method6_1_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method6_1_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number6_1_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_1_1)
            _number6_1_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_1_2)

        End If


        ' The second group reads its own key and has boxes only for codes 3, 2 and 91. A stored
        ' code of 1 therefore leaves all three unchecked.
        If _document.Properties(DocumentIndicationKeys.性能表示項目6_1) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級6_1t)
            _rank6_1t_1.Checked = (rank = 3)
            _rank6_1t_2.Checked = (rank = 2)
            _rank6_1t_3.Checked = (rank = 91)

        End If

        ' This item has no rank code, so only the four method flags and two certificate numbers
        ' are loaded.
        If _document.Properties(DocumentIndicationKeys.性能表示項目6_2) Then
            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法6_2)
            _method6_2_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method6_2_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method6_2_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method6_2_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number6_2_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_2_1)
            _number6_2_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_2_2)
        End If

    End Sub

    ''' <summary>
    ''' Both items on page 7 carry only method flags and two certificate numbers each. Neither has a
    ''' rank group.
    ''' </summary>
    Private Sub RefreshPage7()


        If _document.Properties(DocumentIndicationKeys.性能表示項目7_1) Then


            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法7_1)
            _method7_1_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method7_1_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method7_1_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method7_1_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number7_1_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_1_1)
            _number7_1_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_1_2)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目7_2) Then

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法7_2)
            _method7_2_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method7_2_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method7_2_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method7_2_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number7_2_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_2_1)
            _number7_2_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_2_2)

        End If

    End Sub

    ''' <summary>
    ''' Both page 9 items map codes 5 down to 1 onto boxes 1 to 5. Item 9_2 adds a sixth box for
    ''' code 91.
    ''' </summary>
    Private Sub RefreshPage9()

        If _document.Properties(DocumentIndicationKeys.性能表示項目9_1) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級9_1)
            _rank9_1_1.Checked = (rank = 5)
            _rank9_1_2.Checked = (rank = 4)
            _rank9_1_3.Checked = (rank = 3)
            _rank9_1_4.Checked = (rank = 2)
            _rank9_1_5.Checked = (rank = 1)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法9_1)
            _method9_1_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method9_1_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method9_1_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method9_1_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number9_1_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_1_1)
            _number9_1_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_1_2)


        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目9_2) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級9_2)
            _rank9_2_1.Checked = (rank = 5)
            _rank9_2_2.Checked = (rank = 4)
            _rank9_2_3.Checked = (rank = 3)
            _rank9_2_4.Checked = (rank = 2)
            _rank9_2_5.Checked = (rank = 1)
            ' Code 91 has a box only for 9_2. A 91 stored under 9_1 leaves every 9_1 box
            ' unchecked.
            _rank9_2_6.Checked = (rank = 91)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法9_2)
            _method9_2_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method9_2_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method9_2_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method9_2_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number9_2_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_2_1)
            _number9_2_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_2_2)

        End If

    End Sub

    ''' <summary>
    ''' Page 10 has a single item with method flags and two certificate numbers, and no rank.
    ''' </summary>
    Private Sub RefreshPage10()

        If _document.Properties(DocumentIndicationKeys.性能表示項目10_1) Then

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法10_1)
            _method10_1_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method10_1_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method10_1_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method10_1_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number10_1_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号10_1_1)
            _number10_1_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号10_1_2)

        End If

    End Sub

    ''' <summary>
    ''' Page 8 has four items. Item 8_4 feeds one method group, eight certificate numbers and four
    ''' rank groups, all gated by the same 8_4 flag.
    ''' </summary>
    Private Sub RefreshPage8()

        If _document.Properties(DocumentIndicationKeys.性能表示項目8_1) Then

            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_1)
            ' The box order differs from the name order: code 7 goes to box 1, code 8 to
            ' `_rank8_1_5`, and codes 9 and 10 to boxes 2 and 3. Code 91 goes to `_rank8_1_4`.
            _rank8_1_1.Checked = (rank = 7)
            _rank8_1_5.Checked = (rank = 8)
            _rank8_1_2.Checked = (rank = 9)
            _rank8_1_3.Checked = (rank = 10)
            _rank8_1_4.Checked = (rank = 91)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_1)
            _method8_1_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method8_1_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method8_1_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method8_1_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number8_1_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_1_1)
            _number8_1_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_1_2)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目8_2) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_2)
            ' This group has only three boxes, for codes 6, 10 and 91. Any other stored code
            ' clears all three.
            _rank8_2_1.Checked = (rank = 6)
            _rank8_2_2.Checked = (rank = 10)
            _rank8_2_3.Checked = (rank = 91)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_2)
            _method8_2_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method8_2_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method8_2_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method8_2_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number8_2_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_2_1)
            _number8_2_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_2_2)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目8_3) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_3)
            ' Codes 4 down to 1 map to boxes 1 to 4, and code 91 maps to box 5.
            _rank8_3_1.Checked = (rank = 4)
            _rank8_3_2.Checked = (rank = 3)
            _rank8_3_3.Checked = (rank = 2)
            _rank8_3_4.Checked = (rank = 1)
            _rank8_3_5.Checked = (rank = 91)

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_3)
            _method8_3_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method8_3_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method8_3_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method8_3_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number8_3_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_3_1)
            _number8_3_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_3_2)

        End If

        ' Unlike 8_1 to 8_3, item 8_4 has eight certificate-number boxes, and its rank codes are
        ' read by the four blocks that follow.
        If _document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_4)
            _method8_4_1.Checked = If(method.Length >= 4, Mid(method, 1, 1) = "1", False)
            _method8_4_2.Checked = If(method.Length >= 4, Mid(method, 2, 1) = "1", False)
            _method8_4_3.Checked = If(method.Length >= 4, Mid(method, 3, 1) = "1", False)
            _method8_4_4.Checked = If(method.Length >= 4, Mid(method, 4, 1) = "1", False)

            _number8_4_1.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_1)
            _number8_4_2.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_2)
            _number8_4_3.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_3)
            _number8_4_4.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_4)
            _number8_4_5.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_5)
            _number8_4_6.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_6)
            _number8_4_7.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_7)
            _number8_4_8.Text = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_8)

        End If

        ' The n, e, s and w groups are separate blocks with separate keys but the same flag and
        ' the same code set: 3, 2 and 1 to boxes 1 to 3, and 91 to box 4. A change to one code set
        ' does not carry over to the others.
        If _document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4n)
            _rank8_4n_1.Checked = (rank = 3)
            _rank8_4n_2.Checked = (rank = 2)
            _rank8_4n_3.Checked = (rank = 1)
            _rank8_4n_4.Checked = (rank = 91)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4e)
            _rank8_4e_1.Checked = (rank = 3)
            _rank8_4e_2.Checked = (rank = 2)
            _rank8_4e_3.Checked = (rank = 1)
            _rank8_4e_4.Checked = (rank = 91)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4s)
            _rank8_4s_1.Checked = (rank = 3)
            _rank8_4s_2.Checked = (rank = 2)
            _rank8_4s_3.Checked = (rank = 1)
            _rank8_4s_4.Checked = (rank = 91)

        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
            Dim rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4w)
            _rank8_4w_1.Checked = (rank = 3)
            _rank8_4w_2.Checked = (rank = 2)
            _rank8_4w_3.Checked = (rank = 1)
            _rank8_4w_4.Checked = (rank = 91)

        End If

    End Sub

    ''' <summary>
    ''' Runs the base store first, then one store step per page in the order 1 to 7, 9, 10 and 8,
    ''' matching the order of the refresh methods in this file.
    ''' </summary>
    Public Overrides Sub StorePage()
        MyBase.StorePage()
        StorePage1()
        StorePage2()
        StorePage3()
        StorePage4()
        StorePage5()
        StorePage6()
        StorePage7()
        StorePage9()
        StorePage10()
        StorePage8()
        ' The SyncLongTerm steps (1, 2, 4 and 6) run only after every page has been stored.
        SyncLongTerm1()
        SyncLongTerm2()
        SyncLongTerm4()
        SyncLongTerm6()
        ' After storing, `_measurementNote` is hidden and made a child of this page again, and the
        ' main window's free contents panel is switched off.
        _measurementNote.Visible = False
        _measurementNote.Parent = Me
        _root.MainWindow.UseFreeContentsPanel = False
    End Sub

End Class
End Namespace

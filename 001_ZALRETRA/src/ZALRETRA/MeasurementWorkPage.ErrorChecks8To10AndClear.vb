' Validates and resets the input controls of a page that is split into numbered sections, and
' redraws the page. Each ErrorCheck function walks the sub-items of one section in a fixed order.
' It skips any sub-item whose document property flag is off. It stops at the first sub-item that
' lacks a rank, a method, or a number when NeedNumber asks for one, and returns that error type.
' The ClearPage family unchecks every rank and method option and empties every number box for
' sections 1 to 10. RefreshPage runs the clear and every section's refresh with _redrawMode forced
' to True, restores the previous mode, and then places the note panel in the main window's free
' contents area at a height chosen by construction method.
Option Strict On

Imports Belnedex.ExcelLateBinding.Application
Imports ZALRETRA.DocumentObjects
Imports DocumentObjects.DocumentIndicationKeys
Imports System.Windows.Controls

Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

    ''' <summary>チェックを開始します</summary> 
    ''' <returns>エラーがあった場合はそのエラー種別,なければNone</returns>
    Private Function ErrorCheck8() As ErrorTypes
        ' The result starts as None, and each later block runs only while it is still None. The
        ' first failing check therefore decides the return value, and no later sub-item of section
        ' 8 is examined.
        ErrorCheck8 = ErrorTypes.None

        ' The result was just set to None, so the first sub-item's guard always passes. The guards
        ' on 8-2, 8-3 and 8-4 are what stop the walk after a failure.
        If ErrorCheck8 = ErrorTypes.None Then
            ' Sub-item 8-1 is checked only when its flag in the document properties is True. When
            ' the flag is off, nothing is required for this sub-item and the result stays None.
            If _document.Properties(性能表示項目8_1) = True Then
                Const Level8_1_1 As Boolean = True
                ' Comparing the constant True with a Checked value is true when that option is
                ' unchecked. The joined AndAlso condition therefore holds only when all five rank
                ' options are unchecked. Any one checked option passes, whatever its place in the
                ' list.
                If Level8_1_1 <> _rank8_1_1.Checked AndAlso _
                   Level8_1_1 <> _rank8_1_5.Checked AndAlso _
                   Level8_1_1 <> _rank8_1_2.Checked AndAlso _
                   Level8_1_1 <> _rank8_1_3.Checked AndAlso _
                   Level8_1_1 <> _rank8_1_4.Checked Then
                    'チェックされていない
                    ErrorCheck8 = ErrorTypes.RankNotEntered
                End If

                ' The method check runs only after a rank was found. A sub-item missing both a
                ' rank and a method reports RankNotEntered, never MethodNotEntered.
                If ErrorCheck8 = ErrorTypes.None Then
                    Const Level8_1_2 As Boolean = True
                    If Level8_1_2 <> _method8_1_1.Checked AndAlso _
                       Level8_1_2 <> _method8_1_2.Checked AndAlso _
                       Level8_1_2 <> _method8_1_3.Checked AndAlso _
                       Level8_1_2 <> _method8_1_4.Checked Then
                        'チェックされていない
                        ErrorCheck8 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    ' NeedNumber decides from the four method states whether a number is required.
                    ' When it returns False, empty number boxes are accepted and 8-1 passes.
                    If NeedNumber(_method8_1_1.Checked, _
                                  _method8_1_2.Checked, _
                                  _method8_1_3.Checked, _
                                  _method8_1_4.Checked) Then
                        ' A value in either box is enough; the error is raised only when both
                        ' texts have zero length. A box holding only spaces has a nonzero length
                        ' and so counts as entered.
                        If _number8_1_1.Text.Length = 0 AndAlso _
                           _number8_1_2.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck8 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' Focus moves only for a missing number, and always to the first number box of this
            ' sub-item; rank and method errors leave focus where it is. The line sits inside this
            ' block's outer guard, so it reacts only to an error raised in the same block.
            If ErrorCheck8 = ErrorTypes.NumberNotEntered Then _number8_1_1.Focus()
        End If

        ' Sub-item 8-2 repeats the three steps of 8-1: rank, then method, then number. It has
        ' three rank options instead of five.
        If ErrorCheck8 = ErrorTypes.None Then
            If _document.Properties(性能表示項目8_2) = True Then
                Const Level8_2_1 As Boolean = True
                If Level8_2_1 <> _rank8_2_1.Checked AndAlso _
                   Level8_2_1 <> _rank8_2_2.Checked AndAlso _
                   Level8_2_1 <> _rank8_2_3.Checked Then
                    'チェックされていない
                    ErrorCheck8 = ErrorTypes.RankNotEntered
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    Const Level8_2_2 As Boolean = True
                    If Level8_2_2 <> _method8_2_1.Checked AndAlso _
                       Level8_2_2 <> _method8_2_2.Checked AndAlso _
                       Level8_2_2 <> _method8_2_3.Checked AndAlso _
                       Level8_2_2 <> _method8_2_4.Checked Then
                        'チェックされていない
                        ErrorCheck8 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    If NeedNumber(_method8_2_1.Checked, _
                                  _method8_2_2.Checked, _
                                  _method8_2_3.Checked, _
                                  _method8_2_4.Checked) Then
                        If _number8_2_1.Text.Length = 0 AndAlso _
                           _number8_2_2.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck8 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' If 8-1 had failed, the outer guard skipped this whole block, so this focus line runs
            ' only for an error found in 8-2 itself.
            If ErrorCheck8 = ErrorTypes.NumberNotEntered Then _number8_2_1.Focus()
        End If

        ' Sub-item 8-3 is reached only when 8-1 and 8-2 both passed or were switched off by their
        ' flags.
        If ErrorCheck8 = ErrorTypes.None Then
            If _document.Properties(性能表示項目8_3) = True Then
                Const Level8_3_1 As Boolean = True
                ' Sub-item 8-3 has five rank options; the condition is true only when none of them
                ' is checked.
                If Level8_3_1 <> _rank8_3_1.Checked AndAlso _
                   Level8_3_1 <> _rank8_3_2.Checked AndAlso _
                   Level8_3_1 <> _rank8_3_3.Checked AndAlso _
                   Level8_3_1 <> _rank8_3_4.Checked AndAlso _
                   Level8_3_1 <> _rank8_3_5.Checked Then
                    'チェックされていない
                    ErrorCheck8 = ErrorTypes.RankNotEntered
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    Const Level8_3_2 As Boolean = True
                    If Level8_3_2 <> _method8_3_1.Checked AndAlso _
                       Level8_3_2 <> _method8_3_2.Checked AndAlso _
                       Level8_3_2 <> _method8_3_3.Checked AndAlso _
                       Level8_3_2 <> _method8_3_4.Checked Then
                        'チェックされていない
                        ErrorCheck8 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    If NeedNumber(_method8_3_1.Checked, _
                                  _method8_3_2.Checked, _
                                  _method8_3_3.Checked, _
                                  _method8_3_4.Checked) Then
                        If _number8_3_1.Text.Length = 0 AndAlso _
                           _number8_3_2.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck8 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If ErrorCheck8 = ErrorTypes.NumberNotEntered Then _number8_3_1.Focus()
        End If

        If ErrorCheck8 = ErrorTypes.None Then
            ' Sub-item 8-4 is the last part of section 8. It differs from 8-1 to 8-3 in the number
            ' of rank options and number boxes, not in the order of checks.
            If _document.Properties(性能表示項目8_4) = True Then
                Const Level8_4_1 As Boolean = True
                ' Sub-item 8-4 offers sixteen rank options in four suffix groups (n, e, s, w) of
                ' four each. Checking any single one of the sixteen satisfies the rank rule, so
                ' one choice in each group is not required.
                If Level8_4_1 <> _rank8_4n_1.Checked AndAlso _
                   Level8_4_1 <> _rank8_4n_2.Checked AndAlso _
                   Level8_4_1 <> _rank8_4n_3.Checked AndAlso _
                   Level8_4_1 <> _rank8_4n_4.Checked AndAlso _
                   Level8_4_1 <> _rank8_4e_1.Checked AndAlso _
                   Level8_4_1 <> _rank8_4e_2.Checked AndAlso _
                   Level8_4_1 <> _rank8_4e_3.Checked AndAlso _
                   Level8_4_1 <> _rank8_4e_4.Checked AndAlso _
                   Level8_4_1 <> _rank8_4s_1.Checked AndAlso _
                   Level8_4_1 <> _rank8_4s_2.Checked AndAlso _
                   Level8_4_1 <> _rank8_4s_3.Checked AndAlso _
                   Level8_4_1 <> _rank8_4s_4.Checked AndAlso _
                   Level8_4_1 <> _rank8_4w_1.Checked AndAlso _
                   Level8_4_1 <> _rank8_4w_2.Checked AndAlso _
                   Level8_4_1 <> _rank8_4w_3.Checked AndAlso _
                   Level8_4_1 <> _rank8_4w_4.Checked Then
                    'チェックされていない
                    ErrorCheck8 = ErrorTypes.RankNotEntered
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    Const Level8_4_2 As Boolean = True
                    ' The method check for 8-4 uses the usual four options, even though its rank
                    ' options are grouped by suffix.
                    If Level8_4_2 <> _method8_4_1.Checked AndAlso _
                       Level8_4_2 <> _method8_4_2.Checked AndAlso _
                       Level8_4_2 <> _method8_4_3.Checked AndAlso _
                       Level8_4_2 <> _method8_4_4.Checked Then
                        'チェックされていない
                        ErrorCheck8 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck8 = ErrorTypes.None Then
                    If NeedNumber(_method8_4_1.Checked, _
                                  _method8_4_2.Checked, _
                                  _method8_4_3.Checked, _
                                  _method8_4_4.Checked) Then
                        ' Sub-item 8-4 has eight number boxes, and one non-empty box among them is
                        ' enough to pass.
                        If _number8_4_1.Text.Length = 0 AndAlso _
                           _number8_4_2.Text.Length = 0 AndAlso _
                           _number8_4_3.Text.Length = 0 AndAlso _
                           _number8_4_4.Text.Length = 0 AndAlso _
                           _number8_4_5.Text.Length = 0 AndAlso _
                           _number8_4_6.Text.Length = 0 AndAlso _
                           _number8_4_7.Text.Length = 0 AndAlso _
                           _number8_4_8.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck8 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' Worked example: the 8-4 flag is on, _rank8_4s_2 and _method8_4_1 are checked,
            ' NeedNumber returns True and all eight boxes are empty. The result becomes
            ' NumberNotEntered and focus goes to _number8_4_1. With text only in _number8_4_6, the
            ' function returns None.
            If ErrorCheck8 = ErrorTypes.NumberNotEntered Then _number8_4_1.Focus()
        End If
    End Function

    ''' <summary>チェックを開始します</summary> 
    ''' <returns>エラーがあった場合はそのエラー種別,なければNone</returns>
    Private Function ErrorCheck9() As ErrorTypes
        ' Section 9 follows the ErrorCheck8 pattern over its two sub-items. The first failing
        ' check becomes the result, and the later checks are skipped.
        ErrorCheck9 = ErrorTypes.None

        If ErrorCheck9 = ErrorTypes.None Then
            ' When the 9-1 flag is off, the walk goes straight to 9-2 with the result still None.
            If _document.Properties(性能表示項目9_1) = True Then
                Const Level9_1_1 As Boolean = True
                ' Sub-item 9-1 has five rank options, and this condition is true only when all
                ' five are unchecked.
                If Level9_1_1 <> _rank9_1_1.Checked AndAlso _
                   Level9_1_1 <> _rank9_1_2.Checked AndAlso _
                   Level9_1_1 <> _rank9_1_3.Checked AndAlso _
                   Level9_1_1 <> _rank9_1_4.Checked AndAlso _
                   Level9_1_1 <> _rank9_1_5.Checked Then
                    'チェックされていない
                    ErrorCheck9 = ErrorTypes.RankNotEntered
                End If

                If ErrorCheck9 = ErrorTypes.None Then
                    Const Level9_1_2 As Boolean = True
                    If Level9_1_2 <> _method9_1_1.Checked AndAlso _
                       Level9_1_2 <> _method9_1_2.Checked AndAlso _
                       Level9_1_2 <> _method9_1_3.Checked AndAlso _
                       Level9_1_2 <> _method9_1_4.Checked Then
                        'チェックされていない
                        ErrorCheck9 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck9 = ErrorTypes.None Then
                    ' As in section 8, the number rule applies only when NeedNumber returns True
                    ' for the four method states of this sub-item.
                    If NeedNumber(_method9_1_1.Checked, _
                                  _method9_1_2.Checked, _
                                  _method9_1_3.Checked, _
                                  _method9_1_4.Checked) Then
                        If _number9_1_1.Text.Length = 0 AndAlso _
                           _number9_1_2.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck9 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If ErrorCheck9 = ErrorTypes.NumberNotEntered Then _number9_1_1.Focus()
        End If

        If ErrorCheck9 = ErrorTypes.None Then
            If _document.Properties(性能表示項目9_2) = True Then
                Const Level9_2_1 As Boolean = True
                ' Sub-item 9-2 has six rank options, so this condition is true only when all six
                ' are unchecked.
                If Level9_2_1 <> _rank9_2_1.Checked AndAlso _
                   Level9_2_1 <> _rank9_2_2.Checked AndAlso _
                   Level9_2_1 <> _rank9_2_3.Checked AndAlso _
                   Level9_2_1 <> _rank9_2_4.Checked AndAlso _
                   Level9_2_1 <> _rank9_2_5.Checked AndAlso _
                   Level9_2_1 <> _rank9_2_6.Checked Then
                    'チェックされていない
                    ErrorCheck9 = ErrorTypes.RankNotEntered
                End If

                If ErrorCheck9 = ErrorTypes.None Then
                    Const Level9_2_2 As Boolean = True
                    If Level9_2_2 <> _method9_2_1.Checked AndAlso _
                       Level9_2_2 <> _method9_2_2.Checked AndAlso _
                       Level9_2_2 <> _method9_2_3.Checked AndAlso _
                       Level9_2_2 <> _method9_2_4.Checked Then
                        'チェックされていない
                        ErrorCheck9 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck9 = ErrorTypes.None Then
                    ' Example: if NeedNumber returns True and _number9_2_2 alone has text, the
                    ' check passes, because only both boxes being empty is an error.
                    If NeedNumber(_method9_2_1.Checked, _
                                  _method9_2_2.Checked, _
                                  _method9_2_3.Checked, _
                                  _method9_2_4.Checked) Then
                        If _number9_2_1.Text.Length = 0 AndAlso _
                           _number9_2_2.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck9 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If ErrorCheck9 = ErrorTypes.NumberNotEntered Then _number9_2_1.Focus()
        End If
    End Function

    ''' <summary>チェックを開始します</summary> 
    ''' <returns>エラーがあった場合はそのエラー種別,なければNone</returns>
    Private Function ErrorCheck10() As ErrorTypes
        ' Section 10 has a single sub-item and no rank options. The possible results are None,
        ' MethodNotEntered and NumberNotEntered; RankNotEntered never comes from here.
        ErrorCheck10 = ErrorTypes.None

        If ErrorCheck10 = ErrorTypes.None Then
            If _document.Properties(性能表示項目10_1) = True Then

                If ErrorCheck10 = ErrorTypes.None Then
                    Const Level10_1_1 As Boolean = True
                    ' The method step is the first requirement in section 10. One checked option
                    ' among the four satisfies it.
                    If Level10_1_1 <> _method10_1_1.Checked AndAlso _
                       Level10_1_1 <> _method10_1_2.Checked AndAlso _
                       Level10_1_1 <> _method10_1_3.Checked AndAlso _
                       Level10_1_1 <> _method10_1_4.Checked Then
                        'チェックされていない
                        ErrorCheck10 = ErrorTypes.MethodNotEntered
                    End If
                End If

                If ErrorCheck10 = ErrorTypes.None Then
                    If NeedNumber(_method10_1_1.Checked, _
                                  _method10_1_2.Checked, _
                                  _method10_1_3.Checked, _
                                  _method10_1_4.Checked) Then
                        ' As in the other sections, once NeedNumber requires a number, one
                        ' non-empty box of the two is enough.
                        If _number10_1_1.Text.Length = 0 AndAlso _
                           _number10_1_2.Text.Length = 0 Then
                            'チェックされていない
                            ErrorCheck10 = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' A missing number moves focus to _number10_1_1. A missing method returns its error
            ' without moving focus.
            If ErrorCheck10 = ErrorTypes.NumberNotEntered Then _number10_1_1.Focus()
        End If

    End Function

    ''' <summary>すべてのクリアを開始します</summary> 
    Private Sub ClearPage()
        ' Every section helper sets Checked to False and Text to "" on its own section's controls
        ' only. RefreshPage calls this before any section refresh, so each control starts from
        ' that empty state before it is refilled.
        ClearPage1()
        ClearPage2()
        ClearPage3()
        ClearPage4()
        ClearPage5()
        ClearPage6()
        ClearPage7()
        ClearPage8()
        ClearPage9()
        ClearPage10()

    End Sub

    ''' <summary>事項1のクリアを開始します</summary> 
    Private Sub ClearPage1()        '事項1(告示項目1-1)
        ' Sub-items 1-1 to 1-5 each have rank options, four method options and two number boxes,
        ' with two to four rank options. A control missing from this list keeps its previous state
        ' through a redraw.
        _rank1_1_1.Checked = False
        _rank1_1_2.Checked = False
        _rank1_1_3.Checked = False
        _rank1_1_4.Checked = False
        _method1_1_1.Checked = False
        _method1_1_2.Checked = False
        _method1_1_3.Checked = False
        _method1_1_4.Checked = False
        _number1_1_1.Text = ""
        _number1_1_2.Text = ""

        _rank1_2_1.Checked = False      '事項1(告示項目1-2)
        _rank1_2_2.Checked = False
        _rank1_2_3.Checked = False
        _rank1_2_4.Checked = False
        _method1_2_1.Checked = False
        _method1_2_2.Checked = False
        _method1_2_3.Checked = False
        _method1_2_4.Checked = False
        _number1_2_1.Text = ""
        _number1_2_2.Text = ""

        _rank1_3_1.Checked = False      '事項1(告示項目1-3)
        _rank1_3_2.Checked = False
        _method1_3_1.Checked = False
        _method1_3_2.Checked = False
        _method1_3_3.Checked = False
        _method1_3_4.Checked = False
        _number1_3_1.Text = ""
        _number1_3_2.Text = ""

        _rank1_4_1.Checked = False      '事項1(告示項目1-4)
        _rank1_4_2.Checked = False
        _method1_4_1.Checked = False
        _method1_4_2.Checked = False
        _method1_4_3.Checked = False
        _method1_4_4.Checked = False
        _number1_4_1.Text = ""
        _number1_4_2.Text = ""

        _rank1_5_1.Checked = False      '事項1(告示項目1-5)
        _rank1_5_2.Checked = False
        _rank1_5_3.Checked = False
        _method1_5_1.Checked = False
        _method1_5_2.Checked = False
        _method1_5_3.Checked = False
        _method1_5_4.Checked = False
        _number1_5_1.Text = ""
        _number1_5_2.Text = ""

        ' Sub-items 1-6 and 1-7 have no rank options, only four method options and two number
        ' boxes.
        _method1_6_1.Checked = False    '事項1(告示項目1-6)
        _method1_6_2.Checked = False
        _method1_6_3.Checked = False
        _method1_6_4.Checked = False
        _number1_6_1.Text = ""
        _number1_6_2.Text = ""

        _method1_7_1.Checked = False    '事項1(告示項目1-7)
        _method1_7_2.Checked = False
        _method1_7_3.Checked = False
        _method1_7_4.Checked = False
        _number1_7_1.Text = ""
        _number1_7_2.Text = ""

    End Sub

    ''' <summary>事項2のクリアを開始します</summary> 
    Private Sub ClearPage2()        '事項2
        ' Section 2 has seven sub-items. Sub-item 2-3 has no rank options; 2-2, 2-6 and 2-7 have
        ' five, and the others have four.
        _rank2_1_1.Checked = False
        _rank2_1_2.Checked = False
        _rank2_1_3.Checked = False
        _rank2_1_4.Checked = False
        _method2_1_1.Checked = False
        _method2_1_2.Checked = False
        _method2_1_3.Checked = False
        _method2_1_4.Checked = False
        _number2_1_1.Text = ""
        _number2_1_2.Text = ""

        _rank2_2_1.Checked = False
        _rank2_2_2.Checked = False
        _rank2_2_3.Checked = False
        _rank2_2_4.Checked = False
        _rank2_2_5.Checked = False
        _method2_2_1.Checked = False
        _method2_2_2.Checked = False
        _method2_2_3.Checked = False
        _method2_2_4.Checked = False
        _number2_2_1.Text = ""
        _number2_2_2.Text = ""

        _method2_3_1.Checked = False
        _method2_3_2.Checked = False
        _method2_3_3.Checked = False
        _method2_3_4.Checked = False
        _number2_3_1.Text = ""
        _number2_3_2.Text = ""

        _rank2_4_1.Checked = False
        _rank2_4_2.Checked = False
        _rank2_4_3.Checked = False
        _rank2_4_4.Checked = False
        _method2_4_1.Checked = False
        _method2_4_2.Checked = False
        _method2_4_3.Checked = False
        _method2_4_4.Checked = False
        _number2_4_1.Text = ""
        _number2_4_2.Text = ""

        _rank2_5_1.Checked = False
        _rank2_5_2.Checked = False
        _rank2_5_3.Checked = False
        _rank2_5_4.Checked = False
        _method2_5_1.Checked = False
        _method2_5_2.Checked = False
        _method2_5_3.Checked = False
        _method2_5_4.Checked = False
        _number2_5_1.Text = ""
        _number2_5_2.Text = ""

        _rank2_6_1.Checked = False
        _rank2_6_2.Checked = False
        _rank2_6_3.Checked = False
        _rank2_6_4.Checked = False
        _rank2_6_5.Checked = False
        _method2_6_1.Checked = False
        _method2_6_2.Checked = False
        _method2_6_3.Checked = False
        _method2_6_4.Checked = False
        _number2_6_1.Text = ""
        _number2_6_2.Text = ""

        _rank2_7_1.Checked = False
        _rank2_7_2.Checked = False
        _rank2_7_3.Checked = False
        _rank2_7_4.Checked = False
        _rank2_7_5.Checked = False
        _method2_7_1.Checked = False
        _method2_7_2.Checked = False
        _method2_7_3.Checked = False
        _method2_7_4.Checked = False
        _number2_7_1.Text = ""
        _number2_7_2.Text = ""

    End Sub

    ''' <summary>事項3のクリアを開始します</summary> 
    Private Sub ClearPage3()        '事項3
        ' Section 3 has one sub-item with three rank options and four number boxes instead of the
        ' usual two.
        _rank3_1_1.Checked = False
        _rank3_1_2.Checked = False
        _rank3_1_3.Checked = False
        _method3_1_1.Checked = False
        _method3_1_2.Checked = False
        _method3_1_3.Checked = False
        _method3_1_4.Checked = False
        _number3_1_1.Text = ""
        _number3_1_2.Text = ""
        _number3_1_3.Text = ""
        _number3_1_4.Text = ""
    End Sub

    ''' <summary>事項4のクリアを開始します</summary> 
    Private Sub ClearPage4()        '事項4
        ' Section 4 has three sub-items with three, four and four rank options, each followed by
        ' four method options and two number boxes.
        _rank4_1_1.Checked = False
        _rank4_1_2.Checked = False
        _rank4_1_3.Checked = False
        _method4_1_1.Checked = False
        _method4_1_2.Checked = False
        _method4_1_3.Checked = False
        _method4_1_4.Checked = False
        _number4_1_1.Text = ""
        _number4_1_2.Text = ""

        _rank4_2_1.Checked = False
        _rank4_2_2.Checked = False
        _rank4_2_3.Checked = False
        _rank4_2_4.Checked = False
        _method4_2_1.Checked = False
        _method4_2_2.Checked = False
        _method4_2_3.Checked = False
        _method4_2_4.Checked = False
        _number4_2_1.Text = ""
        _number4_2_2.Text = ""

        _rank4_3_1.Checked = False
        _rank4_3_2.Checked = False
        _rank4_3_3.Checked = False
        _rank4_3_4.Checked = False
        _method4_3_1.Checked = False
        _method4_3_2.Checked = False
        _method4_3_3.Checked = False
        _method4_3_4.Checked = False
        _number4_3_1.Text = ""
        _number4_3_2.Text = ""
    End Sub

    ''' <summary>事項5のクリアを開始します</summary> 
    Private Sub ClearPage5()        '事項5
        ' Each of the two sub-items of section 5 has eight number boxes. Sub-item 5-1 has four
        ' rank options and 5-2 has three.
        _rank5_1_1.Checked = False
        _rank5_1_2.Checked = False
        _rank5_1_3.Checked = False
        _rank5_1_4.Checked = False
        _method5_1_1.Checked = False
        _method5_1_2.Checked = False
        _method5_1_3.Checked = False
        _method5_1_4.Checked = False
        _number5_1_1.Text = ""
        _number5_1_2.Text = ""
        _number5_1_3.Text = ""
        _number5_1_4.Text = ""
        _number5_1_5.Text = ""
        _number5_1_6.Text = ""
        _number5_1_7.Text = ""
        _number5_1_8.Text = ""

        _rank5_2_1.Checked = False
        _rank5_2_2.Checked = False
        _rank5_2_3.Checked = False
        _method5_2_1.Checked = False
        _method5_2_2.Checked = False
        _method5_2_3.Checked = False
        _method5_2_4.Checked = False
        _number5_2_1.Text = ""
        _number5_2_2.Text = ""
        _number5_2_3.Text = ""
        _number5_2_4.Text = ""
        _number5_2_5.Text = ""
        _number5_2_6.Text = ""
        _number5_2_7.Text = ""
        _number5_2_8.Text = ""
    End Sub

    ''' <summary>事項6のクリアを開始します</summary> 
    Private Sub ClearPage6()        '事項6
        ' Section 6 names its rank groups 6_1n and 6_1t and pairs them with the method groups 6_1
        ' and 6_2. Rank and method names therefore do not share numbering here.
        _rank6_1n_1.Checked = False
        _rank6_1n_2.Checked = False
        _rank6_1n_3.Checked = False
        _rank6_1n_4.Checked = False
        _method6_1_1.Checked = False
        _method6_1_2.Checked = False
        _method6_1_3.Checked = False
        _method6_1_4.Checked = False
        _number6_1_1.Text = ""
        _number6_1_2.Text = ""

        _rank6_1t_1.Checked = False
        _rank6_1t_2.Checked = False
        _rank6_1t_3.Checked = False
        _method6_2_1.Checked = False
        _method6_2_2.Checked = False
        _method6_2_3.Checked = False
        _method6_2_4.Checked = False
        _number6_2_1.Text = ""
        _number6_2_2.Text = ""
    End Sub

    ''' <summary>事項7のクリアを開始します</summary> 
    Private Sub ClearPage7()        '事項7
        ' Section 7 has only method options and number boxes, and no rank options, for both of its
        ' sub-items.
        _method7_1_1.Checked = False
        _method7_1_2.Checked = False
        _method7_1_3.Checked = False
        _method7_1_4.Checked = False
        _number7_1_1.Text = ""
        _number7_1_2.Text = ""

        _method7_2_1.Checked = False
        _method7_2_2.Checked = False
        _method7_2_3.Checked = False
        _method7_2_4.Checked = False
        _number7_2_1.Text = ""
        _number7_2_2.Text = ""
    End Sub
    ''' <summary>事項8のクリアを開始します</summary> 
    Private Sub ClearPage8()        '事項8
        ' These are the controls ErrorCheck8 reads. After this clear, any enabled section 8
        ' sub-item fails its first step. Example: with the 8-1 flag on, ErrorCheck8 returns
        ' RankNotEntered at once, and no focus is moved.
        _rank8_1_1.Checked = False
        _rank8_1_5.Checked = False
        _rank8_1_2.Checked = False
        _rank8_1_3.Checked = False
        _rank8_1_4.Checked = False
        _method8_1_1.Checked = False
        _method8_1_2.Checked = False
        _method8_1_3.Checked = False
        _method8_1_4.Checked = False
        _number8_1_1.Text = ""
        _number8_1_2.Text = ""

        _rank8_2_1.Checked = False
        _rank8_2_2.Checked = False
        _rank8_2_3.Checked = False
        _method8_2_1.Checked = False
        _method8_2_2.Checked = False
        _method8_2_3.Checked = False
        _method8_2_4.Checked = False
        _number8_2_1.Text = ""
        _number8_2_2.Text = ""

        _rank8_3_1.Checked = False
        _rank8_3_2.Checked = False
        _rank8_3_3.Checked = False
        _rank8_3_4.Checked = False
        _rank8_3_5.Checked = False
        _method8_3_1.Checked = False
        _method8_3_2.Checked = False
        _method8_3_3.Checked = False
        _method8_3_4.Checked = False
        _number8_3_1.Text = ""
        _number8_3_2.Text = ""

        ' For 8-4 the method options and the eight number boxes are cleared first, and the sixteen
        ' rank options after them.
        _method8_4_1.Checked = False
        _method8_4_2.Checked = False
        _method8_4_3.Checked = False
        _method8_4_4.Checked = False
        _number8_4_1.Text = ""
        _number8_4_2.Text = ""
        _number8_4_3.Text = ""
        _number8_4_4.Text = ""
        _number8_4_5.Text = ""
        _number8_4_6.Text = ""
        _number8_4_7.Text = ""
        _number8_4_8.Text = ""
        ' The sixteen direction-grouped rank options must all stay in this list, because
        ' ErrorCheck8 accepts any one of them as the 8-4 rank.
        _rank8_4n_1.Checked = False
        _rank8_4n_2.Checked = False
        _rank8_4n_3.Checked = False
        _rank8_4n_4.Checked = False
        _rank8_4e_1.Checked = False
        _rank8_4e_2.Checked = False
        _rank8_4e_3.Checked = False
        _rank8_4e_4.Checked = False
        _rank8_4s_1.Checked = False
        _rank8_4s_2.Checked = False
        _rank8_4s_3.Checked = False
        _rank8_4s_4.Checked = False
        _rank8_4w_1.Checked = False
        _rank8_4w_2.Checked = False
        _rank8_4w_3.Checked = False
        _rank8_4w_4.Checked = False

    End Sub

    ''' <summary>事項9のクリアを開始します</summary> 
    Private Sub ClearPage9()        '事項9
        ' Section 9 clears five rank options for 9-1 and six for 9-2, matching the option lists
        ' that ErrorCheck9 tests.
        _rank9_1_1.Checked = False
        _rank9_1_2.Checked = False
        _rank9_1_3.Checked = False
        _rank9_1_4.Checked = False
        _rank9_1_5.Checked = False
        _method9_1_1.Checked = False
        _method9_1_2.Checked = False
        _method9_1_3.Checked = False
        _method9_1_4.Checked = False
        _number9_1_1.Text = ""
        _number9_1_2.Text = ""

        _rank9_2_1.Checked = False
        _rank9_2_2.Checked = False
        _rank9_2_3.Checked = False
        _rank9_2_4.Checked = False
        _rank9_2_5.Checked = False
        _rank9_2_6.Checked = False
        _method9_2_1.Checked = False
        _method9_2_2.Checked = False
        _method9_2_3.Checked = False
        _method9_2_4.Checked = False
        _number9_2_1.Text = ""
        _number9_2_2.Text = ""

    End Sub

    ''' <summary>事項10のクリアを開始します</summary> 
    Private Sub ClearPage10()       '事項10
        ' Section 10 clears only methods and numbers, matching ErrorCheck10, which has no rank
        ' step.
        _method10_1_1.Checked = False
        _method10_1_2.Checked = False
        _method10_1_3.Checked = False
        _method10_1_4.Checked = False
        _number10_1_1.Text = ""
        _number10_1_2.Text = ""
    End Sub


    ''' <summary>再描画を開始します</summary> 
    Public Overrides Sub RefreshPage()
        ' The base class refresh runs first, before this page clears or refills any of its
        ' controls.
        MyBase.RefreshPage()


        '開始する
        Dim saveMode As Boolean = _redrawMode
        ' The current mode is kept in saveMode and put back after the section refreshes, rather
        ' than set to False. A caller already in redraw mode therefore stays in it, and the clear
        ' and all refreshes run with the mode True.
        _redrawMode = True

        'すべてクリアする
        ClearPage()

        '再描画する
        RefreshPage1()      '事項1
        ' The section refreshes run in numeric order from 1 to 7, then 9 and 10.
        RefreshPage2()      '事項2
        RefreshPage3()      '事項3
        RefreshPage4()      '事項4
        RefreshPage5()      '事項5
        RefreshPage6()      '事項6
        RefreshPage7()      '事項7
        RefreshPage9()      '事項9
        RefreshPage10()     '事項10

        ' Section 8 is refreshed last, after 9 and 10, not in numeric order. Moving it changes
        ' which refresh runs last in redraw mode.
        RefreshPage8()      '事項8

        '終了する
        _redrawMode = saveMode

        ' The note headings and lines for 8-1 and 8-2 are shown only when the document's
        ' construction method equals the 併用住宅 key. For every other construction method they are
        ' hidden.
        Dim Show8_1_2_3 As Boolean = (_document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅)
        _head8_1.Visible = Show8_1_2_3
        _note8_1_1.Visible = Show8_1_2_3
        _note8_1_2.Visible = Show8_1_2_3
        _note8_1_3.Visible = Show8_1_2_3
        _head8_2.Visible = Show8_1_2_3
        _note8_2_1.Visible = Show8_1_2_3
        _note8_2_2.Visible = Show8_1_2_3
        ' The note panel height follows that choice: 331 when the section 8 notes are shown and
        ' 128 when they are hidden.
        _measurementNote.Height = If(Show8_1_2_3, 331, 128)

        ' The main window is switched to use its free contents panel before that panel is sized
        ' and filled.
        _root.MainWindow.UseFreeContentsPanel = True
        ' The panel takes the note's size after the height was set above, so it matches the
        ' current construction method. Sizing the panel earlier would copy the previous height.
        _root.MainWindow.FreeContentsPanel.Size = _measurementNote.Size
        ' The note control is moved into the free contents panel by setting its Parent, then
        ' docked to fill it and made visible. These layout steps run after the redraw mode has
        ' been restored.
        _measurementNote.Parent = CType(_root.MainWindow.FreeContentsPanel, System.Windows.Forms.Control)
        _measurementNote.Dock = Windows.Forms.DockStyle.Fill
        _measurementNote.Visible = True
    End Sub


End Class
End Namespace

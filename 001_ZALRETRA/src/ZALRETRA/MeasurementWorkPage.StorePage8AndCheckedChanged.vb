' Moves the page-8 entries from the form's controls into _document.Mearsurement, and keeps the
' rank and method controls of many item groups consistent as the user clicks. StorePage8 reads
' each item's flag from _document.Properties. For each enabled item it stores a numeric rank code,
' a four-character method string and trimmed number texts. The rank handlers cross-set other
' groups, or force the first method option and lock the method controls. Each programmatic Checked
' change raises further handlers, so they run in cascades. The method handlers pass four method
' states to DecideMethod and apply its result to number boxes through TextControlEnabler.
Option Compare Text
Option Strict Off

Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Writes only the items whose flag is set; a disabled item leaves its stored keys untouched
    ''' rather than clearing them. The blocks must stay in this order because the four directional
    ''' rank blocks at the end reuse the flag read for item 8_4.
    ''' </summary>
    Private Sub StorePage8()

        ' Shared by every block and overwritten by each item's flag read; its starting False is
        ' replaced before the first test.
        Dim enabled As Boolean = False
        ' -1 marks that no rank button is checked, and it is written as an empty string. Every
        ' Select below assigns this variable in all branches, including Case Else, so no value
        ' from a previous block leaks into the next.
        Dim rank As Integer = -1

        ' If the property yields a non-Boolean value, Option Strict Off lets it convert implicitly
        ' at run time.
        enabled = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1)
        If enabled Then
            ' Select Case True takes the first checked button in the order written, not in code
            ' order. _rank8_1_5 sits between _1 and _2 and maps to 8, so checking _rank8_1_2
            ' stores "9" and checking _rank8_1_5 stores "8".
            Select Case True
                Case _rank8_1_1.Checked : rank = 7
                Case _rank8_1_5.Checked : rank = 8
                Case _rank8_1_2.Checked : rank = 9
                Case _rank8_1_3.Checked : rank = 10
                ' 91 is the code for _rank8_1_4, the same button whose handler further down forces
                ' and locks the 8_1 methods.
                Case _rank8_1_4.Checked : rank = 91
                Case Else : rank = -1
            End Select
            ' With no checked button, an empty string is stored under 等級8_1, so a reader of this
            ' key meets either "" or one of 7, 8, 9, 10 and 91.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_1, If(rank = -1, "", rank.ToString()))

            ' Builds a fixed four-character flag string with one position per method check box, in
            ' order 1 to 4. For example, methods 1 and 3 checked give "1010", and none checked
            ' give "0000".
            Dim method As String = ""
            method &= If(_method8_1_1.Checked, "1", "0")
            method &= If(_method8_1_2.Checked, "1", "0")
            method &= If(_method8_1_3.Checked, "1", "0")
            method &= If(_method8_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_1, method)

            ' Text is trimmed but not checked, so blank or whitespace-only boxes are stored as
            ' empty strings.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_1_1, _number8_1_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_1_2, _number8_1_2.Text.Trim())
        End If

        ' Item 8_2 has only three rank buttons, coded 6, 10 and 91; its method string and two
        ' numbers follow the same rules as 8_1.
        enabled = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2)
        If enabled Then
            Select Case True
                Case _rank8_2_1.Checked : rank = 6
                Case _rank8_2_2.Checked : rank = 10
                ' _rank8_2_3 is the 91 button here, and its handler also locks the 8_2 methods.
                Case _rank8_2_3.Checked : rank = 91
                Case Else : rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_2, If(rank = -1, "", rank.ToString()))

            Dim method As String = ""
            method &= If(_method8_2_1.Checked, "1", "0")
            method &= If(_method8_2_2.Checked, "1", "0")
            method &= If(_method8_2_3.Checked, "1", "0")
            method &= If(_method8_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_2, method)

            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_2_1, _number8_2_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_2_2, _number8_2_2.Text.Trim())
        End If

        ' Item 8_3 codes run downward from the first button: 4, 3, 2, 1, then 91 for the fifth.
        ' For example, _rank8_3_2 stores "3".
        enabled = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3)
        If enabled Then
            Select Case True
                Case _rank8_3_1.Checked : rank = 4
                Case _rank8_3_2.Checked : rank = 3
                Case _rank8_3_3.Checked : rank = 2
                Case _rank8_3_4.Checked : rank = 1
                Case _rank8_3_5.Checked : rank = 91
                Case Else : rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_3, If(rank = -1, "", rank.ToString()))

            Dim method As String = ""
            method &= If(_method8_3_1.Checked, "1", "0")
            method &= If(_method8_3_2.Checked, "1", "0")
            method &= If(_method8_3_3.Checked, "1", "0")
            method &= If(_method8_3_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_3, method)

            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_3_1, _number8_3_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_3_2, _number8_3_2.Text.Trim())
        End If

        ' Item 8_4 stores no single rank. It has a method string and eight number boxes, and its
        ' ranks are split across the four blocks that follow.
        enabled = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4)
        If enabled Then
            Dim method As String = ""
            method &= If(_method8_4_1.Checked, "1", "0")
            method &= If(_method8_4_2.Checked, "1", "0")
            method &= If(_method8_4_3.Checked, "1", "0")
            method &= If(_method8_4_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法8_4, method)

            ' Each of the eight number boxes goes to its own key, 認定書番号8_4_1 to 認定書番号8_4_8,
            ' trimmed in the same way as for the other items.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_1, _number8_4_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_2, _number8_4_2.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_3, _number8_4_3.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_4, _number8_4_4.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_5, _number8_4_5.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_6, _number8_4_6.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_7, _number8_4_7.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号8_4_8, _number8_4_8.Text.Trim())
        End If

        ' This test reuses the 8_4 flag left in enabled by the block above. Inserting another flag
        ' read between them would make the directional ranks depend on the wrong item.
        If enabled Then
            ' The n, e, s and w blocks each map their first three buttons to 3, 2 and 1 and the
            ' fourth to 91. For example, _rank8_4n_2 checked stores "2" under 等級8_4n, and no
            ' checked button stores "".
            Select Case True
                Case _rank8_4n_1.Checked : rank = 3
                Case _rank8_4n_2.Checked : rank = 2
                Case _rank8_4n_3.Checked : rank = 1
                Case _rank8_4n_4.Checked : rank = 91
                Case Else : rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_4n, If(rank = -1, "", rank.ToString()))
        End If

        ' Same mapping as the n block, stored under 等級8_4e.
        If enabled Then
            Select Case True
                Case _rank8_4e_1.Checked : rank = 3
                Case _rank8_4e_2.Checked : rank = 2
                Case _rank8_4e_3.Checked : rank = 1
                Case _rank8_4e_4.Checked : rank = 91
                Case Else : rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_4e, If(rank = -1, "", rank.ToString()))
        End If

        ' Same mapping again, stored under 等級8_4s.
        If enabled Then
            Select Case True
                Case _rank8_4s_1.Checked : rank = 3
                Case _rank8_4s_2.Checked : rank = 2
                Case _rank8_4s_3.Checked : rank = 1
                Case _rank8_4s_4.Checked : rank = 91
                Case Else : rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_4s, If(rank = -1, "", rank.ToString()))
        End If

        ' Last of the four, stored under 等級8_4w; all four write nothing when the 8_4 flag is off.
        If enabled Then
            Select Case True
                Case _rank8_4w_1.Checked : rank = 3
                Case _rank8_4w_2.Checked : rank = 2
                Case _rank8_4w_3.Checked : rank = 1
                Case _rank8_4w_4.Checked : rank = 91
                Case Else : rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級8_4w, If(rank = -1, "", rank.ToString()))
        End If

    End Sub

    ''' <summary>
    ''' Ties rank groups 1_1 and 1_2 to group 1_3. Choosing one of the first three 1_1 buttons
    ''' selects _rank1_3_2 and, if 1_2 is on its fourth option, clears all of 1_2. Choosing
    ''' _rank1_1_4 while _rank1_2_4 is checked selects _rank1_3_1. So _rank1_3_1 stands for both
    ''' groups being on their fourth option, and _rank1_3_2 for any other combination.
    ''' </summary>
    Private Sub CheckedChanged_1_1(sender As Object, e As System.EventArgs) Handles _rank1_1_1.CheckedChanged, _rank1_1_2.CheckedChanged, _rank1_1_3.CheckedChanged, _rank1_1_4.CheckedChanged
        ' Every Checked assignment in these handlers raises CheckedChanged on the target. This
        ' guard therefore stops the whole cascade while _redrawMode is set, leaving the controls
        ' exactly as they are being restored.
        If Not _redrawMode Then
            With DirectCast(sender, System.Windows.Forms.RadioButton)
                ' CheckedChanged fires both for the newly checked button and for the one being
                ' unchecked; only the checked one drives the cross-group rules.
                If .Checked Then
                    Select Case .Name
                        Case _rank1_1_1.Name, _rank1_1_2.Name, _rank1_1_3.Name
                            If _rank1_2_4.Checked Then
                                ' Clearing all four leaves group 1_2 with no selection. Unchecking
                                ' _rank1_2_4 raises CheckedChanged_1_2 with Checked False, which
                                ' re-enables the 1_2 method boxes.
                                _rank1_2_1.Checked = False : _rank1_2_2.Checked = False : _rank1_2_3.Checked = False : _rank1_2_4.Checked = False
                            End If
                            ' This raises CheckedChanged_1_3 when the value changes, and that
                            ' handler clears any group still on its fourth option.
                            _rank1_3_2.Checked = True
                        Case _rank1_1_4.Name
                            ' Group 1_3 moves to _rank1_3_1 only when both groups are on their
                            ' fourth option; with 1_2 elsewhere, nothing else changes here.
                            If _rank1_1_4.Checked AndAlso _rank1_2_4.Checked Then
                                _rank1_3_1.Checked = True
                            End If
                    End Select
                End If

                ' Runs for both check and uncheck of _rank1_1_4. While it is checked, method 1 is
                ' forced on and all four method boxes are locked. When it is unchecked, the boxes
                ' are re-enabled but keep their values.
                If .Name = _rank1_1_4.Name Then
                    If .Checked Then
                        ' When these values change, they raise _method1_1_CheckedChanged, which
                        ' recomputes whether the 1_1 number boxes are enabled.
                        _method1_1_1.Checked = True : _method1_1_2.Checked = False : _method1_1_3.Checked = False : _method1_1_4.Checked = False
                    End If
                    _method1_1_1.Enabled = Not .Checked : _method1_1_2.Enabled = Not .Checked : _method1_1_3.Enabled = Not .Checked : _method1_1_4.Enabled = Not .Checked
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Mirror of CheckedChanged_1_1 with groups 1_1 and 1_2 swapped. The 1_3 rules are identical,
    ''' so the two handlers must be changed together.
    ''' </summary>
    Private Sub CheckedChanged_1_2(sender As Object, e As System.EventArgs) Handles _rank1_2_1.CheckedChanged, _rank1_2_2.CheckedChanged, _rank1_2_3.CheckedChanged, _rank1_2_4.CheckedChanged
        If Not _redrawMode Then
            With DirectCast(sender, System.Windows.Forms.RadioButton)
                If .Checked Then
                    Select Case .Name
                        Case _rank1_2_1.Name, _rank1_2_2.Name, _rank1_2_3.Name
                            If _rank1_1_4.Checked Then
                                _rank1_1_1.Checked = False : _rank1_1_2.Checked = False : _rank1_1_3.Checked = False : _rank1_1_4.Checked = False
                            End If
                            _rank1_3_2.Checked = True
                        Case _rank1_2_4.Name
                            If _rank1_1_4.Checked AndAlso _rank1_2_4.Checked Then
                                _rank1_3_1.Checked = True
                            End If
                    End Select
                End If

                ' Locks the 1_2 method boxes while _rank1_2_4 is checked, on the same terms as
                ' _rank1_1_4 locks the 1_1 boxes.
                If .Name = _rank1_2_4.Name Then
                    If .Checked Then
                        _method1_2_1.Checked = True : _method1_2_2.Checked = False : _method1_2_3.Checked = False : _method1_2_4.Checked = False
                    End If
                    _method1_2_1.Enabled = Not .Checked : _method1_2_2.Enabled = Not .Checked : _method1_2_3.Enabled = Not .Checked : _method1_2_4.Enabled = Not .Checked
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Drives groups 1_1 and 1_2 from group 1_3, the reverse of the two handlers above. _rank1_3_1
    ''' puts both groups on their fourth option, and _rank1_3_2 clears any group that is on its
    ''' fourth option.
    ''' </summary>
    Private Sub CheckedChanged_1_3(sender As Object, e As System.EventArgs) Handles _rank1_3_1.CheckedChanged, _rank1_3_2.CheckedChanged
        If Not _redrawMode Then
            With DirectCast(sender, System.Windows.Forms.RadioButton)
                If .Checked Then
                    Select Case .Name
                        Case _rank1_3_1.Name
                            ' The Not tests skip assignments to values already held. Checking
                            ' _rank1_1_4 first runs CheckedChanged_1_1, which does not set
                            ' _rank1_3_1 because _rank1_2_4 is still off. Checking _rank1_2_4 then
                            ' runs CheckedChanged_1_2, which assigns _rank1_3_1 True while it is
                            ' already checked, so no further event follows.
                            If Not _rank1_1_4.Checked Then _rank1_1_4.Checked = True
                            If Not _rank1_2_4.Checked Then _rank1_2_4.Checked = True
                        Case _rank1_3_2.Name
                            ' A group on its fourth option is cleared entirely rather than moved,
                            ' so after _rank1_3_2 the user must pick that group's rank again.
                            ' Groups on another option are left as they are.
                            If _rank1_1_4.Checked Then
                                _rank1_1_1.Checked = False : _rank1_1_2.Checked = False : _rank1_1_3.Checked = False : _rank1_1_4.Checked = False
                            End If
                            If _rank1_2_4.Checked Then
                                _rank1_2_1.Checked = False : _rank1_2_2.Checked = False : _rank1_2_3.Checked = False : _rank1_2_4.Checked = False
                            End If
                    End Select
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other rank handlers, this one only checks _method1_5_1. It does not clear the
    ''' other method boxes, does not lock them and does not test _redrawMode, and unchecking
    ''' _rank1_5_3 changes nothing.
    ''' </summary>
    Private Sub _rank1_5_3_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank1_5_3.CheckedChanged
        If _rank1_5_3.Checked Then
            _method1_5_1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' When _rank2_2_5 is checked, method 1 is forced on, the others are turned off, and all four
    ''' 2_2 method boxes are disabled. When it is unchecked, they are enabled again with their
    ''' values kept. There is no _redrawMode test, so restoring _rank2_2_5 during a redraw also
    ''' resets and locks the methods.
    ''' </summary>
    Private Sub _rank2_2_5_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank2_2_5.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                ' The changed method values raise _method2_2_CheckedChanged, which updates the 2_2
                ' number boxes.
                _method2_2_1.Checked = True : _method2_2_2.Checked = False : _method2_2_3.Checked = False : _method2_2_4.Checked = False
            End If
            _method2_2_1.Enabled = Not .Checked : _method2_2_2.Enabled = Not .Checked : _method2_2_3.Enabled = Not .Checked : _method2_2_4.Enabled = Not .Checked
        End With
    End Sub

    ''' <summary>
    ''' Group 2_4 uses check boxes with exclusion rules instead of radio buttons: 1 and 2 may be
    ''' checked together, 3 excludes 1 and 2, and 4 excludes all three. For example, checking
    ''' _rank2_4_3 while 1 and 2 are checked clears both of them and any check on 4.
    ''' </summary>
    Private Sub CheckedChanged_2_4(sender As Object, e As System.EventArgs) Handles _rank2_4_1.CheckedChanged, _rank2_4_2.CheckedChanged, _rank2_4_3.CheckedChanged, _rank2_4_4.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.CheckBox)
            Select Case .Name
                Case _rank2_4_1.Name, _rank2_4_2.Name, _rank2_4_3.Name
                    ' Unchecking a box imposes nothing; only a newly checked box clears its
                    ' conflicting partners, and each cleared box re-enters this handler with
                    ' Checked False.
                    If .Checked Then
                        _rank2_4_4.Checked = False
                    End If
                    Select Case .Name
                        Case _rank2_4_1.Name, _rank2_4_2.Name
                            If .Checked Then
                                _rank2_4_3.Checked = False
                            End If
                        Case _rank2_4_3.Name
                            If .Checked Then
                                _rank2_4_1.Checked = False : _rank2_4_2.Checked = False
                            End If
                    End Select

                Case _rank2_4_4.Name
                    If .Checked Then
                        ' Checking 4 clears 1 to 3 before the lock below runs, so 4 ends up as the
                        ' only checked box in the group.
                        _rank2_4_1.Checked = False : _rank2_4_2.Checked = False : _rank2_4_3.Checked = False
                    End If
            End Select

            ' Runs on both check and uncheck, so clearing _rank2_4_4 through the rules above also
            ' re-enables the 2_4 method boxes.
            If .Name = _rank2_4_4.Name Then
                If .Checked Then
                    _method2_4_1.Checked = True : _method2_4_2.Checked = False : _method2_4_3.Checked = False : _method2_4_4.Checked = False
                End If
                _method2_4_1.Enabled = Not .Checked : _method2_4_2.Enabled = Not .Checked : _method2_4_3.Enabled = Not .Checked : _method2_4_4.Enabled = Not .Checked
            End If

        End With
    End Sub

    ''' <summary>
    ''' Same lock pattern as _rank2_2_5_CheckedChanged, applied to the 2_5 methods; the forced
    ''' values reach _method2_5_CheckedChanged.
    ''' </summary>
    Private Sub _rank2_5_4_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank2_5_4.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method2_5_1.Checked = True : _method2_5_2.Checked = False : _method2_5_3.Checked = False : _method2_5_4.Checked = False
            End If
            _method2_5_1.Enabled = Not .Checked : _method2_5_2.Enabled = Not .Checked : _method2_5_3.Enabled = Not .Checked : _method2_5_4.Enabled = Not .Checked
        End With
    End Sub
    ''' <summary>
    ''' Same lock pattern for the 2_6 methods, driven by _rank2_6_5.
    ''' </summary>
    Private Sub _rank2_6_5_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank2_6_5.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method2_6_1.Checked = True : _method2_6_2.Checked = False : _method2_6_3.Checked = False : _method2_6_4.Checked = False
            End If
            _method2_6_1.Enabled = Not .Checked : _method2_6_2.Enabled = Not .Checked : _method2_6_3.Enabled = Not .Checked : _method2_6_4.Enabled = Not .Checked
        End With
    End Sub
    ''' <summary>
    ''' Same lock pattern for the 2_7 methods, driven by _rank2_7_5.
    ''' </summary>
    Private Sub _rank2_7_5_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank2_7_5.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method2_7_1.Checked = True : _method2_7_2.Checked = False : _method2_7_3.Checked = False : _method2_7_4.Checked = False
            End If
            _method2_7_1.Enabled = Not .Checked : _method2_7_2.Enabled = Not .Checked : _method2_7_3.Enabled = Not .Checked : _method2_7_4.Enabled = Not .Checked
        End With
    End Sub

    ''' <summary>
    ''' Locks the 4_2 methods; the changed values then raise _method4_2_CheckedChanged, which
    ''' recomputes the 4_2 number boxes.
    ''' </summary>
    Private Sub _rank4_2_4_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank4_2_4.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method4_2_1.Checked = True : _method4_2_2.Checked = False : _method4_2_3.Checked = False : _method4_2_4.Checked = False
            End If
            _method4_2_1.Enabled = Not .Checked : _method4_2_2.Enabled = Not .Checked : _method4_2_3.Enabled = Not .Checked : _method4_2_4.Enabled = Not .Checked
        End With
    End Sub
    ''' <summary>
    ''' Same lock pattern for the 4_3 methods, driven by _rank4_3_4.
    ''' </summary>
    Private Sub _rank4_3_4_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank4_3_4.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method4_3_1.Checked = True : _method4_3_2.Checked = False : _method4_3_3.Checked = False : _method4_3_4.Checked = False
            End If
            _method4_3_1.Enabled = Not .Checked : _method4_3_2.Enabled = Not .Checked : _method4_3_3.Enabled = Not .Checked : _method4_3_4.Enabled = Not .Checked
        End With
    End Sub

    ''' <summary>
    ''' Same lock pattern for the 9_2 methods, driven by _rank9_2_6.
    ''' </summary>
    Private Sub _rank9_2_6_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank9_2_6.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method9_2_1.Checked = True : _method9_2_2.Checked = False : _method9_2_3.Checked = False : _method9_2_4.Checked = False
            End If
            _method9_2_1.Enabled = Not .Checked : _method9_2_2.Enabled = Not .Checked : _method9_2_3.Enabled = Not .Checked : _method9_2_4.Enabled = Not .Checked
        End With
    End Sub

    ''' <summary>
    ''' Locks the 8_1 methods when _rank8_1_4 is checked, the button StorePage8 stores as rank 91.
    ''' The forced state is then saved by StorePage8 as the method string "1000".
    ''' </summary>
    Private Sub _rank8_1_4_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank8_1_4.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method8_1_1.Checked = True : _method8_1_2.Checked = False : _method8_1_3.Checked = False : _method8_1_4.Checked = False
            End If
            _method8_1_1.Enabled = Not .Checked : _method8_1_2.Enabled = Not .Checked : _method8_1_3.Enabled = Not .Checked : _method8_1_4.Enabled = Not .Checked
        End With
    End Sub
    ''' <summary>
    ''' _rank8_2_3 is stored as 91 for item 8_2, and while it is checked the 8_2 method string saves
    ''' as "1000".
    ''' </summary>
    Private Sub _rank8_2_3_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank8_2_3.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method8_2_1.Checked = True : _method8_2_2.Checked = False : _method8_2_3.Checked = False : _method8_2_4.Checked = False
            End If
            _method8_2_1.Enabled = Not .Checked : _method8_2_2.Enabled = Not .Checked : _method8_2_3.Enabled = Not .Checked : _method8_2_4.Enabled = Not .Checked
        End With
    End Sub
    ''' <summary>
    ''' _rank8_3_5 is stored as 91 for item 8_3, and while it is checked the 8_3 method string saves
    ''' as "1000".
    ''' </summary>
    Private Sub _rank8_3_5_CheckedChanged(sender As Object, e As System.EventArgs) Handles _rank8_3_5.CheckedChanged
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                _method8_3_1.Checked = True : _method8_3_2.Checked = False : _method8_3_3.Checked = False : _method8_3_4.Checked = False
            End If
            _method8_3_1.Enabled = Not .Checked : _method8_3_2.Enabled = Not .Checked : _method8_3_3.Enabled = Not .Checked : _method8_3_4.Enabled = Not .Checked
        End With
    End Sub

    ''' <summary>
    ''' Reads all four boxes afresh instead of only the sender, so the result is the same whichever
    ''' box changed. The single DecideMethod value is applied to both 1_1 number boxes. It also runs
    ''' when CheckedChanged_1_1 forces the methods, because those assignments raise this event.
    ''' </summary>
    Private Sub _method1_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_1_1.CheckedChanged, _method1_1_2.CheckedChanged, _method1_1_3.CheckedChanged, _method1_1_4.CheckedChanged
        Dim method1 As Boolean = _method1_1_1.Checked
        Dim method2 As Boolean = _method1_1_2.Checked
        Dim method3 As Boolean = _method1_1_3.Checked
        Dim method4 As Boolean = _method1_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_1_1, enabled)
        TextControlEnabler(_number1_1_2, enabled)
    End Sub
    ''' <summary>
    ''' Same as the 1_1 handler for group 1_2; it is also reached when CheckedChanged_1_2 forces the
    ''' methods.
    ''' </summary>
    Private Sub _method1_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_2_1.CheckedChanged, _method1_2_2.CheckedChanged, _method1_2_3.CheckedChanged, _method1_2_4.CheckedChanged
        Dim method1 As Boolean = _method1_2_1.Checked
        Dim method2 As Boolean = _method1_2_2.Checked
        Dim method3 As Boolean = _method1_2_3.Checked
        Dim method4 As Boolean = _method1_2_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_2_1, enabled)
        TextControlEnabler(_number1_2_2, enabled)
    End Sub
    Private Sub _method1_3_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_3_1.CheckedChanged, _method1_3_2.CheckedChanged, _method1_3_3.CheckedChanged, _method1_3_4.CheckedChanged
        Dim method1 As Boolean = _method1_3_1.Checked
        Dim method2 As Boolean = _method1_3_2.Checked
        Dim method3 As Boolean = _method1_3_3.Checked
        Dim method4 As Boolean = _method1_3_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_3_1, enabled)
        TextControlEnabler(_number1_3_2, enabled)
    End Sub
    Private Sub _method1_4_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_4_1.CheckedChanged, _method1_4_2.CheckedChanged, _method1_4_3.CheckedChanged, _method1_4_4.CheckedChanged
        Dim method1 As Boolean = _method1_4_1.Checked
        Dim method2 As Boolean = _method1_4_2.Checked
        Dim method3 As Boolean = _method1_4_3.Checked
        Dim method4 As Boolean = _method1_4_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_4_1, enabled)
        TextControlEnabler(_number1_4_2, enabled)
    End Sub
    ''' <summary>
    ''' Also reached from _rank1_5_3_CheckedChanged when that handler checks _method1_5_1.
    ''' </summary>
    Private Sub _method1_5_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_5_1.CheckedChanged, _method1_5_2.CheckedChanged, _method1_5_3.CheckedChanged, _method1_5_4.CheckedChanged
        Dim method1 As Boolean = _method1_5_1.Checked
        Dim method2 As Boolean = _method1_5_2.Checked
        Dim method3 As Boolean = _method1_5_3.Checked
        Dim method4 As Boolean = _method1_5_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_5_1, enabled)
        TextControlEnabler(_number1_5_2, enabled)
    End Sub
    Private Sub _method1_6_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_6_1.CheckedChanged, _method1_6_2.CheckedChanged, _method1_6_3.CheckedChanged, _method1_6_4.CheckedChanged
        Dim method1 As Boolean = _method1_6_1.Checked
        Dim method2 As Boolean = _method1_6_2.Checked
        Dim method3 As Boolean = _method1_6_3.Checked
        Dim method4 As Boolean = _method1_6_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_6_1, enabled)
        TextControlEnabler(_number1_6_2, enabled)
    End Sub
    Private Sub _method1_7_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method1_7_1.CheckedChanged, _method1_7_2.CheckedChanged, _method1_7_3.CheckedChanged, _method1_7_4.CheckedChanged
        Dim method1 As Boolean = _method1_7_1.Checked
        Dim method2 As Boolean = _method1_7_2.Checked
        Dim method3 As Boolean = _method1_7_3.Checked
        Dim method4 As Boolean = _method1_7_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number1_7_1, enabled)
        TextControlEnabler(_number1_7_2, enabled)
    End Sub

    ''' <summary>
    ''' Groups 2_1 to 2_7 follow the same pattern. Groups 2_2, 2_4, 2_5, 2_6 and 2_7 are also driven
    ''' by their lock handlers above.
    ''' </summary>
    Private Sub _method2_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_1_1.CheckedChanged, _method2_1_2.CheckedChanged, _method2_1_3.CheckedChanged, _method2_1_4.CheckedChanged
        Dim method1 As Boolean = _method2_1_1.Checked
        Dim method2 As Boolean = _method2_1_2.Checked
        Dim method3 As Boolean = _method2_1_3.Checked
        Dim method4 As Boolean = _method2_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_1_1, enabled)
        TextControlEnabler(_number2_1_2, enabled)
    End Sub
    Private Sub _method2_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_2_1.CheckedChanged, _method2_2_2.CheckedChanged, _method2_2_3.CheckedChanged, _method2_2_4.CheckedChanged
        Dim method1 As Boolean = _method2_2_1.Checked
        Dim method2 As Boolean = _method2_2_2.Checked
        Dim method3 As Boolean = _method2_2_3.Checked
        Dim method4 As Boolean = _method2_2_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_2_1, enabled)
        TextControlEnabler(_number2_2_2, enabled)
    End Sub
    Private Sub _method2_3_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_3_1.CheckedChanged, _method2_3_2.CheckedChanged, _method2_3_3.CheckedChanged, _method2_3_4.CheckedChanged
        Dim method1 As Boolean = _method2_3_1.Checked
        Dim method2 As Boolean = _method2_3_2.Checked
        Dim method3 As Boolean = _method2_3_3.Checked
        Dim method4 As Boolean = _method2_3_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_3_1, enabled)
        TextControlEnabler(_number2_3_2, enabled)
    End Sub
    Private Sub _method2_4_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_4_1.CheckedChanged, _method2_4_2.CheckedChanged, _method2_4_3.CheckedChanged, _method2_4_4.CheckedChanged
        Dim method1 As Boolean = _method2_4_1.Checked
        Dim method2 As Boolean = _method2_4_2.Checked
        Dim method3 As Boolean = _method2_4_3.Checked
        Dim method4 As Boolean = _method2_4_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_4_1, enabled)
        TextControlEnabler(_number2_4_2, enabled)
    End Sub
    Private Sub _method2_5_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_5_1.CheckedChanged, _method2_5_2.CheckedChanged, _method2_5_3.CheckedChanged, _method2_5_4.CheckedChanged
        Dim method1 As Boolean = _method2_5_1.Checked
        Dim method2 As Boolean = _method2_5_2.Checked
        Dim method3 As Boolean = _method2_5_3.Checked
        Dim method4 As Boolean = _method2_5_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_5_1, enabled)
        TextControlEnabler(_number2_5_2, enabled)
    End Sub
    Private Sub _method2_6_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_6_1.CheckedChanged, _method2_6_2.CheckedChanged, _method2_6_3.CheckedChanged, _method2_6_4.CheckedChanged
        Dim method1 As Boolean = _method2_6_1.Checked
        Dim method2 As Boolean = _method2_6_2.Checked
        Dim method3 As Boolean = _method2_6_3.Checked
        Dim method4 As Boolean = _method2_6_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_6_1, enabled)
        TextControlEnabler(_number2_6_2, enabled)
    End Sub
    Private Sub _method2_7_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method2_7_1.CheckedChanged, _method2_7_2.CheckedChanged, _method2_7_3.CheckedChanged, _method2_7_4.CheckedChanged
        Dim method1 As Boolean = _method2_7_1.Checked
        Dim method2 As Boolean = _method2_7_2.Checked
        Dim method3 As Boolean = _method2_7_3.Checked
        Dim method4 As Boolean = _method2_7_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number2_7_1, enabled)
        TextControlEnabler(_number2_7_2, enabled)
    End Sub

    ''' <summary>
    ''' Group 3_1 has four number boxes instead of two, and all of them follow the one DecideMethod
    ''' result.
    ''' </summary>
    Private Sub _method3_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method3_1_1.CheckedChanged, _method3_1_2.CheckedChanged, _method3_1_3.CheckedChanged, _method3_1_4.CheckedChanged
        Dim method1 As Boolean = _method3_1_1.Checked
        Dim method2 As Boolean = _method3_1_2.Checked
        Dim method3 As Boolean = _method3_1_3.Checked
        Dim method4 As Boolean = _method3_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number3_1_1, enabled)
        TextControlEnabler(_number3_1_2, enabled)
        TextControlEnabler(_number3_1_3, enabled)
        TextControlEnabler(_number3_1_4, enabled)
    End Sub

    ''' <summary>
    ''' Groups 4_2 and 4_3 below are also reached through their rank lock handlers.
    ''' </summary>
    Private Sub _method4_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method4_1_1.CheckedChanged, _method4_1_2.CheckedChanged, _method4_1_3.CheckedChanged, _method4_1_4.CheckedChanged
        Dim method1 As Boolean = _method4_1_1.Checked
        Dim method2 As Boolean = _method4_1_2.Checked
        Dim method3 As Boolean = _method4_1_3.Checked
        Dim method4 As Boolean = _method4_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number4_1_1, enabled)
        TextControlEnabler(_number4_1_2, enabled)
    End Sub
    Private Sub _method4_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method4_2_1.CheckedChanged, _method4_2_2.CheckedChanged, _method4_2_3.CheckedChanged, _method4_2_4.CheckedChanged
        Dim method1 As Boolean = _method4_2_1.Checked
        Dim method2 As Boolean = _method4_2_2.Checked
        Dim method3 As Boolean = _method4_2_3.Checked
        Dim method4 As Boolean = _method4_2_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number4_2_1, enabled)
        TextControlEnabler(_number4_2_2, enabled)
    End Sub
    Private Sub _method4_3_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method4_3_1.CheckedChanged, _method4_3_2.CheckedChanged, _method4_3_3.CheckedChanged, _method4_3_4.CheckedChanged
        Dim method1 As Boolean = _method4_3_1.Checked
        Dim method2 As Boolean = _method4_3_2.Checked
        Dim method3 As Boolean = _method4_3_3.Checked
        Dim method4 As Boolean = _method4_3_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number4_3_1, enabled)
        TextControlEnabler(_number4_3_2, enabled)
    End Sub

    ''' <summary>
    ''' Groups 5_1 and 5_2 each switch eight number boxes together on the DecideMethod result.
    ''' </summary>
    Private Sub _method5_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method5_1_1.CheckedChanged, _method5_1_2.CheckedChanged, _method5_1_3.CheckedChanged, _method5_1_4.CheckedChanged
        Dim method1 As Boolean = _method5_1_1.Checked
        Dim method2 As Boolean = _method5_1_2.Checked
        Dim method3 As Boolean = _method5_1_3.Checked
        Dim method4 As Boolean = _method5_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number5_1_1, enabled)
        TextControlEnabler(_number5_1_2, enabled)
        TextControlEnabler(_number5_1_3, enabled)
        TextControlEnabler(_number5_1_4, enabled)
        TextControlEnabler(_number5_1_5, enabled)
        TextControlEnabler(_number5_1_6, enabled)
        TextControlEnabler(_number5_1_7, enabled)
        TextControlEnabler(_number5_1_8, enabled)
    End Sub
    Private Sub _method5_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method5_2_1.CheckedChanged, _method5_2_2.CheckedChanged, _method5_2_3.CheckedChanged, _method5_2_4.CheckedChanged
        Dim method1 As Boolean = _method5_2_1.Checked
        Dim method2 As Boolean = _method5_2_2.Checked
        Dim method3 As Boolean = _method5_2_3.Checked
        Dim method4 As Boolean = _method5_2_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number5_2_1, enabled)
        TextControlEnabler(_number5_2_2, enabled)
        TextControlEnabler(_number5_2_3, enabled)
        TextControlEnabler(_number5_2_4, enabled)
        TextControlEnabler(_number5_2_5, enabled)
        TextControlEnabler(_number5_2_6, enabled)
        TextControlEnabler(_number5_2_7, enabled)
        TextControlEnabler(_number5_2_8, enabled)
    End Sub

    ''' <summary>
    ''' None of the rank handlers in this file set the 6_1 or 6_2 methods, so these handlers run
    ''' only on changes to those method boxes themselves.
    ''' </summary>
    Private Sub _method6_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method6_1_1.CheckedChanged, _method6_1_2.CheckedChanged, _method6_1_3.CheckedChanged, _method6_1_4.CheckedChanged
        Dim method1 As Boolean = _method6_1_1.Checked
        Dim method2 As Boolean = _method6_1_2.Checked
        Dim method3 As Boolean = _method6_1_3.Checked
        Dim method4 As Boolean = _method6_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number6_1_1, enabled)
        TextControlEnabler(_number6_1_2, enabled)
    End Sub
    Private Sub _method6_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method6_2_1.CheckedChanged, _method6_2_2.CheckedChanged, _method6_2_3.CheckedChanged, _method6_2_4.CheckedChanged
        Dim method1 As Boolean = _method6_2_1.Checked
        Dim method2 As Boolean = _method6_2_2.Checked
        Dim method3 As Boolean = _method6_2_3.Checked
        Dim method4 As Boolean = _method6_2_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number6_2_1, enabled)
        TextControlEnabler(_number6_2_2, enabled)
    End Sub

    ''' <summary>
    ''' Same pattern for 7_1 and 7_2, each switching two number boxes together.
    ''' </summary>
    Private Sub _method7_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method7_1_1.CheckedChanged, _method7_1_2.CheckedChanged, _method7_1_3.CheckedChanged, _method7_1_4.CheckedChanged
        Dim method1 As Boolean = _method7_1_1.Checked
        Dim method2 As Boolean = _method7_1_2.Checked
        Dim method3 As Boolean = _method7_1_3.Checked
        Dim method4 As Boolean = _method7_1_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number7_1_1, enabled)
        TextControlEnabler(_number7_1_2, enabled)
    End Sub
    Private Sub _method7_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles _method7_2_1.CheckedChanged, _method7_2_2.CheckedChanged, _method7_2_3.CheckedChanged, _method7_2_4.CheckedChanged
        Dim method1 As Boolean = _method7_2_1.Checked
        Dim method2 As Boolean = _method7_2_2.Checked
        Dim method3 As Boolean = _method7_2_3.Checked
        Dim method4 As Boolean = _method7_2_4.Checked
        Dim enabled As Boolean = DecideMethod(method1, method2, method3, method4)
        TextControlEnabler(_number7_2_1, enabled)
        TextControlEnabler(_number7_2_2, enabled)
    End Sub

End Class
End Namespace

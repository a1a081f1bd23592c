' Copies form controls into the document's measurement values, and derives certificate fields from
' the stored evaluation-method flags and certificate-number parts. StorePage1 reads the page's
' radio buttons, checkboxes and text boxes for items 1_1 to 1_7. It writes a rank string, a
' four-character "1"/"0" method string and the trimmed number parts under each item's keys. The
' SyncLongTerm routines read those method strings and number parts back through
' _document.Mearsurement. Each picks one destination field for the combined number and blanks the
' others whose flag is off. Option Compare Text makes the "=" string comparisons here use text
' comparison.
Option Compare Text

Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase


    ''' <summary>
    ''' Reads item 1_1's method string written by StorePage1, so it reflects the controls only after
    ''' StorePage1 has stored them. It then writes the joined certificate number into exactly one of
    ''' 特任2, 型式2 or 認証書2.
    ''' </summary>
    Private Sub SyncLongTerm1()
        ' When the item 1_1 flag is off, nothing is read or written, and the three destination
        ' fields keep whatever they held.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1) Then
            ' The two number parts are joined through TextConn. The same combined value is used
            ' whichever destination the flags select.
            Dim number As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_1_1)
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_1_2))

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_1)
            ' A method string of any other length, such as an empty one, skips all writes.
            ' StorePage1 always produces four characters for this key.
            If method.Length = 4 Then
                ' Characters 2, 3 and 4 are read as flags. Character 1 is ignored here, so "1000"
                ' or "0000" matches no case and leaves all three fields unchanged.
                Dim pointShikiken As Boolean = Mid(method, 2, 1) = "1"
                Dim pointNinsho As Boolean = Mid(method, 3, 1) = "1"
                Dim pointInstitude As Boolean = Mid(method, 4, 1) = "1"

                ' Select Case True runs only the first case whose flag is True, giving the order
                ' Ninsho, then Institude, then Shikiken. Example: "0111" sets all three flags but
                ' only takes the Ninsho branch. 型式2 gets the number, while 特任2 and 認証書2 are left
                ' as they were because their own flags are set.
                Select Case True
                    Case pointNinsho
                        ' 特任2 is blanked only when its flag is off. When both flags are on, the
                        ' old 特任2 value survives rather than receiving the number.
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任2, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式2, number)
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書2, "")
                    ' Reaching this case means pointNinsho is False, so the 型式2 clear below always
                    ' runs. Only the 特任2 clear depends on its flag.
                    Case pointInstitude
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任2, "")
                        If Not pointNinsho Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式2, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書2, number)
                    ' Reaching this case means both earlier flags are False, so both clears below
                    ' always run. Example: "0100" puts the number in 特任2 and blanks 型式2 and 認証書2.
                    Case pointShikiken
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任2, number)
                        If Not pointNinsho Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式2, "")
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書2, "")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flag-driven routing as SyncLongTerm1, but gated by item 3_1 and writing to the fields
    ''' suffixed 1.
    ''' </summary>
    Private Sub SyncLongTerm2()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1) Then
            ' Item 3_1 has four number parts, joined in key order through successive TextConn
            ' calls.
            Dim number As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_1)
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_2))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_3))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_4))

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法3_1)
            If method.Length = 4 Then
                Dim pointShikiken As Boolean = Mid(method, 2, 1) = "1"
                Dim pointNinsho As Boolean = Mid(method, 3, 1) = "1"
                Dim pointInstitude As Boolean = Mid(method, 4, 1) = "1"

                ' Same priority as SyncLongTerm1. A "0000" or "1000" method string changes none of
                ' 特任1, 型式1 or 認証書1.
                Select Case True
                    Case pointNinsho
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任1, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式1, number)
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書1, "")
                    Case pointInstitude
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任1, "")
                        If Not pointNinsho Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式1, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書1, number)
                    Case pointShikiken
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任1, number)
                        If Not pointNinsho Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式1, "")
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書1, "")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same routing again for item 4_1, writing to the fields suffixed 4, with a two-part number.
    ''' </summary>
    Private Sub SyncLongTerm4()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1) Then
            Dim number As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_1_1)
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_1_2))

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法4_1)
            If method.Length = 4 Then
                Dim pointShikiken As Boolean = Mid(method, 2, 1) = "1"
                Dim pointNinsho As Boolean = Mid(method, 3, 1) = "1"
                Dim pointInstitude As Boolean = Mid(method, 4, 1) = "1"

                ' Example: "0010" takes the Ninsho branch and writes the number to 型式4. It blanks
                ' 特任4 and 認証書4 because their flags are off.
                Select Case True
                    Case pointNinsho
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任4, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式4, number)
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書4, "")
                    Case pointInstitude
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任4, "")
                        If Not pointNinsho Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式4, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書4, number)
                    Case pointShikiken
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任4, number)
                        If Not pointNinsho Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式4, "")
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書4, "")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles two independent items, 5_1 and then 5_2, each with eight number parts. Unlike the
    ''' other Sync routines, the 型式 destination is split into four fields and the first flag
    ''' character is also honoured.
    ''' </summary>
    Private Sub SyncLongTerm6()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1) Then
            ' The full eight-part join is the value used for the 特任6 and 認証書6 destinations.
            Dim number As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_1)
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_2))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_3))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_4))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_5))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_6))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_7))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_8))

            ' The four 型式6 values default to pairing part 1 with 5, 2 with 6, 3 with 7 and 4 with
            ' 8.
            Dim number1 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_1)
            number1 = TextConn(number1, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_5))
            Dim number2 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_2)
            number2 = TextConn(number2, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_6))
            Dim number3 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_3)
            number3 = TextConn(number3, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_7))
            Dim number4 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_4)
            number4 = TextConn(number4, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_8))
            ' When part 5 is non-empty, the pairing switches to consecutive parts: 1+2, 3+4, 5+6,
            ' 7+8. Example: with only parts 1 to 4 filled, the default pairing applies and number1
            ' joins part 1 with an empty part 5.
            If _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_5).Length > 0 Then
                number1 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_1)
                number1 = TextConn(number1, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_2))
                number2 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_3)
                number2 = TextConn(number2, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_4))
                number3 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_5)
                number3 = TextConn(number3, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_6))
                number4 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_7)
                number4 = TextConn(number4, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_8))
            End If

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法5_1)
            If method.Length = 4 Then
                ' Character 1 is read only in this routine. It drives the final case, which writes
                ' nothing and only blanks fields.
                Dim pointKihon As Boolean = Mid(method, 1, 1) = "1"
                Dim pointShikiken As Boolean = Mid(method, 2, 1) = "1"
                Dim pointNinsho As Boolean = Mid(method, 3, 1) = "1"
                Dim pointInstitude As Boolean = Mid(method, 4, 1) = "1"

                ' Priority is Ninsho, Institude, Shikiken, then Kihon. The first True flag decides
                ' the branch, so later flags in the string never add writes.
                Select Case True
                    Case pointNinsho
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任6, "")
                        ' The four 型式6 fields each receive one pair, while the other branches
                        ' write the eight-part join to a single field.
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_1, number1)
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_2, number2)
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_3, number3)
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_4, number4)
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書6, "")
                    ' Reaching here means pointNinsho is False, so all four 型式6 fields are always
                    ' blanked in this branch.
                    Case pointInstitude
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任6, "")
                        If Not pointNinsho Then
                            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_1, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_2, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_3, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_4, "")
                        End If
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書6, number)
                    ' Here pointNinsho and pointInstitude are both False, so both clear guards
                    ' always pass. Only 特任6 keeps a value.
                    Case pointShikiken
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任6, number)
                        If Not pointNinsho Then
                            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_1, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_2, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_3, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_4, "")
                        End If
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書6, "")
                    ' All three other flags are False on this path, so every guard passes.
                    ' Example: "1000" blanks 特任6, all four 型式6 fields and 認証書6.
                    Case pointKihon
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任6, "")
                        If Not pointNinsho Then
                            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_1, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_2, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_3, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式6_4, "")
                        End If
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書6, "")
                End Select
            End If
        End If

        ' Runs regardless of whether the 5_1 block ran. It mirrors it with the 5_2 keys and the
        ' fields suffixed 7.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2) Then
            Dim number As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_1)
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_2))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_3))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_4))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_5))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_6))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_7))
            number = TextConn(number, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_8))

            Dim number1 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_1)
            number1 = TextConn(number1, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_5))
            Dim number2 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_2)
            number2 = TextConn(number2, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_6))
            Dim number3 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_3)
            number3 = TextConn(number3, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_7))
            Dim number4 As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_4)
            number4 = TextConn(number4, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_8))
            ' Same switch as for 5_1: a non-empty part 5 changes the 型式7 pairing from 1+5, 2+6,
            ' 3+7, 4+8 to consecutive pairs.
            If _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_5).Length > 0 Then
                number1 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_1)
                number1 = TextConn(number1, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_2))
                number2 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_3)
                number2 = TextConn(number2, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_4))
                number3 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_5)
                number3 = TextConn(number3, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_6))
                number4 = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_7)
                number4 = TextConn(number4, _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_8))
            End If

            Dim method As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法5_2)
            If method.Length = 4 Then
                Dim pointKihon As Boolean = Mid(method, 1, 1) = "1"
                Dim pointShikiken As Boolean = Mid(method, 2, 1) = "1"
                Dim pointNinsho As Boolean = Mid(method, 3, 1) = "1"
                Dim pointInstitude As Boolean = Mid(method, 4, 1) = "1"

                ' Same four-way priority as the 5_1 block. Example: "0001" puts the eight-part
                ' join in 認証書7 and blanks 特任7 and all 型式7 fields.
                Select Case True
                    Case pointNinsho
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任7, "")
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_1, number1)
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_2, number2)
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_3, number3)
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_4, number4)
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書7, "")
                    Case pointInstitude
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任7, "")
                        If Not pointNinsho Then
                            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_1, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_2, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_3, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_4, "")
                        End If
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書7, number)
                    Case pointShikiken
                        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任7, number)
                        If Not pointNinsho Then
                            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_1, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_2, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_3, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_4, "")
                        End If
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書7, "")
                    ' Reaching this case means the other three flags are False, so all 特任7, 型式7
                    ' and 認証書7 fields are blanked.
                    Case pointKihon
                        If Not pointShikiken Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.特任7, "")
                        If Not pointNinsho Then
                            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_1, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_2, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_3, "") : _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.型式7_4, "")
                        End If
                        If Not pointInstitude Then _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認証書7, "")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' 性能画面にてコントロール値をオブジェクトへ格納する
    ''' </summary>
    Private Sub StorePage1()
        ' One rank variable is reused across the item blocks. Each If/ElseIf chain ends in an Else
        ' that resets it, so no value carries over from an earlier item.
        Dim rank As Integer = -1

        ' Each block runs only when its item flag is on. Values already stored for a disabled item
        ' are not touched.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1) Then
            ' The first checked radio button wins. The buttons map to 3, 2, 1 and 90 in order, and
            ' none checked gives -1.
            If _rank1_1_1.Checked Then rank = 3 _
            Else If _rank1_1_2.Checked Then rank = 2 _
            Else If _rank1_1_3.Checked Then rank = 1 _
            Else If _rank1_1_4.Checked Then rank = 90 _
            Else rank = -1
            ' A rank of -1 is stored as an empty string, so an unanswered rank clears the stored
            ' value instead of saving "-1".
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級1_1, If(rank = -1, "", rank.ToString()))

            ' The four checkbox states become a fixed four-character string in control order.
            ' Example: only boxes 2 and 3 checked gives "0110", which the Sync routines read
            ' positionally.
            Dim method As String = ""
            method += If(_method1_1_1.Checked, "1", "0")
            method += If(_method1_1_2.Checked, "1", "0")
            method += If(_method1_1_3.Checked, "1", "0")
            method += If(_method1_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_1, method)
            ' Number parts are trimmed before storing, so whitespace-only input is stored as an
            ' empty string.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_1_1, _number1_1_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_1_2, _number1_1_2.Text.Trim())
        End If

        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) Then
            ' Same mapping as item 1_1: 3, 2, 1, 90, or -1 when nothing is checked.
            If _rank1_2_1.Checked Then rank = 3 _
            Else If _rank1_2_2.Checked Then rank = 2 _
            Else If _rank1_2_3.Checked Then rank = 1 _
            Else If _rank1_2_4.Checked Then rank = 90 _
            Else rank = -1
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級1_2, If(rank = -1, "", rank.ToString()))

            Dim method As String = ""
            method += If(_method1_2_1.Checked, "1", "0")
            method += If(_method1_2_2.Checked, "1", "0")
            method += If(_method1_2_3.Checked, "1", "0")
            method += If(_method1_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_2, method)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_2_1, _number1_2_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_2_2, _number1_2_2.Text.Trim())
        End If

        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3) Then
            ' Item 1_3 has only two rank choices, mapped to 11 and 12 rather than counting down.
            If _rank1_3_1.Checked Then rank = 11 _
            Else If _rank1_3_2.Checked Then rank = 12 _
            Else rank = -1
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級1_3, If(rank = -1, "", rank.ToString()))

            Dim method As String = ""
            method += If(_method1_3_1.Checked, "1", "0")
            method += If(_method1_3_2.Checked, "1", "0")
            method += If(_method1_3_3.Checked, "1", "0")
            method += If(_method1_3_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_3, method)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_3_1, _number1_3_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_3_2, _number1_3_2.Text.Trim())
        End If

        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) Then
            ' Two choices mapped to 2 and 1. Example: neither checked stores "" under 等級1_4.
            If _rank1_4_1.Checked Then rank = 2 _
            Else If _rank1_4_2.Checked Then rank = 1 _
            Else rank = -1
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級1_4, If(rank = -1, "", rank.ToString()))

            Dim method As String = ""
            method += If(_method1_4_1.Checked, "1", "0")
            method += If(_method1_4_2.Checked, "1", "0")
            method += If(_method1_4_3.Checked, "1", "0")
            method += If(_method1_4_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_4, method)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_4_1, _number1_4_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_4_2, _number1_4_2.Text.Trim())
        End If

        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) Then
            ' The third choice maps to 92, so the stored rank for this item is "2", "1", "92" or
            ' "".
            If _rank1_5_1.Checked Then rank = 2 _
            Else If _rank1_5_2.Checked Then rank = 1 _
            Else If _rank1_5_3.Checked Then rank = 92 _
            Else rank = -1
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級1_5, If(rank = -1, "", rank.ToString()))

            Dim method As String = ""
            method += If(_method1_5_1.Checked, "1", "0")
            method += If(_method1_5_2.Checked, "1", "0")
            method += If(_method1_5_3.Checked, "1", "0")
            method += If(_method1_5_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_5, method)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_5_1, _number1_5_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_5_2, _number1_5_2.Text.Trim())
        End If

        ' Item 1_6 has no rank controls. Only its method flags and two number parts are stored.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6) Then
            Dim method As String = ""
            method += If(_method1_6_1.Checked, "1", "0")
            method += If(_method1_6_2.Checked, "1", "0")
            method += If(_method1_6_3.Checked, "1", "0")
            method += If(_method1_6_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_6, method)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_6_1, _number1_6_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_6_2, _number1_6_2.Text.Trim())
        End If

        ' Item 1_7 is stored the same way as 1_6: a four-character method string plus two trimmed
        ' number parts.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7) Then
            Dim method As String = ""
            method += If(_method1_7_1.Checked, "1", "0")
            method += If(_method1_7_2.Checked, "1", "0")
            method += If(_method1_7_3.Checked, "1", "0")
            method += If(_method1_7_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_7, method)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_7_1, _number1_7_1.Text.Trim())
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_7_2, _number1_7_2.Text.Trim())
        End If
    End Sub

End Class
End Namespace

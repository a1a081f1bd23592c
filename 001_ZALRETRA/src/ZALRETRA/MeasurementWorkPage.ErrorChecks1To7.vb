' Validates the input on the measurement work page, one numbered group of items per method. For
' each item, it reads whether the item is switched on in _document.Properties, then checks that
' item's rank check boxes, method check boxes and number text boxes. Each ErrorCheckN method walks
' its items in a fixed order and keeps one ErrorTypes result that starts at None. Every block runs
' only while that result is still None, so the first failing item decides the return value and
' later items are never examined. Within an item the order is rank, then method, then number, and
' the number test runs only when NeedNumber, given the four method box states, returns True. No
' method here writes to the document; the only side effect is moving focus to a number box when a
' number is missing.
Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

#Region "エラーチェック"

    ''' <summary>
    ''' Checks the seven items keyed 性能表示項目1_1 through 1_7, in that order, and returns the first
    ''' failure, or None when every enabled item is complete or no item is enabled. Items 1_1 and
    ''' 1_2 offer four rank boxes, 1_3 and 1_4 offer two, and 1_5 offers three. Items 1_6 and 1_7
    ''' have no rank test at all, so RankNotEntered can only come from the first five.
    ''' </summary>
    Private Function ErrorCheck1() As ErrorTypes
        ' ret doubles as the stop flag: once it leaves None, every remaining If ret = None guard
        ' is false and the method falls straight through to Return.
        Dim ret As ErrorTypes = ErrorTypes.None

        ' ret was just set to None, so this first guard always passes; it gives item 1_1 the same
        ' shape as every later block.
        If ret = ErrorTypes.None Then
            ' When the key's property is not True, the whole item is skipped and ret stays None,
            ' so the next item is tried. A disabled item is never reported, even if all its boxes
            ' are empty.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1) = True Then
                ' index is only ever True, so each index <> box.Checked term means that box is
                ' unchecked. The AndAlso chain is therefore true only when no rank box in the
                ' group is checked.
                Dim index As Boolean = True
                ' Example: with only _rank1_1_3 checked, the third term is False, the whole chain
                ' is False, and ret stays None. With none of the four checked, every term is True
                ' and the rank is reported missing.
                If index <> Me._rank1_1_1.Checked AndAlso index <> Me._rank1_1_2.Checked AndAlso index <> Me._rank1_1_3.Checked AndAlso index <> Me._rank1_1_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                ' The method test runs only after the rank test passed. An item missing both rank
                ' and method reports RankNotEntered, never MethodNotEntered.
                If ret = ErrorTypes.None Then
                    index = True
                    ' Any single checked method box satisfies this test. The code does not count
                    ' how many are checked, so two checked boxes pass just as one does.
                    If index <> Me._method1_1_1.Checked AndAlso index <> Me._method1_1_2.Checked AndAlso index <> Me._method1_1_3.Checked AndAlso index <> Me._method1_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    ' NeedNumber receives the four method box states in box order. Only when it
                    ' returns True is a number required, so an item whose chosen method needs no
                    ' number passes with both number boxes empty.
                    If Me.NeedNumber(Me._method1_1_1.Checked, Me._method1_1_2.Checked, Me._method1_1_3.Checked, Me._method1_1_4.Checked) Then
                        ' A non-empty value in either of the two number boxes is enough.
                        ' Text.Length counts any characters, so a box holding only spaces counts
                        ' as entered; no numeric parsing happens here.
                        If Me._number1_1_1.Text.Length = 0 AndAlso Me._number1_1_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' Focus goes to this item's first number field only when its number is missing. Once
            ' ret is set, no later block runs and focus stays on this item.
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_1_1.Focus()
        End If


        ' Item 1_2 repeats the 1_1 checks against its own controls. It is reached only when item
        ' 1_1 passed or was disabled.
        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) = True Then
                Dim index As Boolean = True
                If index <> Me._rank1_2_1.Checked AndAlso index <> Me._rank1_2_2.Checked AndAlso index <> Me._rank1_2_3.Checked AndAlso index <> Me._rank1_2_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method1_2_1.Checked AndAlso index <> Me._method1_2_2.Checked AndAlso index <> Me._method1_2_3.Checked AndAlso index <> Me._method1_2_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method1_2_1.Checked, Me._method1_2_2.Checked, Me._method1_2_3.Checked, Me._method1_2_4.Checked) Then
                        If Me._number1_2_1.Text.Length = 0 AndAlso Me._number1_2_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_2_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3) = True Then
                Dim index As Boolean = True
                ' Item 1_3 has only two rank boxes, so the rank passes when either _rank1_3_1 or
                ' _rank1_3_2 is checked.
                If index <> Me._rank1_3_1.Checked AndAlso index <> Me._rank1_3_2.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method1_3_1.Checked AndAlso index <> Me._method1_3_2.Checked AndAlso index <> Me._method1_3_3.Checked AndAlso index <> Me._method1_3_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method1_3_1.Checked, Me._method1_3_2.Checked, Me._method1_3_3.Checked, Me._method1_3_4.Checked) Then
                        If Me._number1_3_1.Text.Length = 0 AndAlso Me._number1_3_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_3_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) = True Then
                Dim index As Boolean = True
                ' Item 1_4 likewise offers two rank boxes; both unchecked gives RankNotEntered.
                If index <> Me._rank1_4_1.Checked AndAlso index <> Me._rank1_4_2.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method1_4_1.Checked AndAlso index <> Me._method1_4_2.Checked AndAlso index <> Me._method1_4_3.Checked AndAlso index <> Me._method1_4_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method1_4_1.Checked, Me._method1_4_2.Checked, Me._method1_4_3.Checked, Me._method1_4_4.Checked) Then
                        If Me._number1_4_1.Text.Length = 0 AndAlso Me._number1_4_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_4_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) = True Then
                Dim index As Boolean = True
                ' Item 1_5 offers three rank boxes; any one checked passes the rank test.
                If index <> Me._rank1_5_1.Checked AndAlso index <> Me._rank1_5_2.Checked AndAlso index <> Me._rank1_5_3.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method1_5_1.Checked AndAlso index <> Me._method1_5_2.Checked AndAlso index <> Me._method1_5_3.Checked AndAlso index <> Me._method1_5_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method1_5_1.Checked, Me._method1_5_2.Checked, Me._method1_5_3.Checked, Me._method1_5_4.Checked) Then
                        If Me._number1_5_1.Text.Length = 0 AndAlso Me._number1_5_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_5_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            ' Items 1_6 and 1_7 have no rank boxes, so an enabled item goes straight to the method
            ' test.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6) = True Then
                ' ret is always None here because the outer guard already required it, so the
                ' method test always runs for an enabled 1_6.
                If ret = ErrorTypes.None Then
                    Dim index As Boolean = True
                    If index <> Me._method1_6_1.Checked AndAlso index <> Me._method1_6_2.Checked AndAlso index <> Me._method1_6_3.Checked AndAlso index <> Me._method1_6_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method1_6_1.Checked, Me._method1_6_2.Checked, Me._method1_6_3.Checked, Me._method1_6_4.Checked) Then
                        If Me._number1_6_1.Text.Length = 0 AndAlso Me._number1_6_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' A missing number on 1_6 moves focus to _number1_6_1, even if _number1_6_2 was the
            ' box the user meant to fill, since both being empty is what raised the error.
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_6_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            ' Item 1_7 follows the same method-then-number path as 1_6, with no rank test.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7) = True Then
                If ret = ErrorTypes.None Then
                    Dim index As Boolean = True
                    If index <> Me._method1_7_1.Checked AndAlso index <> Me._method1_7_2.Checked AndAlso index <> Me._method1_7_3.Checked AndAlso index <> Me._method1_7_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method1_7_1.Checked, Me._method1_7_2.Checked, Me._method1_7_3.Checked, Me._method1_7_4.Checked) Then
                        If Me._number1_7_1.Text.Length = 0 AndAlso Me._number1_7_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number1_7_1.Focus()
        End If

        ' Returns a single ErrorTypes value. Nothing here shows a message, so presenting the
        ' result is up to the caller; only a NumberNotEntered result has also moved focus.
        Return ret
    End Function

    ''' <summary>
    ''' Checks the items keyed 性能表示項目2_1, 2_2 and 2_4 through 2_7, in that order, using the same
    ''' rank, method and number sequence as ErrorCheck1. Items 2_2, 2_6 and 2_7 accept any of five
    ''' rank boxes; 2_1, 2_4 and 2_5 accept any of four.
    ''' </summary>
    Private Function ErrorCheck2() As ErrorTypes
        Dim ret As ErrorTypes = ErrorTypes.None

        If ret = ErrorTypes.None Then
            ' Item 2_1 uses four rank boxes, four method boxes and two number boxes.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1) = True Then
                Dim index As Boolean = True
                If index <> Me._rank2_1_1.Checked AndAlso index <> Me._rank2_1_2.Checked AndAlso index <> Me._rank2_1_3.Checked AndAlso index <> Me._rank2_1_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method2_1_1.Checked AndAlso index <> Me._method2_1_2.Checked AndAlso index <> Me._method2_1_3.Checked AndAlso index <> Me._method2_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method2_1_1.Checked, Me._method2_1_2.Checked, Me._method2_1_3.Checked, Me._method2_1_4.Checked) Then
                        If Me._number2_1_1.Text.Length = 0 AndAlso Me._number2_1_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number2_1_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2) = True Then
                Dim index As Boolean = True
                ' A fifth box, _rank2_2_5, also satisfies the rank test, so all five must be
                ' unchecked to give RankNotEntered.
                If index <> Me._rank2_2_1.Checked AndAlso index <> Me._rank2_2_2.Checked AndAlso index <> Me._rank2_2_3.Checked AndAlso index <> Me._rank2_2_4.Checked AndAlso index <> Me._rank2_2_5.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method2_2_1.Checked AndAlso index <> Me._method2_2_2.Checked AndAlso index <> Me._method2_2_3.Checked AndAlso index <> Me._method2_2_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method2_2_1.Checked, Me._method2_2_2.Checked, Me._method2_2_3.Checked, Me._method2_2_4.Checked) Then
                        If Me._number2_2_1.Text.Length = 0 AndAlso Me._number2_2_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number2_2_1.Focus()
        End If


        ' This block runs only when items 2_1 and 2_2 both passed or were disabled. Its key is
        ' 性能表示項目2_4, and it uses the _rank2_4, _method2_4 and _number2_4 controls.
        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4) = True Then
                Dim index As Boolean = True
                If index <> Me._rank2_4_1.Checked AndAlso index <> Me._rank2_4_2.Checked AndAlso index <> Me._rank2_4_3.Checked AndAlso index <> Me._rank2_4_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method2_4_1.Checked AndAlso index <> Me._method2_4_2.Checked AndAlso index <> Me._method2_4_3.Checked AndAlso index <> Me._method2_4_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method2_4_1.Checked, Me._method2_4_2.Checked, Me._method2_4_3.Checked, Me._method2_4_4.Checked) Then
                        If Me._number2_4_1.Text.Length = 0 AndAlso Me._number2_4_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number2_4_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5) = True Then
                Dim index As Boolean = True
                ' Item 2_5 has four rank boxes; the method and number rules are unchanged.
                If index <> Me._rank2_5_1.Checked AndAlso index <> Me._rank2_5_2.Checked AndAlso index <> Me._rank2_5_3.Checked AndAlso index <> Me._rank2_5_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method2_5_1.Checked AndAlso index <> Me._method2_5_2.Checked AndAlso index <> Me._method2_5_3.Checked AndAlso index <> Me._method2_5_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method2_5_1.Checked, Me._method2_5_2.Checked, Me._method2_5_3.Checked, Me._method2_5_4.Checked) Then
                        If Me._number2_5_1.Text.Length = 0 AndAlso Me._number2_5_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number2_5_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6) = True Then
                Dim index As Boolean = True
                ' Item 2_6 has five rank boxes, like 2_2; a check in any of the five passes.
                If index <> Me._rank2_6_1.Checked AndAlso index <> Me._rank2_6_2.Checked AndAlso index <> Me._rank2_6_3.Checked AndAlso index <> Me._rank2_6_4.Checked AndAlso index <> Me._rank2_6_5.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method2_6_1.Checked AndAlso index <> Me._method2_6_2.Checked AndAlso index <> Me._method2_6_3.Checked AndAlso index <> Me._method2_6_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method2_6_1.Checked, Me._method2_6_2.Checked, Me._method2_6_3.Checked, Me._method2_6_4.Checked) Then
                        If Me._number2_6_1.Text.Length = 0 AndAlso Me._number2_6_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number2_6_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7) = True Then
                Dim index As Boolean = True
                ' Item 2_7 also has five rank boxes. It is the last item examined in this method,
                ' so a failure here is returned only when every earlier enabled item passed.
                If index <> Me._rank2_7_1.Checked AndAlso index <> Me._rank2_7_2.Checked AndAlso index <> Me._rank2_7_3.Checked AndAlso index <> Me._rank2_7_4.Checked AndAlso index <> Me._rank2_7_5.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method2_7_1.Checked AndAlso index <> Me._method2_7_2.Checked AndAlso index <> Me._method2_7_3.Checked AndAlso index <> Me._method2_7_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method2_7_1.Checked, Me._method2_7_2.Checked, Me._method2_7_3.Checked, Me._method2_7_4.Checked) Then
                        If Me._number2_7_1.Text.Length = 0 AndAlso Me._number2_7_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number2_7_1.Focus()
        End If

        ' Returns None when every enabled item in the group was complete or none was enabled.
        Return ret
    End Function

    ''' <summary>
    ''' Checks the single item keyed 性能表示項目3_1. Its shape matches the other items except that the
    ''' number test considers four text boxes instead of two.
    ''' </summary>
    Private Function ErrorCheck3() As ErrorTypes
        Dim ret As ErrorTypes = ErrorTypes.None

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1) = True Then
                Dim index As Boolean = True
                ' Three rank boxes are offered for this item; one checked box is enough.
                If index <> Me._rank3_1_1.Checked AndAlso index <> Me._rank3_1_2.Checked AndAlso index <> Me._rank3_1_3.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method3_1_1.Checked AndAlso index <> Me._method3_1_2.Checked AndAlso index <> Me._method3_1_3.Checked AndAlso index <> Me._method3_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method3_1_1.Checked, Me._method3_1_2.Checked, Me._method3_1_3.Checked, Me._method3_1_4.Checked) Then
                        ' A value in any one of the four number boxes passes; only all four empty
                        ' gives NumberNotEntered. Focus then goes to _number3_1_1, whichever box
                        ' the user meant to fill.
                        If Me._number3_1_1.Text.Length = 0 AndAlso Me._number3_1_2.Text.Length = 0 AndAlso Me._number3_1_3.Text.Length = 0 AndAlso Me._number3_1_4.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number3_1_1.Focus()
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Checks items 4_1, 4_2 and 4_3, in that order, with the same rank, method and number sequence
    ''' as the other groups. Item 4_1 offers three rank boxes; the other two offer four.
    ''' </summary>
    Private Function ErrorCheck4() As ErrorTypes
        Dim ret As ErrorTypes = ErrorTypes.None

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1) = True Then
                Dim index As Boolean = True
                ' With three rank boxes, example: only _rank4_1_2 checked makes the second term
                ' False, so the chain fails and ret stays None.
                If index <> Me._rank4_1_1.Checked AndAlso index <> Me._rank4_1_2.Checked AndAlso index <> Me._rank4_1_3.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method4_1_1.Checked AndAlso index <> Me._method4_1_2.Checked AndAlso index <> Me._method4_1_3.Checked AndAlso index <> Me._method4_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method4_1_1.Checked, Me._method4_1_2.Checked, Me._method4_1_3.Checked, Me._method4_1_4.Checked) Then
                        If Me._number4_1_1.Text.Length = 0 AndAlso Me._number4_1_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number4_1_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            ' Item 4_2 is checked only when 4_1 passed or was disabled. It offers four rank boxes.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_2) = True Then
                Dim index As Boolean = True
                If index <> Me._rank4_2_1.Checked AndAlso index <> Me._rank4_2_2.Checked AndAlso index <> Me._rank4_2_3.Checked AndAlso index <> Me._rank4_2_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method4_2_1.Checked AndAlso index <> Me._method4_2_2.Checked AndAlso index <> Me._method4_2_3.Checked AndAlso index <> Me._method4_2_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method4_2_1.Checked, Me._method4_2_2.Checked, Me._method4_2_3.Checked, Me._method4_2_4.Checked) Then
                        If Me._number4_2_1.Text.Length = 0 AndAlso Me._number4_2_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number4_2_1.Focus()
        End If


        If ret = ErrorTypes.None Then
            ' Item 4_3 mirrors 4_2 with its own four rank boxes and two number boxes.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_3) = True Then
                Dim index As Boolean = True
                If index <> Me._rank4_3_1.Checked AndAlso index <> Me._rank4_3_2.Checked AndAlso index <> Me._rank4_3_3.Checked AndAlso index <> Me._rank4_3_4.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method4_3_1.Checked AndAlso index <> Me._method4_3_2.Checked AndAlso index <> Me._method4_3_3.Checked AndAlso index <> Me._method4_3_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method4_3_1.Checked, Me._method4_3_2.Checked, Me._method4_3_3.Checked, Me._method4_3_4.Checked) Then
                        If Me._number4_3_1.Text.Length = 0 AndAlso Me._number4_3_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number4_3_1.Focus()
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Checks items 5_1 and 5_2. For these items, whether a missing main rank counts as an error
    ''' depends on extra rank boxes and on _document.Properties.ApplicationDtStyle. A number may
    ''' also sit in any of eight text boxes.
    ''' </summary>
    Private Function ErrorCheck5() As ErrorTypes
        Dim ret As ErrorTypes = ErrorTypes.None

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1) = True Then
                Dim index As Boolean = True
                ' The ordinary rank test covers only boxes 1 to 4. When none of them is checked,
                ' the branches below decide from the extra boxes 5, 6 and 7, together with the
                ' style, whether that is an error.
                If index <> Me._rank5_1_1.Checked AndAlso index <> Me._rank5_1_2.Checked AndAlso index <> Me._rank5_1_3.Checked AndAlso index <> Me._rank5_1_4.Checked Then
                    ' Box 5 is tested first, so if boxes 5 and 6 are both checked, only this
                    ' branch's rule applies. With box 5 checked, the result is RankNotEntered only
                    ' for styles 麻酔EMV and 麻酔E; for any other style the Select matches nothing and
                    ' ret stays None.
                    If index = Me._rank5_1_5.Checked Then
                        Select Case Me._document.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.麻酔EMV, DocumentObjects.ApplicationDtStyle.麻酔E
                                ret = ErrorTypes.RankNotEntered

                        End Select
                    ElseIf index = Me._rank5_1_6.Checked OrElse index = Me._rank5_1_7.Checked Then
                        ' Reached when box 5 is unchecked but box 6 or 7 is checked. flag starts
                        ' True and stays True for 麻酔EMV, 麻酔E and 麻酔EV, whose Case has no body;
                        ' Case Else clears it. Example: box 6 under 麻酔EV keeps flag True and gives
                        ' RankNotEntered, while the same box under any other style lets the method
                        ' test run.
                        Dim flag As Boolean = True
                        Select Case Me._document.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.麻酔EMV, DocumentObjects.ApplicationDtStyle.麻酔E, DocumentObjects.ApplicationDtStyle.麻酔EV
                            Case Else
                                flag = False
                        End Select
                        If flag = True Then
                            ret = ErrorTypes.RankNotEntered
                        End If
                    Else
                        ' None of the seven rank boxes is checked, so the rank is missing whatever
                        ' the style.
                        ret = ErrorTypes.RankNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    ' Reached only when the rank rules above left ret at None, including the style
                    ' cases where boxes 5 to 7 were accepted.
                    If index <> Me._method5_1_1.Checked AndAlso index <> Me._method5_1_2.Checked AndAlso index <> Me._method5_1_3.Checked AndAlso index <> Me._method5_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method5_1_1.Checked, Me._method5_1_2.Checked, Me._method5_1_3.Checked, Me._method5_1_4.Checked) Then
                        ' All eight number boxes must be empty to give NumberNotEntered. A value
                        ' in any single box, such as _number5_1_8 alone, passes.
                        If Me._number5_1_1.Text.Length = 0 AndAlso
                                Me._number5_1_2.Text.Length = 0 AndAlso
                                Me._number5_1_3.Text.Length = 0 AndAlso
                                Me._number5_1_4.Text.Length = 0 AndAlso
                                Me._number5_1_5.Text.Length = 0 AndAlso
                                Me._number5_1_6.Text.Length = 0 AndAlso
                                Me._number5_1_7.Text.Length = 0 AndAlso
                                Me._number5_1_8.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number5_1_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2) = True Then
                Dim index As Boolean = True
                ' For item 5_2, the ordinary rank boxes are 1 to 3. When none of them is checked,
                ' a check in box 4, 5 or 6 is judged by the style; with none of the six checked,
                ' the rank is missing.
                If index <> Me._rank5_2_1.Checked AndAlso index <> Me._rank5_2_2.Checked AndAlso index <> Me._rank5_2_3.Checked Then
                    ' Example: only _rank5_2_5 checked under style 麻酔E gives RankNotEntered. Under
                    ' 麻酔EV, or any style other than 麻酔EMV and 麻酔E, the Select matches no case, ret
                    ' stays None, and checking moves on to the method boxes.
                    If index = Me._rank5_2_4.Checked OrElse index = Me._rank5_2_5.Checked OrElse index = Me._rank5_2_6.Checked Then
                        Select Case Me._document.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.麻酔EMV, DocumentObjects.ApplicationDtStyle.麻酔E
                                ret = ErrorTypes.RankNotEntered

                        End Select
                    Else
                        ret = ErrorTypes.RankNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method5_2_1.Checked AndAlso index <> Me._method5_2_2.Checked AndAlso index <> Me._method5_2_3.Checked AndAlso index <> Me._method5_2_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method5_2_1.Checked, Me._method5_2_2.Checked, Me._method5_2_3.Checked, Me._method5_2_4.Checked) Then
                        ' As with 5_1, a value in any of the eight number boxes satisfies the
                        ' requirement.
                        If Me._number5_2_1.Text.Length = 0 AndAlso
                                Me._number5_2_2.Text.Length = 0 AndAlso
                                Me._number5_2_3.Text.Length = 0 AndAlso
                                Me._number5_2_4.Text.Length = 0 AndAlso
                                Me._number5_2_5.Text.Length = 0 AndAlso
                                Me._number5_2_6.Text.Length = 0 AndAlso
                                Me._number5_2_7.Text.Length = 0 AndAlso
                                Me._number5_2_8.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' Focus goes to the first of the eight boxes, _number5_2_1, when all eight are empty.
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number5_2_1.Focus()
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Checks items 6_1 and 6_2. index is declared once for the whole method and shared by both
    ''' items; it is only ever assigned True, so every test still reads as "this box is unchecked".
    ''' </summary>
    Private Function ErrorCheck6() As ErrorTypes
        Dim ret As ErrorTypes = ErrorTypes.None

        Dim index As Boolean = True

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1) = True Then
                ' The rank test spans two sets of controls: four _rank6_1n boxes and three
                ' _rank6_1t boxes. One checked box in either set satisfies it; only all seven
                ' unchecked gives RankNotEntered.
                If index <> Me._rank6_1n_1.Checked AndAlso index <> Me._rank6_1n_2.Checked AndAlso index <> Me._rank6_1n_3.Checked AndAlso index <> Me._rank6_1n_4.Checked AndAlso
                   index <> Me._rank6_1t_1.Checked AndAlso index <> Me._rank6_1t_2.Checked AndAlso index <> Me._rank6_1t_3.Checked Then
                    ret = ErrorTypes.RankNotEntered
                End If
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method6_1_1.Checked AndAlso index <> Me._method6_1_2.Checked AndAlso index <> Me._method6_1_3.Checked AndAlso index <> Me._method6_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method6_1_1.Checked, Me._method6_1_2.Checked, Me._method6_1_3.Checked, Me._method6_1_4.Checked) Then
                        If Me._number6_1_1.Text.Length = 0 AndAlso Me._number6_1_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number6_1_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            ' Item 6_2 has no rank boxes; an enabled item is checked for method and then number
            ' only.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2) = True Then
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method6_2_1.Checked AndAlso index <> Me._method6_2_2.Checked AndAlso index <> Me._method6_2_3.Checked AndAlso index <> Me._method6_2_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method6_2_1.Checked, Me._method6_2_2.Checked, Me._method6_2_3.Checked, Me._method6_2_4.Checked) Then
                        If Me._number6_2_1.Text.Length = 0 AndAlso Me._number6_2_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            ' Reached after 6_1 passed or was disabled. A missing 6_2 number focuses _number6_2_1.
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number6_2_1.Focus()
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Checks items 7_1 and 7_2. Neither has rank boxes, so each enabled item is tested only for a
    ''' checked method box and, when NeedNumber asks for it, a non-empty value in one of two number
    ''' boxes.
    ''' </summary>
    Private Function ErrorCheck7() As ErrorTypes
        Dim ret As ErrorTypes = ErrorTypes.None

        Dim index As Boolean = True

        If ret = ErrorTypes.None Then
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1) = True Then
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method7_1_1.Checked AndAlso index <> Me._method7_1_2.Checked AndAlso index <> Me._method7_1_3.Checked AndAlso index <> Me._method7_1_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method7_1_1.Checked, Me._method7_1_2.Checked, Me._method7_1_3.Checked, Me._method7_1_4.Checked) Then
                        ' Either _number7_1_1 or _number7_1_2 holding any text is enough.
                        If Me._number7_1_1.Text.Length = 0 AndAlso Me._number7_1_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number7_1_1.Focus()
        End If

        If ret = ErrorTypes.None Then
            ' Item 7_2 is examined only when 7_1 passed or was disabled, so at most one item's
            ' failure is reported.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2) = True Then
                If ret = ErrorTypes.None Then
                    index = True
                    If index <> Me._method7_2_1.Checked AndAlso index <> Me._method7_2_2.Checked AndAlso index <> Me._method7_2_3.Checked AndAlso index <> Me._method7_2_4.Checked Then
                        ret = ErrorTypes.MethodNotEntered
                    End If
                End If
                If ret = ErrorTypes.None Then
                    If Me.NeedNumber(Me._method7_2_1.Checked, Me._method7_2_2.Checked, Me._method7_2_3.Checked, Me._method7_2_4.Checked) Then
                        If Me._number7_2_1.Text.Length = 0 AndAlso Me._number7_2_2.Text.Length = 0 Then
                            ret = ErrorTypes.NumberNotEntered
                        End If
                    End If
                End If
            End If
            If (ret = ErrorTypes.NumberNotEntered) Then Me._number7_2_1.Focus()
        End If

        ' Returns None when both items passed or neither was enabled; otherwise returns the first
        ' failure found.
        Return ret
    End Function

#End Region

End Class
End Namespace

' Copies the selections made on the measurement work page into _document.Mearsurement, with one
' Store method per page of items. Each item is written only when its flag in _document.Properties
' is true. When the flag is false, this code leaves that item's keys as they were. Within an item,
' the first checked rank control becomes a single number, or an empty string when none is checked.
' The four method controls become a "1"/"0" string, and each certificate-number text box is stored
' trimmed. The methods share no state beyond _document and the form's controls, so each can be
' called on its own.
#Region "Imports"

Imports System.Math
Imports System.Windows.Forms
Imports Belsara.Utilitys
Imports Belsara.Utilitys.Win32API

Imports DocumentObjects.DocumentMeasurementKeys
Imports ZALRETRA.CommonFunction
Imports ZALRETRA.FENLANIXFunctions
Imports ZALRETRA.ChangeFileType
Imports ZALRETRA.FENLANIXEnums
Imports ZALRETRA.Calculate

Imports Izumi.Excel.Binding.WorkSheetUtility
#End Region

Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase
    ''' <summary>
    ''' Writes the 2_x items in a fixed order (2_1, 2_2, 2_3, 2_4, 2_5, 2_6, 2_7), each with its own
    ''' flag check except 2_3. The shape of the stored values differs by item: 2_4 stores its rank
    ''' as a bit string rather than a number. So a new item has to copy the pattern of the item it
    ''' resembles, not just the nearest block.
    ''' </summary>
    Private Sub StorePage2()
        ' One rank variable serves every item in this method. It cannot carry a value from one
        ' item into the next, because every Select Case below ends with Case Else, which reassigns
        ' it to -1 when nothing is checked.
        Dim rank As Int32 = -1
        ' The flag gates all four writes for the item together. A false flag means neither 等級2_1,
        ' 評価方法2_1 nor either certificate number is touched here, rather than being cleared.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1) Then
            ' Select Case True takes the first listed control whose Checked is True. If more than
            ' one were checked, the earlier control wins. For example, _rank2_1_2 and _rank2_1_4
            ' both checked gives 3, not 1. The stored numbers run downward from 4 to 1 in control
            ' order.
            Select Case True
                Case _rank2_1_1.Checked
                    rank = 4
                Case _rank2_1_2.Checked
                    rank = 3
                Case _rank2_1_3.Checked
                    rank = 2
                Case _rank2_1_4.Checked
                    rank = 1
                Case Else
                    rank = -1
            End Select
            ' -1 serves only as the "nothing selected" marker and is never stored. It becomes an
            ' empty string, while any real rank is written as its decimal text, for example 4
            ' becomes "4".
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_1, If(rank = -1, "", rank.ToString))
            ' The method value is always exactly four characters, one per control in the order _1
            ' to _4, with "1" for checked and "0" otherwise. For example, only _method2_1_1 and
            ' _method2_1_3 checked gives "1010", and nothing checked gives "0000".
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method2_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method2_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method2_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method2_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_1, strMethod)
            ' Trim removes leading and trailing white space, so a box holding only spaces is
            ' stored as an empty string, not as the spaces.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_1_1, _number2_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_1_2, _number2_1_2.Text.Trim)
        End If
        ' This item adds a fifth rank control that maps to 91 instead of continuing the 4-to-1
        ' sequence. Any code that reads 等級2_2 back must therefore accept 91 as well as 1 to 4.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2) Then
            Select Case True
                Case _rank2_2_1.Checked
                    rank = 4
                Case _rank2_2_2.Checked
                    rank = 3
                Case _rank2_2_3.Checked
                    rank = 2
                Case _rank2_2_4.Checked
                    rank = 1
                Case _rank2_2_5.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_2, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method2_2_1.Checked, "1", "0")
            strMethod = strMethod & If(_method2_2_2.Checked, "1", "0")
            strMethod = strMethod & If(_method2_2_3.Checked, "1", "0")
            strMethod = strMethod & If(_method2_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_2, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_2_1, _number2_2_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_2_2, _number2_2_2.Text.Trim)
        End If
        ' 等級2_3 is written on every call, with no flag check and with the Int32 91 passed directly
        ' rather than a string. No method string or certificate numbers are stored for 2_3
        ' anywhere in this method.
        _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_3, 91)
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4) Then
            ' Unlike the other items, 2_4 lets several rank controls count at once. Each control
            ' adds one character in order _1 to _4. For example, _rank2_4_2 and _rank2_4_4 checked
            ' gives "0101", and nothing checked gives "0000" rather than an empty string.
            Dim strRank As String = ""
            strRank = strRank & If(_rank2_4_1.Checked, "1", "0")
            strRank = strRank & If(_rank2_4_2.Checked, "1", "0")
            strRank = strRank & If(_rank2_4_3.Checked, "1", "0")
            strRank = strRank & If(_rank2_4_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_4, strRank)
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method2_4_1.Checked, "1", "0")
            strMethod = strMethod & If(_method2_4_2.Checked, "1", "0")
            strMethod = strMethod & If(_method2_4_3.Checked, "1", "0")
            strMethod = strMethod & If(_method2_4_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_4, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_4_1, _number2_4_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_4_2, _number2_4_2.Text.Trim)
        End If
        ' 2_5 has only three numbered levels, 3 down to 1, followed by 91. So the first control
        ' here maps to 3, where in 2_1 it maps to 4.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5) Then
            Select Case True
                Case _rank2_5_1.Checked
                    rank = 3
                Case _rank2_5_2.Checked
                    rank = 2
                Case _rank2_5_3.Checked
                    rank = 1
                Case _rank2_5_4.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_5, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method2_5_1.Checked, "1", "0")
            strMethod = strMethod & If(_method2_5_2.Checked, "1", "0")
            strMethod = strMethod & If(_method2_5_3.Checked, "1", "0")
            strMethod = strMethod & If(_method2_5_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_5, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_5_1, _number2_5_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_5_2, _number2_5_2.Text.Trim)
        End If
        ' Same five-control mapping as 2_2: 4, 3, 2, 1, then 91 for the fifth control.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6) Then
            Select Case True
                Case _rank2_6_1.Checked
                    rank = 4
                Case _rank2_6_2.Checked
                    rank = 3
                Case _rank2_6_3.Checked
                    rank = 2
                Case _rank2_6_4.Checked
                    rank = 1
                Case _rank2_6_5.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_6, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method2_6_1.Checked, "1", "0")
            strMethod = strMethod & If(_method2_6_2.Checked, "1", "0")
            strMethod = strMethod & If(_method2_6_3.Checked, "1", "0")
            strMethod = strMethod & If(_method2_6_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_6, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_6_1, _number2_6_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_6_2, _number2_6_2.Text.Trim)
        End If
        ' Same five-control mapping as 2_2 and 2_6, stored under the 2_7 keys.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7) Then
            Select Case True
                Case _rank2_7_1.Checked
                    rank = 4
                Case _rank2_7_2.Checked
                    rank = 3
                Case _rank2_7_3.Checked
                    rank = 2
                Case _rank2_7_4.Checked
                    rank = 1
                Case _rank2_7_5.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級2_7, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method2_7_1.Checked, "1", "0")
            strMethod = strMethod & If(_method2_7_2.Checked, "1", "0")
            strMethod = strMethod & If(_method2_7_3.Checked, "1", "0")
            strMethod = strMethod & If(_method2_7_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_7, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_7_1, _number2_7_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_7_2, _number2_7_2.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Page 3 has a single item, 3_1, with a three-level rank and four certificate-number boxes
    ''' instead of the two used by most items.
    ''' </summary>
    Private Sub StorePage3()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1) Then
            ' Here rank is declared inside the flag block, so each item's rank starts at -1
            ' independently of any other block.
            Dim rank As Int32 = -1
            Select Case True
                Case _rank3_1_1.Checked
                    rank = 3
                Case _rank3_1_2.Checked
                    rank = 2
                Case _rank3_1_3.Checked
                    rank = 1
                Case Else
                    rank = -1
            End Select
            ' No selection stores an empty string. For example, _rank3_1_1 checked stores "3".
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級3_1, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method3_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method3_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method3_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method3_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法3_1, strMethod)
            ' All four certificate boxes are stored in order _1 to _4, each trimmed, including any
            ' that are left empty.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_1, _number3_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_2, _number3_1_2.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_3, _number3_1_3.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号3_1_4, _number3_1_4.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Page 4 has three items, each behind its own flag. 4_1 has three levels, 3 down to 1, while
    ''' 4_2 and 4_3 add a fourth control that maps to 91.
    ''' </summary>
    Private Sub StorePage4()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1) Then
            Dim rank As Int32 = -1
            Select Case True
                Case _rank4_1_1.Checked
                    rank = 3
                Case _rank4_1_2.Checked
                    rank = 2
                Case _rank4_1_3.Checked
                    rank = 1
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級4_1, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method4_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method4_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method4_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method4_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法4_1, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_1_1, _number4_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_1_2, _number4_1_2.Text.Trim)
        End If
        ' Same three-level mapping as 4_1 plus _rank4_2_4, which maps to 91.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_2) Then
            Dim rank As Int32 = -1
            Select Case True
                Case _rank4_2_1.Checked
                    rank = 3
                Case _rank4_2_2.Checked
                    rank = 2
                Case _rank4_2_3.Checked
                    rank = 1
                Case _rank4_2_4.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級4_2, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method4_2_1.Checked, "1", "0")
            strMethod = strMethod & If(_method4_2_2.Checked, "1", "0")
            strMethod = strMethod & If(_method4_2_3.Checked, "1", "0")
            strMethod = strMethod & If(_method4_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法4_2, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_2_1, _number4_2_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_2_2, _number4_2_2.Text.Trim)
        End If
        ' Identical in shape to 4_2, stored under the 4_3 keys.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目4_3) Then
            Dim rank As Int32 = -1
            Select Case True
                Case _rank4_3_1.Checked
                    rank = 3
                Case _rank4_3_2.Checked
                    rank = 2
                Case _rank4_3_3.Checked
                    rank = 1
                Case _rank4_3_4.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級4_3, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method4_3_1.Checked, "1", "0")
            strMethod = strMethod & If(_method4_3_2.Checked, "1", "0")
            strMethod = strMethod & If(_method4_3_3.Checked, "1", "0")
            strMethod = strMethod & If(_method4_3_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法4_3, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_3_1, _number4_3_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号4_3_2, _number4_3_2.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Page 5 has two items. Each has a rank with more options than elsewhere and eight
    ''' certificate-number boxes.
    ''' </summary>
    Private Sub StorePage5()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1) Then
            Dim rank As Int32 = -1
            ' The mapping is not a simple countdown. Controls _1 to _4 give 4 to 1, but _5 gives
            ' 5, _6 gives 16 and _7 gives 17. The stored number therefore cannot be derived from
            ' the control's position, and a new control needs its own explicit Case.
            Select Case True
                Case _rank5_1_1.Checked
                    rank = 4
                Case _rank5_1_2.Checked
                    rank = 3
                Case _rank5_1_3.Checked
                    rank = 2
                Case _rank5_1_4.Checked
                    rank = 1
                Case _rank5_1_5.Checked
                    rank = 5
                Case _rank5_1_6.Checked
                    rank = 16
                Case _rank5_1_7.Checked
                    rank = 17
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級5_1, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method5_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method5_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method5_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method5_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法5_1, strMethod)
            ' Eight certificate numbers, _1 through _8, are stored one by one in order, each
            ' trimmed.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_1, _number5_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_2, _number5_1_2.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_3, _number5_1_3.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_4, _number5_1_4.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_5, _number5_1_5.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_6, _number5_1_6.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_7, _number5_1_7.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_1_8, _number5_1_8.Text.Trim)
        End If
        ' The 5_2 mapping differs from 5_1: _1 gives 5, _2 gives 4, _3 gives 1, _4 gives 16, _5
        ' gives 17 and _6 gives 18. None of its controls produces 3 or 2.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2) Then
            Dim rank As Int32 = -1
            Select Case True
                Case _rank5_2_1.Checked
                    rank = 5
                Case _rank5_2_2.Checked
                    rank = 4
                Case _rank5_2_3.Checked
                    rank = 1
                Case _rank5_2_4.Checked
                    rank = 16
                Case _rank5_2_5.Checked
                    rank = 17
                Case _rank5_2_6.Checked
                    rank = 18
                Case Else
                    rank = -1
            End Select
            ' As elsewhere, -1 becomes an empty string. For example, _rank5_2_4 checked stores
            ' "16".
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級5_2, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method5_2_1.Checked, "1", "0")
            strMethod = strMethod & If(_method5_2_2.Checked, "1", "0")
            strMethod = strMethod & If(_method5_2_3.Checked, "1", "0")
            strMethod = strMethod & If(_method5_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法5_2, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_1, _number5_2_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_2, _number5_2_2.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_3, _number5_2_3.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_4, _number5_2_4.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_5, _number5_2_5.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_6, _number5_2_6.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_7, _number5_2_7.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号5_2_8, _number5_2_8.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' The 6_1 flag controls two rank values, 等級6_1n and 等級6_1t, which come from two separate
    ''' groups of controls. The 6_2 flag controls only a method string and certificate numbers, with
    ''' no rank.
    ''' </summary>
    Private Sub StorePage6()
        Dim have As Boolean = False
        Dim rank As Int32 = -1
        ' The flag is kept in have so that the same 6_1 result drives both of the following
        ' blocks.
        have = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1)
        If have Then
            Select Case True
                Case _rank6_1n_1.Checked
                    rank = 3
                Case _rank6_1n_2.Checked
                    rank = 2
                Case _rank6_1n_3.Checked
                    rank = 1
                Case _rank6_1n_4.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            ' 6_1n maps its four controls to 3, 2, 1 and 91. An empty string is stored when none
            ' is checked.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級6_1n, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method6_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method6_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method6_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method6_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法6_1, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_1_1, _number6_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_1_2, _number6_1_2.Text.Trim)
        End If
        ' This second block reuses both have and rank from the 6_1n block. rank cannot leak
        ' between them, because Case Else resets it. The 6_1t group has three controls, mapping to
        ' 3, 2 and 91, so 1 never occurs for this key.
        If have Then
            Select Case True
                Case _rank6_1t_1.Checked
                    rank = 3
                Case _rank6_1t_2.Checked
                    rank = 2
                Case _rank6_1t_3.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級6_1t, If(rank = -1, "", rank.ToString))
        End If
        ' have is overwritten with the 6_2 flag. Any code added after this point that expects the
        ' 6_1 flag must read it again.
        have = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2)
        If have Then
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method6_2_1.Checked, "1", "0")
            strMethod = strMethod & If(_method6_2_2.Checked, "1", "0")
            strMethod = strMethod & If(_method6_2_3.Checked, "1", "0")
            strMethod = strMethod & If(_method6_2_4.Checked, "1", "0")
            ' 6_2 writes only 評価方法6_2 and two certificate numbers. This method does not write any
            ' 等級 key for it.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法6_2, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_2_1, _number6_2_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号6_2_2, _number6_2_2.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Page 7 items, 7_1 and 7_2, carry no rank. Each enabled item stores only its four-character
    ''' method string and two trimmed certificate numbers.
    ''' </summary>
    Private Sub StorePage7()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1) Then
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method7_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method7_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method7_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method7_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法7_1, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_1_1, _number7_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_1_2, _number7_1_2.Text.Trim)
        End If
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2) Then
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method7_2_1.Checked, "1", "0")
            strMethod = strMethod & If(_method7_2_2.Checked, "1", "0")
            strMethod = strMethod & If(_method7_2_3.Checked, "1", "0")
            strMethod = strMethod & If(_method7_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法7_2, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_2_1, _number7_2_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号7_2_2, _number7_2_2.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Page 9 uses five levels. In 9_1, _rank9_1_1 to _rank9_1_5 map to 5 down to 1, so the first
    ''' control is the highest number.
    ''' </summary>
    Private Sub StorePage9()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1) Then
            Dim rank As Int32 = -1
            Select Case True
                Case _rank9_1_1.Checked
                    rank = 5
                Case _rank9_1_2.Checked
                    rank = 4
                Case _rank9_1_3.Checked
                    rank = 3
                Case _rank9_1_4.Checked
                    rank = 2
                Case _rank9_1_5.Checked
                    rank = 1
                Case Else
                    rank = -1
            End Select
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級9_1, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method9_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method9_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method9_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method9_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法9_1, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_1_1, _number9_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_1_2, _number9_1_2.Text.Trim)
        End If
        ' 9_2 uses the same five levels as 9_1, plus a sixth control that maps to 91.
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2) Then
            Dim rank As Int32 = -1
            Select Case True
                Case _rank9_2_1.Checked
                    rank = 5
                Case _rank9_2_2.Checked
                    rank = 4
                Case _rank9_2_3.Checked
                    rank = 3
                Case _rank9_2_4.Checked
                    rank = 2
                Case _rank9_2_5.Checked
                    rank = 1
                Case _rank9_2_6.Checked
                    rank = 91
                Case Else
                    rank = -1
            End Select
            ' For example, _rank9_2_6 checked stores "91", and nothing checked stores an empty
            ' string.
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.等級9_2, If(rank = -1, "", rank.ToString))
            Dim strMethod As String = ""
            strMethod = strMethod & If(_method9_2_1.Checked, "1", "0")
            strMethod = strMethod & If(_method9_2_2.Checked, "1", "0")
            strMethod = strMethod & If(_method9_2_3.Checked, "1", "0")
            strMethod = strMethod & If(_method9_2_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法9_2, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_2_1, _number9_2_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号9_2_2, _number9_2_2.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Page 10 has a single item, 10_1, with no rank: only the method bits and two certificate
    ''' numbers, written when its flag is true.
    ''' </summary>
    Private Sub StorePage10()
        If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1) Then
            Dim strMethod As String = ""
            ' For example, only _method10_1_4 checked gives "0001".
            strMethod = strMethod & If(_method10_1_1.Checked, "1", "0")
            strMethod = strMethod & If(_method10_1_2.Checked, "1", "0")
            strMethod = strMethod & If(_method10_1_3.Checked, "1", "0")
            strMethod = strMethod & If(_method10_1_4.Checked, "1", "0")
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.評価方法10_1, strMethod)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号10_1_1, _number10_1_1.Text.Trim)
            _document.Mearsurement.SetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号10_1_2, _number10_1_2.Text.Trim)
        End If
    End Sub

End Class
End Namespace

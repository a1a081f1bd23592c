' Copies stored measurement values from the document into the check boxes and text boxes of the
' first four pages of the measurement work page, one RefreshPage method per page. Each item block
' is guarded by a boolean flag from _document.Properties. When that flag is false, the block's
' controls are not touched and keep their previous state. Inside a block, a stored integer code
' selects at most one rank control, a four-character flag string sets the evaluation-method check
' boxes position by position, and certificate number strings are copied into text boxes. The
' methods write disjoint sets of controls through the shared _document, so they can run in any
' order.
Option Compare Text

Imports System.Windows.Controls
Imports ZALRETRA.DocumentObjects
Imports Belsara.BaseCollections
Imports Belsara.Utilitys
Imports Utilitys.WPFHelper
Imports Utilitys.VBHelper


Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

#Region "更新処理"

    ''' <summary>
    '''      性能測定済みページを更新する
    ''' </summary>
    Private Sub RefreshPage1()
        ' Each rank control is compared against its own code. A stored value matching 3, 2, 1 or
        ' 90 checks exactly one control, and any other value leaves all four unchecked. For
        ' example, a stored 2 checks _rank1_1_2 and clears the other three. Checked is always
        ' assigned, so a selection left over from an earlier refresh is cleared.
        If _document.Properties(DocumentIndicationKeys.性能表示項目1_1) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
            _rank1_1_1.Checked = (rankStr = 3)
            _rank1_1_2.Checked = (rankStr = 2)
            _rank1_1_3.Checked = (rankStr = 1)
            _rank1_1_4.Checked = (rankStr = 90)

            ' The method string is read as four positional flags using 1-based Mid. For example,
            ' "1010" checks _method1_1_1 and _method1_1_3 and clears the second and fourth. The
            ' length test comes first, so a shorter value such as "101" clears all four instead of
            ' reading some positions. Characters after the fourth are ignored.
            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1)
            _method1_1_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_1_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_1_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_1_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            ' Certificate numbers are copied into the text boxes exactly as stored, with no
            ' formatting or checking.
            _number1_1_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_1)
            _number1_1_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_2)
        End If

        ' Item 1_2 uses the same code-to-control mapping as 1_1: 3, 2, 1, then 90 for the fourth
        ' control.
        If _document.Properties(DocumentIndicationKeys.性能表示項目1_2) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_2)
            _rank1_2_1.Checked = (rankStr = 3)
            _rank1_2_2.Checked = (rankStr = 2)
            _rank1_2_3.Checked = (rankStr = 1)
            _rank1_2_4.Checked = (rankStr = 90)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2)
            _method1_2_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_2_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_2_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_2_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number1_2_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_1)
            _number1_2_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_2)
        End If

        ' Item 1_3 has only two rank controls, selected by codes 11 and 12. The small codes used
        ' elsewhere (1 to 3) match neither here and leave both unchecked.
        If _document.Properties(DocumentIndicationKeys.性能表示項目1_3) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
            _rank1_3_1.Checked = (rankStr = 11)
            _rank1_3_2.Checked = (rankStr = 12)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_3)
            _method1_3_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_3_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_3_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_3_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number1_3_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_1)
            _number1_3_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_3_2)
        End If

        ' Codes run in descending order across the controls: 2 checks the first and 1 checks the
        ' second.
        If _document.Properties(DocumentIndicationKeys.性能表示項目1_4) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_4)
            _rank1_4_1.Checked = (rankStr = 2)
            _rank1_4_2.Checked = (rankStr = 1)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4)
            _method1_4_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_4_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_4_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_4_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number1_4_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_1)
            _number1_4_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_2)
        End If

        ' Item 1_5 keeps the 2 and 1 mapping of 1_4 and adds code 92 for a third control.
        If _document.Properties(DocumentIndicationKeys.性能表示項目1_5) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)
            _rank1_5_1.Checked = (rankStr = 2)
            _rank1_5_2.Checked = (rankStr = 1)
            _rank1_5_3.Checked = (rankStr = 92)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_5)
            _method1_5_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_5_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_5_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_5_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number1_5_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_1)
            _number1_5_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_2)
        End If

        ' Items 1_6 and 1_7 have no rank controls, so only the method flags and the two
        ' certificate numbers are refreshed.
        If _document.Properties(DocumentIndicationKeys.性能表示項目1_6) Then
            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_6)
            _method1_6_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_6_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_6_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_6_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number1_6_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_1)
            _number1_6_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_6_2)
        End If

        If _document.Properties(DocumentIndicationKeys.性能表示項目1_7) Then
            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_7)
            _method1_7_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method1_7_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method1_7_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method1_7_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number1_7_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_1)
            _number1_7_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_7_2)
        End If

    End Sub

    ''' <summary>
    '''      性能測定済みページを更新する
    ''' </summary>
    Private Sub RefreshPage2()
        ' Item 2_1 maps codes 4, 3, 2 and 1 onto controls 1 to 4. A stored 4 checks _rank2_1_1.
        If _document.Properties(DocumentIndicationKeys.性能表示項目2_1) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_1)
            _rank2_1_1.Checked = (rankStr = 4)
            _rank2_1_2.Checked = (rankStr = 3)
            _rank2_1_3.Checked = (rankStr = 2)
            _rank2_1_4.Checked = (rankStr = 1)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_1)
            _method2_1_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method2_1_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method2_1_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method2_1_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number2_1_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_1)
            _number2_1_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_1_2)
        End If

        ' Item 2_2 uses the 4-to-1 mapping of 2_1 plus code 91 for a fifth control.
        If _document.Properties(DocumentIndicationKeys.性能表示項目2_2) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_2)
            _rank2_2_1.Checked = (rankStr = 4)
            _rank2_2_2.Checked = (rankStr = 3)
            _rank2_2_3.Checked = (rankStr = 2)
            _rank2_2_4.Checked = (rankStr = 1)
            _rank2_2_5.Checked = (rankStr = 91)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_2)
            _method2_2_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method2_2_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method2_2_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method2_2_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number2_2_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_2_1)
            _number2_2_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_2_2)
        End If

        '2_3は無条件にチェック
        _rank2_3_1.Checked = True

        ' Item 2_3, just above, is checked without consulting any flag. Item 2_4 is the only block
        ' whose rank is stored as a string of flags rather than an integer code, so several of its
        ' rank controls can be checked at once. For example, "0110" checks _rank2_4_2 and
        ' _rank2_4_3.
        If _document.Properties(DocumentIndicationKeys.性能表示項目2_4) Then
            Dim rankStr As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4)

            ' Unlike the method flags, a rank string shorter than four characters assigns nothing.
            ' The four rank controls then keep whatever state they already had instead of being
            ' cleared.
            If rankStr.Length >= 4 Then
                _rank2_4_1.Checked = (Mid(rankStr, 1, 1) = "1")
                _rank2_4_2.Checked = (Mid(rankStr, 2, 1) = "1")
                _rank2_4_3.Checked = (Mid(rankStr, 3, 1) = "1")
                _rank2_4_4.Checked = (Mid(rankStr, 4, 1) = "1")
            End If

            ' This reads the same four-position flag layout as the other items' method strings,
            ' with the same rule that fewer than four characters clears all four boxes.
            Dim method As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_4)
            _method2_4_1.Checked = method.Length >= 4 AndAlso Mid(method, 1, 1) = "1"
            _method2_4_2.Checked = method.Length >= 4 AndAlso Mid(method, 2, 1) = "1"
            _method2_4_3.Checked = method.Length >= 4 AndAlso Mid(method, 3, 1) = "1"
            _method2_4_4.Checked = method.Length >= 4 AndAlso Mid(method, 4, 1) = "1"
            _number2_4_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_1)
            _number2_4_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_4_2)
        End If

        ' Item 2_5 has four rank controls, for codes 3, 2, 1 and 91. A stored 4, which 2_1
        ' accepts, checks nothing here.
        If _document.Properties(DocumentIndicationKeys.性能表示項目2_5) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_5)
            _rank2_5_1.Checked = (rankStr = 3)
            _rank2_5_2.Checked = (rankStr = 2)
            _rank2_5_3.Checked = (rankStr = 1)
            _rank2_5_4.Checked = (rankStr = 91)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_5)
            _method2_5_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method2_5_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method2_5_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method2_5_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number2_5_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_1)
            _number2_5_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_5_2)
        End If

        ' Item 2_6 repeats the five-control mapping of 2_2: 4, 3, 2, 1, then 91.
        If _document.Properties(DocumentIndicationKeys.性能表示項目2_6) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_6)
            _rank2_6_1.Checked = (rankStr = 4)
            _rank2_6_2.Checked = (rankStr = 3)
            _rank2_6_3.Checked = (rankStr = 2)
            _rank2_6_4.Checked = (rankStr = 1)
            _rank2_6_5.Checked = (rankStr = 91)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6)
            _method2_6_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method2_6_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method2_6_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method2_6_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number2_6_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_1)
            _number2_6_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_2)
        End If

        ' Item 2_7 also uses the five-control mapping 4, 3, 2, 1, 91 with the shared four-flag
        ' method string.
        If _document.Properties(DocumentIndicationKeys.性能表示項目2_7) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_7)
            _rank2_7_1.Checked = (rankStr = 4)
            _rank2_7_2.Checked = (rankStr = 3)
            _rank2_7_3.Checked = (rankStr = 2)
            _rank2_7_4.Checked = (rankStr = 1)
            _rank2_7_5.Checked = (rankStr = 91)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_7)
            _method2_7_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method2_7_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method2_7_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method2_7_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number2_7_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_7_1)
            _number2_7_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_7_2)
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the single item 3_1, which has three rank controls for codes 3, 2 and 1. It
    ''' carries four certificate number fields instead of the two used by every other item.
    ''' </summary>
    Private Sub RefreshPage3()
        If _document.Properties(DocumentIndicationKeys.性能表示項目3_1) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級3_1)
            _rank3_1_1.Checked = (rankStr = 3)
            _rank3_1_2.Checked = (rankStr = 2)
            _rank3_1_3.Checked = (rankStr = 1)

            ' The method string follows the same rule as the earlier pages: four positional "1"
            ' flags, with all four boxes cleared when the string is shorter.
            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1)
            _method3_1_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method3_1_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method3_1_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method3_1_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number3_1_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_1)
            _number3_1_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_2)
            ' The third and fourth certificate numbers exist only for this item. They are filled
            ' under the same flag as the first two, so all four text boxes are updated together or
            ' not at all.
            _number3_1_3.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_3)
            _number3_1_4.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_4)
        End If
    End Sub

    ''' <summary>
    ''' Refreshes three items. Item 4_1 uses codes 3, 2 and 1, while 4_2 and 4_3 add 91 as a fourth
    ''' control. Each block is skipped independently when its own flag is false.
    ''' </summary>
    Private Sub RefreshPage4()
        If _document.Properties(DocumentIndicationKeys.性能表示項目4_1) Then
            ' A stored 2 checks _rank4_1_2 and clears _rank4_1_1 and _rank4_1_3. A value of 91
            ' checks nothing, because this item has no fourth rank control.
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_1)
            _rank4_1_1.Checked = (rankStr = 3)
            _rank4_1_2.Checked = (rankStr = 2)
            _rank4_1_3.Checked = (rankStr = 1)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1)
            _method4_1_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method4_1_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method4_1_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method4_1_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number4_1_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_1)
            _number4_1_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_1_2)
        End If

        ' Item 4_2 extends the 4_1 mapping with code 91 for _rank4_2_4. Exactly one of the four
        ' controls is checked when the code matches, and none when it doesn't.
        If _document.Properties(DocumentIndicationKeys.性能表示項目4_2) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2)
            _rank4_2_1.Checked = (rankStr = 3)
            _rank4_2_2.Checked = (rankStr = 2)
            _rank4_2_3.Checked = (rankStr = 1)
            _rank4_2_4.Checked = (rankStr = 91)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_2)
            _method4_2_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method4_2_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method4_2_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method4_2_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number4_2_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_2_1)
            _number4_2_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_2_2)
        End If

        ' Item 4_3 uses the identical mapping 3, 2, 1, 91 and the same flag string and two
        ' certificate fields as 4_2.
        If _document.Properties(DocumentIndicationKeys.性能表示項目4_3) Then
            Dim rankStr As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3)
            _rank4_3_1.Checked = (rankStr = 3)
            _rank4_3_2.Checked = (rankStr = 2)
            _rank4_3_3.Checked = (rankStr = 1)
            _rank4_3_4.Checked = (rankStr = 91)

            Dim str As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_3)
            _method4_3_1.Checked = str.Length >= 4 AndAlso Mid(str, 1, 1) = "1"
            _method4_3_2.Checked = str.Length >= 4 AndAlso Mid(str, 2, 1) = "1"
            _method4_3_3.Checked = str.Length >= 4 AndAlso Mid(str, 3, 1) = "1"
            _method4_3_4.Checked = str.Length >= 4 AndAlso Mid(str, 4, 1) = "1"
            _number4_3_1.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_3_1)
            _number4_3_2.Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号4_3_2)
        End If
    End Sub

#End Region

End Class
End Namespace

' Fills placeholder cells in Excel worksheet templates with values from the shared _document. Each
' of the four Transfer methods reads the sheet's used range into one array and scans every cell
' for text beginning with "#". It turns the rest of that text into a numeric key by adding a
' method-specific offset (2900000, 3000000, 3100000 or 7000000), then replaces the cell with
' looked-up text or a ■/□ checkbox mark. It then writes the whole array back, calls UpdateFooter
' and disposes the range. Option Compare Text makes the string = tests and the string Select Case
' in this file use text comparison rather than binary.
Option Compare Text
Imports System.Runtime.InteropServices.Marshal
Imports Izumi.ExcelLateBinding
Namespace Belsara.PrintDocumentObjects
Partial Public Class PrintDocumentOfConstructionApplication
    Inherits PrintDocumentExportBase


#Region ""


    ''' <summary>
    ''' Fills the contractor placeholders. After the 2900000 offset, each key is cast to
    ''' DocumentApplicationSummaryKeys and matched against that enum's members, so a placeholder's
    ''' number must equal a member's value minus 2900000. For five numbered contractors it copies
    ''' 会社名, 氏名, 許可登録, 許可登録番号, 郵便番号, 番地 and 電話番号 one to one and builds 住所 from three fields. It also
    ''' copies three その他必要な事項等 entries.
    ''' </summary>
    Private Sub TransferSheetSide2ext6(ByVal sheet As WorkSheet)
        ' UsedRange limits the scan to the block of cells the template actually uses. Reading its
        ' Value once gives a two-dimensional array, so the cells are processed in memory instead
        ' of with one call per cell.
        Dim excelRange As Range = sheet.UsedRange
        Dim arry(,) As Object = excelRange.Value
        Dim rows As Integer = arry.GetLength(0)
        ' Indices run from 1 to each dimension's length, which matches the 1-based array that a
        ' multi-cell range value yields; GetLength(1) is re-read on every row but does not change.
        For i As Integer = 1 To rows
            Dim columns As Integer = arry.GetLength(1)
            For j As Integer = 1 To columns
                ' Empty cells come back as Nothing and are skipped, so ToString is never called on
                ' them.
                If Not IsNothing(arry.GetValue(i, j)) Then
                    Dim cellValue As String = arry.GetValue(i, j).ToString
                    ' Only text starting with # is a placeholder; numbers and ordinary labels fail
                    ' this test and go back to the sheet unchanged with the rest of the array.
                    If cellValue.StartsWith("#") Then
                        ' Replace strips every # in the text, not only the leading one, and the
                        ' remaining characters are handed to ConvertValue.ToInt as the placeholder
                        ' number.
                        Dim cellKey As Integer = Utilitys.ConvertValue.ToInt(Replace(cellValue, "#", ""))
                        ' Example: a cell holding #10 gives 10 + 2900000 = 2900010, and that sum
                        ' is what the enum cast below tests.
                        cellKey = cellKey + 2900000
                        Dim value As String = ""
                        ' value starts empty and is only set by a matching Case, so a placeholder
                        ' whose key is not listed is overwritten with an empty string rather than
                        ' left showing its # code.
                        Select Case CType(cellKey, DocumentObjects.DocumentApplicationSummaryKeys)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_会社名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_会社名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_氏名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_氏名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_郵便番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_郵便番号)
                            ' The 住所 placeholder is the plain concatenation of 都道府県, 市区郡 and 区町村
                            ' in that order with no separator. The same pattern repeats for
                            ' contractors 2 to 5, while 番地 keeps its own placeholder.
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_住所
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_都道府県)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_市区郡)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_区町村)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_番地
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_番地)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_会社名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_会社名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_氏名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_氏名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_郵便番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_郵便番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_住所
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_都道府県)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_市区郡)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_区町村)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_番地
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_番地)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_会社名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_会社名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_氏名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_氏名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_郵便番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_郵便番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_住所
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_都道府県)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_市区郡)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_区町村)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_番地
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_番地)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_会社名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_会社名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_氏名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_氏名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_郵便番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_郵便番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_住所
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_都道府県)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_市区郡)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_区町村)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_番地
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_番地)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_会社名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_会社名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_氏名
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_氏名)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_郵便番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_郵便番号)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_住所
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_都道府県)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_市区郡)
                                value += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_区町村)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_番地
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_番地)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号)
                            ' These three entries are not tied to a numbered contractor and are
                            ' copied as they are.
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2)
                            Case DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3
                                value = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3)
                        End Select
                        ' The value is stored at the same row and column it was read from, so the
                        ' template layout is kept.
                        arry.SetValue(value, i, j)
                    End If
                End If
            Next
        Next
        ' Assigning the whole array back writes every cell of the used range in one call. Cells
        ' that were not placeholders get back the values read at the start.
        excelRange.Value = arry
        ' The footer is updated after the body values have been written, using the same _document.
        UpdateFooter(sheet, _document)
        ' The range is disposed last, after both the write-back and UpdateFooter are done with the
        ' sheet.
        excelRange.Dispose()
    End Sub

#End Region

#Region "種類7"
    ''' <summary>
    ''' Fills checkbox placeholders with ■ when a flag is set and □ otherwise. The key is offset by
    ''' 3000000 and turned into a string, so cases match as text; for example, #10000 becomes
    ''' "3010000" and tests 性能表示項目1_2. Flags come from three sources: boolean Properties entries,
    ''' Overview values for the 特定測定物質 items, and IndicationConstruction values for the 液状化 and 情報提供
    ''' items. The last two count as set only when the stored text equals "1".
    ''' </summary>
    Private Sub TransferSheetSide2ext7a(ByVal sheet As WorkSheet)
        Dim excelRange As Range = sheet.UsedRange
        Dim arry(,) As Object = excelRange.Value
        Dim rows As Integer = arry.GetLength(0)
        For i As Integer = 1 To rows
            Dim columns As Integer = arry.GetLength(1)
            For j As Integer = 1 To columns
                If Not IsNothing(arry.GetValue(i, j)) Then
                    Dim cellValue As String = arry.GetValue(i, j).ToString
                    If cellValue.StartsWith("#") Then
                        Dim cellKey As Integer = Utilitys.ConvertValue.ToInt(Replace(cellValue, "#", ""))
                        ' Example: #10801 gives 3010801, which the Case "3010801" below maps to
                        ' 液状化情報提供しない.
                        cellKey = cellKey + 3000000
                        Dim value As String = ""
                        ' Converting to String makes the Select compare text; for these all-digit
                        ' labels, the text comparison from Option Compare Text gives the same
                        ' result as a binary one.
                        Select Case CType(cellKey, String)
                            Case "3010000"
                                ' IIf evaluates both branches, which here are plain literals, and
                                ' its Object result is converted into the String value.
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2), "■", "□")
                            Case "3010010"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4), "■", "□")
                            Case "3010020"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5), "■", "□")
                            Case "3010100"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1), "■", "□")
                            Case "3010110"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4), "■", "□")
                            Case "3010120"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5), "■", "□")
                            Case "3010130"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6), "■", "□")
                            Case "3010200"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1), "■", "□")
                            Case "3010210"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2), "■", "□")
                            Case "3010300"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1), "■", "□")
                            Case "3010310"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2), "■", "□")
                            Case "3010320"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_3), "■", "□")
                            Case "3010330"
                                ' Overview values are compared with the string "1"; any other
                                ' stored text, including an empty one, yields □.
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_トルエン) = "1", "■", "□")
                            Case "3010340"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_キシレン) = "1", "■", "□")
                            Case "3010350"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_エチルベンゼン) = "1", "■", "□")
                            Case "3010360"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_スチレン) = "1", "■", "□")
                            Case "3010400"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1), "■", "□")
                            Case "3010410"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2), "■", "□")
                            Case "3010500"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4), "■", "□")
                            Case "3010600"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1), "■", "□")
                            Case "3010700"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1), "■", "□")
                            Case "3010800"
                                ' 液状化情報提供する and 液状化情報提供しない have separate keys and cells, so each
                                ' box is filled independently from its own stored value.
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する) = "1", "■", "□")
                            Case "3010801"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない) = "1", "■", "□")
                            Case "3010810"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による) = "1", "■", "□")
                            Case "3010811"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ) = "1", "■", "□")
                        End Select
                        arry.SetValue(value, i, j)
                    End If
                End If
            Next
        Next
        ' The write-back, footer update and dispose follow the same order as on the contractor
        ' sheet.
        excelRange.Value = arry
        UpdateFooter(sheet, _document)
        excelRange.Dispose()
    End Sub

#End Region

#Region "種類7（２）"
    ''' <summary>
    ''' Performs the same checkbox fill as TransferSheetSide2ext7a, but with offset 3100000, so its
    ''' keys start at 3110000. It also covers 性能表示項目2_2, 2_3, 8_1 to 8_3 and 9_2, which shifts the
    ''' later labels in those groups. Example: #10130 gives 3110130, which maps to 性能表示項目2_4 here,
    ''' whereas on the 7a sheet 2_4 comes from #10110.
    ''' </summary>
    Private Sub TransferSheetSide2ext7b(ByVal sheet As WorkSheet)
        Dim excelRange As Range = sheet.UsedRange
        Dim arry(,) As Object = excelRange.Value
        Dim rows As Integer = arry.GetLength(0)
        For i As Integer = 1 To rows
            Dim columns As Integer = arry.GetLength(1)
            For j As Integer = 1 To columns
                If Not IsNothing(arry.GetValue(i, j)) Then
                    Dim cellValue As String = arry.GetValue(i, j).ToString
                    If cellValue.StartsWith("#") Then
                        Dim cellKey As Integer = Utilitys.ConvertValue.ToInt(Replace(cellValue, "#", ""))
                        cellKey = cellKey + 3100000
                        Dim value As String = ""
                        ' Unlike TransferSheetSide2ext7a, the Integer key is used directly while
                        ' the case labels are quoted strings, so each comparison converts between
                        ' Integer and String.
                        Select Case cellKey
                            Case "3110000"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2), "■", "□")
                            Case "3110010"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4), "■", "□")
                            Case "3110020"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5), "■", "□")
                            Case "3110100"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1), "■", "□")
                            Case "3110110"
                                ' 2_2 and 2_3 appear only on this sheet, so from this point the
                                ' numbers for the 2 group differ from those of the 7a sheet.
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2), "■", "□")
                            Case "3110120"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3), "■", "□")
                            Case "3110130"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4), "■", "□")
                            Case "3110140"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5), "■", "□")
                            Case "3110150"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6), "■", "□")
                            Case "3110200"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1), "■", "□")
                            Case "3110210"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2), "■", "□")
                            Case "3110300"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1), "■", "□")
                            Case "3110310"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2), "■", "□")
                            Case "3110320"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目6_3), "■", "□")
                            Case "3110330"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_トルエン) = "1", "■", "□")
                            Case "3110340"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_キシレン) = "1", "■", "□")
                            Case "3110350"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_エチルベンゼン) = "1", "■", "□")
                            Case "3110360"
                                value = IIf(_document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.特定測定物質_スチレン) = "1", "■", "□")
                            Case "3110400"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1), "■", "□")
                            Case "3110410"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2), "■", "□")
                            Case "3110500"
                                ' 8_1 to 8_3 are filled only on this sheet; the 7a sheet has only
                                ' 8_4.
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1), "■", "□")
                            Case "3110510"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2), "■", "□")
                            Case "3110520"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3), "■", "□")
                            Case "3110530"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4), "■", "□")
                            Case "3110600"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1), "■", "□")
                            Case "3110610"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2), "■", "□")
                            Case "3110700"
                                value = IIf(_document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1), "■", "□")
                            Case "3110800"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する) = "1", "■", "□")
                            Case "3110801"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供しない) = "1", "■", "□")
                            Case "3110810"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による) = "1", "■", "□")
                            Case "3110811"
                                value = IIf(_document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_設計評価と同じ) = "1", "■", "□")
                        End Select
                        ' Keys with no matching Case leave value empty, so their placeholder is
                        ' cleared, as on the other sheets.
                        arry.SetValue(value, i, j)
                    End If
                End If
            Next
        Next
        excelRange.Value = arry
        UpdateFooter(sheet, _document)
        excelRange.Dispose()
    End Sub
#End Region

#Region "工事記録"
    ''' <summary>
    ''' Fills the 工事記録 sheet from _document.TemplateConstruction. Each placeholder is offset by
    ''' 7000000 and cast to DocumentConstructionKeys. Keys in a fixed list are shown as ■/□
    ''' checkboxes from GetBoolValue, and every other key gets the text from GetValue. Unlike the
    ''' other methods, every placeholder is looked up, so there is no empty default here.
    ''' </summary>
    Private Sub TransferSheetExtend(ByVal sheet As WorkSheet)

        Dim excelRange As Range = sheet.UsedRange
        Dim arry(,) As Object = excelRange.Value
        Dim rows As Integer = arry.GetLength(0)
        For i As Integer = 1 To rows
            Dim columns As Integer = arry.GetLength(1)
            For j As Integer = 1 To columns
                If Not IsNothing(arry.GetValue(i, j)) Then
                    Dim cellValue As String = arry.GetValue(i, j).ToString
                    If cellValue.StartsWith("#") Then
                        Dim cellKey As Integer = Utilitys.ConvertValue.ToInt(Replace(cellValue, "#", ""))
                        ' Example: #10004 gives 7010004, which is in the checkbox list; #10003
                        ' gives 7010003, which falls in the gap after 7010000 To 7010002 and is
                        ' filled as text.
                        cellKey = cellKey + 7000000

                        ' isCheckBox is assigned on every path through the Select, so it never
                        ' keeps a value from a previous cell.
                        Dim isCheckBox As Boolean
                        Select Case cellKey
                            ' The list mixes ranges and single values with gaps between them. A
                            ' new checkbox cell in the template needs its key added here;
                            ' otherwise it is filled with GetValue text instead of a mark.
                            Case 7010000 To 7010002, 7010004, 7010005,
                                 7010010 To 7010016,
                                 7010020 To 7010022, 7010024, 7010025,
                                 7010030 To 7010036, 7010038, 7010039,
                                 7010050 To 7010052, 7010055, 7010056,
                                 7010058 To 7010062, 7010066, 7010067,
                                 7010070, 7010071, 7010073, 7010074,
                                 7010080 To 7010084, 7010086, 7010087,
                                 7010090 To 7010092, 7010097, 7010098,
                                 7010100 To 7010102, 7010107, 7010108,
                                 7010110 To 7010112,
                                 7010121 To 7010126
                                isCheckBox = True
                            Case Else
                                isCheckBox = False
                        End Select

                        If isCheckBox Then
                            ' The integer key is cast straight to DocumentConstructionKeys, so the
                            ' template number plus 7000000 must equal the enum member's value.
                            Dim value As Boolean = _document.TemplateConstruction.GetBoolValue(CType(cellKey, DocumentObjects.DocumentConstructionKeys))
                            arry.SetValue(IIf(value, "■", "□"), i, j)
                        Else
                            ' Text keys use the same cast, and whatever GetValue returns for the
                            ' key is written as it is.
                            Dim value As String = _document.TemplateConstruction.GetValue(CType(cellKey, DocumentObjects.DocumentConstructionKeys))
                            arry.SetValue(value, i, j)
                        End If
                    End If
                End If
            Next
        Next
        ' The array is written back in one assignment, followed by the footer update and dispose
        ' in the same order as on the other sheets.
        excelRange.Value = arry
        UpdateFooter(sheet, _document)
        excelRange.Dispose()
    End Sub

#End Region

End Class
End Namespace

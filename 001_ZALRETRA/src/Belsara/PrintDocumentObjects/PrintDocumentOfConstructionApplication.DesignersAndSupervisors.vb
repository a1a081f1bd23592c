Option Compare Text

Imports Izumi.ExcelLateBinding
Imports Belsara.Utilitys

Imports Belsara.DocumentObjects

Namespace Belsara.PrintDocumentObjects
    Partial Public Class PrintDocumentOfConstructionApplication
        Inherits PrintDocumentExportBase

        ''' <summary>
        ''' 印刷シート毎の処理
        ''' </summary>
        ''' <param name="sheet">操作するワークシート</param>
        Private Sub TransferSheetSide2ext4(ByVal sheet As WorkSheet)
            ' Only the used range is scanned, so a placeholder outside it is never seen. The block
            ' is read into one array and written back in one assignment, which is a single read
            ' and a single write through late binding instead of one call per cell.
            Dim target As Range = sheet.UsedRange()
            ' The array is one-based, as Excel returns range values, so both loops start at 1 and
            ' run to GetLength inclusive.
            Dim values(,) As Object = target.Value
            ' The first index is the row and the second the column, despite the names Xi and Yi.
            ' Each cell is handled on its own, so only the pair matters.
            For Xi As Integer = 1 To values.GetLength(0)
                ' GetLength(1) is the column count. A used range of 40 rows by 12 columns
                ' therefore runs this body 480 times, and each pass costs one null check plus, for
                ' a filled cell, one text conversion and one prefix check.
                For Yi As Integer = 1 To values.GetLength(1)
                    ' Empty cells are skipped here and keep their place in the array untouched.
                    If Not IsNothing(values.GetValue(Xi, Yi)) Then
                        ' Any non-empty cell is turned into text, so numbers and dates are checked
                        ' in their string form. Only text beginning with "#" is treated as a
                        ' placeholder.
                        Dim cellName As String = values.GetValue(Xi, Yi).ToString
                        ' The test is on the raw text with no trimming. A cell holding " #10010"
                        ' with a leading space, or "No. #10010", is not a placeholder, and the
                        ' array keeps its original value for that cell.
                        If cellName.StartsWith("#") Then
                            ' This starts empty so that a placeholder whose number matches no case
                            ' below is blanked, not left showing its code in the printout.
                            Dim val As String = ""
                            ' Every "#" in the text is removed, not only the leading one, before
                            ' the rest is read as a number.
                            Dim itemno As Integer = ConvertValue.ToInt(Replace(cellName, "#", ""))
                            ' Template cells carry short codes, and the offset turns them into
                            ' this sheet's item numbers. For example, "#10000" becomes 2710000
                            ' (designer 1 architect qualification) and "#10123" becomes 2710123
                            ' (designer 2 office registration number). The same cell text means a
                            ' construction supervisor on sheets handled by TransferSheetSide2ext5,
                            ' which adds 2800000 instead.
                            itemno += 2700000
                            ' There is no Case Else, and the field codes leave gaps. A template
                            ' code such as "#10005" becomes 2710005, matches nothing and prints as
                            ' a blank cell rather than raising an error.
                            Select Case itemno
                                ' Item numbers are 2710000, plus 100 times (designer number minus
                                ' 1), plus a field code. The field codes are: 0 to 2 for architect
                                ' qualification, registration and registration number; 10 for
                                ' name; 20 for company; 21 to 23 for office qualification,
                                ' registration and registration number; 30 for postal code; 40 for
                                ' address; 41 for street number; 50 for phone. Designer 5
                                ' therefore ends at 2710450.
                                Case 2710000
                                    ' Designer 1 has no block offset, because 100 times (1 minus
                                    ' 1) is 0. Field code 0 lands on the base itself, and the
                                    ' template writes it as "#10000".
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士資格)
                                Case 2710001
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録)
                                ' The three architect items use consecutive codes 0, 1 and 2. A
                                ' template writes "#10000", "#10001" and "#10002" side by side to
                                ' fill qualification, registration and registration number for
                                ' designer 1.
                                Case 2710002
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録番号)
                                ' Name is field code 10, and the same code is reused in every
                                ' block. It gives 2710010 here, 2710110 for designer 2 and 2710410
                                ' for designer 5.
                                Case 2710010
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_氏名)
                                Case 2710020
                                    ' Company and the three office items share the 20s. "#10020"
                                    ' to "#10023" fill company, office qualification, office
                                    ' registration and office registration number for designer 1.
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_会社名)
                                Case 2710021
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所資格)
                                Case 2710022
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録)
                                Case 2710023
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録番号)
                                ' Postal code has field code 30 to itself. A "#10030" cell
                                ' receives only the postal code, and the address case below never
                                ' reads it.
                                Case 2710030
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_郵便番号)
                                ' Field code 40 is the only per-person case that reads three
                                ' summary items. They are appended in the order written, so
                                ' swapping these lines changes the printed address order.
                                Case 2710040
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_都道府県)
                                    ' The address is prefecture, then city or county, then ward or
                                    ' town, joined with no separator. The street number is a
                                    ' separate item under field code 41.
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_区町村)
                                Case 2710041
                                    ' The street number has its own code, so a template can place
                                    ' it in a different cell from the address, or leave it out by
                                    ' having no "#10041" cell.
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_番地)
                                Case 2710050
                                    ' Phone is field code 50, the highest per-person code. Each
                                    ' designer's block therefore spans xx00 to xx50, and codes 51
                                    ' to 99 in each block have no case.
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_電話番号)
                                ' Designer 2's block starts at 2710000 plus 100 times (2 minus 1),
                                ' which is 2710100. The template writes "#10100" for this
                                ' designer's architect qualification.
                                Case 2710100
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士資格)
                                Case 2710101
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録)
                                Case 2710102
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録番号)
                                Case 2710110
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_氏名)
                                Case 2710120
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_会社名)
                                ' Office items for designer 2 are 2710121 to 2710123, reached from
                                ' "#10121" to "#10123", exactly 100 above designer 1's.
                                Case 2710121
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所資格)
                                Case 2710122
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録)
                                Case 2710123
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録番号)
                                Case 2710130
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_郵便番号)
                                ' This is the same three-part address as designer 1, read from
                                ' designer 2's keys. A template cell "#10140" receives all three
                                ' parts joined.
                                Case 2710140
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_区町村)
                                Case 2710141
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_番地)
                                Case 2710150
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_電話番号)
                                ' Designer 3's block starts at 2710000 plus 200, which is 2710200,
                                ' and is reached from template text "#10200".
                                Case 2710200
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士資格)
                                Case 2710201
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録)
                                Case 2710202
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録番号)
                                Case 2710210
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_氏名)
                                Case 2710220
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_会社名)
                                Case 2710221
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所資格)
                                Case 2710222
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録)
                                Case 2710223
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録番号)
                                Case 2710230
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_郵便番号)
                                ' Designer 3's combined address sits at 2710240, so its template
                                ' code is "#10240".
                                Case 2710240
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_区町村)
                                Case 2710241
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_番地)
                                Case 2710250
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_電話番号)
                                ' Designer 4's block starts at 2710300. "#10300" to "#10350" cover
                                ' this designer's fields with the same field codes as above.
                                Case 2710300
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士資格)
                                Case 2710301
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録)
                                Case 2710302
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録番号)
                                Case 2710310
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_氏名)
                                Case 2710320
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_会社名)
                                Case 2710321
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所資格)
                                Case 2710322
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録)
                                Case 2710323
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録番号)
                                Case 2710330
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_郵便番号)
                                Case 2710340
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_区町村)
                                Case 2710341
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_番地)
                                Case 2710350
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_電話番号)
                                ' Designer 5 is the last per-person block: 2710000 plus 400 gives
                                ' 2710400. "#10450", the phone, is the highest per-person code on
                                ' this sheet.
                                Case 2710400
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士資格)
                                Case 2710401
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録)
                                Case 2710402
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録番号)
                                Case 2710410
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_氏名)
                                Case 2710420
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_会社名)
                                Case 2710421
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所資格)
                                Case 2710422
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録)
                                Case 2710423
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録番号)
                                Case 2710430
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_郵便番号)
                                ' Designer 5's combined address is 2710440, from "#10440". A sixth
                                ' designer would need new cases at 2710500 and above, which the
                                ' shared notes already use.
                                Case 2710440
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_区町村)
                                Case 2710441
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_番地)
                                Case 2710450
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_電話番号)
                                ' The 500 block does not belong to any one designer. Its three
                                ' items hold the shared extra notes.
                                Case 2710500
                                    ' These come straight after designer 5's block and are
                                    ' numbered 0, 1 and 2. "#10500" to "#10502" fill notes 1 to 3,
                                    ' while "#10503" has no case and blanks its cell.
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1)
                                Case 2710501
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等2)
                                Case 2710502
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3)
                            End Select
                            ' This is written back even when val is empty, so every "#" cell in
                            ' the used range ends up either filled or cleared.
                            values.SetValue(val, Xi, Yi)
                        End If
                    End If
                Next
            Next
            ' The whole array is assigned back, so every cell in the used range is rewritten, not
            ' only the placeholders. Cells that were not placeholders get back the value the array
            ' already held for them.
            target.Value = values

            ' The footer is updated only after the body has been written back to the sheet. The
            ' range is released after that because it is not used again.
            Me.UpdateFooter(sheet, _document)
            ' Only the range is released here. The sheet was passed in by the caller and is left
            ' for the caller to handle.
            target.Dispose()
        End Sub
        ''' <summary>
        ''' 印刷シート毎の処理
        ''' </summary>
        ''' <param name="sheet">操作するワークシート</param>
        Private Sub TransferSheetSide2ext5(ByVal sheet As WorkSheet)
            ' This is the same procedure as TransferSheetSide2ext4, applied to construction
            ' supervisors. Only the offset and the summary keys differ, so any change to
            ' placeholder handling belongs in both routines.
            Dim target As Range = sheet.UsedRange()
            ' Replacements are made in this array, and nothing reaches the sheet until the array
            ' is assigned back after the loops.
            Dim values(,) As Object = target.Value
            ' Xi and Yi are positions inside the used range, not sheet row and column numbers.
            ' They are used only to read and write this array.
            For Xi As Integer = 1 To values.GetLength(0)
                ' The column loop restarts for every row, so cells are visited row by row from
                ' left to right.
                For Yi As Integer = 1 To values.GetLength(1)
                    If Not IsNothing(values.GetValue(Xi, Yi)) Then
                        ' A numeric cell such as 10000 becomes the text "10000", which has no
                        ' leading "#" and is left alone. Only cells holding text that starts with
                        ' the sign are replaced.
                        Dim cellName As String = values.GetValue(Xi, Yi).ToString
                        If cellName.StartsWith("#") Then
                            Dim val As String = ""
                            ' "##10010" and "#10#010" both reduce to "10010". They become 2810010,
                            ' supervisor 1's name.
                            Dim itemno As Integer = ConvertValue.ToInt(Replace(cellName, "#", ""))
                            ' For example, "#10000" becomes 2810000 (supervisor 1 architect
                            ' qualification) and "#10441" becomes 2810441 (supervisor 5 street
                            ' number).
                            itemno += 2800000
                            ' There is no Case Else here either. For example, "#600" becomes
                            ' 2800600, falls outside every case, and its cell is blanked.
                            Select Case itemno
                                ' The layout matches the designer sheet: 2810000, plus 100 per
                                ' supervisor after the first, plus the same field codes. The
                                ' shared notes sit at 2810500 to 2810502.
                                Case 2810000
                                    ' Supervisor 1 uses the base directly: "#10000" gives 2810000.
                                    ' The same template text on a designer sheet fills designer
                                    ' 1's qualification, so which person is printed depends only
                                    ' on which routine processes the sheet.
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格)
                                Case 2810001
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録)
                                Case 2810002
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録番号)
                                ' The name is field code 10 here as well. "#10010" gives 2810010,
                                ' and supervisor 5's name is 2810410.
                                Case 2810010
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_氏名)
                                Case 2810020
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_会社名)
                                ' "#10021" to "#10023" give the three office items for supervisor
                                ' 1, following company at 2810020.
                                Case 2810021
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所資格)
                                Case 2810022
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録)
                                Case 2810023
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録番号)
                                ' The postal code stays separate from the address. "#10030" yields
                                ' 2810030 and reads only this one item.
                                Case 2810030
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_郵便番号)
                                ' "#10040" gives 2810040. It is the one supervisor 1 case that
                                ' reads three items and joins them into a single cell.
                                Case 2810040
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_都道府県)
                                    ' As for designers, prefecture, city or county, and ward or
                                    ' town are joined with no separator.
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_区町村)
                                ' The street number is its own item at 2810041, so a template can
                                ' show it in a separate cell from the joined address.
                                Case 2810041
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_番地)
                                ' The phone at 2810050 is the last field of supervisor 1's block.
                                ' Codes 2810051 to 2810099 have no case.
                                Case 2810050
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号)
                                ' Supervisor 2 starts at 2810000 plus 100 times (2 minus 1), which
                                ' is 2810100, from template text "#10100".
                                Case 2810100
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格)
                                Case 2810101
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録)
                                Case 2810102
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録番号)
                                Case 2810110
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_氏名)
                                Case 2810120
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_会社名)
                                Case 2810121
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所資格)
                                Case 2810122
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録)
                                Case 2810123
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録番号)
                                Case 2810130
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_郵便番号)
                                ' Supervisor 2's three-part address sits at 2810140 and is reached
                                ' from "#10140".
                                Case 2810140
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_区町村)
                                Case 2810141
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_番地)
                                Case 2810150
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号)
                                ' Supervisor 3's block starts at 2810200, so "#10200" to "#10250"
                                ' cover this supervisor.
                                Case 2810200
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格)
                                Case 2810201
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録)
                                Case 2810202
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録番号)
                                Case 2810210
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_氏名)
                                Case 2810220
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_会社名)
                                Case 2810221
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所資格)
                                Case 2810222
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録)
                                Case 2810223
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録番号)
                                Case 2810230
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_郵便番号)
                                Case 2810240
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_区町村)
                                Case 2810241
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_番地)
                                Case 2810250
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号)
                                ' Supervisor 4's block starts at 2810300. Its name is 2810310 and
                                ' its phone is 2810350.
                                Case 2810300
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格)
                                Case 2810301
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録)
                                Case 2810302
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録番号)
                                Case 2810310
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_氏名)
                                Case 2810320
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_会社名)
                                Case 2810321
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所資格)
                                Case 2810322
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録)
                                Case 2810323
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録番号)
                                Case 2810330
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_郵便番号)
                                Case 2810340
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_区町村)
                                Case 2810341
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_番地)
                                Case 2810350
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号)
                                ' Supervisor 5 starts at 2810400, the last per-person block. Its
                                ' fields run up to 2810450.
                                Case 2810400
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格)
                                Case 2810401
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録)
                                Case 2810402
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録番号)
                                Case 2810410
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_氏名)
                                Case 2810420
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_会社名)
                                Case 2810421
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所資格)
                                Case 2810422
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録)
                                Case 2810423
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録番号)
                                Case 2810430
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_郵便番号)
                                ' Supervisor 5's joined address is 2810440, from "#10440".
                                Case 2810440
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_都道府県)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_市区郡)
                                    val += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_区町村)
                                Case 2810441
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_番地)
                                Case 2810450
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号)
                                ' These notes read the supervisor keys, not the designer ones.
                                ' "#10500" therefore prints different text on a supervisor sheet
                                ' than on a designer sheet.
                                Case 2810500
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1)
                                Case 2810501
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等2)
                                Case 2810502
                                    val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3)
                            End Select
                            ' As on the designer sheet, a "#" code that matches no case leaves val
                            ' empty and clears the cell.
                            values.SetValue(val, Xi, Yi)
                        End If
                    End If
                Next
            Next
            ' This assignment is the only point where the routine changes the sheet body. If an
            ' exception occurs inside the loops, the sheet keeps its "#" codes.
            target.Value = values
            ' The footer is given the same _document that supplied the body values, and it runs
            ' only after the body has been written.
            Me.UpdateFooter(sheet, _document)
            ' The range is released last, after both writes to the sheet. The sheet itself stays
            ' with the caller.
            target.Dispose()
        End Sub
    End Class
End Namespace

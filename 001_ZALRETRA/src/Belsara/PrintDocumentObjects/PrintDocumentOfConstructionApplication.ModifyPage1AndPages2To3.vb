' Fills in three pages of a construction application printout by replacing marker cells in Excel
' worksheets with values from the shared _document. Each of the three private procedures reads a
' sheet's used range into one object array. It rewrites every cell whose text starts with "#": the
' rest of the text becomes an integer, a per-page offset is added, and the resulting code selects
' a value. It then writes the array back, refreshes the footer through UpdateFooter and disposes
' the range. TransferSheet1_2Modify first picks which of five applicants appears on page one,
' while the other two map codes straight to stored keys. None of them changes _document or keeps
' state between calls.
Option Compare Text

Imports Belsara.DocumentObjects
Imports Belsara.Utilitys

Namespace Belsara.PrintDocumentObjects
Partial Public Class PrintDocumentOfConstructionApplication
    Inherits Belsara.PrintDocumentObjects.PrintDocumentExportBase

#Region "Private 変数"

#End Region

#Region "Private Method"

    ''' <summary>
    ''' Fills the page-one modification sheet. The applicant company and name codes depend on
    ''' targetMarkIndex, so the flag scan must run before the cell loop. The other codes read fixed
    ''' keys from ApplicationSummary, TemplateConstruction, Properties or AppConfig.
    ''' </summary>
    Private Sub TransferSheet1_2Modify(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        ' Stays -1 when no applicant flag is set. In that case neither inner Select Case below
        ' matches, and the applicant company and name cells are blanked.
        Dim targetMarkIndex As Integer = -1
        With Me._document
            Dim v As Boolean

            ' Each branch compares a flag against True, so the chain stops at the first applicant
            ' of 1 to 5 whose show-on-page-one flag is set. If applicants 2 and 4 are both
            ' flagged, targetMarkIndex becomes 2 and applicant 4 is not printed on this sheet.
            v = True
            If v = .ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                targetMarkIndex = 1
            ElseIf v = .ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                targetMarkIndex = 2
            ElseIf v = .ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                targetMarkIndex = 3
            ElseIf v = .ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                targetMarkIndex = 4
            ElseIf v = .ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                targetMarkIndex = 5
            End If
        End With

        With sheet
            Dim range As Izumi.ExcelLateBinding.Range
            Dim values(,) As Object

            ' Reads the whole used range in one call, so the loop works on an in-memory array and
            ' the sheet is written only once, at the end.
            range = .UsedRange()
            ' DirectCast needs the range value to be a two-dimensional object array; the loops
            ' below index it by row and column.
            values = DirectCast(range.Value, Object(,))

            ' The loops run from 1 to the length of each dimension, so they presume lower bounds
            ' of 1 in both dimensions.
            For rowIndex As Integer = 1 To values.GetLength(0)
                For columnIndex As Integer = 1 To values.GetLength(1)
                    ' Empty cells come back as Nothing and are skipped before ToString is called
                    ' on them.
                    If Not IsNothing(values.GetValue(rowIndex, columnIndex)) Then
                        Dim cval As String
                        cval = values.GetValue(rowIndex, columnIndex).ToString
                        ' Only text beginning with # is treated as a marker. Other cells keep the
                        ' value they were read with when the array is written back.
                        If cval.StartsWith("#") Then
                            Dim setVal As Integer
                            Dim outval As String
                            ' Replace removes every #, not only the leading one, and the remaining
                            ' digits become the code. For example "#10000" gives 10000, and adding
                            ' 3400000 yields 3410000, the applied-date case.
                            setVal = ConvertValue.ToInt(Replace(cval, "#", ""))
                            setVal += 3400000
                            ' Starts empty, so a marker whose code matches no case is cleared
                            ' rather than left visible on the printout.
                            outval = ""
                            Select Case setVal
                                Case 3410000 '確認済証交付日
                                    outval = Me._document.Properties.ApplyDateConstruction
                                    ' With no stored apply date, the cell gets full-width spaces
                                    ' around 年, 月 and 日 so the date can be filled in by hand.
                                    If outval.Length = 0 Then outval = "　　　　年　　月　　日"
                                Case 3410010 '評価機関_機関名称
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.第一面二名_評価機関名)
                                    ' Because of Trim, a name of only spaces also counts as
                                    ' missing. The fallback is the configured organization name
                                    ' followed by 殿.
                                    If outval.Trim.Length = 0 Then
                                        outval = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                                    End If
                                Case 3410020 '申請者_会社名
                                    ' Reads the applicant chosen before the loop; with
                                    ' targetMarkIndex 3 this takes 建設_申請者3_会社名. With -1 no case
                                    ' matches and outval stays empty.
                                    Select Case targetMarkIndex
                                        Case 1
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                                        Case 2
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                                        Case 3
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                                        Case 4
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                                        Case 5
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                                    End Select
                                Case 3410030 '申請者_氏名
                                    ' Uses the same selection as the company name, so company and
                                    ' person always come from the same applicant number.
                                    Select Case targetMarkIndex
                                        Case 1
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                                        Case 2
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                                        Case 3
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
                                        Case 4
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)
                                        Case 5
                                            outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)
                                    End Select
                                ' The contractor and supervisor entries are not tied to the
                                ' applicant choice and come straight from ApplicationSummary.
                                Case 3410040 '工事施工者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                                Case 3410050 '工事施工者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                                Case 3410060 '工事監理者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                                Case 3410061 '工事監理者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                                ' The evaluation report number and issue date come from the
                                ' modification keys of TemplateConstruction.
                                Case 3410100 '評価書交付番号
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付番号)
                                Case 3410110 '評価書交付年月日
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付年月日)
                                    ' The stored issue date is passed through DateConvForReport
                                    ' before it is written, as with the other date codes in this
                                    ' file.
                                    outval = DateConvForReport(outval)
                                ' The issuer is stored as an upper and a lower line under separate
                                ' keys, filled into codes 3410120 and 3410121.
                                Case 3410120 '評価書交付者_上段
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付者_上段)
                                Case 3410121 '評価書交付者_下段
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付者_下段)
                                ' The change summary is split over three stored lines, each placed
                                ' in its own marker cell with codes 3410200 to 3410202.
                                Case 3410200 '変更の概要_1行目
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_1行目)
                                Case 3410201 '変更の概要_2行目
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_2行目)
                                Case 3410202 '変更の概要_3行目
                                    outval = Me._document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_3行目)
                            End Select
                            ' Every marker cell is overwritten, either with the looked-up value or
                            ' with the empty string.
                            values.SetValue(outval, rowIndex, columnIndex)
                        End If
                    End If
                Next
            Next
            ' One assignment writes all cells back. UpdateFooter is called only after the values
            ' are in place, and the range is released last.
            range.Value = values
            Me.UpdateFooter(sheet, Me._document)
            range.Dispose()
        End With


    End Sub

    ''' <summary>
    ''' Fills page two, the parties to the application, with the same scan as page one but an offset
    ''' of 2300000 and no applicant selection. Each code maps to one fixed key of
    ''' ApplicationSummary, apart from the address codes and the subject name.
    ''' </summary>
    Private Sub TransferSheetSide2(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        With sheet
            Dim range As Izumi.ExcelLateBinding.Range
            Dim values(,) As Object


            range = .UsedRange()
            ' Same single read of the used range as page one; the array is edited in memory and
            ' written back once after the loop.
            values = DirectCast(range.Value, Object(,))

            For rowIndex As Integer = 1 To values.GetLength(0)
                For columnIndex As Integer = 1 To values.GetLength(1)
                    If Not IsNothing(values.GetValue(rowIndex, columnIndex)) Then
                        Dim cval As String
                        cval = values.GetValue(rowIndex, columnIndex).ToString
                        ' As on page one, only text starting with # is replaced, and all #
                        ' characters are stripped before conversion.
                        If cval.StartsWith("#") Then
                            Dim setVal As Integer
                            Dim outval As String
                            setVal = ConvertValue.ToInt(Replace(cval, "#", ""))
                            ' For example "#10030" becomes 10030 and then 2310030, the applicant
                            ' address. "#10031" becomes 2310031, the street number, which sits in
                            ' its own cell.
                            setVal += 2300000

                            ' Stays empty for codes without a case, such as 2310002, so unknown
                            ' markers are blanked.
                            outval = ""
                            Select Case setVal
                                ' Within each of these three parties the low digits follow one
                                ' pattern: 00 and 01 kana forms, 10 and 11 company and person, 20
                                ' postal code, 30 address, 31 street number, 40 telephone. The
                                ' hundreds digit chooses applicant, agent or building owner.
                                Case 2310000 '申請者_会社名カナ
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名カナ)
                                Case 2310001 '申請者_氏名カナ
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名カナ)
                                Case 2310010 '申請者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                                Case 2310011 '申請者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)

                                Case 2310020 '申請者_郵便番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_郵便番号)
                                Case 2310030 '申請者_所在地
                                    ' The address joins prefecture, city or county, and ward or
                                    ' town with no separator. An empty part simply drops out of
                                    ' the result.
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村)
                                Case 2310031 '申請者_番地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_番地)
                                Case 2310040 '申請者_電話番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_電話番号)

                                Case 2310100 '代理者_会社名カナ
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名カナ)
                                Case 2310101 '代理者_氏名カナ
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名カナ)
                                Case 2310110 '代理者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名)
                                Case 2310111 '代理者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名)

                                Case 2310120 '代理者_郵便番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_郵便番号)
                                Case 2310130 '代理者_所在地
                                    ' The agent address uses the same three-part join, and the
                                    ' street number stays in the separate 2310131 cell.
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村)
                                Case 2310131 '代理者_番地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_番地)
                                Case 2310140 '代理者_電話番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_電話番号)

                                Case 2310200 '建築主_会社名カナ
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名カナ)
                                Case 2310201 '建築主_氏名カナ
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名カナ)
                                Case 2310210 '建築主_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名)
                                Case 2310211 '建築主_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名)

                                Case 2310220 '建築主_郵便番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_郵便番号)
                                Case 2310230 '建築主_所在地
                                    ' The building owner address is built the same way, without
                                    ' the street number.
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_都道府県) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_市区郡) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_区町村)
                                Case 2310231 '建築主_番地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_番地)
                                Case 2310240 '建築主_電話番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_電話番号)

                                ' Designer and supervisor share a layout. 00 to 02 hold architect
                                ' qualification, registration and number; 10 the name; 20 the
                                ' company; 21 to 23 office qualification, registration and number.
                                ' 30 is the postal code, 40 the address, 41 the street number and
                                ' 50 the telephone.
                                Case 2310300 '設計者_建築士の資格
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士資格)
                                Case 2310301 '設計者_建築士登録
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録)
                                Case 2310302 '設計者_建築士登録番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録番号)
                                Case 2310310 '設計者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_氏名)
                                Case 2310320 '設計者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_会社名)
                                Case 2310321 '設計者_事務所資格
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所資格)
                                Case 2310322 '設計者_事務所登録
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録)
                                Case 2310323 '設計者_事務所登録番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録番号)
                                Case 2310330 '設計者_郵便番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_郵便番号)
                                Case 2310340 '設計者_所在地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_都道府県) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_市区郡) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_区町村)
                                Case 2310341 '設計者_番地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_番地)
                                Case 2310350 '設計者_電話番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_電話番号)

                                Case 2310400 '工事監理者_建築士の資格
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格)
                                Case 2310401 '工事監理者_建築士登録
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録)
                                Case 2310402 '工事監理者_建築士登録番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録番号)
                                Case 2310410 '工事監理者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                                Case 2310420 '工事監理者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                                Case 2310421 '工事監理者_事務所資格
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所資格)
                                Case 2310422 '工事監理者_事務所登録
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録)
                                Case 2310423 '工事監理者_事務所登録番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録番号)
                                Case 2310430 '工事監理者_郵便番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_郵便番号)
                                Case 2310440 '工事監理者_所在地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_都道府県) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_市区郡) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_区町村)
                                Case 2310441 '工事監理者_番地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_番地)
                                Case 2310450 '工事監理者_電話番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_電話番号)
                                ' The contractor has its own layout: 00 and 01 company and person,
                                ' 10 and 11 permit registration and number, 20 postal code, 30
                                ' address, 31 street number, 40 telephone.
                                Case 2310500 '工事施工者_会社名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                                Case 2310501 '工事施工者_氏名
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                                Case 2310510 '工事施工者_許可登録
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_許可登録)
                                Case 2310511 '工事施工者_許可登録番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_許可登録番号)
                                Case 2310520 '工事施工者_郵便番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_郵便番号)
                                Case 2310530 '工事施工者_所在地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_都道府県) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_市区郡) & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_区町村)
                                Case 2310531 '工事施工者_番地
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_番地)
                                Case 2310540 '工事施工者_電話番号
                                    outval = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)
                                ' Remarks come from three separate keys, one per printed line.
                                Case 2310600 '備考1
                                    outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考1)
                                Case 2310601 '備考2
                                    outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考2)
                                Case 2310602 '備考3
                                    outval = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考3)
                                ' Code 2310700 takes the subject name from the document properties
                                ' rather than from ApplicationSummary.
                                Case 2310700
                                    outval = Me._document.Properties.SubjectName
                            End Select
                            ' As on page one, each marker cell is overwritten whether or not a
                            ' case matched.
                            values.SetValue(outval, rowIndex, columnIndex)
                        End If
                    End If
                Next
            Next

            ' Writes the whole array back in one assignment before the footer is updated and the
            ' range is released.
            range.Value = values

            Me.UpdateFooter(sheet, Me._document)

            range.Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Fills page three, site and schedule details, from Overview and TemplateConstruction with the
    ''' offset 2400000. Several date codes pass through DateConvForReport before they are written.
    ''' </summary>
    Private Sub TransferSheetSide3(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        With sheet
            Dim range As Izumi.ExcelLateBinding.Range
            Dim values(,) As Object
            range = .UsedRange()
            values = DirectCast(range.Value, Object(,))

            For rowIndex As Integer = 1 To values.GetLength(0)
                For columnIndex As Integer = 1 To values.GetLength(1)
                    If Not IsNothing(values.GetValue(rowIndex, columnIndex)) Then
                        Dim cval As String
                        cval = values.GetValue(rowIndex, columnIndex).ToString
                        If cval.StartsWith("#") Then
                            Dim setVal As Integer
                            Dim outval As String
                            ' The marker digits become the code exactly as on the other two pages.
                            setVal = ConvertValue.ToInt(Replace(cval, "#", ""))
                            ' For example "#10101" becomes 2410101, the date of the first
                            ' scheduled entry. "#10000" becomes 2410000, the site address by land
                            ' number.
                            setVal += 2400000

                            outval = ""
                            Select Case setVal
                                Case 2410000 '建設地_地名表記_所在地
                                    ' The land-number address and the residence-indication address
                                    ' each join four Overview parts into one cell, street number
                                    ' included. The page-two addresses put the street number in a
                                    ' separate cell instead.
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県) & _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡) & _document.Overview.GetValue(DocumentOverviewKeys.地名区町村) & Me._document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                                Case 2410001 '建設地_住居表示_所在地
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県) & _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡) & _document.Overview.GetValue(DocumentOverviewKeys.表示区町村) & Me._document.Overview.GetValue(DocumentOverviewKeys.表示番地)

                                ' The issue number and date of the evaluation report and of the
                                ' confirmation certificate, with their upper and lower issuer
                                ' lines, come from TemplateConstruction. Only the date codes are
                                ' converted.
                                Case 2410010 '第三面_評価書の交付番号
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書の交付番号)
                                Case 2410020 '第三面_評価書交付年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付年月日_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410030 '第三面_評価書交付者_上段
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付者_上段)
                                Case 2410031 '第三面_評価書交付者_下段
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付者_下段)
                                Case 2410040 '第三面_確認済証番号
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証番号)
                                Case 2410050 '第三面_確認済証交付年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410060 '第三面_確認済証交付者_上段
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付者_上段)
                                Case 2410061 '第三面_確認済証交付者_下段
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付者_下段)
                                ' Planned start and completion dates are converted the same way
                                ' before being written.
                                Case 2410070 '第三面_工事着手予定年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_工事着手予定年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410080 '第三面_工事完了予定年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_工事完了予定年月日)
                                    outval = DateConvForReport(outval)

                                ' Seven scheduled entries use codes 2410100 to 2410700 in steps of
                                ' 100: 00 is the round (回), 01 the converted date and 04 the
                                ' inspection timing. Codes 02 and 03 have no case, so such markers
                                ' are blanked.
                                Case 2410100 '第三面_予定年月日1_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日1_回)
                                Case 2410101 '第三面_予定年月日1_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日1_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410104 '第三面_予定年月日1_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日1_検査時期)

                                Case 2410200 '第三面_予定年月日2_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日2_回)
                                Case 2410201 '第三面_予定年月日2_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日2_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410204 '第三面_予定年月日2_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日2_検査時期)

                                Case 2410300 '第三面_予定年月日3_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日3_回)
                                Case 2410301 '第三面_予定年月日3_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日3_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410304 '第三面_予定年月日3_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日3_検査時期)

                                Case 2410400 '第三面_予定年月日4_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日4_回)
                                Case 2410401 '第三面_予定年月日4_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日4_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410404 '第三面_予定年月日4_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日4_検査時期)

                                Case 2410500 '第三面_予定年月日5_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日5_回)
                                Case 2410501 '第三面_予定年月日5_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日5_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410504 '第三面_予定年月日5_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日5_検査時期)

                                Case 2410600 '第三面_予定年月日6_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日6_回)
                                Case 2410601 '第三面_予定年月日6_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日6_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410604 '第三面_予定年月日6_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日6_検査時期)

                                Case 2410700 '第三面_予定年月日7_回
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日7_回)
                                Case 2410701 '第三面_予定年月日7_年月日
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日7_年月日)
                                    outval = DateConvForReport(outval)
                                Case 2410704 '第三面_予定年月日7_検査時期
                                    outval = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日7_検査時期)

                                ' Other items and remarks come from Overview rather than
                                ' TemplateConstruction, with three lines each.
                                Case 2410800 '第三面_その他_その他事項1
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.その他事項1)
                                Case 2410801 '第三面_その他_その他事項2
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.その他事項2)
                                Case 2410802 '第三面_その他_その他事項3
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.その他事項3)

                                Case 2410810 '第三面_その他_備考1
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.備考1)
                                Case 2410811 '第三面_その他_備考2
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.備考2)
                                Case 2410812 '第三面_その他_備考3
                                    outval = _document.Overview.GetValue(DocumentOverviewKeys.備考3)

                            End Select
                            ' Every marker cell is overwritten, and it is blanked when no case
                            ' matched.
                            values.SetValue(outval, rowIndex, columnIndex)
                        End If
                    End If
                Next
            Next

            ' Values go back in one assignment, then the footer is updated, then the range is
            ' released.
            range.Value = values

            Me.UpdateFooter(sheet, Me._document)


            range.Dispose()
        End With
    End Sub

#End Region

End Class
End Namespace

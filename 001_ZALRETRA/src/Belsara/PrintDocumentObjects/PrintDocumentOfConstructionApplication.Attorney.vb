' Fills the attorney worksheets of a construction application printout by replacing placeholder
' cells with values from the shared _document. Each of the four TransferSheet methods reads a
' sheet's used range into one array and rewrites every cell whose text begins with "#". It adds a
' sheet-specific offset to the token's number and maps the resulting code to a checkbox mark, a
' name, a joined address or a formatted date. It then writes the array back in a single assignment
' and calls UpdateFooter. The methods differ only in their offset and in which applicant blocks
' they know, so the same token can mean different fields on different sheets. _document must
' already hold Properties, Overview, ApplicationSummary and TemplateConstruction before any of
' them runs.
Option Compare Text

Imports System.IO.Path
Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports Izumi.ExcelLateBinding
Imports Belsara.PrintDocumentObjects.Commons

Namespace Belsara.PrintDocumentObjects
    Partial Public Class PrintDocumentOfConstructionApplication
        Inherits PrintDocumentExportBase


#Region " Attorney1 "

        ''' <summary>
        ''' Template tokens here are numbered from 10000 and become codes 1310000 and up. The
        ''' recognised codes cover the lease and rental boxes, the new/change application pair, the
        ''' subject name, the site address, and the agent's company, name and address. They also
        ''' cover one dated applicant block: the date, an address split into a city-level part and a
        ''' 番地 part, the company and the name.
        ''' </summary>
        Private Sub TransferSheetAttorney1(ByVal sheet As WorkSheet)

            ' Reading the used range as one array lets the loop work in memory instead of touching
            ' the sheet cell by cell; the sheet is written to once, after the loop.
            Dim RegionCell As Range = sheet.UsedRange
            Dim Wk(,) As Object = RegionCell.Value()
            ' The loop assumes the array is 1-based, as Excel range values are: rows run 1 To
            ' GetLength(0), columns 1 To GetLength(1), and GetValue(l1, l2) addresses row then
            ' column.
            For l1 = 1 To Wk.GetLength(0)
                For l2 = 1 To Wk.GetLength(1)
                    ' Empty cells come back as Nothing and are skipped, so they keep their empty
                    ' value when the array is written back.
                    If Not IsNothing(Wk.GetValue(l1, l2)) Then
                        Dim buf As String = Wk.GetValue(l1, l2).ToString
                        ' Only text starting with "#" is a token; every other value, numbers and
                        ' dates included, is left as read, since only its ToString is inspected.
                        If buf.StartsWith("#") Then
                            ' Replace removes every "#" in the text, not just the leading one,
                            ' before ToInt converts what remains; e.g. "#10031" becomes 10031.
                            Dim num As Integer = ConvertValue.ToInt(Replace(buf, "#", ""))
                            ' The offset moves the sheet-local token into this sheet's code range:
                            ' 10031 + 1300000 = 1310031, the agent's name case. The same token on
                            ' another sheet lands in that sheet's range instead.
                            num += 1300000
                            ' X starts empty, so a token whose code matches no case is replaced
                            ' with an empty string rather than left visible on the printout.
                            Dim X As String = ""
                            Select Case num
                                Case 1310000
                                    ' The lease and rental boxes are always printed unchecked
                                    ' here; nothing in the document is consulted for them.
                                    X = "□"    'リース
                                Case 1310001
                                    X = "□"    'レンタル
                                Case 1310002
                                    ' The new and change boxes are driven by one flag and always
                                    ' come out opposite: IsModifiedConstruction False gives ■ for
                                    ' new and □ for change, and True gives the reverse.
                                    X = If(_document.Properties.IsModifiedConstruction, "□", "■")    '新規申請
                                Case 1310003
                                    X = If(_document.Properties.IsModifiedConstruction, "■", "□")    '変更申請
                                Case 1310010
                                    X = _document.Properties.SubjectName
                                Case 1310020
                                    ' The site address is the four Overview location keys joined
                                    ' in order with no separator, so any spacing must already be
                                    ' part of the stored values.
                                    X = _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名都道府県)    '都道府県名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名市区郡)    '市区郡名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名区町村)    '区町村名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名番地)    '地名番地

                                Case 1310030
                                    ' Codes 1310030 to 1310032 fill the agent block from
                                    ' ApplicationSummary.
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名)
                                Case 1310031
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_氏名)
                                Case 1310032
                                    ' The agent's address joins all four 代理者 parts, 番地 included,
                                    ' into one cell, unlike the applicant addresses below.
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_区町村)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_番地)


                                Case 1310100
                                    ' The date comes from TemplateConstruction under a key named
                                    ' after this same code and is formatted by DateConvForReport
                                    ' before it is placed in the cell.
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1310100))
                                Case 1310110
                                    ' The applicant's address is split over two codes: this one
                                    ' joins the 都道府県, 市区郡 and 区町村 keys, and 1310111 carries the 番地
                                    ' part on its own.
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_区町村)
                                Case 1310111
                                    ' Holds only the 番地 part that complements 1310110; together
                                    ' the two cells give the full applicant address.
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_番地)
                                Case 1310120
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名)
                                Case 1310121
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_氏名)
                            End Select
                            ' Every token cell is overwritten, matched or not, so no "#" text
                            ' survives in the written-back range.
                            Wk.SetValue(X, l1, l2)
                        End If
                    End If
                Next
            Next
            ' The whole array is assigned back, so every cell in the used range is rewritten, not
            ' only those that held tokens.
            RegionCell.Value = Wk

            ' The footer is updated only after the cell values are written, and it receives the
            ' same _document used for the cells.
            Call UpdateFooter(sheet, _document)

            ' Only the Range obtained here is disposed; the sheet was passed in by the caller and
            ' is not disposed here.
            RegionCell.Dispose()
        End Sub

#End Region

#Region " Attorney2 (Physical atachment)"

        ''' <summary>
        ''' Same scan as TransferSheetAttorney1 with offset 1400000: tokens 10000 to 10121 give the
        ''' same fields as on that sheet, and a second applicant block at tokens 10200 to 10221
        ''' draws on the 申請者1 keys.
        ''' </summary>
        Private Sub TransferSheetAttorney2(ByVal sheet As WorkSheet)

            Dim RegionCell As Range = sheet.UsedRange
            Dim Wk(,) As Object = RegionCell.Value()
            For l1 = 1 To Wk.GetLength(0)
                For l2 = 1 To Wk.GetLength(1)
                    If Not IsNothing(Wk.GetValue(l1, l2)) Then
                        Dim buf As String = Wk.GetValue(l1, l2).ToString
                        If buf.StartsWith("#") Then
                            Dim num As Integer = ConvertValue.ToInt(Replace(buf, "#", ""))
                            ' Example: "#10210" becomes 1410210, the 申請者1 address without its 番地.
                            num += 1400000
                            Dim X As String = ""
                            Select Case num
                                Case 1410000
                                    X = "□"    'リース
                                Case 1410001
                                    X = "□"    'レンタル
                                Case 1410002
                                    ' Same flag and same opposite pairing as on the Attorney1
                                    ' sheet; only the code differs.
                                    X = If(_document.Properties.IsModifiedConstruction, "□", "■")    '新規申請
                                Case 1410003
                                    X = If(_document.Properties.IsModifiedConstruction, "■", "□")    '変更申請
                                Case 1410010
                                    X = _document.Properties.SubjectName
                                Case 1410020
                                    X = _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名都道府県)    '都道府県名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名市区郡)    '市区郡名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名区町村)    '区町村名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名番地)    '地名番地

                                Case 1410030
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名)
                                Case 1410031
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_氏名)
                                Case 1410032
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_区町村)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_番地)

                                ' The first applicant block on this sheet reads the unnumbered 申請者
                                ' keys, as on the Attorney1 sheet, with its date under
                                ' 委任関係1410100.
                                Case 1410100
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1410100))
                                Case 1410110
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_区町村)
                                Case 1410111
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_番地)
                                Case 1410120
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名)
                                Case 1410121
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_氏名)

                                ' Each applicant block has its own date key in
                                ' TemplateConstruction, named after its code, so dates for
                                ' different applicants are stored separately.
                                Case 1410200
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1410200))
                                Case 1410210
                                    ' As for the first applicant, 申請者1's address is split: this
                                    ' code omits 番地, which 1410211 prints in its own cell.
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_区町村)
                                Case 1410211
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_番地)
                                Case 1410220
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                                Case 1410221
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                            End Select
                            ' Codes in the gaps between blocks, such as 1410004 or 1410130, match
                            ' no case and print empty.
                            Wk.SetValue(X, l1, l2)
                        End If
                    End If
                Next
            Next
            RegionCell.Value = Wk

            Call UpdateFooter(sheet, _document)

            RegionCell.Dispose()
        End Sub

#End Region


#Region " Attorney3 "

        ''' <summary>
        ''' Extends the TransferSheetAttorney2 layout with offset 1500000 and a third applicant
        ''' block at tokens 10300 to 10321, filled from the 申請者2 keys.
        ''' </summary>
        Private Sub TransferSheetAttorney3(ByVal sheet As WorkSheet)

            Dim RegionCell As Range = sheet.UsedRange
            Dim Wk(,) As Object = RegionCell.Value()
            For l1 = 1 To Wk.GetLength(0)
                For l2 = 1 To Wk.GetLength(1)
                    If Not IsNothing(Wk.GetValue(l1, l2)) Then
                        Dim buf As String = Wk.GetValue(l1, l2).ToString
                        If buf.StartsWith("#") Then
                            Dim num As Integer = ConvertValue.ToInt(Replace(buf, "#", ""))
                            ' Example: "#10320" + 1500000 = 1510320, the 申請者2 company name; the
                            ' same token on the Attorney2 sheet would reach 1410320, which has no
                            ' case and prints empty.
                            num += 1500000
                            Dim X As String = ""
                            Select Case num
                                Case 1510000
                                    X = "□"    'リース
                                Case 1510001
                                    X = "□"    'レンタル
                                Case 1510002
                                    X = If(_document.Properties.IsModifiedConstruction, "□", "■")    '新規申請
                                Case 1510003
                                    X = If(_document.Properties.IsModifiedConstruction, "■", "□")    '変更申請
                                Case 1510010
                                    X = _document.Properties.SubjectName
                                Case 1510020
                                    X = _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名都道府県)    '都道府県名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名市区郡)    '市区郡名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名区町村)    '区町村名
                                    X &= _document.Overview.GetValue( _
                                            DocumentObjects.DocumentOverviewKeys.地名番地)    '地名番地

                                Case 1510030
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名)
                                Case 1510031
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_氏名)
                                Case 1510032
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_区町村)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_番地)

                                Case 1510100
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1510100))
                                Case 1510110
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_区町村)
                                Case 1510111
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_番地)
                                Case 1510120
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名)
                                Case 1510121
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_氏名)

                                Case 1510200
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1510200))
                                Case 1510210
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_区町村)
                                Case 1510211
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_番地)
                                Case 1510220
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                                Case 1510221
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名)

                                ' The third dated block has the same layout as the two above,
                                ' moved up by 100 in the token number.
                                Case 1510300
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1510300))
                                Case 1510310
                                    ' 申請者2's address is split the same way, with its 番地 at
                                    ' 1510311.
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_区町村)
                                Case 1510311
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_番地)
                                Case 1510320
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                                Case 1510321
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                            End Select
                            ' As on the other sheets, any code outside the listed cases writes an
                            ' empty string here.
                            Wk.SetValue(X, l1, l2)
                        End If
                    End If
                Next
            Next
            RegionCell.Value = Wk

            Call UpdateFooter(sheet, _document)

            RegionCell.Dispose()
        End Sub

#End Region


#Region " Attorney Ext 1 "

        ''' <summary>
        ''' Continuation sheet for further applicants, offset 1600000. It has no checkboxes, subject
        ''' or agent fields: token 10000 here is the 申請者3 date, not the lease box. The blocks at
        ''' 10000, 10100 and 10200 carry the 申請者3, 申請者4 and 申請者5 keys.
        ''' </summary>
        Private Sub TransferSheetAttorneyExt(ByVal sheet As WorkSheet)

            Dim RegionCell As Range = sheet.UsedRange
            Dim Wk(,) As Object = RegionCell.Value()
            For l1 = 1 To Wk.GetLength(0)
                For l2 = 1 To Wk.GetLength(1)
                    If Not IsNothing(Wk.GetValue(l1, l2)) Then
                        Dim buf As String = Wk.GetValue(l1, l2).ToString
                        If buf.StartsWith("#") Then
                            Dim num As Integer = ConvertValue.ToInt(Replace(buf, "#", ""))
                            ' Example: "#10121" + 1600000 = 1610121, 申請者4's name, whereas the same
                            ' token on the Attorney1 sheet gives the name from the unnumbered 申請者
                            ' keys.
                            num += 1600000
                            Dim X As String = ""
                            Select Case num
                                Case 1610000
                                    ' Block order matches the earlier sheets: date, address
                                    ' without 番地, 番地, company, name, at 00, 10, 11, 20 and 21
                                    ' within each hundred.
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1610000))
                                Case 1610010
                                    ' 申請者3's address joins three parts here and leaves 番地 to
                                    ' 1610011.
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_区町村)
                                Case 1610011
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_番地)
                                Case 1610020
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                                Case 1610021
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_氏名)

                                Case 1610100
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1610100))
                                Case 1610110
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_区町村)
                                Case 1610111
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_番地)
                                Case 1610120
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                                Case 1610121
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_氏名)

                                Case 1610200
                                    X = DateConvForReport(_document.TemplateConstruction.GetValue( _
                                            DocumentObjects.DocumentConstructionKeys.委任関係1610200))
                                Case 1610210
                                    X = _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_都道府県)
                                    X &= _document.ApplicationSummary.GetValue( _
                                            DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_市区郡)
                                    X &= _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_区町村)
                                Case 1610211
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_番地)
                                Case 1610220
                                    X = _document.ApplicationSummary.GetValue( _
                                           DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                                Case 1610221
                                    X = _document.ApplicationSummary.GetValue( _
                                          DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_氏名)
                            End Select
                            ' Codes outside the three applicant blocks, including the
                            ' 1610000-range checkbox-style tokens used on other sheets, produce
                            ' empty cells.
                            Wk.SetValue(X, l1, l2)
                        End If
                    End If
                Next
            Next
            ' The single write-back applies every replacement at once, as in the other three
            ' methods.
            RegionCell.Value = Wk

            Call UpdateFooter(sheet, _document)

            RegionCell.Dispose()
        End Sub

#End Region

#Region "Applicant structure"
        ''' <summary>
        ''' Groups one applicant's contact fields as plain strings; each property starts as an empty
        ''' string, so a freshly created instance returns empty strings rather than Nothing.
        ''' </summary>
        Private Class ApplicantStructureClass

            Public Property CompanyKana As String = ""
            Public Property CompanyName As String = ""
            Public Property PersonKana As String = ""
            Public Property PersonName As String = ""
            Public Property ZipCode As String = ""
            Public Property Address1 As String = ""
            Public Property Address2 As String = ""
            Public Property Telephone As String = ""

        End Class

#End Region

    End Class
End Namespace

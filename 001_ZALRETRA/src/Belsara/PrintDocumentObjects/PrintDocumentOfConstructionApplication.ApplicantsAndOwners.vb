' Fills two construction-application side sheets, one for applicants and one for building owners,
' by scanning each worksheet's used range for cells whose text starts with "#" and replacing each
' such placeholder with a value from the document's application summary. Both methods read the
' whole range into a two-dimensional array and turn each placeholder into an integer code plus a
' sheet-specific offset. A Select Case on that code picks the value, and the array is written back
' in one assignment before UpdateFooter is called and the range is disposed. The applicant sheet
' first gathers the entered applicants into a list, so its codes address list positions, while the
' owner sheet reads each owner's summary keys directly per code. Both read the class's shared
' _document field, which must be set before they run.
Option Compare Text

Imports Belsara.Utilitys

Namespace Belsara.PrintDocumentObjects
Partial Class PrintDocumentOfConstructionApplication
    Inherits PrintDocumentExportBase


#Region "シート異動"
    'サイドシート2 建設 別紙1
    Private Sub TransferSheetSide2ext1(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        '申請者の設定
        Dim applicants As New List(Of ApplicantStructureClass)
        ' Each applicant slot is taken only when its company-name kana key is entered, and the
        ' slot's other fields are then read whether or not they were entered. Skipped slots add
        ' nothing, so entered applicants are packed to the front: if only slots 2 and 4 are
        ' entered, slot 2 becomes applicants(0) and slot 4 becomes applicants(1), and the sheet
        ' shows them as applicants 1 and 2.
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ) Then
            Dim one As New ApplicantStructureClass
            one.CompanyKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ)
            one.PersonKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名カナ)
            one.CompanyName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名)
            one.PersonName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名)
            one.ZipCode = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_郵便番号)
            ' Address1 joins prefecture, city/county and ward/town in that order with no
            ' separator, so values "A", "B" and "C" give "ABC"; the street number stays separate
            ' in Address2.
            one.Address1 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_区町村)
            one.Address2 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_番地)
            one.Telephone = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_電話番号)
            ' The entry's list position equals the number of applicants added before it, which is
            ' what the codes in the Select Case below address.
            applicants.Add(one)
        End If
        ' Slots 2 to 5 repeat the same steps with their own keys, so a change to the fields read
        ' has to be made in all five blocks and in the matching Select Case lines.
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ) Then
            Dim one As New ApplicantStructureClass
            one.CompanyKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ)
            one.PersonKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_氏名カナ)
            one.CompanyName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名)
            one.PersonName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_氏名)
            one.ZipCode = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_郵便番号)
            one.Address1 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_都道府県)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_市区郡)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_区町村)
            one.Address2 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_番地)
            one.Telephone = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_電話番号)
            applicants.Add(one)
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ) Then
            Dim one As New ApplicantStructureClass
            one.CompanyKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ)
            one.PersonKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_氏名カナ)
            one.CompanyName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名)
            one.PersonName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_氏名)
            one.ZipCode = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_郵便番号)
            one.Address1 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_都道府県)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_市区郡)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_区町村)
            one.Address2 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_番地)
            one.Telephone = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_電話番号)
            applicants.Add(one)
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ) Then
            Dim one As New ApplicantStructureClass
            one.CompanyKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ)
            one.PersonKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_氏名カナ)
            one.CompanyName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名)
            one.PersonName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_氏名)
            one.ZipCode = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_郵便番号)
            one.Address1 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_都道府県)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_市区郡)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_区町村)
            one.Address2 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_番地)
            one.Telephone = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_電話番号)
            applicants.Add(one)
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ) Then
            Dim one As New ApplicantStructureClass
            one.CompanyKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ)
            one.PersonKana = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_氏名カナ)
            one.CompanyName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名)
            one.PersonName = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_氏名)
            one.ZipCode = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_郵便番号)
            one.Address1 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_都道府県)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_市区郡)
            one.Address1 += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_区町村)
            one.Address2 = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_番地)
            one.Telephone = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_電話番号)
            applicants.Add(one)
        End If
        '空データの埋め込み
        If applicants.Count < 5 Then
            ' Pads with blank entries so that every index from 0 to 4 used in the Select Case
            ' below exists even when fewer than five applicants were entered. The loop runs from
            ' Count - 1 to 4, so with two applicants it runs idx 1 to 4 and appends blanks after
            ' them. When all five are entered the padding is skipped.
            For idx As Integer = applicants.Count - 1 To 4
                applicants.Add(New ApplicantStructureClass)
            Next
        End If
        'シート内のデータをすべて取得します。
        Dim ur As Izumi.ExcelLateBinding.Range = sheet.UsedRange
        ' Reading Value once yields the whole used range as an array, so the scan below works in
        ' memory. Edits made to data reach the sheet only when ur.Value is assigned at the end.
        Dim data As Object(,) = ur.Value
        ' The loops run from 1 through each dimension's length, so they rely on the array being
        ' 1-based, as Excel returns it for a multi-cell range.
        For row As Integer = 1 To data.GetLength(0)
            For col As Integer = 1 To data.GetLength(1)
                ' Empty cells come back as Nothing and are skipped; any other cell is tested by
                ' its string form.
                If Not (IsNothing(data.GetValue(row, col))) Then
                    Dim values As String = data.GetValue(row, col).ToString
                    ' Only cells whose text begins with "#" are placeholders; everything else,
                    ' including numbers and labels, is left exactly as read.
                    If values.StartsWith("#") Then
                        '"#"でスタートしていればレイアウトバインド処理
                        Dim idx As Integer = ConvertValue.ToInt(Replace(values, "#", ""))
                        'インデックスは求められた番号にオフセットをつける
                        'ここでは2,500,000とする
                        idx += 2500000
                        'オフセットインデックスに乗っ取って値を設定する
                        Dim data_ As String = ""
                        ' Replace strips every "#" before conversion, and with the 2,500,000
                        ' offset this sheet's codes fall in a different range from the owner
                        ' sheet's. For applicants the code is 2,510,000 plus 100 times the list
                        ' position plus a field number: 00 company kana, 01 person kana, 10
                        ' company name, 11 person name, 20 postal code, 30 Address1, 31 Address2,
                        ' 40 telephone. For example "#10230" becomes 2,510,230, which is
                        ' applicants(2).Address1. A code matching no case leaves data_ as an empty
                        ' string, so every "#" cell is overwritten and unmatched ones end up
                        ' blank.
                        Select Case idx
                            ' Position 0 is the first entered applicant, not necessarily summary
                            ' slot 1, because of the packing above; padded blank entries supply
                            ' whatever their fields hold by default.
                            Case 2510000 : data_ = applicants(0).CompanyKana '申請者1　会社名カナ
                            Case 2510001 : data_ = applicants(0).PersonKana '申請者1　氏名カナ
                            Case 2510010 : data_ = applicants(0).CompanyName '申請者1　会社名
                            Case 2510011 : data_ = applicants(0).PersonName '申請者1　氏名
                            Case 2510020 : data_ = applicants(0).ZipCode '申請者1　郵便番号
                            Case 2510030 : data_ = applicants(0).Address1 '申請者1　都道府県、市区郡、町村
                            Case 2510031 : data_ = applicants(0).Address2 '申請者1　番地
                            Case 2510040 : data_ = applicants(0).Telephone '申請者1　電話番号
                            ' Each next list position adds 100 to the code, so applicants(1) spans
                            ' 2,510,100 to 2,510,140 with the same field numbers.
                            Case 2510100 : data_ = applicants(1).CompanyKana '申請者2　会社名カナ
                            Case 2510101 : data_ = applicants(1).PersonKana '申請者2　氏名カナ
                            Case 2510110 : data_ = applicants(1).CompanyName '申請者2　会社名
                            Case 2510111 : data_ = applicants(1).PersonName '申請者2　氏名
                            Case 2510120 : data_ = applicants(1).ZipCode '申請者2　郵便番号
                            Case 2510130 : data_ = applicants(1).Address1 '申請者2　都道府県、市区郡、町村
                            Case 2510131 : data_ = applicants(1).Address2 '申請者2　番地
                            Case 2510140 : data_ = applicants(1).Telephone '申請者2　電話番号
                            Case 2510200 : data_ = applicants(2).CompanyKana '申請者3　会社名カナ
                            Case 2510201 : data_ = applicants(2).PersonKana '申請者3　氏名カナ
                            Case 2510210 : data_ = applicants(2).CompanyName '申請者3　会社名
                            Case 2510211 : data_ = applicants(2).PersonName '申請者3　氏名
                            Case 2510220 : data_ = applicants(2).ZipCode '申請者3　郵便番号
                            Case 2510230 : data_ = applicants(2).Address1 '申請者3　都道府県、市区郡、町村
                            Case 2510231 : data_ = applicants(2).Address2 '申請者3　番地
                            Case 2510240 : data_ = applicants(2).Telephone '申請者3　電話番号
                            Case 2510300 : data_ = applicants(3).CompanyKana '申請者4　会社名カナ
                            Case 2510301 : data_ = applicants(3).PersonKana '申請者4　氏名カナ
                            Case 2510310 : data_ = applicants(3).CompanyName '申請者4　会社名
                            Case 2510311 : data_ = applicants(3).PersonName '申請者4　氏名
                            Case 2510320 : data_ = applicants(3).ZipCode '申請者4　郵便番号
                            Case 2510330 : data_ = applicants(3).Address1 '申請者4　都道府県、市区郡、町村
                            Case 2510331 : data_ = applicants(3).Address2 '申請者4　番地
                            Case 2510340 : data_ = applicants(3).Telephone '申請者4　電話番号
                            Case 2510400 : data_ = applicants(4).CompanyKana '申請者5　会社名カナ
                            Case 2510401 : data_ = applicants(4).PersonKana '申請者5　氏名カナ
                            Case 2510410 : data_ = applicants(4).CompanyName '申請者5　会社名
                            Case 2510411 : data_ = applicants(4).PersonName '申請者5　氏名
                            Case 2510420 : data_ = applicants(4).ZipCode '申請者5　郵便番号
                            Case 2510430 : data_ = applicants(4).Address1 '申請者5　都道府県、市区郡、町村
                            Case 2510431 : data_ = applicants(4).Address2 '申請者5　番地
                            Case 2510440 : data_ = applicants(4).Telephone '申請者5　電話番号

                            ' These three lines read the summary directly rather than the
                            ' applicants list, so they do not depend on how many applicants were
                            ' entered; "#10500" to "#10502" select them.
                            Case 2510500 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1) 'その他必要な事項
                            Case 2510501 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等2) 'その他必要な事項
                            Case 2510502 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3) 'その他必要な事項
                        End Select
                        '設定
                        data.SetValue(data_, row, col)
                    End If
                End If
            Next
        Next
        '値をセットする
        ur.Value = data
        '下部署名項目の設定
        UpdateFooter(sheet, _document)
        ' The array is written back before UpdateFooter runs, so anything UpdateFooter sets on the
        ' sheet is not overwritten by the array read at the start. The range is disposed only
        ' after that, because the write-back goes through this object.
        ur.Dispose()
    End Sub

    'サイドシート2 建設 別紙3
    Private Sub TransferSheetSide2ext3(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        'シート内のデータをすべて取得します。
        Dim ur As Izumi.ExcelLateBinding.Range = sheet.UsedRange
        ' The used range is read once, as on the applicant sheet, but no list is built first: each
        ' owner value is fetched from the summary only when its placeholder is found.
        Dim data As Object(,) = ur.Value
        For row As Integer = 1 To data.GetLength(0)
            For col As Integer = 1 To data.GetLength(1)
                If Not (IsNothing(data.GetValue(row, col))) Then
                    Dim values As String = data.GetValue(row, col).ToString
                    If values.StartsWith("#") Then
                        '"#"でスタートしていればレイアウトバインド処理
                        Dim idx As Integer = ConvertValue.ToInt(Replace(values, "#", ""))
                        'インデックスは求められた番号にオフセットをつける
                        'ここでは2,600,000とする
                        idx += 2600000
                        'オフセットインデックスに乗っ取って値を設定する
                        Dim data_ As String = ""
                        ' The code is 2,610,000 plus 100 times (owner number minus 1) plus the
                        ' same field numbers as the applicant sheet, so "#10000" gives 2,610,000,
                        ' owner 1's company kana, and "#10440" gives 2,610,440, owner 5's
                        ' telephone. The same placeholder text therefore means an applicant on one
                        ' sheet and an owner on the other. Owner slots are not packed: owner 3's
                        ' placeholders show owner 3's keys even when owners 1 and 2 are empty.
                        ' Unmatched codes again leave an empty string in the cell.
                        Select Case idx
                            Case 2610000 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ) '建築主1　会社名カナ
                            Case 2610001 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_氏名カナ) '建築主1　氏名カナ
                            Case 2610010 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名) '建築主1　会社名
                            Case 2610011 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_氏名) '建築主1　氏名
                            Case 2610020 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_郵便番号) '建築主1　郵便番号
                            ' The address case starts data_ with the prefecture and appends
                            ' city/county and ward/town on the following lines of the same case,
                            ' giving one joined string with no separator, like Address1 on the
                            ' applicant sheet.
                            Case 2610030 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_都道府県) '建築主1　都道府県、市区郡、町村
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_市区郡)
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_区町村)
                            Case 2610031 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_番地) '建築主1　番地
                            Case 2610040 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_電話番号) '建築主1　電話番号
                            ' Owners 2 to 5 repeat the owner 1 pattern with the code raised by 100
                            ' for each owner and that owner's own keys.
                            Case 2610100 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ) '建築主2　会社名カナ
                            Case 2610101 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_氏名カナ) '建築主2　氏名カナ
                            Case 2610110 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名) '建築主2　会社名
                            Case 2610111 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_氏名) '建築主2　氏名
                            Case 2610120 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_郵便番号) '建築主2　郵便番号
                            Case 2610130 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_都道府県) '建築主2　都道府県、市区郡、町村
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_市区郡)
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_区町村)
                            Case 2610131 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_番地) '建築主2　番地
                            Case 2610140 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_電話番号) '建築主2　電話番号
                            Case 2610200 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ) '建築主3　会社名カナ
                            Case 2610201 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_氏名カナ) '建築主3　氏名カナ
                            Case 2610210 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名) '建築主3　会社名
                            Case 2610211 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_氏名) '建築主3　氏名
                            Case 2610220 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_郵便番号) '建築主3　郵便番号
                            Case 2610230 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_都道府県) '建築主3　都道府県、市区郡、町村
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_市区郡)
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_区町村)
                            Case 2610231 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_番地) '建築主3　番地
                            Case 2610240 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_電話番号) '建築主3　電話番号
                            Case 2610300 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ) '建築主4　会社名カナ
                            Case 2610301 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_氏名カナ) '建築主4　氏名カナ
                            Case 2610310 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名) '建築主4　会社名
                            Case 2610311 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_氏名) '建築主4　氏名
                            Case 2610320 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_郵便番号) '建築主4　郵便番号
                            Case 2610330 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_都道府県) '建築主4　都道府県、市区郡、町村
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_市区郡)
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_区町村)
                            Case 2610331 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_番地) '建築主4　番地
                            Case 2610340 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_電話番号) '建築主4　電話番号
                            Case 2610400 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ) '建築主5　会社名カナ
                            Case 2610401 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_氏名カナ) '建築主5　氏名カナ
                            Case 2610410 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名) '建築主5　会社名
                            Case 2610411 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_氏名) '建築主5　氏名
                            Case 2610420 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_郵便番号) '建築主5　郵便番号
                            Case 2610430 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_都道府県) '建築主5　都道府県、市区郡、町村
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_市区郡)
                                data_ += _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_区町村)
                            Case 2610431 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_番地) '建築主5　番地
                            Case 2610440 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_電話番号) '建築主5　電話番号

                            ' The other-items lines use codes 2,610,500 to 2,610,502, that is
                            ' "#10500" to "#10502". This is the same placeholder text as on the
                            ' applicant sheet, but because of this sheet's offset it reads the
                            ' owner-side keys.
                            Case 2610500 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1) 'その他必要な事項
                            Case 2610501 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等2) 'その他必要な事項
                            Case 2610502 : data_ = _document.ApplicationSummary.GetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3) 'その他必要な事項
                        End Select
                        '設定
                        data.SetValue(data_, row, col)
                    End If
                End If
            Next
        Next
        '値をセットする
        ur.Value = data
        '下部署名項目の設定
        UpdateFooter(sheet, _document)
        ' The order matches the applicant sheet: write-back, then UpdateFooter, then disposal of
        ' the range wrapper.
        ur.Dispose()
    End Sub

#End Region
End Class
End Namespace

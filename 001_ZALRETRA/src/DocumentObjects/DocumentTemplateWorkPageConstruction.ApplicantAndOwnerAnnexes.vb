' Copies applicant and building-owner details from the document's application summary into the
' template fields for the second page's first and third annexes. Both methods read values with
' `ApplicationSummary.GetValue` and write them with `TemplateConstruction.SetValue`. Neither
' method reads anything the other writes, so they can run in either order. Applicants are gathered
' into a list first and then packed into the five template slots. Building owners are copied
' straight across, numbered key to numbered key. In both methods the upper address row is the
' prefecture, city and ward values joined without separators, and the lower row is the street
' number.
Imports Belsara.BaseCollections

Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageConstruction
        Inherits SimpleDocumentBase

#Region "第二面"

        ''' <summary>
        ''' Gathers up to five applicants, keeping only those whose company-name kana key is
        ''' entered, then writes them into the five annex-1 slots in list order. The IsEntried test
        ''' looks only at the company kana key. An applicant with a name, address or phone but no
        ''' company kana is therefore skipped entirely. Because skipped applicants leave no gap,
        ''' slot numbers on the annex can differ from the applicant numbers in the summary.
        ''' </summary>
        Private Sub SyncConstructionReport2_Separate1()
            Dim tmp As String = ""

            ' Used only as the counter of the padding loop below.
            Dim cnt As Integer
            ' Holds the accepted applicants in summary order, one ApplicantStructureClass per
            ' applicant, and later the padding entries that fill the remaining slots.
            Dim ll As New List(Of ApplicantStructureClass)
            Dim tt As ApplicantStructureClass
            '申請者1
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ) Then
                ' A new instance is needed for each applicant because the list stores references.
                ' Reusing the previous object would make every list entry show the last
                ' applicant's values.
                tt = New ApplicantStructureClass
                ' The company kana goes to the upper furigana row and the person's kana to the
                ' lower row. The company and person names follow the same upper/lower split.
                tt.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ)
                tt.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名カナ)
                tt.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                tt.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                tt.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_郵便番号)
                ' The upper address line is built by appending three values with no separator.
                ' With prefecture "P", city "C" and ward "W", Address1 becomes "PCW".
                tt.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_区町村)
                ' The street number is kept apart from Address1 so it can fill the lower address
                ' row on its own.
                tt.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_番地)
                tt.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_電話番号)
                ' Only applicants that pass the kana test reach the list. If applicants 1 and 3
                ' are entered and 2 is not, ll(0) is applicant 1 and ll(1) is applicant 3.
                ll.Add(tt)
            End If
            '申請者2
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ) Then
                ' Same field mapping as applicant 1. Its list position depends on how many earlier
                ' applicants passed their own kana test.
                tt = New ApplicantStructureClass
                tt.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ)
                tt.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名カナ)
                tt.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                tt.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                tt.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_郵便番号)
                tt.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_都道府県)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_市区郡)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_区町村)
                tt.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_番地)
                tt.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_電話番号)
                ' With applicant 1 absent, applicant 2 lands in ll(0) and is written to slot 1.
                ll.Add(tt)
            End If
            '申請者3
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ) Then
                ' Same mapping for applicant 3, read from the 申請者3 keys.
                tt = New ApplicantStructureClass
                tt.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ)
                tt.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名カナ)
                tt.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                tt.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
                tt.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_郵便番号)
                tt.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_都道府県)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_市区郡)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_区町村)
                tt.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_番地)
                tt.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_電話番号)
                ' Appended after whichever of applicants 1 and 2 were accepted.
                ll.Add(tt)
            End If
            '申請者4
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ) Then
                ' Same mapping for applicant 4.
                tt = New ApplicantStructureClass
                tt.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ)
                tt.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名カナ)
                tt.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                tt.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)
                tt.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_郵便番号)
                tt.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_都道府県)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_市区郡)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_区町村)
                tt.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_番地)
                tt.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_電話番号)
                ' Applicant 4 ends up anywhere from ll(0) to ll(3), depending on earlier entries.
                ll.Add(tt)
            End If
            '申請者5
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ) Then
                ' Same mapping for applicant 5, the last the summary provides.
                tt = New ApplicantStructureClass
                tt.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ)
                tt.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名カナ)
                tt.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                tt.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)
                tt.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_郵便番号)
                tt.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_都道府県)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_市区郡)
                tt.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_区町村)
                tt.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_番地)
                tt.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_電話番号)
                ' After this step the list holds between zero and five applicants.
                ll.Add(tt)
            End If
            ' Pads the list with fresh ApplicantStructureClass objects so every later slot index
            ' exists. A full list of five is left untouched.
            If ll.Count < 5 Then
                ' The For bounds are evaluated once, at loop entry, so adding items does not
                ' change the end value. Tracing it: Count 2 gives cnt 1 to 4, four additions,
                ' Count 6. Count 0 gives cnt -1 to 4, six additions, Count 6. Any count below five
                ' therefore becomes six.
                For cnt = ll.Count - 1 To 4
                    ll.Add(New ApplicantStructureClass)
                Next
            End If
            ' After padding the list always has at least five entries, so each of the five guards
            ' holds. Slots with no accepted applicant are still written, using a padding object's
            ' property values, which replaces whatever those template fields held before.
            If ll.Count > 0 Then
                ' Slot 1 fields take ll(0): kana upper and lower, name upper and lower, zip code,
                ' the two address rows and the phone number.
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_フリガナ_上段, ll(0).CompanyKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_フリガナ_下段, ll(0).PersonKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_上段, ll(0).CompanyName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_下段, ll(0).PersonName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_郵便番号, ll(0).ZipCode)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_住所_上段, ll(0).Address1)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_住所_下段, ll(0).Address2)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者1_電話番号, ll(0).Telephone)
            End If
            ' Slot 2 takes ll(1). When fewer than two applicants were accepted, this is a padding
            ' object.
            If ll.Count > 1 Then
                ' Same eight-field mapping as slot 1, using the 申請者2 template keys.
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_フリガナ_上段, ll(1).CompanyKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_フリガナ_下段, ll(1).PersonKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_上段, ll(1).CompanyName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_下段, ll(1).PersonName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_郵便番号, ll(1).ZipCode)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_住所_上段, ll(1).Address1)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_住所_下段, ll(1).Address2)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者2_電話番号, ll(1).Telephone)
            End If
            ' Slot 3 takes ll(2), either an accepted applicant or padding.
            If ll.Count > 2 Then
                ' Written with the same field order as the earlier slots.
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_フリガナ_上段, ll(2).CompanyKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_フリガナ_下段, ll(2).PersonKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_上段, ll(2).CompanyName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_下段, ll(2).PersonName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_郵便番号, ll(2).ZipCode)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_住所_上段, ll(2).Address1)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_住所_下段, ll(2).Address2)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者3_電話番号, ll(2).Telephone)
            End If
            ' Slot 4 takes ll(3).
            If ll.Count > 3 Then
                ' Upper/lower pairs keep company above person, matching the other slots.
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_フリガナ_上段, ll(3).CompanyKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_フリガナ_下段, ll(3).PersonKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_上段, ll(3).CompanyName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_下段, ll(3).PersonName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_郵便番号, ll(3).ZipCode)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_住所_上段, ll(3).Address1)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_住所_下段, ll(3).Address2)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者4_電話番号, ll(3).Telephone)
            End If
            ' Slot 5 takes ll(4). This index exists because the list has at least five entries
            ' after padding.
            If ll.Count > 4 Then
                ' ll(4) is applicant 5 only when all five applicants passed the kana test.
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_フリガナ_上段, ll(4).CompanyKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_フリガナ_下段, ll(4).PersonKana)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_上段, ll(4).CompanyName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_下段, ll(4).PersonName)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_郵便番号, ll(4).ZipCode)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_住所_上段, ll(4).Address1)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_住所_下段, ll(4).Address2)
                _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_申請者5_電話番号, ll(4).Telephone)
            End If
            'その他必要な情報
            '申請者 その他必要な事項等1~3
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1)
            ' The three other-information lines are copied unconditionally, even when no applicant
            ' was accepted.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_その他必要な情報_1行目, tmp)
            ' Second other-information line, read from its own summary key and written to the
            ' matching template row.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等2)
            ' The row numbers line up one-to-one: summary item 2 fills template row 2.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_その他必要な情報_2行目, tmp)
            ' The third line completes the fixed three-row block. No further lines are read.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3)
            ' Written last, after all five applicant slots.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙1_その他必要な情報_3行目, tmp)

        End Sub


        ''' <summary>
        ''' Copies building owners 1 to 5 into the annex-3 slots by matching numbers, with no entry
        ''' test, packing or padding. Unlike the applicant annex, owner 3 always fills slot 3, even
        ''' when owners 1 and 2 are empty. Every field of all five slots is written on each call, so
        ''' unentered owners overwrite the template with whatever GetValue returns for them.
        ''' </summary>
        Private Sub SyncConstructionReport2_Separate3()
            ' The one working string, reassigned for each field and appended to only while the
            ' upper address row is being built.
            Dim tmp As String = ""
            '建築主1~5
            '建築主1 フリガナ
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ)
            ' Company kana fills the upper furigana row and the person's kana the lower row, as on
            ' the applicant annex.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_フリガナ_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_氏名カナ)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_フリガナ_下段, tmp)
            '建築主1 名称
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_会社名)
            ' Company name goes to the upper name row and the person's name to the lower row.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_下段, tmp)
            '建築主1 郵便番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_郵便番号)
            ' The zip code is copied as-is, without reformatting.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_郵便番号, tmp)
            '建築主1 住所
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_都道府県)
            ' The address parts are appended with no separator, so prefecture "P", city "C" and
            ' ward "W" give "PCW".
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_市区郡)
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_区町村)
            ' This SetValue must run before the next assignment, which replaces tmp rather than
            ' appending to it.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_住所_上段, tmp)
            ' Plain assignment, not +=, so the lower row holds only the street number.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_住所_下段, tmp)
            '建築主1 電話番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主1_電話番号)
            ' Phone number for owner 1, the last field of its slot.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主1_電話番号, tmp)
            '建築主2 フリガナ
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ)
            ' Owner 2 repeats owner 1's mapping against the 建築主2 keys.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_フリガナ_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_氏名カナ)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_フリガナ_下段, tmp)
            '建築主2 名称
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_下段, tmp)
            '建築主2 郵便番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_郵便番号)
            ' Zip code for owner 2, written whether or not the other owner-2 fields are entered.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_郵便番号, tmp)
            '建築主2 住所
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_都道府県)
            ' Same join with no separator as owner 1's upper address row.
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_市区郡)
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_住所_上段, tmp)
            ' Reassigned, so the lower row holds only owner 2's street number.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_住所_下段, tmp)
            '建築主2 電話番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主2_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主2_電話番号, tmp)
            '建築主3 フリガナ
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ)
            ' Owner 3 stays in slot 3 regardless of what owners 1 and 2 contain.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_フリガナ_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_氏名カナ)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_フリガナ_下段, tmp)
            '建築主3 名称
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_下段, tmp)
            '建築主3 郵便番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_郵便番号, tmp)
            '建築主3 住所
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_都道府県)
            ' Upper address row for owner 3, joined the same way.
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_市区郡)
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_住所_上段, tmp)
            ' Lower address row for owner 3, the street number alone.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_住所_下段, tmp)
            '建築主3 電話番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主3_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主3_電話番号, tmp)
            '建築主4 フリガナ
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ)
            ' Owner 4 follows the same field order.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_フリガナ_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_氏名カナ)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_フリガナ_下段, tmp)
            '建築主4 名称
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_下段, tmp)
            '建築主4 郵便番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_郵便番号, tmp)
            '建築主4 住所
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_都道府県)
            ' Owner 4's upper address row, with no separators between the parts.
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_市区郡)
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_住所_上段, tmp)
            ' Owner 4's lower address row.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_住所_下段, tmp)
            '建築主4 電話番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主4_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主4_電話番号, tmp)
            '建築主5 フリガナ
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ)
            ' Owner 5 is the last slot the annex provides.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_フリガナ_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_氏名カナ)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_フリガナ_下段, tmp)
            '建築主5 名称
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_上段, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_下段, tmp)
            '建築主5 郵便番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_郵便番号, tmp)
            '建築主5 住所
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_都道府県)
            ' Owner 5's upper address row, built the same way.
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_市区郡)
            tmp += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_住所_上段, tmp)
            ' Owner 5's lower address row.
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_住所_下段, tmp)
            '建築主5 電話番号
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主5_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_建築主5_電話番号, tmp)
            'その他必要な情報
            '建築主 その他必要な事項等1~3
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1)
            ' The owner annex's three other-information lines are copied unconditionally, like the
            ' applicant annex's.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_その他必要な情報_1行目, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等2)
            ' Summary item 2 maps to template row 2.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_その他必要な情報_2行目, tmp)
            tmp = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3)
            ' Last write of the method, completing the fixed three-row block.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙3_その他必要な情報_3行目, tmp)

        End Sub
#End Region
    End Class

End Namespace

Option Compare Text

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "データ格納"

    ''' <summary>
    ''' (オーバーライド)
    ''' データをドキュメントコンテナに格納します
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub StorePage()
        ' The base store runs first, before any key of this page is written. Where the base call
        ' and the cases below set the same key, the value from this page is the one written last.
        ' Moving this call to the end would reverse which of the two is written last.
        MyBase.StorePage()
        ' Only the Name of the leftmost tab page decides which key set is written. The tab the
        ' user has selected plays no part. Because of Option Compare Text, this Select Case
        ' compares the names without regard to case, so a page named "tabdaihyouken" would still
        ' match. A name that matches none of the three cases writes nothing here, since there is
        ' no Case Else. TabPages(0) throws ArgumentOutOfRangeException when the tab control holds
        ' no pages.
        Select Case _personTabs.TabPages(0).Name '一番左端のタブはコレ
            ' This branch writes the design keys: a representative applicant, agent and 建築主 (A1 to
            ' A3), a representative designer (B1) and three notes. It also writes lists of five
            ' applicants, five 建築主 and five designers, each list with three その他必要な事項等 lines. No
            ' 建設_ or 長期_ key is written in this branch. No case has a Try block. If a SetValue
            ' call throws partway, the keys written before it are not undone by this method, and
            ' the keys after it are not written.
            Case "TabDaihyou"
                ' Every text goes through Trim, which strips leading and trailing white space
                ' only. For example, "  ABC  " is stored as "ABC", inner spaces stay, and a box
                ' holding only blanks is stored as an empty string. Empty values are still passed
                ' to SetValue rather than skipped. A cleared box is therefore written as an empty
                ' value for its key, not left out.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_会社名カナ, txtComp_kana_A1.Text.Trim)
                ' 会社名 comes from txtComp_A1, a different box from the txtComp_kana_A1 that fed the
                ' カナ key just above. Nothing fills one from the other, so a company typed only in
                ' kanji leaves 設計_申請者_会社名カナ as an empty string, and a kana entry typed without
                ' kanji is stored the same way.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_会社名, txtComp_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_氏名カナ, txtName_kana_A1.Text.Trim)
                ' 氏名 and 氏名カナ are two independent keys. Nothing checks that the kana box holds
                ' kana only, so digits, kanji or Latin letters typed there are stored as they
                ' stand after Trim.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_氏名, txtName_A1.Text.Trim)
                ' The postal code is passed as a string and is never converted to a number, so a
                ' leading zero and a hyphen between the digit groups both reach the document. No
                ' length or pattern check runs before SetValue, and a half-typed code is stored as
                ' it is.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_郵便番号, txtZip_A1.Text.Trim)
                ' For combo boxes the Text property is read. That is the shown or typed text, not
                ' SelectedIndex or SelectedValue. Text typed by hand is stored as typed when the
                ' combo style allows typing. A combo with nothing chosen and nothing typed gives
                ' an empty string.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_都道府県, cmbAdd_A1_1.Text.Trim)
                ' The address is kept in four separate keys: the prefecture from the combo ending
                ' _1, then 市区郡, 区町村 and 番地 from the text boxes ending _2 to _4. Nothing here joins
                ' or checks the parts, so a blank part simply leaves its own key empty.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_市区郡, txtAdd_A1_2.Text.Trim)
                ' Only these lines match the three text parts of the address to their keys: _2 to
                ' 市区郡, _3 to 区町村 and _4 to 番地. Swapping two of the lines would still compile and
                ' would file one part under another key, with no error raised here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_区町村, txtAdd_A1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_番地, txtAdd_A1_4.Text.Trim)
                ' The phone number is stored as typed after Trim, with any inner hyphens, brackets
                ' or spaces kept. It is the tenth and last key of the applicant row: company and
                ' name each with kana, then postal code, four address parts and phone.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_電話番号, txtTel_A1.Text.Trim)

                ' The agent row uses its own A2 controls, and nothing here copies applicant values
                ' into it. An agent left blank is stored as empty keys, not as the applicant's
                ' data.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_会社名カナ, txtComp_Kana_A2.Text.Trim)
                ' Visual Basic ignores letter case in identifiers, so the capital in
                ' txtComp_Kana_A2 and the lower case in txtComp_kana_A1 make no difference. Only
                ' the row suffix (_A1, _A2, _A3) decides which control is read.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_会社名, txtComp_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_氏名カナ, txtName_Kana_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_氏名, txtName_A2.Text.Trim)
                ' The agent's postal code and address parts are read only from the A2 boxes, never
                ' from the applicant row. An agent at the same address as the applicant has to
                ' have it typed again there, or the agent's address keys are stored empty.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_郵便番号, txtZip_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_都道府県, cmbAdd_A2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_市区郡, txtAdd_A2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_区町村, txtAdd_A2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_番地, txtAdd_A2_4.Text.Trim)
                ' After this phone line the agent row is complete at ten keys, the same shape as
                ' the applicant row. The 建築主 row below repeats that shape, so the three
                ' representative rows write thirty keys between them.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_電話番号, txtTel_A2.Text.Trim)

                ' This is the representative 建築主 row. It is filled from its own A3 controls and is
                ' independent of 建築主1 in the list further down. The two can hold different values,
                ' and nothing here keeps them equal.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_会社名カナ, txtComp_Kana_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_会社名, txtComp_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_氏名カナ, txtName_Kana_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_氏名, txtName_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_郵便番号, txtZip_A3.Text.Trim)
                ' Trim applies to combo text as well. If a list item ended in blanks, for example
                ' an item shown as "X  ", the stored value would be "X". Code that later matches
                ' the stored prefecture against the combo's items would have to compare trimmed
                ' text.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_都道府県, cmbAdd_A3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_市区郡, txtAdd_A3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_区町村, txtAdd_A3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_番地, txtAdd_A3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_電話番号, txtTel_A3.Text.Trim)

                ' The representative designer row B1 has no kana keys. Architect qualification,
                ' architect registration, office qualification and office registration come from
                ' combos and are stored as their text. The two registration numbers come from text
                ' boxes and are stored as typed after Trim, with no digit or length rule applied
                ' here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士資格, cmbShikaku_B1.Text.Trim)
                ' 建築士登録 comes from the combo cmbShikakuTouroku_B1 and the number beside it from a
                ' text box. The two are stored as separate keys. Nothing here requires a number
                ' when a registration is chosen, or a registration when a number is typed.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士登録, cmbShikakuTouroku_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士登録番号, txtShikakuNo_B1.Text.Trim)
                ' The designer row orders its fourteen keys this way: architect qualification,
                ' registration and number; then company and name; then office qualification,
                ' registration and number; then postal code, four address parts and phone. The
                ' company key is therefore fourth here, not second as in the applicant rows.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_会社名, txtComp_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_氏名, txtName_B1.Text.Trim)
                ' Office qualification and registration use their own combos, cmbJimu_B1 and
                ' cmbJimuTouroku_B1. Neither pair is checked against the other, so an office can
                ' be stored with no architect entry, or an architect with no office.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_事務所資格, cmbJimu_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_事務所登録, cmbJimuTouroku_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_事務所登録番号, txtJimuNo_B1.Text.Trim)
                ' This row has no kana keys, so the postal code is the ninth of its fourteen keys.
                ' The four address parts after it follow the same split as the applicant rows: the
                ' _1 combo, then the _2 to _4 text boxes.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_郵便番号, txtZip_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_都道府県, cmbAdd_B1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_市区郡, txtAdd_B1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_区町村, txtAdd_B1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_番地, txtAdd_B1_4.Text.Trim)
                ' This phone key closes the B1 row at fourteen keys. The representative part of
                ' the design branch is therefore thirty keys for A1 to A3 plus fourteen for B1,
                ' with three note lines after it, forty-seven in all.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_電話番号, txtTel_B1.Text.Trim)

                ' These are three fixed note lines, each under its own key. There is no fourth
                ' line, and the three are not joined here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_備考1, txtBikouSek1.Text.Trim)
                ' If a note box allows several lines, Trim removes line breaks only at the two
                ' ends of its text. Breaks inside the note reach 設計_備考2 unchanged.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_備考2, txtBikouSek2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_備考3, txtBikouSek3.Text.Trim)

                ' The applicant list controls (txtShin..., cmbShinAdd_n_1 and _select_n) are
                ' shared with the TabDaihyouKen case, which writes the same controls into the
                ' 建設_申請者n keys. Only one of the two key sets is written per call, chosen by the
                ' leftmost tab. The other set is not touched by this method. In this list the
                ' controls ending _K_n are the ones that feed the カナ keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ, txtShinComp_K_1.Text.Trim)
                ' The listed applicants are independent of the A1 representative applicant above.
                ' Slot 1 is filled only from the txtShin..._1 controls, so the same applicant may
                ' appear in both places, in one of them, or in neither.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_会社名, txtShinComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_氏名カナ, txtShinName_K_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_氏名, txtShinName_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_郵便番号, txtShinZip_1.Text.Trim)
                ' The first number after cmbShinAdd is the slot and the second is the address
                ' part. So cmbShinAdd_1_1 is slot 1's prefecture and txtShinAdd_1_4 below is slot
                ' 1's 番地. Reading the suffixes the other way round leads to the wrong control.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_都道府県, cmbShinAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_市区郡, txtShinAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_区町村, txtShinAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_番地, txtShinAdd_1_4.Text.Trim)
                ' The phone completes the ten text keys of slot 1. The flag that follows is the
                ' eleventh key, and the only one in the slot that is not taken from a Text
                ' property.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_電話番号, txtShinTel_1.Text.Trim)
                ' CStr on a Boolean gives "True" or "False", so the flag is stored as that text
                ' rather than as a number. Code reading 第一面に表示 has to compare against the same
                ' text. Each of the five slots has its own check box, and nothing here limits how
                ' many are ticked. All, some or none may be marked at once.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示, CStr(_select_1.Checked))

                ' Each slot n reads only controls ending in n and writes only keys numbered n, so
                ' slots are never shifted up. If slots 1 and 2 are empty and slot 3 is filled, the
                ' data stays under 申請者3, and slots 1 and 2 are written as empty strings.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ, txtShinComp_K_2.Text.Trim)
                ' Slot 2 has the same layout as slot 1, with every control suffix and every digit
                ' in the key name changed from 1 to 2. Traced through, a txtShinComp_2 holding "
                ' B社 " gives 設計_申請者2_会社名 the value "B社".
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_会社名, txtShinComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_氏名カナ, txtShinName_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_氏名, txtShinName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_郵便番号, txtShinZip_2.Text.Trim)
                ' cmbShinAdd_2_1 supplies the prefecture of slot 2 only. A prefecture chosen for
                ' one slot does not spread to the others, so each listed applicant needs its own
                ' prefecture selected.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_都道府県, cmbShinAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_市区郡, txtShinAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_区町村, txtShinAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_番地, txtShinAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_電話番号, txtShinTel_2.Text.Trim)
                ' The flag key is written for each slot even when all of its text keys are empty.
                ' An unticked empty slot therefore stores "False" rather than no value, and a
                ' ticked empty slot stores "True".
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示, CStr(_select_2.Checked))

                ' Slots 1 to 5 of the applicant list all have the same shape: ten text keys plus
                ' the display flag. That is eleven keys per slot and fifty-five for the list.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ, txtShinComp_K_3.Text.Trim)
                ' When a slot is edited or added, the digit inside the key name and the suffix on
                ' each control must change together. A mismatch, such as a 設計_申請者3_ key fed from a
                ' _2 control, still compiles and stores one slot's text under another slot's key.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_会社名, txtShinComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_氏名カナ, txtShinName_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_氏名, txtShinName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_郵便番号, txtShinZip_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_都道府県, cmbShinAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_市区郡, txtShinAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_区町村, txtShinAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_番地, txtShinAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_電話番号, txtShinTel_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示, CStr(_select_3.Checked))

                ' Slot 4 follows the same rule: its eleven keys read only controls ending in 4. A
                ' slot left blank here is still written, with its ten text keys as empty strings
                ' and its flag taken from _select_4.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ, txtShinComp_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_会社名, txtShinComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_氏名カナ, txtShinName_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_氏名, txtShinName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_郵便番号, txtShinZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_都道府県, cmbShinAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_市区郡, txtShinAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_区町村, txtShinAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_番地, txtShinAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_電話番号, txtShinTel_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示, CStr(_select_4.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ, txtShinComp_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_会社名, txtShinComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_氏名カナ, txtShinName_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_氏名, txtShinName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_郵便番号, txtShinZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_都道府県, cmbShinAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_市区郡, txtShinAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_区町村, txtShinAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_番地, txtShinAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_電話番号, txtShinTel_5.Text.Trim)
                ' This is the last applicant slot. There is no sixth slot, so at most five listed
                ' applicants reach the document from this page.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示, CStr(_select_5.Checked))

                ' These are three その他必要な事項等 lines for the applicant list. They are shared with the
                ' construction case through txtShinEtc1 to txtShinEtc3.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1, txtShinEtc1.Text.Trim)
                ' The whole applicant list has only three その他必要な事項等 lines, not three per slot. A
                ' remark about one listed applicant has to go into these shared lines.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等2, txtShinEtc2.Text.Trim)
                ' With these three lines the applicant section of this branch totals fifty-eight
                ' keys: eleven for each of the five slots and three shared note lines.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3, txtShinEtc3.Text.Trim)

                ' The 建築主 list controls (txtKen..., cmbKenAdd_n_1) are shared with TabDaihyouKen
                ' as well. Unlike the applicant list, this list has no display flag key. Each slot
                ' writes ten keys, fifty for the five slots.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ, txtKenComp_K_1.Text.Trim)
                ' In the 建築主 list the _K_n controls again feed the カナ keys. txtKenComp_K_1 goes to
                ' 会社名カナ and txtKenComp_1 to 会社名, and the name pair follows the same pattern.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_会社名, txtKenComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ, txtKenName_K_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_氏名, txtKenName_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_郵便番号, txtKenZip_1.Text.Trim)
                ' cmbKenAdd_1_1 follows the slot-then-part numbering of the applicant list. It is
                ' the prefecture of 建築主 slot 1, and cmbKenAdd_2_1 further down is the prefecture
                ' of slot 2.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_都道府県, cmbKenAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_市区郡, txtKenAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_区町村, txtKenAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_番地, txtKenAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_電話番号, txtKenTel_1.Text.Trim)

                ' Slot 2 of the 建築主 list reads only _2 controls. If slot 2 is empty while slots 1
                ' and 3 are filled, slot 2 is written as ten empty strings and slot 3 keeps its
                ' own number.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ, txtKenComp_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_会社名, txtKenComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ, txtKenName_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_氏名, txtKenName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_郵便番号, txtKenZip_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_都道府県, cmbKenAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_市区郡, txtKenAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_区町村, txtKenAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_番地, txtKenAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_電話番号, txtKenTel_2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ, txtKenComp_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_会社名, txtKenComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ, txtKenName_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_氏名, txtKenName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_郵便番号, txtKenZip_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_都道府県, cmbKenAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_市区郡, txtKenAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_区町村, txtKenAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_番地, txtKenAdd_3_4.Text.Trim)
                ' Every 建築主 slot is written on each store, filled or not. Each of the fifty list
                ' keys therefore receives a value from this branch, which may be the empty string.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_電話番号, txtKenTel_3.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ, txtKenComp_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_会社名, txtKenComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ, txtKenName_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_氏名, txtKenName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_郵便番号, txtKenZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_都道府県, cmbKenAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_市区郡, txtKenAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_区町村, txtKenAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_番地, txtKenAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_電話番号, txtKenTel_4.Text.Trim)

                ' This is the last 建築主 slot. There is no key for a sixth entry.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ, txtKenComp_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_会社名, txtKenComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ, txtKenName_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_氏名, txtKenName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_郵便番号, txtKenZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_都道府県, cmbKenAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_市区郡, txtKenAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_区町村, txtKenAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_番地, txtKenAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_電話番号, txtKenTel_5.Text.Trim)

                ' These are the note lines for the 建築主 list, also shared with the construction
                ' case through txtKenEtc1 to txtKenEtc3.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1, txtKenEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等2, txtKenEtc2.Text.Trim)
                ' With this line the 建築主 section totals fifty-three keys: ten for each of the five
                ' slots and three shared note lines. As with the applicant notes, these lines
                ' belong to the list as a whole and not to one slot.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3, txtKenEtc3.Text.Trim)

                ' The designer list controls (txtSek..., cmbSek...) are also shared with the
                ' construction case. Each slot writes fourteen keys, with no kana and no display
                ' flag. That is seventy keys for the five slots, written on every store whether
                ' filled or not.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士資格, cmbSekShikaku_1.Text.Trim)
                ' Designer list slot 1 reads the cmbSek... and txtSek..._1 controls, not the B1
                ' controls of the representative designer. The representative designer is
                ' therefore not copied into the list, and list slot 1 can hold a different
                ' designer.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士登録, cmbSekShikakuTouroku_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士登録番号, txtSekShikakuNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_会社名, txtSekComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_氏名, txtSekName_1.Text.Trim)
                ' The office pair of slot 1 comes from cmbSekJimu_1 and cmbSekJimuTouroku_1.
                ' Inside each designer slot the key order is the same as in the B1 row, so a
                ' slot's postal code is again its ninth key.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_事務所資格, cmbSekJimu_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_事務所登録, cmbSekJimuTouroku_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_事務所登録番号, txtSekJimuNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_郵便番号, txtSekZip_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_都道府県, cmbSekAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_市区郡, txtSekAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_区町村, txtSekAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_番地, txtSekAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_電話番号, txtSekTel_1.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士資格, cmbSekShikaku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士登録, cmbSekShikakuTouroku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士登録番号, txtSekShikakuNo_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_会社名, txtSekComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_氏名, txtSekName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_事務所資格, cmbSekJimu_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_事務所登録, cmbSekJimuTouroku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_事務所登録番号, txtSekJimuNo_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_郵便番号, txtSekZip_2.Text.Trim)
                ' cmbSekAdd_2_1 here and cmbAdd_B1_1 in the B1 row are different combos. The
                ' prefecture of the representative designer and that of listed designer 2 are
                ' chosen and stored separately.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_都道府県, cmbSekAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_市区郡, txtSekAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_区町村, txtSekAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_番地, txtSekAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_電話番号, txtSekTel_2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士資格, cmbSekShikaku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士登録, cmbSekShikakuTouroku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士登録番号, txtSekShikakuNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_会社名, txtSekComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_氏名, txtSekName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_事務所資格, cmbSekJimu_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_事務所登録, cmbSekJimuTouroku_3.Text.Trim)
                ' txtSekJimuNo_3 holds the office registration number of slot 3. Like the
                ' architect number, it is stored as text, so letters, a leading zero or inner
                ' hyphens are kept exactly as typed.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_事務所登録番号, txtSekJimuNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_郵便番号, txtSekZip_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_都道府県, cmbSekAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_市区郡, txtSekAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_区町村, txtSekAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_番地, txtSekAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_電話番号, txtSekTel_3.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士資格, cmbSekShikaku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士登録, cmbSekShikakuTouroku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士登録番号, txtSekShikakuNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_会社名, txtSekComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_氏名, txtSekName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_事務所資格, cmbSekJimu_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_事務所登録, cmbSekJimuTouroku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_事務所登録番号, txtSekJimuNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_郵便番号, txtSekZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_都道府県, cmbSekAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_市区郡, txtSekAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_区町村, txtSekAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_番地, txtSekAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_電話番号, txtSekTel_4.Text.Trim)

                ' Designer slot 5 is the last. The list stops at five because no 設計_設計者6_ key is
                ' written here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士資格, cmbSekShikaku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士登録, cmbSekShikakuTouroku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士登録番号, txtSekShikakuNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_会社名, txtSekComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_氏名, txtSekName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_事務所資格, cmbSekJimu_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_事務所登録, cmbSekJimuTouroku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_事務所登録番号, txtSekJimuNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_郵便番号, txtSekZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_都道府県, cmbSekAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_市区郡, txtSekAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_区町村, txtSekAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_番地, txtSekAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_電話番号, txtSekTel_5.Text.Trim)

                ' These are the designer list note lines, shared with the construction case. The
                ' design case writes no 工事監理者 or 工事施工者 key, so the supervisor and contractor
                ' controls are not read in this branch.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1, txtSekEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等2, txtSekEtc2.Text.Trim)
                ' The design branch ends with this line. Counting every SetValue of this case
                ' gives 231 keys: 47 for the representative rows and notes, 58 for the applicant
                ' list, 53 for the 建築主 list and 73 for the designer list.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3, txtSekEtc3.Text.Trim)

            ' This branch writes the construction keys. It has the same representative rows and
            ' lists as the design case, plus a representative supervisor (B2) and contractor (C1)
            ' and lists of five of each. No 設計_ or 長期_ key is written in this branch.
            Case "TabDaihyouKen"

                ' In the representative rows of this case, _K_ does not mark kana. The カナ keys
                ' come from txtComp_kana_K_A1 and txtName_kana_K_A1, and the _K_ controls are
                ' simply this case's own row controls. They are not the A1 to A3 controls of the
                ' design case. So the two cases keep separate representative data even though
                ' their lists are shared.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名カナ, txtComp_kana_K_A1.Text.Trim)
                ' In this branch the company kanji of the representative applicant comes from
                ' txtComp_K_A1. The txtComp_A1 box of the design branch is not read here, so the
                ' design representative is never copied into 建設_ keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名, txtComp_K_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_氏名カナ, txtName_kana_K_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_氏名, txtName_K_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_郵便番号, txtZip_K_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_都道府県, cmbAdd_K_A1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_市区郡, txtAdd_K_A1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_区町村, txtAdd_K_A1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_番地, txtAdd_K_A1_4.Text.Trim)
                ' With this phone the representative applicant row for construction ends at ten
                ' keys. It has the same shape as the design branch's A1 row, with every key
                ' prefixed 建設_ instead of 設計_.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_電話番号, txtTel_K_A1.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名カナ, txtComp_Kana_K_A2.Text.Trim)
                ' txtComp_Kana_K_A2 and txtComp_kana_K_A1 differ in letter case only in the kana
                ' part, which Visual Basic ignores. The row suffix _A2 alone is what selects the
                ' agent controls.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名, txtComp_K_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_氏名カナ, txtName_Kana_K_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_氏名, txtName_K_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_郵便番号, txtZip_K_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_都道府県, cmbAdd_K_A2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_市区郡, txtAdd_K_A2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_区町村, txtAdd_K_A2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_番地, txtAdd_K_A2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_電話番号, txtTel_K_A2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_会社名カナ, txtComp_Kana_K_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_会社名, txtComp_K_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_氏名カナ, txtName_Kana_K_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_氏名, txtName_K_A3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_郵便番号, txtZip_K_A3.Text.Trim)
                ' cmbAdd_K_A3_1 gives the 建築主 prefecture for construction. It is a different
                ' control from cmbAdd_A3_1, so the 建築主 prefecture is chosen separately for the
                ' design and construction branches.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_都道府県, cmbAdd_K_A3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_市区郡, txtAdd_K_A3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_区町村, txtAdd_K_A3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_番地, txtAdd_K_A3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_電話番号, txtTel_K_A3.Text.Trim)

                ' The representative designer for construction has the same fourteen-key shape as
                ' the design case's B1 row. It is read from the _K_B1 controls, so it can hold a
                ' different designer from the one stored for the design case.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士資格, cmbShikaku_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士登録, cmbShikakuTouroku_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士登録番号, txtShikakuNo_K_B1.Text.Trim)
                ' The fourteen lines of this block follow the key order of the design branch's B1
                ' block, line for line. A key added to one block therefore has a matching place in
                ' the other.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_会社名, txtComp_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_氏名, txtName_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_事務所資格, cmbJimu_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_事務所登録, cmbJimuTouroku_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_事務所登録番号, txtJimuNo_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_郵便番号, txtZip_K_B1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_都道府県, cmbAdd_K_B1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_市区郡, txtAdd_K_B1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_区町村, txtAdd_K_B1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_番地, txtAdd_K_B1_4.Text.Trim)
                ' The representative designer for construction is not read into the designer list
                ' below. That list's slot 1 comes from the shared txtSek..._1 and cmbSek..._1
                ' controls.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_電話番号, txtTel_K_B1.Text.Trim)

                ' The representative supervisor (B2) has the same fourteen-key shape as a
                ' designer. Combos supply the two qualifications and two registrations. Text boxes
                ' supply the two numbers, company, name, address parts and phone.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格, cmbShikaku_K_B2.Text.Trim)
                ' The supervisor's qualification keys use the same names as the designer's (建築士資格,
                ' 建築士登録 and its number), under 工事監理者 instead of 設計者. B2 never reads the B1
                ' controls, so a supervisor who is also the designer has to be entered twice.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録, cmbShikakuTouroku_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録番号, txtShikakuNo_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_会社名, txtComp_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_氏名, txtName_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_事務所資格, cmbJimu_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録, cmbJimuTouroku_K_B2.Text.Trim)
                ' txtJimuNo_K_B2 supplies the supervisor's office registration number as text.
                ' Nothing links it to the office registration chosen in cmbJimuTouroku_K_B2.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録番号, txtJimuNo_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_郵便番号, txtZip_K_B2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_都道府県, cmbAdd_K_B2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_市区郡, txtAdd_K_B2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_区町村, txtAdd_K_B2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_番地, txtAdd_K_B2_4.Text.Trim)
                ' With this phone the supervisor row ends at fourteen keys. The representative
                ' part of this branch has now written 58 keys: 30 for A1 to A3, 14 for B1 and 14
                ' for B2.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_電話番号, txtTel_K_B2.Text.Trim)

                ' The representative contractor (C1) has a different shape from the other rows. It
                ' has no kana keys and no architect or office qualification. It has one permit
                ' registration from a combo and its number from a text box, ten keys in all.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_会社名, txtComp_K_C1.Text.Trim)
                ' The contractor's company and name come first, before the permit pair. A
                ' contractor row with only its company filled is still written as ten keys, nine
                ' of them empty strings.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_氏名, txtName_K_C1.Text.Trim)
                ' Apart from the prefecture, the permit registration is the only combo in the C1
                ' row. The permit number on the next line is text and is not checked against it.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_許可登録, cmbKyoka_K_C1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_許可登録番号, txtKyokaNo_K_C1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_郵便番号, txtZip_K_C1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_都道府県, cmbAdd_K_C1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_市区郡, txtAdd_K_C1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_区町村, txtAdd_K_C1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_番地, txtAdd_K_C1_4.Text.Trim)
                ' With this phone the C1 row reaches ten keys, and the representative part of this
                ' branch reaches 68: thirty for A1 to A3, fourteen each for B1 and B2, and ten for
                ' C1.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_電話番号, txtTel_K_C1.Text.Trim)

                ' The construction notes come from txtBikouKen1 to 3, not from the design case's
                ' txtBikouSek boxes. The two cases keep separate notes.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_備考1, txtBikouKen1.Text.Trim)
                ' The three construction notes bring the representative part to 71 keys. As in the
                ' design branch, each box keeps its own key, and only the ends of its text are
                ' trimmed.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_備考2, txtBikouKen2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_備考3, txtBikouKen3.Text.Trim)

                ' These are the same applicant controls as in the TabDaihyou case, now written
                ' under the 建設_ keys. Renaming or replacing one of them changes what both cases
                ' store, so the two blocks have to be changed together.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ, txtShinComp_K_1.Text.Trim)
                ' Here txtShinComp_1 goes to 建設_申請者1_会社名. In the design branch the same box feeds
                ' 設計_申請者1_会社名. Which of the two keys receives it depends only on the Name of the
                ' leftmost tab.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名, txtShinComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名カナ, txtShinName_K_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名, txtShinName_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_郵便番号, txtShinZip_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_都道府県, cmbShinAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_市区郡, txtShinAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_区町村, txtShinAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_番地, txtShinAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_電話番号, txtShinTel_1.Text.Trim)
                ' This is the same _select_1 box as in the design case. A tick there reaches the
                ' 設計_ or 建設_ key depending on the leftmost tab, never both in one call.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示, CStr(_select_1.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ, txtShinComp_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名, txtShinComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_氏名カナ, txtShinName_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_氏名, txtShinName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_郵便番号, txtShinZip_2.Text.Trim)
                ' cmbShinAdd_2_1 is read under the 建設_ prefix here. A prefecture chosen in this
                ' shared combo is stored for whichever of the two application types the leftmost
                ' tab names.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_都道府県, cmbShinAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_市区郡, txtShinAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_区町村, txtShinAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_番地, txtShinAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_電話番号, txtShinTel_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示, CStr(_select_2.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ, txtShinComp_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名, txtShinComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_氏名カナ, txtShinName_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_氏名, txtShinName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_郵便番号, txtShinZip_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_都道府県, cmbShinAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_市区郡, txtShinAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_区町村, txtShinAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_番地, txtShinAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_電話番号, txtShinTel_3.Text.Trim)
                ' In this branch the flag for slot 3 also comes from _select_3. 建設_申請者3_第一面に表示
                ' receives the same "True" or "False" text that its 設計_ counterpart would.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示, CStr(_select_3.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ, txtShinComp_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名, txtShinComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_氏名カナ, txtShinName_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_氏名, txtShinName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_郵便番号, txtShinZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_都道府県, cmbShinAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_市区郡, txtShinAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_区町村, txtShinAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_番地, txtShinAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_電話番号, txtShinTel_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示, CStr(_select_4.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ, txtShinComp_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名, txtShinComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_氏名カナ, txtShinName_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_氏名, txtShinName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_郵便番号, txtShinZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_都道府県, cmbShinAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_市区郡, txtShinAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_区町村, txtShinAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_番地, txtShinAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_電話番号, txtShinTel_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示, CStr(_select_5.Checked))

                ' These are the shared applicant note lines, now written under the 建設_ keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1, txtShinEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等2, txtShinEtc2.Text.Trim)
                ' With this line the applicant section under 建設_ totals fifty-eight keys, the same
                ' count as under 設計_. Both branches read the same fifty-eight controls: eleven per
                ' slot and three note boxes.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3, txtShinEtc3.Text.Trim)

                ' This is the shared 建築主 list again, under the 建設_ keys. It has ten keys per slot
                ' and no display flag, as in the design case.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ, txtKenComp_K_1.Text.Trim)
                ' 建設_建築主1_会社名 reads txtKenComp_1, the same box that feeds 設計_建築主1_会社名 in the
                ' design branch. In the list, the _K_ of txtKenComp_K_1 above again marks the kana
                ' box. That differs from the _K_ in this branch's representative rows, where it
                ' does not mark kana.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名, txtKenComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_氏名カナ, txtKenName_K_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_氏名, txtKenName_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_郵便番号, txtKenZip_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_都道府県, cmbKenAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_市区郡, txtKenAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_区町村, txtKenAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_番地, txtKenAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_電話番号, txtKenTel_1.Text.Trim)


                ' Slot 2 of the shared 建築主 list reads only controls ending in 2. If slot 2 is
                ' empty while slots 1 and 3 are filled, slot 2 is written as ten empty strings.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ, txtKenComp_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名, txtKenComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_氏名カナ, txtKenName_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_氏名, txtKenName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_郵便番号, txtKenZip_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_都道府県, cmbKenAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_市区郡, txtKenAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_区町村, txtKenAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_番地, txtKenAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_電話番号, txtKenTel_2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ, txtKenComp_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名, txtKenComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_氏名カナ, txtKenName_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_氏名, txtKenName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_郵便番号, txtKenZip_3.Text.Trim)
                ' cmbKenAdd_3_1 is the prefecture of 建築主 slot 3 in both branches. A choice made
                ' there is written under 設計_ or 建設_ depending on the leftmost tab, never under
                ' both in one call.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_都道府県, cmbKenAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_市区郡, txtKenAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_区町村, txtKenAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_番地, txtKenAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_電話番号, txtKenTel_3.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ, txtKenComp_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名, txtKenComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_氏名カナ, txtKenName_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_氏名, txtKenName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_郵便番号, txtKenZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_都道府県, cmbKenAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_市区郡, txtKenAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_区町村, txtKenAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_番地, txtKenAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_電話番号, txtKenTel_4.Text.Trim)

                ' Slot 5 is also the last 建築主 slot of the construction branch. No 建設_建築主6_ key is
                ' written.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ, txtKenComp_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名, txtKenComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_氏名カナ, txtKenName_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_氏名, txtKenName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_郵便番号, txtKenZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_都道府県, cmbKenAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_市区郡, txtKenAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_区町村, txtKenAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_番地, txtKenAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_電話番号, txtKenTel_5.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1, txtKenEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等2, txtKenEtc2.Text.Trim)
                ' With this line the 建築主 section of this branch totals fifty-three keys, the same
                ' as in the design branch.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3, txtKenEtc3.Text.Trim)

                ' This is the shared designer list under the 建設_ keys. All five slots are written
                ' on every store, even when only the representative designer row is filled.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士資格, cmbSekShikaku_1.Text.Trim)
                ' Designer list slot 1 under 建設_ reads the same cmbSek... and txtSek..._1 controls
                ' as the design branch. A designer listed once is stored under whichever prefix
                ' the leftmost tab selects.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士登録, cmbSekShikakuTouroku_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士登録番号, txtSekShikakuNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_会社名, txtSekComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_氏名, txtSekName_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_事務所資格, cmbSekJimu_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_事務所登録, cmbSekJimuTouroku_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_事務所登録番号, txtSekJimuNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_郵便番号, txtSekZip_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_都道府県, cmbSekAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_市区郡, txtSekAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_区町村, txtSekAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_番地, txtSekAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_電話番号, txtSekTel_1.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士資格, cmbSekShikaku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士登録, cmbSekShikakuTouroku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士登録番号, txtSekShikakuNo_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_会社名, txtSekComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_氏名, txtSekName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_事務所資格, cmbSekJimu_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_事務所登録, cmbSekJimuTouroku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_事務所登録番号, txtSekJimuNo_2.Text.Trim)
                ' txtSekZip_2 is shared as well. Its text goes to 建設_設計者2_郵便番号 here and to the 設計_
                ' key of the same slot in the design branch, never to both in one call.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_郵便番号, txtSekZip_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_都道府県, cmbSekAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_市区郡, txtSekAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_区町村, txtSekAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_番地, txtSekAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_電話番号, txtSekTel_2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士資格, cmbSekShikaku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士登録, cmbSekShikakuTouroku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士登録番号, txtSekShikakuNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_会社名, txtSekComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_氏名, txtSekName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_事務所資格, cmbSekJimu_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_事務所登録, cmbSekJimuTouroku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_事務所登録番号, txtSekJimuNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_郵便番号, txtSekZip_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_都道府県, cmbSekAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_市区郡, txtSekAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_区町村, txtSekAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_番地, txtSekAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_電話番号, txtSekTel_3.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士資格, cmbSekShikaku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士登録, cmbSekShikakuTouroku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士登録番号, txtSekShikakuNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_会社名, txtSekComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_氏名, txtSekName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_事務所資格, cmbSekJimu_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_事務所登録, cmbSekJimuTouroku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_事務所登録番号, txtSekJimuNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_郵便番号, txtSekZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_都道府県, cmbSekAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_市区郡, txtSekAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_区町村, txtSekAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_番地, txtSekAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_電話番号, txtSekTel_4.Text.Trim)

                ' Slot 5 closes the designer list at seventy keys. With the three note lines that
                ' follow, the designer section again totals seventy-three keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士資格, cmbSekShikaku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士登録, cmbSekShikakuTouroku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士登録番号, txtSekShikakuNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_会社名, txtSekComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_氏名, txtSekName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_事務所資格, cmbSekJimu_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_事務所登録, cmbSekJimuTouroku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_事務所登録番号, txtSekJimuNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_郵便番号, txtSekZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_都道府県, cmbSekAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_市区郡, txtSekAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_区町村, txtSekAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_番地, txtSekAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_電話番号, txtSekTel_5.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1, txtSekEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等2, txtSekEtc2.Text.Trim)
                ' After this note line the branch has written 71 representative keys, 58 applicant
                ' keys, 53 建築主 keys and 73 designer keys, 255 so far.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3, txtSekEtc3.Text.Trim)

                ' The supervisor list controls (txtKanri..., cmbKanri...) are read only in this
                ' case. Each slot has the designer's fourteen-key shape, so the five slots give
                ' seventy keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格, cmbKanriShikaku_1.Text.Trim)
                ' The supervisor list uses the Kanri controls, which the design branch never
                ' reads. Through this method, a supervisor entered in the list reaches the
                ' document only when the leftmost tab is TabDaihyouKen.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録, cmbKanriShikakuTouroku_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録番号, txtKanriShikakuNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_会社名, txtKanriComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_氏名, txtKanriName_1.Text.Trim)
                ' Each supervisor slot keeps the designer key order. Architect qualification,
                ' registration and number come first, then company and name, then office
                ' qualification, registration and number, and last the postal code, four address
                ' parts and phone.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_事務所資格, cmbKanriJimu_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録, cmbKanriJimuTouroku_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録番号, txtKanriJimuNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_郵便番号, txtKanriZip_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_都道府県, cmbKanriAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_市区郡, txtKanriAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_区町村, txtKanriAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_番地, txtKanriAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号, txtKanriTel_1.Text.Trim)

                ' Slot 2 of the supervisor list reads only controls ending in 2. The
                ' representative supervisor in the B2 row is never copied into any slot, so the
                ' same supervisor may be entered in both places.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格, cmbKanriShikaku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録, cmbKanriShikakuTouroku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録番号, txtKanriShikakuNo_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_会社名, txtKanriComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_氏名, txtKanriName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_事務所資格, cmbKanriJimu_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録, cmbKanriJimuTouroku_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録番号, txtKanriJimuNo_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_郵便番号, txtKanriZip_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_都道府県, cmbKanriAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_市区郡, txtKanriAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_区町村, txtKanriAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_番地, txtKanriAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号, txtKanriTel_2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格, cmbKanriShikaku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録, cmbKanriShikakuTouroku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録番号, txtKanriShikakuNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_会社名, txtKanriComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_氏名, txtKanriName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_事務所資格, cmbKanriJimu_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録, cmbKanriJimuTouroku_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録番号, txtKanriJimuNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_郵便番号, txtKanriZip_3.Text.Trim)
                ' cmbKanriAdd_3_1 is the prefecture of supervisor slot 3. As in the other lists,
                ' the first suffix is the slot and the second is the address part.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_都道府県, cmbKanriAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_市区郡, txtKanriAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_区町村, txtKanriAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_番地, txtKanriAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号, txtKanriTel_3.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格, cmbKanriShikaku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録, cmbKanriShikakuTouroku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録番号, txtKanriShikakuNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_会社名, txtKanriComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_氏名, txtKanriName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_事務所資格, cmbKanriJimu_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録, cmbKanriJimuTouroku_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録番号, txtKanriJimuNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_郵便番号, txtKanriZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_都道府県, cmbKanriAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_市区郡, txtKanriAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_区町村, txtKanriAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_番地, txtKanriAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号, txtKanriTel_4.Text.Trim)

                ' Supervisor slot 5 is the last. No 建設_工事監理者6_ key is written.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格, cmbKanriShikaku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録, cmbKanriShikakuTouroku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録番号, txtKanriShikakuNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_会社名, txtKanriComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_氏名, txtKanriName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_事務所資格, cmbKanriJimu_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録, cmbKanriJimuTouroku_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録番号, txtKanriJimuNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_郵便番号, txtKanriZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_都道府県, cmbKanriAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_市区郡, txtKanriAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_区町村, txtKanriAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_番地, txtKanriAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号, txtKanriTel_5.Text.Trim)

                ' The supervisor note lines are read only in this case.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1, txtKanriEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等2, txtKanriEtc2.Text.Trim)
                ' With this line the supervisor section totals seventy-three keys, which brings
                ' this branch to 328.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3, txtKanriEtc3.Text.Trim)

                ' The contractor list controls (txtSekou..., cmbSekou...) are read only in this
                ' case. Each slot has the ten-key shape of the C1 row, so the five slots give
                ' fifty keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_会社名, txtSekouComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_氏名, txtSekouName_1.Text.Trim)
                ' cmbSekouKyoka_1 supplies the permit registration of slot 1 and txtSekouKyokaNo_1
                ' its number. They are stored as two keys, with no check between them.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録, cmbSekouKyoka_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録番号, txtSekouKyokaNo_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_郵便番号, txtSekouZip_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_都道府県, cmbSekouAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_市区郡, txtSekouAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_区町村, txtSekouAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_番地, txtSekouAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号, txtSekouTel_1.Text.Trim)

                ' Slot 2 of the contractor list reads only _2 controls. The representative
                ' contractor in the C1 row is not copied into it, so the same contractor may be
                ' entered in both places.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_会社名, txtSekouComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_氏名, txtSekouName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録, cmbSekouKyoka_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録番号, txtSekouKyokaNo_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_郵便番号, txtSekouZip_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_都道府県, cmbSekouAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_市区郡, txtSekouAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_区町村, txtSekouAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_番地, txtSekouAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号, txtSekouTel_2.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_会社名, txtSekouComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_氏名, txtSekouName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録, cmbSekouKyoka_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録番号, txtSekouKyokaNo_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_郵便番号, txtSekouZip_3.Text.Trim)
                ' cmbSekouAdd_3_1 gives the prefecture of contractor slot 3. Its text is trimmed
                ' before it is stored, like every other value.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_都道府県, cmbSekouAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_市区郡, txtSekouAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_区町村, txtSekouAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_番地, txtSekouAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号, txtSekouTel_3.Text.Trim)

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_会社名, txtSekouComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_氏名, txtSekouName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録, cmbSekouKyoka_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録番号, txtSekouKyokaNo_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_郵便番号, txtSekouZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_都道府県, cmbSekouAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_市区郡, txtSekouAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_区町村, txtSekouAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_番地, txtSekouAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号, txtSekouTel_4.Text.Trim)

                ' Slot 5 is the last contractor slot. No 建設_工事施工者6_ key is written.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_会社名, txtSekouComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_氏名, txtSekouName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録, cmbSekouKyoka_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録番号, txtSekouKyokaNo_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_郵便番号, txtSekouZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_都道府県, cmbSekouAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_市区郡, txtSekouAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_区町村, txtSekouAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_番地, txtSekouAdd_5_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号, txtSekouTel_5.Text.Trim)

                ' The contractor note lines are the last writes of the construction case.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1, txtSekouEtc1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2, txtSekouEtc2.Text.Trim)
                ' With this last note line the construction branch has written 381 keys: 328 up to
                ' the supervisor notes, then fifty contractor slot keys and three contractor note
                ' lines.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3, txtSekouEtc3.Text.Trim)

            ' Long-term applications write a much smaller set: a representative requester (A1), an
            ' agent (A2) and five listed requesters with display flags. No 建築主, designer,
            ' supervisor, contractor, note or その他必要な事項等 key is written here. None of the controls
            ' read by the other two cases are read in this branch.
            Case "TabDaihyouCho"

                ' The requester row is read from the _C_A1 controls, separate from the A1 rows of
                ' the other two cases. A representative entered for one application type does not
                ' carry over to another.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ, txtComp_kana_C_A1.Text.Trim)
                ' Where the other two branches store a 申請者, the long-term branch stores a 依頼者. The
                ' row has the same ten-key shape: company and name each with kana, postal code,
                ' four address parts and phone.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_会社名, txtComp_C_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_氏名カナ, txtName_kana_C_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_氏名, txtName_C_A1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_郵便番号, txtZip_C_A1.Text.Trim)
                ' cmbAdd_C_A1_1 gives the requester's prefecture. A prefecture chosen in
                ' cmbAdd_A1_1 or cmbAdd_K_A1_1 of the other branches is not read here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_都道府県, cmbAdd_C_A1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_市区郡, txtAdd_C_A1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_区町村, txtAdd_C_A1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_番地, txtAdd_C_A1_4.Text.Trim)
                ' With this phone the requester row ends at ten keys. When another branch runs,
                ' this method does not touch any 長期_ key, so values written earlier under 長期_ are
                ' left as they were.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_電話番号, txtTel_C_A1.Text.Trim)

                ' The agent row for long-term applications uses its own _C_A2 controls. The agent
                ' keys of the design and construction cases are not written here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_会社名カナ, txtComp_kana_C_A2.Text.Trim)
                ' The agent row mirrors the requester row at ten keys. txtComp_kana_C_A2 and
                ' txtComp_kana_C_A1 differ only in their row suffix, and that suffix is what
                ' selects the agent controls.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_会社名, txtComp_C_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_氏名カナ, txtName_kana_C_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_氏名, txtName_C_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_郵便番号, txtZip_C_A2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_都道府県, cmbAdd_C_A2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_市区郡, txtAdd_C_A2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_区町村, txtAdd_C_A2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_番地, txtAdd_C_A2_4.Text.Trim)
                ' With this phone the agent row is complete, and the long-term branch has written
                ' twenty keys, all from the two representative rows. This branch has no note keys.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_電話番号, txtTel_C_A2.Text.Trim)


                ' The requester list controls (txtIra..., cmbIraAdd_n_1) follow the applicant list
                ' shape. Each slot has eleven keys including the flag, fifty-five for the five
                ' slots. Slot n is written only from controls ending in n.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ, txtIraComp_K_1.Text.Trim)
                ' In the requester list, as in the applicant list, the _K_n controls feed the カナ
                ' keys. txtIraComp_K_1 goes to 会社名カナ and txtIraComp_1 to 会社名.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_会社名, txtIraComp_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_氏名カナ, txtIraName_K_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_氏名, txtIraName_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_郵便番号, txtIraZip_1.Text.Trim)
                ' cmbIraAdd_1_1 is slot 1's prefecture, following the slot-then-part numbering.
                ' The requester list controls are separate from the txtShin... controls, so the
                ' listed applicants of the other two branches never appear here.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_都道府県, cmbIraAdd_1_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_市区郡, txtIraAdd_1_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_区町村, txtIraAdd_1_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_番地, txtIraAdd_1_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_電話番号, txtIraTel_1.Text.Trim)
                ' These flags come from _iraSel1 to _iraSel5, not from the _select_n boxes of the
                ' other two cases. Ticks on the applicant list never reach the 長期_ keys. The
                ' stored text is the same "True" or "False" as there.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示, CStr(_iraSel1.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ, txtIraComp_K_2.Text.Trim)
                ' Slot 2 reads only _2 controls. If slot 2 is empty while slots 1 and 3 are
                ' filled, slot 2 is still written, with its ten text keys as empty strings and its
                ' flag taken from _iraSel2.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_会社名, txtIraComp_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_氏名カナ, txtIraName_K_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_氏名, txtIraName_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_郵便番号, txtIraZip_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_都道府県, cmbIraAdd_2_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_市区郡, txtIraAdd_2_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_区町村, txtIraAdd_2_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_番地, txtIraAdd_2_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_電話番号, txtIraTel_2.Text.Trim)
                ' Unlike _select_2, _iraSel2 has no underscore before its number. The rule is
                ' still the same: one flag per slot, read through Checked.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示, CStr(_iraSel2.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ, txtIraComp_K_3.Text.Trim)
                ' Requester slot 3 follows the same layout. When this block is edited, the digit
                ' in each key name and the suffix on each control must stay in step, or one slot's
                ' text is stored under another slot's key.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_会社名, txtIraComp_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_氏名カナ, txtIraName_K_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_氏名, txtIraName_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_郵便番号, txtIraZip_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_都道府県, cmbIraAdd_3_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_市区郡, txtIraAdd_3_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_区町村, txtIraAdd_3_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_番地, txtIraAdd_3_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_電話番号, txtIraTel_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示, CStr(_iraSel3.Checked))


                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ, txtIraComp_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_会社名, txtIraComp_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_氏名カナ, txtIraName_K_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_氏名, txtIraName_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_郵便番号, txtIraZip_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_都道府県, cmbIraAdd_4_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_市区郡, txtIraAdd_4_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_区町村, txtIraAdd_4_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_番地, txtIraAdd_4_4.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_電話番号, txtIraTel_4.Text.Trim)
                ' As in every listed slot, the flag for slot 4 is written after the slot's ten
                ' text keys. Its stored text depends on _iraSel4 alone, not on whether the slot
                ' holds any data.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示, CStr(_iraSel4.Checked))

                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ, txtIraComp_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_会社名, txtIraComp_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_氏名カナ, txtIraName_K_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_氏名, txtIraName_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_郵便番号, txtIraZip_5.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_都道府県, cmbIraAdd_5_1.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_市区郡, txtIraAdd_5_2.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_区町村, txtIraAdd_5_3.Text.Trim)
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_番地, txtIraAdd_5_4.Text.Trim)
                ' With this phone and the flag after it, the long-term branch totals seventy-five
                ' keys: twenty for the requester and agent rows and fifty-five for the list.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_電話番号, txtIraTel_5.Text.Trim)
                ' This is the last write of the method. There is no sixth requester slot.
                _document.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示, CStr(_iraSel5.Checked))

        End Select
    End Sub

#End Region


End Class
End Namespace

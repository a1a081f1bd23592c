' Copies values from the shared _document into its construction template for two pages of the
' application. The page-two method reads the applicant, agent, building owner, designer,
' construction supervisor and contractor fields, plus the remarks, from
' _document.ApplicationSummary. The page-three method reads the building site and the remaining
' text lines from _document.Overview. Each value is written with TemplateConstruction.SetValue
' under its own key. Most fields are copied one to one. Address lines are built by joining several
' parts with & and no separator. Both methods reuse one local string, and none of their writes
' read anything back from the template.
#Region " Option and Imports "

Option Explicit On
Option Strict On

Imports ExcelElements

Imports FENLANIX.ExcelUtility
Imports FENLANIX.FileSystemUtility

#End Region

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageConstruction
    Inherits SimpleDocumentBase

#Region " 建設 - 第二面 申請書を記入 "

    ''' <summary> "建設 - 第二面 申請書を記入" に転記します。 </summary>
    Private Sub SyncConstructionApplicationReport2()

        '----------------------------
        ' "建設 - 第二面 申請書を記入" に転記します。
        '----------------------------
        Dim val As String = ""

        '『申請者』
        '    "第二面_申請者_フリガナ_上段"　＝　"申請書_フォーム_建設_申請者_会社名カナ"
        '    "第二面_申請者_フリガナ_下段"　＝　"申請書_フォーム_建設_申請者_氏名カナ"
        '    "第二面_申請者_上段"　＝　"申請書_フォーム_建設_申請者_会社名"
        '    "第二面_申請者_下段"　＝　"申請書_フォーム_建設_申請者_氏名"
        '    "第二面_申請者_郵便番号"　＝　"申請書_フォーム_建設_申請者_郵便番号"
        '    "第二面_申請者_住所_上段"　＝　"申請書_フォーム_建設_申請者_都道府県" ＆ "申請書_フォーム_建設_申請者_市区郡" ＆ "申請書_フォーム_建設_申請者_区町村"
        '    "第二面_申請者_住所_下段"　＝　"申請書_フォーム_建設_申請者_番地"
        '    "第二面_申請者_電話番号"　＝　"申請書_フォーム_建設_申請者_電話番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名カナ)
        ' The company kana goes to the upper furigana row and the person's kana to the lower row
        ' at 42. This mirrors the name rows at 45 and 48, where the company is above and the
        ' person below.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_フリガナ_上段, val)

        ' val is reassigned with = here rather than &=, which drops the previous field's text.
        ' Every block in both methods starts this way. A block that began with &= would carry the
        ' previous field into the next cell.
        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名カナ)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_フリガナ_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_下段, val)

        ' The postal code is passed through as read; this method does not format or check it.
        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_郵便番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_郵便番号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県)
        ' The upper address line joins the prefecture, city/county and ward/town parts with no
        ' separator. For example, "A県", "B市" and "C町" give "A県B市C町". The & operator treats Nothing
        ' as an empty string, so a missing part simply drops out of the joined text.
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡)
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村)
        ' The street part 番地 is kept out of this join and written on its own at 59. The two
        ' address rows together therefore hold the full address.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_住所_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_住所_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_電話番号)
        ' The phone number ends the applicant block, which writes eight template cells in all.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_申請者_電話番号, val)

        '『代理者』
        '    "第二面_代理者_フリガナ_上段"　＝　"申請書_フォーム_建設_代理者_会社名カナ"
        '    "第二面_代理者_フリガナ_下段"　＝　"申請書_フォーム_建設_代理者_氏名カナ"
        '    "第二面_代理者_上段"　＝　"申請書_フォーム_建設_代理者_会社名"
        '    "第二面_代理者_下段"　＝　"申請書_フォーム_建設_代理者_氏名"
        '    "第二面_代理者_郵便番号"　＝　"申請書_フォーム_建設_代理者_郵便番号"
        '    "第二面_代理者_住所_上段"　＝　"申請書_フォーム_建設_代理者_都道府県" ＆ "申請書_フォーム_建設_代理者_市区郡" ＆ "申請書_フォーム_建設_代理者_区町村"
        '    "第二面_代理者_住所_下段"　＝　"申請書_フォーム_建設_代理者_番地"
        '    "第二面_代理者_電話番号"　＝　"申請書_フォーム_建設_代理者_電話番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名カナ)
        ' The agent block repeats the applicant block field for field, with 代理者 in place of 申請者 on
        ' both the source and target keys. A change to the layout of one party block usually has
        ' to be made in each of them.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_フリガナ_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名カナ)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_フリガナ_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_郵便番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_郵便番号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県)
        ' The agent's upper address line uses the same three-part join with no separator as the
        ' applicant's.
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡)
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_住所_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_住所_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_電話番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_代理者_電話番号, val)

        '『建築主』
        '    "第二面_建築主_フリガナ_上段"　＝　"申請書_フォーム_建設_建築主_会社名カナ"
        '    "第二面_建築主_フリガナ_下段"　＝　"申請書_フォーム_建設_建築主_氏名カナ"
        '    "第二面_建築主_上段"　＝　"申請書_フォーム_建設_建築主_会社名"
        '    "第二面_建築主_下段"　＝　"申請書_フォーム_建設_建築主_氏名"
        '    "第二面_建築主_郵便番号"　＝　"申請書_フォーム_建設_建築主_郵便番号"
        '    "第二面_建築主_住所_上段"　＝　"申請書_フォーム_建設_建築主_都道府県" ＆ "申請書_フォーム_建設_建築主_市区郡" ＆ "申請書_フォーム_建設_建築主_区町村"
        '    "第二面_建築主_住所_下段"　＝　"申請書_フォーム_建設_建築主_番地"
        '    "第二面_建築主_電話番号"　＝　"申請書_フォーム_建設_建築主_電話番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名カナ)
        ' The building-owner block follows the same eight-cell pattern: kana rows, company and
        ' person rows, postal code, the joined upper address, the street line and the phone
        ' number.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_フリガナ_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名カナ)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_フリガナ_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_郵便番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_郵便番号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_都道府県)
        ' The building owner's upper address line uses the same three-part join as the other
        ' parties.
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_市区郡)
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_住所_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_住所_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_電話番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_建築主_電話番号, val)

        '『設計者』

        '    "第二面_設計者_資格_建築士"　＝　"申請書_フォーム_建設_設計者_建築士資格"
        '    "第二面_設計者_資格_登録"　＝　"申請書_フォーム_建設_設計者_建築士登録"
        '    "第二面_設計者_資格_号"　＝　"申請書/フォーム_建設_設計者_建築士登録番号"
        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士資格)
        ' The designer section opens with three separate qualification cells: architect class,
        ' registering authority (here) and registration number. The designer has no furigana rows.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_資格_建築士, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_資格_登録, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_資格_号, val)

        '    "第二面_設計者_氏名"　＝　"申請書_フォーム_建設_設計者_氏名"
        '    "第二面_設計者_建築士事務所名"　＝　"申請書_フォーム_建設_設計者_会社名"
        '    "第二面_設計者_建築士事務所名_建築士事務所"　＝　"申請書/フォーム_建設_設計者_事務所資格"
        '    "第二面_設計者_建築士事務所名_知事登録第"　＝　"申請書/フォーム_建設_設計者_事務所登録"
        '    "第二面_設計者_建築士事務所名_号"　＝　"申請書/フォーム_建設_設計者_事務所登録番号"
        '    "第二面_設計者_郵便番号"　＝　"申請書_フォーム_建設_設計者_郵便番号"
        '    "第二面_設計者_所在地_上段"　＝　"申請書_フォーム_建設_設計者_都道府県" ＆ "申請書_フォーム_建設_設計者_市区郡" ＆ "申請書_フォーム_建設_設計者_区町村"
        '    "第二面_設計者_所在地_下段"　＝　"申請書_フォーム_建設_設計者_番地"
        '    "第二面_設計者_電話番号"　＝　"申請書_フォーム_建設_設計者_電話番号"
        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_氏名)
        ' The designer's name fills a single cell with no upper/lower split. The company name read
        ' at 162 goes into the architect-office name cell.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_氏名, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_建築士事務所名, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所資格)
        ' The office qualification, its registering authority at 169 and its number at 172 go into
        ' three cells next to the office name. Each is copied as read, with no joining.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_建築士事務所名_建築士事務所, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_建築士事務所名_知事登録第, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_建築士事務所名_号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_郵便番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_郵便番号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_都道府県)
        ' The designer's address target is named 所在地 rather than 住所, but it is built the same way.
        ' The three parts are joined for the upper line and 番地 goes below at 183.
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_市区郡)
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_所在地_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_所在地_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_電話番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_設計者_電話番号, val)

        '『工事監理者』
        '    "第二面_工事監理者_資格_建築士"　＝　"申請書_フォーム_建設_工事監理者_建築士資格"
        '    "第二面_工事監理者_資格_登録"　＝　"申請書_フォーム_建設_工事監理者_建築士登録"
        '    "第二面_工事監理者_資格_号"　＝　"申請書/フォーム_建設_工事監理者_建築士登録番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格)
        ' The construction-supervisor section mirrors the designer section exactly: three
        ' qualification cells, a single name cell, office name and registration cells, postal
        ' code, a two-row location and the phone number.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_資格_建築士, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_資格_登録, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_資格_号, val)

        '    "第二面_工事監理者_氏名"　＝　"申請書_フォーム_建設_工事監理者_氏名"
        '    "第二面_工事監理者_建築士事務所名"　＝　"申請書_フォーム_建設_工事監理者_会社名"
        '    "第二面_工事監理者_建築士事務所名_建築士事務所"　＝　"申請書/フォーム_建設_工事監理者_事務所資格"
        '    "第二面_工事監理者_建築士事務所名_知事登録第"　＝　"申請書/フォーム_建設_工事監理者_事務所登録"
        '    "第二面_工事監理者_建築士事務所名_号"　＝　"申請書/フォーム_建設_工事監理者_事務所登録番号"
        '    "第二面_工事監理者_郵便番号"　＝　"申請書_フォーム_建設_工事監理者_郵便番号"
        '    "第二面_工事監理者_所在地_上段"　＝　"申請書_フォーム_建設_工事監理者_都道府県" ＆ "申請書_フォーム_建設_工事監理者_市区郡" ＆ "申請書_フォーム_建設_工事監理者_区町村"
        '    "第二面_工事監理者_所在地_下段"　＝　"申請書_フォーム_建設_工事監理者_番地"
        '    "第二面_工事監理者_電話番号"　＝　"申請書_フォーム_建設_工事監理者_電話番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
        ' The supervisor's name is one cell, as for the designer. The company name at 215 goes
        ' into the office-name cell.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_氏名, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_建築士事務所名, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所資格)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_建築士事務所名_建築士事務所, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_建築士事務所名_知事登録第, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_建築士事務所名_号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_郵便番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_郵便番号, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_都道府県)
        ' The supervisor's upper location line uses the same join of prefecture, city/county and
        ' ward/town with no separator.
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_市区郡)
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_所在地_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_所在地_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_電話番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事監理者_電話番号, val)

        '『工事施工者』
        '    "第二面_工事施工者_上段"　＝　"申請書/フォーム_建設_工事施工者_会社名"
        '    "第二面_工事施工者_下段"　＝　"申請書/フォーム_建設_工事施工者_氏名"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
        ' The contractor block puts the company in the upper cell and the person in the lower cell
        ' at 249. It writes no furigana rows and no qualification cells.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_下段, val)

        '    "第二面_工事施工者_営業所名_建設業の許可"　＝　"申請書/フォーム_建設_工事施工者_許可登録"
        '    "第二面_工事施工者_営業所名_号"　＝　"申請書/フォーム_建設_工事施工者_許可登録番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_許可登録)
        ' The contractor's construction-business license authority and its number at 258 fill the
        ' two cells next to the office name.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_営業所名_建設業の許可, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_許可登録番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_営業所名_号, val)

        '    "第二面_工事施工者_郵便番号"　＝　"申請書/フォーム_建設_工事施工者_郵便番号"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_郵便番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_郵便番号, val)

        '    "第二面_工事施工者_所在地_上段"　＝　"申請書/フォーム_建設_工事施工者_都道府県" ＆ "申請書/フォーム_建設_工事施工者_市区郡" ＆ "申請書/フォーム_建設_工事施工者_区町村"
        '    "第二面_工事施工者_所在地_下段"　＝　"申請書/フォーム_建設_工事施工者_番地"
        '    "第二面_工事施工者_電話番号"　＝　"申請書/フォーム_建設_工事施工者_電話番号"
        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_都道府県)
        ' The contractor's upper location line joins the same three parts as the other parties,
        ' and 番地 goes on the lower line at 274.
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_市区郡)
        val &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_所在地_上段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_所在地_下段, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_工事施工者_電話番号, val)

        '『備考』
        '   "第二面_備考_1行目"　＝　"申請書/フォーム_建設_備考1"
        '   "第二面_備考_2行目"　＝　"申請書/フォーム_建設_備考2"
        '   "第二面_備考_3行目"　＝　"申請書/フォーム_建設_備考3"
        '   "第二面_備考_建築物名称"　＝　"電子申請受信票_案件名称"

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考1)
        ' The three remark lines are copied one to one from 建設_備考1 to 建設_備考3 into lines one to
        ' three.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_備考_1行目, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_備考_2行目, val)

        val = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_備考_3行目, val)

        ' The building-name remark is read from _document.Properties.SubjectName rather than from
        ' ApplicationSummary. The cell therefore shows whatever subject name the properties hold
        ' when this method runs.
        val = _document.Properties.SubjectName
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面_備考_建築物名称, val)

    End Sub


#End Region

#Region " 建設 - 第三面 建築計画等について記入 "

    ''' <summary> "建設 - 第三面 建築計画等について記入" に転記します。 </summary>
    Private Sub SyncConstructionApplicationReport3()

        '----------------------------
        ' "建設 - 第三面 建築計画等について記入" に転記します。
        '----------------------------
        Dim val As String = ""

        '"第三面_建築場所_地名地番"　＝　"申請書_フォーム_建設_概要_地番_都道府県" ＆ "申請書_フォーム_建設_概要_地番_市区郡" ＆ "申請書_フォーム_建設_概要_地番_区町村" ＆ "申請書_フォーム_建設_概要_地番_地番"
        '"第三面_建築場所_住居表示"　＝　"申請書_フォーム_建設_概要_表示_都道府県" ＆ "申請書_フォーム_建設_概要_表示_市区郡" ＆ "申請書_フォーム_建設_概要_表示_区町村" ＆ "申請書_フォーム_建設_概要_表示_番地"

        val = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        ' Page three reads from _document.Overview instead of ApplicationSummary. The lot-number
        ' location joins four parts, including 番地, into one cell, whereas page two puts 番地 on a
        ' separate line. For example, "A県", "B市", "C町" and "1-2" give "A県B市C町1-2".
        val &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        val &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        val &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_建築場所_地名地番, val)

        val = _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
        ' The residence-display location is built separately from the 表示 keys with the same
        ' four-part join. Either location cell can be filled while the other is empty. If all four
        ' parts are Nothing, the & chain yields an empty string rather than Nothing.
        val &= _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
        val &= _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
        val &= _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_建築場所_住居表示, val)

        '『その他必要な事項』
        '   "第三面_その他必要な事項_1行目"　＝　"申請書_フォーム_建設_概要_その他事項1"
        '   "第三面_その他必要な事項_2行目"　＝　"申請書_フォーム_建設_概要_その他事項2"
        '   "第三面_その他必要な事項_3行目"　＝　"申請書_フォーム_建設_概要_その他事項3"
        val = _document.Overview.GetValue(DocumentOverviewKeys.その他事項1)
        ' The three "other required items" lines are copied one to one from その他事項1 to その他事項3. No
        ' joining or trimming is done.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_その他必要な事項_1行目, val)

        val = _document.Overview.GetValue(DocumentOverviewKeys.その他事項2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_その他必要な事項_2行目, val)

        val = _document.Overview.GetValue(DocumentOverviewKeys.その他事項3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_その他必要な事項_3行目, val)

        '『備考』
        '   "第三面_備考_1行目"　＝　"申請書_フォーム_建設_概要_備考1"
        '   "第三面_備考_2行目"　＝　"申請書_フォーム_建設_概要_備考2"
        '   "第三面_備考_3行目"　＝　"申請書_フォーム_建設_概要_備考3"
        val = _document.Overview.GetValue(DocumentOverviewKeys.備考1)
        ' These page-three remarks come from the Overview keys 備考1 to 備考3. They are separate from
        ' the page-two remark keys in ApplicationSummary, so the two pages can show different
        ' remarks.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_備考_1行目, val)

        val = _document.Overview.GetValue(DocumentOverviewKeys.備考2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_備考_2行目, val)

        val = _document.Overview.GetValue(DocumentOverviewKeys.備考3)
        ' The third remark line is the last write. The method returns with every page-three target
        ' key written once, in the order shown.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_備考_3行目, val)

    End Sub

#End Region

End Class
End Namespace

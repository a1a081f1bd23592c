' Copies the designer section of the application summary into the construction template's 第二面別紙4
' fields, one source key to one target key at a time. Data flows in one direction: each value is
' read from _document.ApplicationSummary and written to _document.TemplateConstruction, so both
' must be non-null on the shared _document before the call. The same twelve-field block is
' repeated for 設計者1 through 設計者5, followed by three free-text lines. The only transformation is
' the upper address line, which joins three summary values with no separator. Every other value
' passes through unchanged.
Imports Microsoft.VisualBasic
Imports System.Windows
Imports Belsara.Belnedex.Documents
Imports Belsara.PdfForm


Namespace DocumentObjects

    Partial Public Class DocumentTemplateWorkPageConstruction
        Inherits SimpleDocumentBase


        ''' <summary>
        ''' Makes 63 template writes in total: twelve for each of the five designers, plus three for
        ''' the その他必要な情報 lines. Each target key is set on every run whatever it held before, and an
        ''' empty summary value is written just like a filled one. No step reads the template, and
        ''' no step depends on an earlier write, apart from the address joins.
        ''' </summary>
        Private Sub SyncConstructionReport2_Separate4()
            ' Reused as a scratch buffer for every field. Each block starts with a plain
            ' assignment, so nothing carries over from the previous field, and the empty initial
            ' value is never read.
            Dim value As String = ""

            ' The first three designer-1 steps form the architect qualification group. 建築士資格 goes
            ' to 資格_建築士, 建築士登録 goes to 資格_登録, and 建築士登録番号 goes to 資格_号. The 資格_号 target is
            ' distinct from the plain 号 target used later for the office number.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_資格_建築士, value)


            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_資格_登録, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_資格_号, value)

            ' The name is copied as is; no trimming or formatting happens here, so whatever
            ' spacing the summary holds reaches the template.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_氏名, value)

            ' The source key is 会社名 but the target is 建築士事務所名, so the summary's company name field
            ' is what fills the office name on the form.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_建築士事務所名, value)

            ' These three steps are the office registration group. 事務所資格 goes to 建築士事務所, 事務所登録
            ' goes to 知事登録第, and 事務所登録番号 goes to the unprefixed 号 target. Swapping 号 with 資格_号
            ' would put the office number in the architect registration slot without raising any
            ' error.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_建築士事務所, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_知事登録第, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_号, value)

            ' The postal code is passed through unchanged, so any hyphen, or the lack of one,
            ' comes from the summary.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_郵便番号, value)


            ' The upper address line joins 都道府県, 市区郡 and 区町村 in that order, with nothing inserted
            ' between them. For example, parts "A", "BC" and "D" produce "ABCD". If the middle
            ' part is empty the others close up: "A", "" and "D" give "AD".
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_都道府県)
            ' This += relies on value still holding the 都道府県 result from the line above.
            ' Reordering these three lines changes the order of the address parts in the output.
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_所在地_上段, value)

            ' 番地 alone fills the lower address line. The address is therefore split across two
            ' template fields: the region parts above and the street part below.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_所在地_下段, value)

            ' The telephone number ends the designer-1 block. The twelve writes from 資格_建築士 to
            ' here are the full per-designer set, and each later block repeats them with only the
            ' designer index changed.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者1_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者1_電話番号, value)


            ' The designer 2 block uses the same twelve mappings as designer 1, with 設計者2 in both
            ' the source and target key names. Nothing loops over the designer index, so a field
            ' added or changed in one block must be edited the same way in all five.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_資格_建築士, value)


            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_資格_登録, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_資格_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_氏名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_建築士事務所名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_建築士事務所, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_知事登録第, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_郵便番号, value)


            ' Designer 2's upper address line uses the same three-part join as designer 1: 都道府県,
            ' 市区郡 and 区町村, with no separator.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_所在地_上段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_所在地_下段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者2_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者2_電話番号, value)


            ' The designer 3 block matches the blocks above in shape, pairing 設計者3 source keys
            ' with 設計者3 targets.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_資格_建築士, value)


            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_資格_登録, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_資格_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_氏名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_建築士事務所名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_建築士事務所, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_知事登録第, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_郵便番号, value)


            ' Designer 3's upper address line is joined without separators, so an empty part
            ' simply drops out.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_所在地_上段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_所在地_下段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者3_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者3_電話番号, value)


            ' The designer 4 block matches the blocks above in shape, pairing 設計者4 source keys
            ' with 設計者4 targets.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_資格_建築士, value)


            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_資格_登録, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_資格_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_氏名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_建築士事務所名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_建築士事務所, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_知事登録第, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_郵便番号, value)


            ' Designer 4's upper address line is joined without separators, so an empty part
            ' simply drops out.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_所在地_上段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_所在地_下段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者4_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者4_電話番号, value)


            ' The designer 5 block is the last repeated set; no sixth designer is copied, even if
            ' the summary holds one.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_資格_建築士, value)


            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_資格_登録, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_資格_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_氏名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_氏名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_会社名)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_建築士事務所名, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所資格)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_建築士事務所, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_知事登録第, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_号, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_郵便番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_郵便番号, value)


            ' Designer 5's upper address line is joined without separators, so an empty part
            ' simply drops out.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_区町村)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_所在地_上段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_番地)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_所在地_下段, value)

            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者5_電話番号)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_設計者5_電話番号, value)


            ' The three その他必要な事項等 values are not tied to any single designer. Source entries 1, 2
            ' and 3 map in order to the 1行目, 2行目 and 3行目 lines of その他必要な情報.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_その他必要な情報_1行目, value)

            ' The second free-text line is copied on its own. Like every other field, an empty
            ' source value is still written.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等2)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_その他必要な情報_2行目, value)

            ' This is the method's last write. The three lines are copied separately, so text is
            ' not split, wrapped or shifted between them here.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3)
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙4_その他必要な情報_3行目, value)

        End Sub

    End Class
End Namespace

' Copies the supervising-architect entries for annex 5 and the contractor entries for annex 6 from
' the document's application summary into its construction template, one key at a time. Both
' private subs read through Me._document.ApplicationSummary.GetValue and write through
' Me._document.TemplateConstruction.SetValue. The summary is always the source and the template
' the destination: neither sub reads the template or writes the summary. Each sub handles five
' numbered parties plus three free-text lines. The one transformation is joining three address
' parts into a single upper address row. The two subs write disjoint key sets (第二面別紙5 versus
' 第二面別紙6) and share nothing but the document, so their relative order does not matter, but each
' must run after the summary holds the values it is meant to copy.
Imports ZALRETRA.Utility

Namespace DocumentObjects

    Partial Public Class DocumentTemplateWorkPageConstruction
        Inherits SimpleDocumentBase

#Region "別紙5"

#Region "工事監理者"

        ''' <summary>
        ''' 別紙5の同期
        ''' </summary>
        Private Sub SyncConstructionReport2_Separate5()

            ' Annex 5 sync. For each of supervisors 1 through 5 it writes twelve template keys:
            ' three qualification parts, name, office name, office qualification, office
            ' registration and its number, postal code, two address rows and phone. That gives
            ' sixty keys, then three free-text lines, so 63 writes from 73 reads, because each
            ' upper address row needs three reads. value is a scratch buffer reused by every
            ' block, and each block's first read assigns with = so nothing from the previous field
            ' leaks into the next.
            Dim value As String = ""

            '工事監理者１ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格)
            ' The personal qualification is spread over three template keys: this one takes the
            ' architect qualification, and the next two take the registration and its number, each
            ' from its own summary key. No combined string is parsed or split here.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_資格_建築士, value)

            '工事監理者１ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録)
            ' Registration part of the personal qualification. It is kept apart from the office
            ' registration written further down to 知事登録第 and 号.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_資格_登録, value)

            '工事監理者１ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録番号)
            ' Registration number for the person; it goes to 資格_号, whereas the office registration
            ' number later goes to the bare 号 key.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_資格_号, value)

            '工事監理者１ 氏名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_氏名)
            ' The supervisor's name is copied unchanged; no trimming or formatting happens between
            ' GetValue and SetValue in any block of this file.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_氏名, value)

            '工事監理者１ 建築士事務所名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_会社名)
            ' Source and target names differ here: the summary's 会社名 key feeds the template's
            ' 建築士事務所名 slot. Renaming either enum member must keep this pairing in all five
            ' supervisor blocks.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_建築士事務所名, value)

            '工事監理者１ 建築士事務所
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所資格)
            ' Likewise, 事務所資格 in the summary maps to 建築士事務所 in the template; every supervisor
            ' block follows this same source-to-target map.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_建築士事務所, value)

            '工事監理者１ 知事登録第  
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録)
            ' 事務所登録 fills the 知事登録第 slot, and the next block puts 事務所登録番号 into 号. These office
            ' fields are distinct from the personal registration written to 資格_登録 and 資格_号 above.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_知事登録第, value)

            '工事監理者１ 号    
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_号, value)

            '工事監理者１ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_郵便番号)
            ' The postal code is copied as one value into its own key and is not prepended to
            ' either address row.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_郵便番号, value)

            '工事監理者１ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_都道府県)
            ' The upper address row is built by concatenation: prefecture first, then 市区郡, then
            ' 区町村, appended in that order with no separator. For parts "P", "C" and "W" the
            ' template receives "PCW"; with an empty middle part it receives "PW". Reordering
            ' these three lines changes the stored address.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_市区郡)
            ' += appends rather than replaces. The block must open with = on the prefecture read,
            ' otherwise the postal code still held in value from the block above would be prefixed
            ' to the address.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_区町村)
            ' Only the joined string is written; the three parts get no separate template keys, so
            ' the template cannot tell where one part ends and the next begins.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_所在地_上段, value)

            '工事監理者１ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_番地)    '2013/09/27 不具合09-146 所在地（番地）の項目名称が誤っていたため項目変更
            ' The lower address row takes 番地 by itself and is never joined to the upper row, so a
            ' full address is spread over two template keys.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_所在地_下段, value)

            '工事監理者１ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号)
            ' Phone closes the supervisor 1 block. The next four blocks repeat the same twelve-key
            ' pattern with the numeral changed in both key names, so a field added for one
            ' supervisor needs a matching block for each of the others.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者1_電話番号, value)

            '工事監理者２ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格)
            ' Supervisor 2 block: the same shape and order as supervisor 1, differing only in the
            ' numeral embedded in every source and target key.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_資格_建築士, value)

            '工事監理者２ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_資格_登録, value)

            '工事監理者２ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_資格_号, value)

            '工事監理者２ 氏名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_氏名, value)

            '工事監理者２ 建築士事務所名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_会社名)
            ' As for supervisor 1, 会社名 in the summary becomes 建築士事務所名 in the template.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_建築士事務所名, value)

            '工事監理者２ 建築士事務所
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所資格)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_建築士事務所, value)

            '工事監理者２ 知事登録第  
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_知事登録第, value)

            '工事監理者２ 号    
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_号, value)

            '工事監理者２ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_郵便番号, value)

            '工事監理者２ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_都道府県)
            ' Same three-part join as for supervisor 1; the = on the prefecture line above resets
            ' value before these appends.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_所在地_上段, value)

            '工事監理者２ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_番地)    '2013/09/27 不具合09-146 所在地（番地）の項目名称が誤っていたため項目変更
            ' 番地 alone fills the lower row, mirroring supervisor 1.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_所在地_下段, value)

            '工事監理者２ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者2_電話番号, value)

            '工事監理者３ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格)
            ' Supervisor 3 block, keyed with 3 throughout. A wrong numeral in any one key would
            ' copy another supervisor's data or leave this one's slot unwritten, with no check
            ' here to catch it.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_資格_建築士, value)

            '工事監理者３ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_資格_登録, value)

            '工事監理者３ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_資格_号, value)

            '工事監理者３ 氏名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_氏名, value)

            '工事監理者３ 建築士事務所名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_会社名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_建築士事務所名, value)

            '工事監理者３ 建築士事務所
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所資格)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_建築士事務所, value)

            '工事監理者３ 知事登録第  
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_知事登録第, value)

            '工事監理者３ 号    
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_号, value)

            '工事監理者３ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_郵便番号, value)

            '工事監理者３ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_都道府県)
            ' Prefecture, 市区郡 and 区町村 are again appended without a separator into one upper row.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_所在地_上段, value)

            '工事監理者３ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_番地)
            ' 番地 alone fills the lower address row, as in the earlier blocks.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_所在地_下段, value)

            '工事監理者３ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者3_電話番号, value)

            '工事監理者４ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格)
            ' Supervisor 4 block, same twelve keys in the same order.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_資格_建築士, value)

            '工事監理者４ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_資格_登録, value)

            '工事監理者４ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_資格_号, value)

            '工事監理者４ 氏名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_氏名, value)

            '工事監理者４ 建築士事務所名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_会社名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_建築士事務所名, value)

            '工事監理者４ 建築士事務所
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所資格)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_建築士事務所, value)

            '工事監理者４ 知事登録第  
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_知事登録第, value)

            '工事監理者４ 号    
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_号, value)

            '工事監理者４ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_郵便番号, value)

            '工事監理者４ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_都道府県)
            ' Upper address row join for supervisor 4, built exactly as in the earlier blocks.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_所在地_上段, value)

            '工事監理者４ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_番地)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_所在地_下段, value)

            '工事監理者４ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者4_電話番号, value)

            '工事監理者５ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格)
            ' Supervisor 5 block. It is the last numbered supervisor, and nothing in this sub
            ' reads or writes a sixth.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_資格_建築士, value)

            '工事監理者５ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_資格_登録, value)

            '工事監理者５ 資格 
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_資格_号, value)

            '工事監理者５ 氏名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_氏名, value)

            '工事監理者５ 建築士事務所名
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_会社名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_建築士事務所名, value)

            '工事監理者５ 建築士事務所
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所資格)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_建築士事務所, value)

            '工事監理者５ 知事登録第  
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_知事登録第, value)

            '工事監理者５ 号    
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_号, value)

            '工事監理者５ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_郵便番号, value)

            '工事監理者５ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_都道府県)
            ' Upper address row join for supervisor 5.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_所在地_上段, value)

            '工事監理者５ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_番地)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_所在地_下段, value)

            '工事監理者５ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号)
            ' Phone for supervisor 5 ends the per-person part. Every one of the sixty keys is
            ' written on each call, whatever the value read, so no block here is skipped when its
            ' source is empty.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_工事監理者5_電話番号, value)

            'その他必要な事項等
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1)
            ' Free-text notes: three summary keys map one-to-one onto the template's 1行目 to 3行目
            ' lines. Text is copied as is, so nothing here wraps long text or moves it between
            ' lines.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_その他必要な情報_1行目, value)

            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等2)
            ' The second line is independent of the first; an empty first line does not shift this
            ' text up.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_その他必要な情報_2行目, value)

            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3)
            ' The third line is written last. These three keys carry the 工事監理者 prefix and are
            ' separate from annex 6's free-text keys.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙5_その他必要な情報_3行目, value)

        End Sub

#End Region

#End Region

#Region "別紙6"

#Region "工事施工者"

        ''' <summary>
        ''' 別紙6の同期
        ''' </summary>
        Private Sub SyncConstructionReport2_Separate6()

            ' Annex 6 sync. It uses the same read-then-write pattern as annex 5, but with eight
            ' template keys per contractor: company (upper) and person (lower), permit and permit
            ' number, postal code, two address rows and phone. Five contractors give forty keys,
            ' plus three free-text lines, so 43 writes from 53 reads. value is again reset with =
            ' at the start of every block.
            Dim value As String = ""

            '工事施工者１ 上段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_会社名)
            ' The contractor's company name fills the upper name row, and the next block puts the
            ' person's name in the lower row. The template keys say 上段 and 下段, not what they hold,
            ' so this pairing is defined here alone.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_上段, value)

            '工事施工者１ 下段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_下段, value)

            '工事施工者１ 営業所名（建設業の許可）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録)
            ' 許可登録 goes into the 建設業の許可 part of the office-name field. No separate office-name
            ' value is read for contractors, so that field holds permit data.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_営業所名_建設業の許可, value)

            '工事施工者１ 営業所名（大臣 or 知事）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録番号)
            ' The value written is the summary's 許可登録番号 key, stored under the template's 営業所名_号
            ' key.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_営業所名_号, value)

            '工事施工者１ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_郵便番号, value)

            '工事施工者１ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_都道府県)
            ' Prefecture, 市区郡 and 区町村 are appended in that order with no separator, so "P", "C"
            ' and "W" become "PCW". The = on the line above is what drops the postal code left in
            ' value.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_区町村)
            ' Only the joined upper address is stored for the contractor; the three parts are not
            ' written to separate keys.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_所在地_上段, value)

            '工事施工者１ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_番地)
            ' 番地 alone fills the lower address row, matching annex 5.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_所在地_下段, value)

            '工事施工者１ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号)
            ' Phone closes the contractor 1 block. Blocks 2 to 5 repeat it with the numeral
            ' changed in every key name, so a key slip in one block affects only that contractor.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者1_電話番号, value)

            '工事施工者２ 上段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_会社名)
            ' Contractor 2 block: company name in the upper row, person in the lower row, as for
            ' contractor 1.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_上段, value)

            '工事施工者２ 下段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_下段, value)

            '工事施工者２ 営業所名（建設業の許可）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_営業所名_建設業の許可, value)

            '工事施工者２ 営業所名（大臣 or 知事）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_営業所名_号, value)

            '工事施工者２ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_郵便番号, value)

            '工事施工者２ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_都道府県)
            ' Same three-part address join as for contractor 1.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_所在地_上段, value)

            '工事施工者２ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_番地)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_所在地_下段, value)

            '工事施工者２ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者2_電話番号, value)

            '工事施工者３ 上段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_会社名)
            ' Contractor 3 block, keyed with 3 in every source and target name.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_上段, value)

            '工事施工者３ 下段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_下段, value)

            '工事施工者３ 営業所名（建設業の許可）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_営業所名_建設業の許可, value)

            '工事施工者３ 営業所名（大臣 or 知事）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_営業所名_号, value)

            '工事施工者３ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_郵便番号, value)

            '工事施工者３ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_都道府県)
            ' Address join for contractor 3, in the same part order.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_所在地_上段, value)

            '工事施工者３ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_番地)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_所在地_下段, value)

            '工事施工者３ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者3_電話番号, value)

            '工事施工者４ 上段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_会社名)
            ' Contractor 4 block, the same eight keys in the same order.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_上段, value)

            '工事施工者４ 下段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_下段, value)

            '工事施工者４ 営業所名（建設業の許可）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_営業所名_建設業の許可, value)

            '工事施工者４ 営業所名（大臣 or 知事）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_営業所名_号, value)

            '工事施工者４ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_郵便番号, value)

            '工事施工者４ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_都道府県)
            ' Address join for contractor 4.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_所在地_上段, value)

            '工事施工者４ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_番地)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_所在地_下段, value)

            '工事施工者４ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者4_電話番号, value)

            '工事施工者５ 上段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_会社名)
            ' Contractor 5 block, the last numbered contractor; nothing here reads or writes a
            ' sixth.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_上段, value)

            '工事施工者５ 下段
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_氏名)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_下段, value)

            '工事施工者５ 営業所名（建設業の許可）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_営業所名_建設業の許可, value)

            '工事施工者５ 営業所名（大臣 or 知事）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_営業所名_号, value)

            '工事施工者５ 郵便番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_郵便番号)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_郵便番号, value)

            '工事施工者５ 所在地（上段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_都道府県)
            ' Address join for contractor 5.
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_市区郡)
            value += Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_区町村)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_所在地_上段, value)

            '工事施工者５ 所在地（下段）
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_番地)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_所在地_下段, value)

            '工事施工者５ 電話番号
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号)
            ' Phone for contractor 5 ends the per-contractor part. All forty keys are written on
            ' each call regardless of whether the summary value is empty.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_施工者5_電話番号, value)

            'その他必要な事項等
            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_その他必要な情報_1行目, value)

            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2)
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_その他必要な情報_2行目, value)

            value = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3)
            ' The third and last free-text line. After it, every 第二面別紙6 key set in this sub has
            ' been written.
            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙6_その他必要な情報_3行目, value)

        End Sub

#End Region

#End Region

    End Class

End Namespace

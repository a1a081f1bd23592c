' Fills this design work page's fields from data already held on the owning document. One method
' copies five designer records and three free-text lines from the application summary. The other
' three turn per-item Boolean properties and "1"/other flags from IndicationDesign into checkbox
' text. Every method only reads through _document and writes through SetValue, so each call
' overwrites its targets with current source values and can be repeated to resynchronise the page.
' Nothing here requires the methods to run in a set order. Option Compare Text makes the s = "1"
' tests below use culture-aware, case-insensitive text comparison rather than binary comparison.
Option Compare Text

Imports Izumi

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase

    ''' <summary>
    ''' Copies each of five designer slots, field by field, from the application summary into the
    ''' matching work-page keys, then copies the three free-text lines. Every target is written even
    ''' when its source is empty, so a value cleared in the summary is also cleared here. Source and
    ''' target key names do not always match: the company field lands in the office-name key, and
    ''' the office-registration field lands in the key ending 知事登録第. Keep that pairing when editing
    ''' a block.
    ''' </summary>
    Private Sub SyncDesignApplicationReport2_Separate4()
        ' s is reused for every copy, and each step reassigns it with = before any +=, so no text
        ' carries over from the previous field.
        Dim s As String = ""

        ' Each designer block makes the same twelve writes in the same order. A field added for
        ' one designer needs the matching line in all five blocks, with only the slot number
        ' changed.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_資格_建築士, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_資格_登録, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_資格_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_会社名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_建築士事務所名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_氏名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_氏名, s)

        ' Office qualification, registration and number are copied to three separate keys, one to
        ' one; nothing combines them into a single string here.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_建築士事務所, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_知事登録第, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_号, s)

        ' The postal code is copied exactly as stored, with no formatting or separator added.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_郵便番号, s)

        ' The upper address line is the three location parts joined with no separator. For
        ' example, parts "A", "B" and "" give "AB". The street part goes to the lower line on its
        ' own.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_都道府県)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_市区郡)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_区町村)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_所在地_上段, s)

        ' Starts over with = so the lower line holds only this part, not the joined upper line
        ' built just before.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_番地)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_所在地_下段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者1_電話番号, s)

        ' Designer 2 repeats the designer 1 mapping key for key, and so do designers 3 to 5; only
        ' the slot number in the key names changes.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_資格_建築士, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_資格_登録, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_資格_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_会社名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_建築士事務所名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_氏名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_氏名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_建築士事務所, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_知事登録第, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_郵便番号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_都道府県)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_市区郡)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_区町村)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_所在地_上段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_番地)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_所在地_下段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者2_電話番号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_資格_建築士, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_資格_登録, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_資格_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_会社名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_建築士事務所名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_氏名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_氏名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_建築士事務所, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_知事登録第, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_郵便番号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_都道府県)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_市区郡)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_区町村)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_所在地_上段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_番地)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_所在地_下段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者3_電話番号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_資格_建築士, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_資格_登録, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_資格_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_会社名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_建築士事務所名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_氏名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_氏名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_建築士事務所, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_知事登録第, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_郵便番号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_都道府県)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_市区郡)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_区町村)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_所在地_上段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_番地)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_所在地_下段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者4_電話番号, s)

        ' Designer 5 is the last slot this method copies. Summary keys for any further designer
        ' would not reach this page through this method.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_資格_建築士, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_資格_登録, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_資格_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_会社名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_建築士事務所名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_氏名)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_氏名, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所資格)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_建築士事務所, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_知事登録第, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_号, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_郵便番号, s)

        ' Same three-part join as the other slots, e.g. "A" + "" + "C" gives "AC", so an empty
        ' middle part leaves no gap.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_都道府県)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_市区郡)
        s += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_区町村)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_所在地_上段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_番地)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_所在地_下段, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_設計者5_電話番号, s)

        ' The three free-text lines go into three separate keys line for line, not merged, so an
        ' empty source line leaves its own target line empty.
        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_その他必要な情報_1行目, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等2)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_その他必要な情報_2行目, s)

        s = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3)
        Me.SetValue(DocumentDesignKeys.第二面別紙4_その他必要な情報_3行目, s)
    End Sub

    ''' <summary>
    ''' Sets one checkbox field per listed performance item from the document's Boolean properties,
    ''' then two information-provision boxes from flags in IndicationDesign. Sixteen items are
    ''' covered. Items not listed here are neither written nor cleared by this method, so whatever
    ''' those fields held before stays in place.
    ''' </summary>
    Private Sub SyncDesignApplicationReport2_Separate5k()
        ' flg and s are each assigned before every use, so their initial values never reach a
        ' field.
        Dim flg As Boolean = False
        Dim s As String = ""

        ' A set flag writes the text "True" and a cleared one writes an empty string. Unticking an
        ' item therefore clears a mark left by an earlier sync instead of leaving it on the page.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_1_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_4)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_1_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_5)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_1_5, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_2_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_4)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_2_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_5)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_2_5, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_6)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_2_6, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_5_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_5_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_6_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_6_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目7_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_7_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目7_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_7_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目8_4)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_8_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目9_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_9_1, If(flg, "True", ""))

        ' 10_1 is the last item in this list. None of the three variants reads any 3_ or 4_ item.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目10_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_10_1, If(flg, "True", ""))

        ' 情報を提供する、しないの判断が同じであるという前提で記載している
        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供する)
        ' Only a value equal to "1" ticks the box; "0", an empty string or any other text writes
        ' "". The two provision flags are tested independently, so both, one or neither box may
        ' come out ticked.
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_情報提供を行う, If(s = "1", "True", ""))

        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供しない)
        Me.SetValue(DocumentDesignKeys.第二面別紙5戸建_情報提供を行わない, If(s = "1", "True", ""))
    End Sub

    ''' <summary>
    ''' Follows the same pattern as SyncDesignApplicationReport2_Separate5k but writes to the 併用 key
    ''' family and covers twenty-three items: the sixteen handled there plus 2_2, 2_3, 2_7, 8_1,
    ''' 8_2, 8_3 and 9_2. It reads the same property keys, so one flag drives the matching box on
    ''' both pages.
    ''' </summary>
    Private Sub SyncDesignApplicationReport2_Separate5h()
        Dim flg As Boolean = False
        Dim s As String = ""

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_1_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_4)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_1_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_5)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_1_5, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_1, If(flg, "True", ""))

        ' 2_2 and 2_3 are written only by this variant; the other two methods skip them.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_3)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_3, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_4)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_5)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_5, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_6)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_6, If(flg, "True", ""))

        ' 2_7 is likewise read only here, which completes the 2 group from 2_1 to 2_7 for this
        ' variant.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_7)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_2_7, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_5_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_5_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_6_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_6_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目7_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_7_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目7_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_7_2, If(flg, "True", ""))

        ' 8_1 to 8_3 are written only here; the other variants start the 8 group at 8_4.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目8_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_8_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目8_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_8_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目8_3)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_8_3, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目8_4)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_8_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目9_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_9_1, If(flg, "True", ""))

        ' 9_2 also has no counterpart in the other two methods.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目9_2)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_9_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目10_1)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_10_1, If(flg, "True", ""))

        ' 情報を提供する、しないの判断が同じであるという前提で記載している
        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供する)
        ' The provision boxes read the same two IndicationDesign flags as the other variant, so
        ' both pages show the same choice from one stored value.
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_情報提供を行う, If(s = "1", "True", ""))

        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供しない)
        Me.SetValue(DocumentDesignKeys.第二面別紙5併用_情報提供を行わない, If(s = "1", "True", ""))
    End Sub

    ''' <summary>
    ''' Reads the same sixteen items as SyncDesignApplicationReport2_Separate5k, in the same order,
    ''' but writes to keys prefixed 変更_. It fills a separate set of fields and leaves the unprefixed
    ''' ones untouched. It also writes four provision boxes instead of two.
    ''' </summary>
    Private Sub SyncDesignApplicationReport2_Separate5k_Modify()
        Dim flg As Boolean = False
        Dim s As String = ""

        ' Keep this list aligned with SyncDesignApplicationReport2_Separate5k. An item added there
        ' needs the same line here if both pages are to show it.
        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_2)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_1_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_4)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_1_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目1_5)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_1_5, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_1)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_2_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_4)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_2_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_5)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_2_5, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目2_6)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_2_6, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_5_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_5_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_6_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_6_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目7_1)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_7_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目7_2)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_7_2, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目8_4)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_8_4, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目9_1)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_9_1, If(flg, "True", ""))

        flg = _document.Properties(DocumentIndicationKeys.性能表示項目10_1)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_10_1, If(flg, "True", ""))

        ' 情報を提供する、しないの判断が同じであるという前提で記載している
        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供する)
        ' Ticked from the same flag as the other variants, so this box and the unprefixed one
        ' always agree after both methods run.
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_情報提供を行う, If(s = "1", "True", ""))

        ' The two extra provision choices come from their own IndicationDesign flags and, like the
        ' others, are ticked only on a value equal to "1".
        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.情報提供_申出書_別添_による)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_申出書による, If(s = "1", "True", ""))

        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.情報提供_設計評価と同じ)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_設計評価と同じ, If(s = "1", "True", ""))

        ' The not-providing box is still read from its own flag, so it can come out ticked
        ' alongside any of the three boxes above. Nothing here checks them against each other.
        s = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供しない)
        Me.SetValue(DocumentDesignKeys.変更_第二面別紙5戸建_情報提供を行わない, If(s = "1", "True", ""))
    End Sub

End Class
End Namespace

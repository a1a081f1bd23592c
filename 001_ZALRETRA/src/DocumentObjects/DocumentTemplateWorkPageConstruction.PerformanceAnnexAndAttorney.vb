Option Compare Text

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageConstruction : Inherits SimpleDocumentBase

#Region "新築"
    ''' <summary>
    ''' 第2面性能表示別紙 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncConstructionReport2_Separate7k()
        ' Copies each chosen performance item into its 戸建 tick box. The substance boxes hang on
        ' item 6_3, and the liquefaction boxes come from the indication data rather than from
        ' Properties.
        Dim bval As Boolean = False
        ' wk holds the raw text of the liquefaction keys. Those keys are compared with "1", unlike
        ' the item flags, which are read into bval as Booleans.
        Dim wk As String = ""
        ' 住宅の構造の安定に関すること
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目1_2)
        ' A tick box takes the string "True" when ticked and an empty string when not, never a
        ' Boolean. Every item line in these two methods follows this pattern.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_1_2, If(bval, "True", ""))
        ' On this 戸建 sheet the structural group is items 1_2, 1_4 and 1_5 only. This method writes
        ' no 1_1 or 1_3 box.
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目1_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_1_4, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目1_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_1_5, If(bval, "True", ""))
        ' 火災時の安全に関すること
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_1)
        ' Each line reads one flag and writes one box, so a box depends only on its own item flag.
        ' Fire safety here is item 2_1, then items 2_4 to 2_6.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_2_1, If(bval, "True", ""))
        'アップデート 4.0a 内部 = 内外部に変更
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_2_4, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_2_5, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_6)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_2_6, If(bval, "True", ""))
        ' 劣化の軽減に関すること
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
        ' Deterioration items 5_1 and 5_2 are copied one to one. A box for an item that is turned
        ' off is passed an empty string, not skipped.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_5_1, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_5_2, If(bval, "True", ""))
        ' 維持管理、更新の容易性
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
        ' Items 6_1 and 6_2 have no dependent boxes. Only item 6_3 drives extra fields.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_6_1, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_6_2, If(bval, "True", ""))
        ' The 6_3 value read here also decides whether the four substance boxes below are filled,
        ' so it must stay in bval past the next write.
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目6_3)
        'アップデート 5.0c
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_6_3, If(bval, "True", ""))

        ' bval still holds item 6_3 at this point, so the substance boxes are filled only when 6_3
        ' is chosen. Reading any other item into bval before this test would change which branch
        ' runs.
        If bval Then 'アップデート 5.0c
            ' Only an exact "1" ticks the box. Blank, "0" or any other text leaves it empty.
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_トルエン) = "1"
            ' Under Option Compare Text this = is a text-mode comparison, not a binary one. The
            ' four substance flags do not depend on each other: with 6_3 chosen, toluene and
            ' styrene at "1" and the other two blank print exactly two ticks.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_トルエン, If(bval, "True", ""))
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_キシレン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_キシレン, If(bval, "True", ""))
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_エチルベンゼン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_エチルベンゼン, If(bval, "True", ""))
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_スチレン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_スチレン, If(bval, "True", ""))
        Else
            ' With 6_3 off, all four boxes are written blank whatever the overview holds, so a
            ' substance flag left at "1" never prints without its item.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_トルエン, "")
            ' The blank writes go to the same four keys as the ticked branch, so each substance
            ' box gets exactly one write per call, whichever branch runs.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_キシレン, "")
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_エチルベンゼン, "")
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_スチレン, "")
        End If
        ' 温熱環境
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目7_1)
        ' bval has just been reloaded with item 7_1, which ends its use as the 6_3 flag. The
        ' thermal boxes are written whichever substance branch ran.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_7_1, If(bval, "True", ""))
        'アップデート 5.0c
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目7_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_7_2, If(bval, "True", ""))
        ' 維持管理、更新への配慮
        'アップデート 5.0c
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目8_4)
        ' In the maintenance group, 8_4 is the only item with a box on the 戸建 sheet.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_8_4, If(bval, "True", ""))
        ' 防犯に係る配慮
        'アップデート 5.0c
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目9_1)
        ' Item 9_1 is the only security item written on this sheet.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_9_1, If(bval, "True", ""))
        ' 高齢者等への配慮
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目10_1)
        ' Item 10_1 is the last item box. The liquefaction boxes below use wk, not bval, so the
        ' final value left in bval is never used.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_10_1, If(bval, "True", ""))

        ' 液状化情報
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.液状化情報提供する)
        ' Each of the four liquefaction keys is read on its own, and only "1" ticks its box.
        ' Nothing here keeps them exclusive, so two boxes print ticked if two keys hold "1".
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_情報提供を行う, If(wk = "1", "True", ""))
        'アップデート 5.0c
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.情報提供_申出書_別添_による)
        ' The 申出書による box is read from 情報提供_申出書_別添_による. The key names differ on the two sides, so a
        ' search on one name will not find the other.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_申出書による, If(wk = "1", "True", ""))
        'アップデート 5.0c
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.情報提供_設計評価と同じ)
        ' 設計評価と同じ is the third of the four liquefaction boxes. It is tested like the others, with
        ' no link to the first two.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_設計評価と同じ, If(wk = "1", "True", ""))
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.液状化情報提供しない)
        ' If none of the four keys holds "1", all four boxes print blank. The method sets no
        ' default choice.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7戸建_情報提供を行わない, If(wk = "1", "True", ""))

    End Sub
    ''' <summary>
    ''' 第2面性能表示別紙 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncConstructionReport2_Separate7h()
        ' Same layout as the 戸建 sheet, under 第二面別紙7併用 keys and with more items. The two methods
        ' share no code, so an item added to one is not added to the other.
        Dim bval As Boolean = False
        ' bval and wk play the same roles as in the 戸建 method, and each read replaces the previous
        ' value.
        Dim wk As String = ""
        ' 住宅の構造の安定に関すること
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目1_2)
        ' These keys use the 第二面別紙7併用 prefix. Writing a 戸建 key here would fill the other sheet's
        ' box instead.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_1_2, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目1_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_1_4, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目1_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_1_5, If(bval, "True", ""))
        ' 火災時の安全に関すること
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_1, If(bval, "True", ""))
        ' Items 2_2, 2_3, 2_7, 8_1 to 8_3 and 9_2 appear only on this sheet, not on the 戸建 sheet
        ' above.
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_2, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_3, If(bval, "True", ""))
        ' From item 2_4 on, the fire items match the 戸建 list, with item 2_7 added at the end of
        ' the group.
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_4, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_5)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_5, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_6)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_6, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目2_7)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_2_7, If(bval, "True", ""))
        ' 劣化の軽減に関すること
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_5_1, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_5_2, If(bval, "True", ""))
        ' 維持管理、更新の容易性
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_6_1, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_6_2, If(bval, "True", ""))
        ' Item 6_3 is read into bval and kept there for the If below. The 6_3 box itself is
        ' written first, whichever way the substances go.
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目6_3)
        'アップデート 5.0c
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_6_3, If(bval, "True", ""))

        ' Same rule as on the 戸建 sheet: bval still holds 6_3, and the substances print only under
        ' it.
        If bval Then 'アップデート 5.0c
            ' Each substance flag comes from the same Overview key as on the 戸建 sheet, so both
            ' sheets show the same substance ticks for one document.
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_トルエン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_トルエン, If(bval, "True", ""))
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_キシレン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_キシレン, If(bval, "True", ""))
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_エチルベンゼン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_エチルベンゼン, If(bval, "True", ""))
            bval = _document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_スチレン) = "1"
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_スチレン, If(bval, "True", ""))
        Else
            ' Blanked for the same reason as on the 戸建 sheet, so stray overview flags never show
            ' without item 6_3.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_トルエン, "")
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_キシレン, "")
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_エチルベンゼン, "")
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_スチレン, "")
        End If
        ' 温熱環境
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目7_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_7_1, If(bval, "True", ""))
        'アップデート 5.0c
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目7_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_7_2, If(bval, "True", ""))
        ' 維持管理、更新への配慮
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目8_1)
        ' Maintenance here covers items 8_1 to 8_4, each with its own box, in ascending order.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_8_1, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目8_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_8_2, If(bval, "True", ""))
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目8_3)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_8_3, If(bval, "True", ""))
        'アップデート 5.0c
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目8_4)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_8_4, If(bval, "True", ""))
        ' 防犯に係る配慮
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目9_1)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_9_1, If(bval, "True", ""))
        ' Item 9_2 follows item 9_1 as a separate box, and the two do not exclude each other.
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目9_2)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_9_2, If(bval, "True", ""))
        ' 高齢者等への配慮
        bval = _document.Properties(DocumentIndicationKeys.性能表示項目10_1)
        ' Item 10_1 is the last item box on this sheet too, and the same four liquefaction boxes
        ' follow it.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_10_1, If(bval, "True", ""))

        ' 液状化情報
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.液状化情報提供する)
        ' The liquefaction keys and the "1" rule are the same as on the 戸建 sheet. Only the target
        ' keys change to the 併用 prefix.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_情報提供を行う, If(wk = "1", "True", ""))
        'アップデート 5.0c
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.情報提供_申出書_別添_による)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_申出書による, If(wk = "1", "True", ""))
        'アップデート 5.0c
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.情報提供_設計評価と同じ)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_設計評価と同じ, If(wk = "1", "True", ""))
        wk = _document.IndicationConstruction.GetValue(DocumentIndicationKeys.液状化情報提供しない)
        ' This is the last write of the method. With two or more liquefaction keys at "1", both
        ' sheets carry the same combination of ticks.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第二面別紙7併用_情報提供を行わない, If(wk = "1", "True", ""))

    End Sub
    ''' <summary>
    ''' 第2面（建設住宅性能評価書）
    ''' </summary>
    Private Sub SyncConstructionProposal()

    End Sub
    ''' <summary>
    ''' 別紙１
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncConstructionAttorney1()
        ' Holds one field at a time. Every use starts with a plain assignment before any +=, so
        ' nothing carries over from the previous field.
        Dim str As String = ""
        ' 申請の変更
        If _document.Properties.IsModifiedConstruction Then
            ' Only the key for the current state is written here. The other circle key is left
            ' unchanged by this method.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_申請の変更〇, "True")
        Else
            ' With IsModifiedConstruction False, only the なし circle receives "True". The method
            ' never writes an empty string to either circle key.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_申請の変更なし〇, "True")
        End If
        ' 旧法・新法
        str = _document.Properties.SubjectName
        ' SubjectName is copied as it stands, with no check of which law it names.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_旧法or新法, str)
        ' 建築場所
        str = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        ' The site address joins four overview parts with no separator, in the order prefecture,
        ' city or county, ward or town, then lot number. For example, "大阪府" & "大阪市" & "北区" & "2-3"
        ' gives "大阪府大阪市北区2-3".
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        ' The joined site address goes into the single field 委任状１_地名. Unlike applicant addresses,
        ' it is not split across two slots.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_地名, str)
        ' 代理事務所 会社名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名)
        ' The agent's company and name are kept in separate template fields here. The designer on
        ' the evaluation sheet is different: those two parts are joined with a full-width space.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_代理者_会社名, str)
        ' 代理事務所 代理者氏名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名)
        ' The agent name comes from 建設_代理者_氏名. The same agent keys also feed 別紙２ and 別紙３, so all
        ' three sheets print one agent.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_代理者_氏名, str)
        '代理事務所
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県)
        ' The agent office address uses the same four-part join, in the order prefecture, city or
        ' county, ward or town, then lot number.
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_番地)

        ' All four agent address parts end up in 委任状１_代理事務所. The lot number is not split off here,
        ' as it is for applicants.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_代理事務所, str)
        ' 委任者
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村)
        ' For applicants the address is split: the first three parts go into 委任者1, and the lot
        ' number alone goes into 委任者2. For "大阪府", "大阪市", "北区" and "2-3", slot 1 gets "大阪府大阪市北区"
        ' and slot 2 gets "2-3".
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_委任者1, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_委任者2, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
        ' Slots 3 and 4 take the applicant's company and name, so each applicant uses four
        ' consecutive 委任者 slots.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_委任者3, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
        ' Slot 4 ends the first applicant. A blank applicant still gets all four writes, each with
        ' whatever GetValue returns.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状１_委任者4, str)

    End Sub

    ''' <summary>
    ''' 別紙２
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncConstructionAttorney2()
        ' The opening fields match 別紙１ key for key under the 委任状2 prefix. Only the second
        ' applicant block is new.
        Dim str As String = ""
        ' 申請の変更
        If _document.Properties.IsModifiedConstruction Then
            ' As on 別紙１, only the circle for the current state gets "True", and the other circle
            ' is not cleared.
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_申請の変更〇, "True")
        Else
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_申請の変更なし〇, "True")
        End If
        ' 旧法・新法
        str = _document.Properties.SubjectName
        ' SubjectName is copied into 委任状2_旧法or新法 as on 別紙１. The three attorney sheets and the
        ' evaluation sheet all read this same property.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_旧法or新法, str)
        ' 建築場所
        str = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_地名, str)
        ' 代理事務所 会社名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_代理者_会社名, str)
        ' 代理事務所 代理者氏名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_代理者_氏名, str)
        '代理事務所
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_番地)

        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_代理事務所, str)
        ' 委任者1
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者1, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者2, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者3, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者4, str)
        ' 委任者2
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_区町村)
        ' The second applicant, 建設_申請者1, fills slots 5 to 8. Slot numbers follow 4k + n, where k
        ' is 0 for 建設_申請者 and 1 for 建設_申請者1, and n runs from 1 to 4; this block's lot number
        ' therefore lands in 4×1+2 = 6.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者5, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者6, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者7, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
        ' Slot 8 ends 建設_申請者1. 別紙２ stops at two applicants, so 建設_申請者2 is not read here.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状2_委任者8, str)

    End Sub

    ''' <summary>
    ''' 別紙3
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncConstructionAttorney3()
        ' 別紙3 repeats 別紙2 under the 委任状3 prefix and adds a third applicant block.
        Dim str As String = ""
        ' 申請の変更
        If _document.Properties.IsModifiedConstruction Then
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_申請の変更〇, "True")
        Else
            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_申請の変更なし〇, "True")
        End If
        ' 旧法・新法
        str = _document.Properties.SubjectName
        ' The law name, site and agent lines repeat the 別紙１ reads exactly, under 委任状3 keys.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_旧法or新法, str)
        ' 建築場所
        str = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        str += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_地名, str)
        ' 代理事務所 会社名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_代理者_会社名, str)
        ' 代理事務所 代理者氏名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_代理者_氏名, str)
        '代理事務所
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_代理者_番地)

        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_代理事務所, str)
        ' 委任者1
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者1, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者2, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者3, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者4, str)
        ' 委任者2
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_区町村)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者5, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者6, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者7, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者8, str)
        ' 委任者3
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_区町村)
        ' The third applicant, 建設_申請者2, takes slots 9 to 12, continuing the run of four slots per
        ' applicant. With k = 2, the address goes to 4×2+1 = 9 and the name to 12.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者9, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者10, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者11, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
        ' Slot 12 is the last slot on 別紙3, which covers 建設_申請者, 建設_申請者1 and 建設_申請者2.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状3_委任者12, str)

    End Sub

    ''' <summary>
    ''' 別紙4（新築）申請者3,4,5
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SyncConstructionAttorney_Separate()
        ' This sheet holds only applicants 建設_申請者3 to 建設_申請者5. The change circle, law name, site
        ' and agent are not written here. Together with the three applicants on 別紙3, that gives up
        ' to six applicants in all.
        Dim str As String = ""
        ' 委任者1
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_区町村)
        ' Numbering restarts on this sheet. 建設_申請者3 fills 委任状4 slots 1 to 4, 建設_申請者4 fills slots 5
        ' to 8, and 建設_申請者5 fills slots 9 to 12, which is the 別紙3 slot layout shifted on by three
        ' applicants.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者1, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者2, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者3, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者4, str)
        ' 委任者2
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_区町村)
        ' Slot 5 holds the joined prefecture, city and town of 建設_申請者4, and its lot number goes
        ' alone into slot 6.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者5, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者6, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者7, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者8, str)
        ' 委任者3
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_都道府県)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_市区郡)
        str += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_区町村)
        ' Slot 9 takes the joined prefecture, city and town of 建設_申請者5, the same split used for
        ' every applicant.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者9, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_番地)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者10, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者11, str)
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)
        ' The method ends after the twelfth slot. 建設_申請者5 is the highest applicant index read in
        ' this file.
        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.委任状4_委任者12, str)
    End Sub
#End Region

End Class
End Namespace

' Builds two sections of the output XML under the application node the caller passes in: a
' "kenchiku" element with building data read from _document.Overview, and a "shinsei_gaiyou"
' element with the people involved in the construction application read from
' _document.ApplicationSummary. Each person block is filled by addInfoStandard, addInfoDesigner or
' addInfoContractor, each called with a numeric base. The evaluation section is filled by
' addInfoAccountConstruction. Both methods read the shared _document, and buildingInformation also
' reads _isMultipurpose. Child elements appear in the XML in call order, so moving a call moves
' its element. Option Compare Text makes every string comparison here (=, <>, >=, <=) a text
' comparison rather than a binary one.
Option Compare Text

Imports Belsara.Utilitys

Namespace DocumentObjects
Partial Public Class OutputXmlDocument


#Region "建築物に関する情報設定"
    ''' <summary>
    ''' 建築物に関する情報設定
    ''' </summary>
    ''' <param name="sinseiNode"></param>
    ''' <remarks>Document.xmlの8.建築物に関する情報を作成</remarks>
    Private Sub buildingInformation(ByVal sinseiNode As System.Xml.XmlElement)

        ' buffer is reused for every single-value field, and each read overwrites it. So the area
        ' check after the loop sees whatever the loop left in it.
        Dim buffer As String = "" '文字列を一時的に入れるための領域
        ' numBuffer collects one "0"/"1" character per checkbox, so the position of each character
        ' carries its meaning.
        Dim numBuffer As String = "" '数値（チェックボックスなどの複数項目）を入れるための領域

        Dim buildingInfoNode As System.Xml.XmlElement

        'ノード作成
        buildingInfoNode = XmlTools.AppendElement(sinseiNode, "kenchiku")

        'ノード作成（建築物の所在地）
        Dim chimeiChibanNode As System.Xml.XmlElement

        '建築物の所在地（地名地番）
#Region "建築物の所在地"
        ' The lot-number address goes into four address1..address4 children, filled from
        ' prefecture down to block number.
        chimeiChibanNode = XmlTools.AppendElement(buildingInfoNode, "chimei_chiban")

        buffer = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        XmlTools.AppendElement(chimeiChibanNode, "address1", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        XmlTools.AppendElement(chimeiChibanNode, "address2", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        XmlTools.AppendElement(chimeiChibanNode, "address3", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        XmlTools.AppendElement(chimeiChibanNode, "address4", buffer, True)
#End Region

        '建築物の所在地（住居表示）
#Region "建築物の所在地"
        ' The same variable is pointed at a new sibling element for the residential-display
        ' address, which uses the same four child names. The lot-number block is already complete
        ' by this point.
        chimeiChibanNode = XmlTools.AppendElement(buildingInfoNode, "jyukyo_hyouji")

        buffer = _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
        XmlTools.AppendElement(chimeiChibanNode, "address1", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
        XmlTools.AppendElement(chimeiChibanNode, "address2", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
        XmlTools.AppendElement(chimeiChibanNode, "address3", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
        XmlTools.AppendElement(chimeiChibanNode, "address4", buffer, True)
#End Region
        '■区域
        Dim stageDocumentOverviewKeys As DocumentOverviewKeys
        ' The loop walks every enum value from 市街化区域 to 都市計画区域及び準都市計画区域外. It therefore assumes
        ' these area keys are contiguous and in this order in DocumentOverviewKeys. Only the first
        ' non-empty key is kept. If several are filled, the later ones are ignored.
        For stageDocumentOverviewKeys = DocumentOverviewKeys.市街化区域 To DocumentOverviewKeys.都市計画区域及び準都市計画区域外
            buffer = _document.Overview.GetValue(stageDocumentOverviewKeys)
            If buffer <> "" Then
                ' Each area key is turned into a code from "2" to "6". A key inside the range that
                ' is not listed here keeps its raw value, and the range check below then decides
                ' what is emitted.
                Select Case stageDocumentOverviewKeys
                    Case DocumentOverviewKeys.市街化区域
                        buffer = "2"
                    Case DocumentOverviewKeys.市街化調整区域
                        buffer = "3"
                    Case DocumentOverviewKeys.区域区分未設定
                        buffer = "4"
                    Case DocumentOverviewKeys.準都市計画区域内
                        buffer = "5"
                    Case DocumentOverviewKeys.都市計画区域及び準都市計画区域外
                        buffer = "6"
                End Select
                Exit For    '最初のデータが見つかった時点でループを抜ける
            End If
        Next stageDocumentOverviewKeys
        ' The code is shifted down by one before output. For example, 市街化調整区域 gives "3", and "3" -
        ' 1 gives "2". If no key was filled, buffer still holds the last empty read and falls to
        ' the Else branch, which emits an empty kuiki. A raw value outside "2".."6" is blanked the
        ' same way.
        If buffer >= "2" AndAlso buffer <= "6" Then
            buffer = (CInt(buffer) - 1).ToString
        Else
            buffer = ""
        End If
        XmlTools.AppendElement(buildingInfoNode, "kuiki", buffer, True)

        '■防火等の指定
        '防火地域〇１／準防火地域（１）／１（２）／指定なし〇4 → XML連携用に０と１を連結する
        numBuffer = ""
        ' The three fire-zone flags become a three-character string in the order 防火, 準防火, 指定なし.
        ' For example, only 準防火地域 set gives "010". Only an exact "1" counts, so any other value,
        ' including empty, gives "0".
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.防火地域)
        numBuffer += If(buffer = "1", "1", "0")
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.準防火地域)
        numBuffer += If(buffer = "1", "1", "0")
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.指定なし)
        numBuffer += If(buffer = "1", "1", "0")
        XmlTools.AppendElement(buildingInfoNode, "bouka", numBuffer, True)
        '■敷地面積　■建築面積　■延べ面積

        '↓数量型に、Excel上の「,」が入る可能性がある場合は、下のReplace関数で「,」を外して出力する
        '■敷地面積
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
        ' Thousands separators are removed so the numeric field holds plain digits. For example,
        ' "1,234.56" becomes "1234.56". Other characters pass through unchanged.
        buffer = Replace(buffer, ",", "")
        XmlTools.AppendElement(buildingInfoNode, "shikichi_m", buffer, True)

        '■建築面積
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
        buffer = Replace(buffer, ",", "")
        XmlTools.AppendElement(buildingInfoNode, "kenchiku_m", buffer, True)

        '■延べ面積
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
        buffer = Replace(buffer, ",", "")
        XmlTools.AppendElement(buildingInfoNode, "nobe_m", buffer, True)

        '■最高の高さ　■最高の軒の高さ
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
        ' Unlike the areas, the heights are written exactly as read, with no comma removal.
        XmlTools.AppendElement(buildingInfoNode, "max_takasa", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
        XmlTools.AppendElement(buildingInfoNode, "noki_takasa", buffer, True)

        '■階数（地上／地下）≪折り畳み対象，直接記載可能≫
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.地上)
        ' The above-ground and basement floor counts are copied as read, in separate elements.
        XmlTools.AppendElement(buildingInfoNode, "floor", buffer, True)

        buffer = _document.Overview.GetValue(DocumentOverviewKeys.地下)
        XmlTools.AppendElement(buildingInfoNode, "basement", buffer, True)

        '■構造≪折り畳み対象≫　■構造≪直接記載可能≫
        '構造（地下）≪折り畳み対象≫　■構造（地下）≪直接記載可能≫
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.構造)
        ' The main structure goes to kouzou and the partial structure (一部) to kouzou_s.
        XmlTools.AppendElement(buildingInfoNode, "kouzou", buffer, True)
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.一部)
        XmlTools.AppendElement(buildingInfoNode, "kouzou_s", buffer, True)

        '住戸のタイプ
        'TELLARA.Ver_2 200205(表示順の変更) ADD START
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)
        ' The whole-building value and the evaluated-unit value are written before the unit-type
        ' flags, so the output order depends on this placement.
        XmlTools.AppendElement(buildingInfoNode, "jyuko_all", buffer, True)

        buffer = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
        XmlTools.AppendElement(buildingInfoNode, "h_jyuko", buffer, True)
        'TELLARA.Ver_2 200205(表示順の変更) ADD END

        '■住戸タイプ
        numBuffer = ""                      '初期化
        ' The four unit-type flags are packed in the order 持家, 賃貸, 給与住宅, 分譲住宅. For example, rental
        ' only gives "0100" and nothing set gives "0000".
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.持家)
        numBuffer += If(buffer = "1", "1", "0")
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.賃貸)
        numBuffer += If(buffer = "1", "1", "0")
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.給与住宅)
        numBuffer += If(buffer = "1", "1", "0")
        buffer = _document.Overview.GetValue(DocumentOverviewKeys.分譲住宅)
        numBuffer += If(buffer = "1", "1", "0")
        ' This call passes no fourth argument, unlike the neighbouring elements, so it takes
        ' AppendElement's behaviour without that flag.
        XmlTools.AppendElement(buildingInfoNode, "jyuko_type", numBuffer)

        ' For the three new-construction housing styles listed, kubun_syoyuu is not written at
        ' all. Every other style writes it: empty when the building is not multipurpose, otherwise
        ' "1" if 区分所有住宅有 is exactly "1" and "0" otherwise.
        Select Case _document.Properties.ApplicationDtStyle
            Case ApplicationDtStyle.新築_分譲集合住宅, _
                    ApplicationDtStyle.新築_賃貸集合住宅, _
                    ApplicationDtStyle.新築_給与住宅
            Case Else

                buffer = ""

                If _isMultipurpose Then
                    buffer = "0"
                    If _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) = "1" Then
                        buffer = "1"
                    End If

                End If

                '■区分所有住宅（複合用途建築物のみ）
                XmlTools.AppendElement(buildingInfoNode, "kubun_syoyuu", buffer, True)

        End Select
        '■区分その他の事項
        XmlTools.AppendElement(buildingInfoNode, "etc1", _document.Overview.GetValue(DocumentOverviewKeys.その他事項1), True)
        ' The three "other matters" lines are copied straight from Overview, with no
        ' transformation.
        XmlTools.AppendElement(buildingInfoNode, "etc2", _document.Overview.GetValue(DocumentOverviewKeys.その他事項2), True)
        XmlTools.AppendElement(buildingInfoNode, "etc3", _document.Overview.GetValue(DocumentOverviewKeys.その他事項3), True)

        '■備考
        XmlTools.AppendElement(buildingInfoNode, "bikou1", _document.Overview.GetValue(DocumentOverviewKeys.備考1), True)
        ' The three remark lines are likewise copied as read.
        XmlTools.AppendElement(buildingInfoNode, "bikou2", _document.Overview.GetValue(DocumentOverviewKeys.備考2), True)
        XmlTools.AppendElement(buildingInfoNode, "bikou3", _document.Overview.GetValue(DocumentOverviewKeys.備考3), True)
        '2020/01/06 基準区分を0.2.3に変更 START
        XmlTools.AppendElement(buildingInfoNode, "applidt_style", CInt(_document.Properties.ApplicationDtStyle) - 1, True)

        '2020/01/06 基準区分を0.2.3に変更 END

        'PZV3-760 eParts/TELLARA/基準法の変更を反映(H31年11月公布)へ対応
        'PZV3-760 基準法の変更対応　ここから
        Select Case _document.Properties.ApplicationDtStyle
            ' longterm_sel has three outcomes: "0" for 旧基準, "1" when either long-term flag is set,
            ' and "2" otherwise.
            Case ApplicationDtStyle.旧基準
                XmlTools.AppendElement(buildingInfoNode, "longterm_sel", "0", True)
            Case Else
                ' Select Case True takes the first case whose expression is True. The comma lets
                ' either IsLongTermSelected or IsAndLongTerm select the "1" branch.
                Select Case True
                    Case _document.Properties.IsLongTermSelected, _document.Properties.IsAndLongTerm
                        '長期緑化計画が選択されていて、評価基準区分が「新築用途限定」か「増改築・省エネ」の場合
                        XmlTools.AppendElement(buildingInfoNode, "longterm_sel", "1", True)
                        ' Each date is written only if DateTime.TryParse succeeds under the
                        ' current culture. An empty or unparsable value leaves its element out
                        ' entirely. outputDt is reused, but each successful TryParse overwrites
                        ' it, so the second date never inherits the first.
                        Dim outputDt As DateTime = DateTime.MinValue
                        If DateTime.TryParse(_document.Overview.GetValue(DocumentOverviewKeys.着手予定日), outputDt) Then
                            XmlTools.AppendElement(buildingInfoNode, "chakusyu_Dt", outputDt, True)
                        End If
                        If DateTime.TryParse(_document.Overview.GetValue(DocumentOverviewKeys.認定申請日), outputDt) Then
                            XmlTools.AppendElement(buildingInfoNode, "nintei_Dt", outputDt, True)
                        End If
                    Case Else
                        '長期緑化計画が選択されていない場合（長期のみ選択で長期緑化計画が選択されてない場合を含む）
                        XmlTools.AppendElement(buildingInfoNode, "longterm_sel", "2", True)
                End Select
        End Select
        'PZV3-760 基準法の変更対応　ここまで

    End Sub
#End Region

#Region "申請者情報の構築"
    ''' <summary>
    ''' 建設にかかわる申請者等情報の構築
    ''' </summary>
    ''' <param name="sinseiNode">申請情報のノード</param>
    ''' <remarks></remarks>
    Private Sub applicantInfoConstruction(ByVal sinseiNode As System.Xml.XmlElement, Optional ByVal changeFlag As Boolean = False)
        ' Every child of shinsei_gaiyou is created in a fixed order: applicants, agent, building
        ' owners, designers, construction supervisors, contractors, evaluation section, remarks,
        ' and then the optional change summary.
        Dim shinsei_gaiyouNode As System.Xml.XmlElement
        Dim targetNode As System.Xml.XmlElement = Nothing

        shinsei_gaiyouNode = XmlTools.AppendElement(sinseiNode, "shinsei_gaiyou")
        '申請者等に関する情報(申請者)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "shinseisya")
        ' Each person slot is given a base number that grows by 20 per slot: 540 for the main
        ' applicant, then 560 to 640 for ① to ⑤. The main applicant, unlike the others, gets no
        ' title attribute.
        Call addInfoStandard(targetNode, 540)
        '申請者等に関する情報(申請者①)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_shinseisya_1")
        XmlTools.AppendAttribute(targetNode, "title", "申請者①")
        Call addInfoStandard(targetNode, 560)
        '申請者等に関する情報(申請者②)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_shinseisya_2")
        XmlTools.AppendAttribute(targetNode, "title", "申請者②")
        Call addInfoStandard(targetNode, 580)
        '申請者等に関する情報(申請者③)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_shinseisya_3")
        XmlTools.AppendAttribute(targetNode, "title", "申請者③")
        Call addInfoStandard(targetNode, 600)
        '申請者等に関する情報(申請者④)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_shinseisya_4")
        XmlTools.AppendAttribute(targetNode, "title", "申請者④")
        Call addInfoStandard(targetNode, 620)
        '申請者等に関する情報(申請者⑤)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_shinseisya_5")
        XmlTools.AppendAttribute(targetNode, "title", "申請者⑤")
        ' After 640 the sequence jumps to 680 for the agent, so 660 is never passed.
        Call addInfoStandard(targetNode, 640)
#Region "○申請者等に関するその他必要な事項等（等等１～３）"
        ' The three free-text lines for the applicant group come from ApplicationSummary and sit
        ' between the applicant blocks and the agent block.
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_shinseisya_etc1", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_shinseisya_etc2", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等2), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_shinseisya_etc3", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3), _
                              True)
#End Region
        '申請者等に関する情報(代理者)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "dairisya")
        XmlTools.AppendAttribute(targetNode, "title", "代理者")
        ' The agent uses the same addInfoStandard builder as the applicants, with base 680.
        Call addInfoStandard(targetNode, 680)
        '申請者等に関する情報(建築主)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "kenchikunushi")
        XmlTools.AppendAttribute(targetNode, "title", "建築主")
        ' The building owners continue the step of 20, from 700 to 800. The next group starts at
        ' 840, so 820 is not passed.
        Call addInfoStandard(targetNode, 700)
        '申請者等に関する情報(建築主①)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_kenchikunushi_1")
        XmlTools.AppendAttribute(targetNode, "title", "建築主①")
        Call addInfoStandard(targetNode, 720)
        '申請者等に関する情報(建築主②)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_kenchikunushi_2")
        XmlTools.AppendAttribute(targetNode, "title", "建築主②")
        Call addInfoStandard(targetNode, 740)
        '申請者等に関する情報(建築主③)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_kenchikunushi_3")
        XmlTools.AppendAttribute(targetNode, "title", "建築主③")
        Call addInfoStandard(targetNode, 760)
        '申請者等に関する情報(建築主④)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_kenchikunushi_4")
        XmlTools.AppendAttribute(targetNode, "title", "建築主④")
        Call addInfoStandard(targetNode, 780)
        '申請者等に関する情報(建築主⑤)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_kenchikunushi_5")
        XmlTools.AppendAttribute(targetNode, "title", "建築主⑤")
        Call addInfoStandard(targetNode, 800)
#Region "○建築主等に関するその他必要な事項等（等等１～３）"
        ' The building owners' three free-text lines follow their five numbered slots, mirroring
        ' the applicant layout.
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_kenchikunushi_etc1", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_kenchikunushi_etc2", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等2), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_kenchikunushi_etc3", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3), _
                              True)
#End Region
        '申請者等に関する情報(設計者)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "sekkeisya")
        XmlTools.AppendAttribute(targetNode, "title", "設計者")
        ' Designers use addInfoDesigner rather than addInfoStandard, with bases 840 to 940 in
        ' steps of 20.
        Call addInfoDesigner(targetNode, 840)
        '申請者等に関する情報(設計者①)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_sekkeisya_1")
        XmlTools.AppendAttribute(targetNode, "title", "設計者①")
        Call addInfoDesigner(targetNode, 860)
        '申請者等に関する情報(設計者②)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_sekkeisya_2")
        XmlTools.AppendAttribute(targetNode, "title", "設計者②")
        Call addInfoDesigner(targetNode, 880)
        '申請者等に関する情報(設計者③)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_sekkeisya_3")
        XmlTools.AppendAttribute(targetNode, "title", "設計者③")
        Call addInfoDesigner(targetNode, 900)
        '申請者等に関する情報(設計者④)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_sekkeisya_4")
        XmlTools.AppendAttribute(targetNode, "title", "設計者④")
        Call addInfoDesigner(targetNode, 920)
        '申請者等に関する情報(設計者⑤)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_sekkeisya_5")
        XmlTools.AppendAttribute(targetNode, "title", "設計者⑤")
        Call addInfoDesigner(targetNode, 940)
#Region "○設計者等に関するその他必要な事項等（等等１～３）"
        ' The designers' free-text lines come from the 設計者 keys, in the same etc1..etc3 pattern.
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_sekkeisya_etc1", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_sekkeisya_etc2", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等2), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_sekkeisya_etc3", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3), _
                              True)
#End Region
        '申請者等に関する情報(工事監理者)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "koujikanrisya")
        XmlTools.AppendAttribute(targetNode, "title", "工事監理者")
        ' Construction supervisors reuse addInfoDesigner, with bases 980 to 1080. The 960 step
        ' between the two groups is not passed.
        Call addInfoDesigner(targetNode, 980)
        '申請者等に関する情報(工事監理者①)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujikanrisya_1")
        XmlTools.AppendAttribute(targetNode, "title", "工事監理者①")
        Call addInfoDesigner(targetNode, 1000)
        '申請者等に関する情報(工事監理者②)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujikanrisya_2")
        XmlTools.AppendAttribute(targetNode, "title", "工事監理者②")
        Call addInfoDesigner(targetNode, 1020)
        '申請者等に関する情報(工事監理者③)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujikanrisya_3")
        XmlTools.AppendAttribute(targetNode, "title", "工事監理者③")
        Call addInfoDesigner(targetNode, 1040)
        '申請者等に関する情報(工事監理者④)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujikanrisya_4")
        XmlTools.AppendAttribute(targetNode, "title", "工事監理者④")
        Call addInfoDesigner(targetNode, 1060)
        '申請者等に関する情報(工事監理者⑤)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujikanrisya_5")
        XmlTools.AppendAttribute(targetNode, "title", "工事監理者⑤")
        Call addInfoDesigner(targetNode, 1080)
#Region "○工事監理者等に関するその他必要な事項等（等等１～３）"
        ' The supervisors' free-text lines come from the 工事監理者 keys.
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_koujikanrisya_etc1", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_koujikanrisya_etc2", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等2), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_koujikanrisya_etc3", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3), _
                              True)
#End Region
        '申請者等に関する情報(工事施工者)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "koujisekousya")
        XmlTools.AppendAttribute(targetNode, "title", "工事施工者")
        ' Contractors use addInfoContractor, with bases 1120 to 1220. 1100 is not passed.
        Call addInfoContractor(targetNode, 1120)
        '申請者等に関する情報(工事施工者①)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujisekousya_1")
        XmlTools.AppendAttribute(targetNode, "title", "工事施工者①")
        Call addInfoContractor(targetNode, 1140)
        '申請者等に関する情報(工事施工者②)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujisekousya_2")
        XmlTools.AppendAttribute(targetNode, "title", "工事施工者②")
        Call addInfoContractor(targetNode, 1160)
        '申請者等に関する情報(工事施工者③)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujisekousya_3")
        XmlTools.AppendAttribute(targetNode, "title", "工事施工者③")
        Call addInfoContractor(targetNode, 1180)
        '申請者等に関する情報(工事施工者④)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujisekousya_4")
        XmlTools.AppendAttribute(targetNode, "title", "工事施工者④")
        Call addInfoContractor(targetNode, 1200)
        '申請者等に関する情報(工事施工者⑤)
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "fuku_koujisekousya_5")
        XmlTools.AppendAttribute(targetNode, "title", "工事施工者⑤")
        Call addInfoContractor(targetNode, 1220)
#Region "○工事施工者等に関するその他必要な事項等（等等１～３）"
        ' The contractors' free-text lines close the people section, before the evaluation
        ' element.
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_koujisekousya_etc1", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_koujisekousya_etc2", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2), _
                              True)
        XmlTools.AppendElement(shinsei_gaiyouNode, _
                              "fuku_koujisekousya_etc3", _
                              _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3), _
                              True)
#End Region

        '.評価受理が必要な旨と評価される建築物の工事に関する事項
#Region ".評価受理が必要な旨と評価される建築物の工事に関する事項"
        ' An empty hyouka_sel element is created here, and addInfoAccountConstruction fills it in.
        targetNode = XmlTools.AppendElement(shinsei_gaiyouNode, "hyouka_sel")
        Me.addInfoAccountConstruction(targetNode)
#End Region

        '○備考（その他必要な事項等１~３）
        XmlTools.AppendElement(shinsei_gaiyouNode, "etc1", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考1), True)
        XmlTools.AppendElement(shinsei_gaiyouNode, "etc2", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考2), True)
        XmlTools.AppendElement(shinsei_gaiyouNode, "etc3", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_備考3), True)

        '変更の内容のタイトルを書き分ける必要がある場合
        If _document.Properties.IsModifiedConstruction Then
            '変更のタイトル(項目名が変わる)
            Dim niniType As Integer = 0
            ' -1 marks "no applicant chosen for the first page". The starting value of 0 is
            ' overwritten immediately.
            niniType = -1

            ' Applicants 1 to 5 are checked in order, and the first whose 第一面に表示 flag is true sets
            ' niniType. Later flags are not read.
            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                niniType = 1
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                niniType = 2
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                niniType = 3
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                niniType = 4
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                niniType = 5
            End If

            ' Only whether niniType is -1 affects the output: -1 selects the 第一面一名 template lines,
            ' and any of 1 to 5 selects the 第一面二名 lines. In both cases four henkou elements are
            ' written, and only when IsModifiedConstruction is true.
            If niniType = -1 Then '第一面に表示する申請者がいない場合
                'niniTypeが-1の場合の変更の概要のタイトル
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou1", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_1行目), _
                                       True)
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou2", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_2行目), _
                                       True)
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou3", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_3行目), _
                                       True)
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou4", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_4行目), _
                                       True)
            Else
                'niniTypeが-1以外の場合の変更の概要のタイトル
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou1", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_1行目), _
                                       True)
                ' The two-name variant writes the same henkou1..henkou4 element names as the
                ' one-name branch. Only the template keys differ.
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou2", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_2行目), _
                                       True)
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou3", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_3行目), _
                                       True)
                XmlTools.AppendElement(shinsei_gaiyouNode, _
                                       "henkou4", _
                                       _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_4行目), _
                                       True)
            End If
        End If
    End Sub

#End Region

End Class
End Namespace

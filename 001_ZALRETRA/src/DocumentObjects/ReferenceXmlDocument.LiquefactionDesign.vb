Option Compare Text

Imports System.Xml

Namespace DocumentObjects
    Partial Public Class ReferenceXmlDocument

#Region "申出書_別添設計図等チェック項目_施工図等チェック項目"
        ''' <summary>
        ''' Fills the attachment checklist of one review template from the ground-condition node.
        ''' gyomu 1 writes only TemplateDesign using DocumentDesignKeys, and gyomu 2 writes only
        ''' TemplateConstruction using DocumentConstructionKeys. Any other gyomu value still walks
        ''' the children but writes nothing. Values go straight into the template, and nothing is
        ''' validated or returned.
        ''' </summary>
        Private Sub shinsei_ekijyouka_Design(ByVal gyomu As Integer, ByVal dataNode As System.Xml.XmlElement)
            ' The loop variable is typed XmlElement, so every child node here and at each nested
            ' level must be an element. A comment, CDATA section or kept whitespace text node
            ' fails the implicit cast and throws InvalidCastException. That aborts the walk
            ' part-way, with the values already written left in the template.
            For Each element As System.Xml.XmlElement In dataNode.ChildNodes
                ' The gyomu 1 and gyomu 2 branches map the same elements to parallel keys in two
                ' different key enums. An element or code added to one branch needs the matching
                ' case and key in the other, or that template will silently lack it.
                If gyomu = 1 Then
                    '業務区分＝1
                    Select Case element.Name
                        ' The file uses Option Compare Text, so element names here and in every
                        ' nested Select match without regard to case; "Kouiki_Info" is handled
                        ' like "kouiki_info". A name that matches no case is skipped silently,
                        ' along with everything beneath it.
                        Case "kouiki_info"
                            ' Group elements are matched by name in any order. Unknown group names
                            ' are passed over without error, and a group that appears twice is
                            ' processed twice, with later text overwriting earlier text.
                            For Each element2 As System.Xml.XmlElement In element.ChildNodes
                                ' Group names under kouiki_info are dispatched here. This branch
                                ' reads map, rireki_info, chikei and rireki_data, and each writes
                                ' only its own set of DocumentDesignKeys entries. A value from one
                                ' group therefore never lands in another group's boxes, even where
                                ' the child names are the same.
                                Select Case element2.Name
                                    ' The map group fills the liquefaction-map row. Its four
                                    ' children are read independently of each other and in any
                                    ' order. A file may supply any subset of them, and a missing
                                    ' child leaves the matching template value as it stood before
                                    ' this method ran.
                                    Case "map"
                                        ' Only the direct children of the group are dispatched by
                                        ' name. Anything nested one level deeper is never visited
                                        ' on its own. It reaches the template only as part of its
                                        ' parent's InnerText, and only for the children whose
                                        ' InnerText is copied as text.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                ' info is the availability code for the map. The
                                                ' same three-way handling recurs in every group of
                                                ' both branches except sihyou, which recognises only
                                                ' two codes. A change to the code scheme must
                                                ' therefore be repeated in each of those places.
                                                Case "info"
                                                    ' Radio codes "0", "1" and "2" tick 有, 無 and 不明.
                                                    ' Only True is ever written, so the other two
                                                    ' choices keep their template value. An unknown or
                                                    ' blank code ticks nothing. If the group appears
                                                    ' twice with different codes, both boxes end up
                                                    ' ticked. InnerText is compared untrimmed, so " 0"
                                                    ' or a code followed by a line break matches no
                                                    ' case.
                                                    Select Case element3.InnerText
                                                        ' The codes are matched as whole strings. "00",
                                                        ' "0.0" or "+0" differ from "0" and fall through
                                                        ' every case, so nothing is ticked for them.
                                                        Case "0"
                                                            ' The tick is written through the TemplateDesign
                                                            ' object held on _document, so it lands in the same
                                                            ' template that every other call in this branch
                                                            ' writes to. Nothing in this method clears a box
                                                            ' before ticking it.
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_情報_不明, True)
                                                    End Select
                                                ' ekijyouka holds the wording that the map uses for
                                                ' liquefaction. It is stored under the 液状化に関する表記 key
                                                ' exactly as the element's text reads.
                                                Case "ekijyouka"
                                                    ' Free-text fields take InnerText as it stands, with
                                                    ' no trimming, and that includes text of any nested
                                                    ' elements. An empty element writes an empty string
                                                    ' over any earlier value, and a repeated element
                                                    ' overwrites the previous one, so the last in
                                                    ' document order wins.
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_液状化に関する表記, element3.InnerText)
                                                ' The attachment selector is evaluated separately
                                                ' from the bikou text. A remark can therefore be
                                                ' written while neither attachment box is ticked,
                                                ' and an attachment box can be ticked with no
                                                ' remark.
                                                Case "bikou_sel"
                                                    ' bikou_sel has only two codes: "0" ticks attachment
                                                    ' present and "1" ticks attachment absent. Any other
                                                    ' code, including "2", ticks neither, and False is
                                                    ' never written.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_添付資料なし, True)
                                                    End Select
                                                ' Each group has its own 備考 key. The same child name
                                                ' bikou lands in a different field depending on
                                                ' which group encloses it, so moving a bikou element
                                                ' between groups moves its text to another box.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化マップ_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' In this branch the liquefaction-history group is matched by
                                    ' the element name rireki_info. The gyomu 2 branch matches the
                                    ' same group by the name rireki, and neither branch accepts
                                    ' the other's name. A file using the other name therefore
                                    ' fills none of these history boxes for this template.
                                    Case "rireki_info"
                                        ' The history group's children are read in any order. info
                                        ' and the inner rireki are separate codes, so a file can
                                        ' mark the history information 無 and still tick the
                                        ' around-the-site あり box. Both are written as given, with
                                        ' no cross-check.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                ' This info follows the same three-code rule as the
                                                ' map group but writes the 液状化履歴 keys, so the map
                                                ' and history availability boxes are set
                                                ' independently.
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_情報_不明, True)
                                                    End Select
                                                ' This inner rireki is the around-the-site yes/no
                                                ' and is distinct from the rireki_info group around
                                                ' it. Only "0" and "1" are recognised.
                                                Case "rireki"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_敷地周辺の履歴_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_敷地周辺の履歴_なし, True)
                                                    End Select
                                                ' These attachment codes write only the 液状化履歴
                                                ' attachment keys. The map group's attachment boxes
                                                ' are untouched even though the child name bikou_sel
                                                ' is the same in both groups.
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_添付資料なし, True)
                                                    End Select
                                                ' The history remark is copied untrimmed into the
                                                ' 液状化履歴 備考 key. An empty bikou element writes an
                                                ' empty string there.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_液状化履歴_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' chikei is the landform-classification group. Besides the
                                    ' usual info, bikou_sel and bikou children, it carries name,
                                    ' the applicable landform name, which is copied as text.
                                    Case "chikei"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' Codes "0", "1" and "2" tick the 有, 無 and 不明
                                                    ' landform boxes. As elsewhere, only True is
                                                    ' written, so conflicting repeated codes leave
                                                    ' several boxes ticked.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_情報_不明, True)
                                                    End Select
                                                ' The landform name is not checked against the info
                                                ' code. A name supplied next to a 無 or 不明 code still
                                                ' reaches the template, and a blank name element
                                                ' writes an empty string.
                                                Case "name"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_該当する地形名称, element3.InnerText)
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_添付資料なし, True)
                                                    End Select
                                                ' The landform remark goes to its own 備考 key and
                                                ' does not affect the landform name stored above.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地形分類_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' rireki_data is the other land-use history group, separate
                                    ' from the liquefaction-history group above. Its data_sel
                                    ' child is a four-character flag string, not a single code.
                                    Case "rireki_data"
                                        ' The land-use history loop handles five children: info,
                                        ' data_sel, other, bikou_sel and bikou. Any other child
                                        ' name is ignored.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The availability code for land-use history follows
                                                    ' the usual three-code rule and writes True only.
                                                    ' data_sel below is not gated on it, so the use
                                                    ' boxes can be set even when info is "1".
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_情報_不明, True)
                                                    End Select
                                                ' data_sel is the only child whose value is split
                                                ' into several boxes. The other _sel children are
                                                ' single codes.
                                                Case "data_sel"
                                                    ' Only a value whose trimmed length is exactly 4 is
                                                    ' read. Any other length, including an empty element
                                                    ' or a five-character string, writes none of the
                                                    ' four land-use boxes, so they keep whatever the
                                                    ' template already held.
                                                    Select Case element3.InnerText.Trim.Length
                                                        Case 4
                                                            ' Each of the four positions drives one box, read
                                                            ' left to right. Unlike the radio groups, these
                                                            ' calls write False as well as True. For example,
                                                            ' "1010" ticks uses 1 and 3 and clears uses 2 and 4,
                                                            ' and any character other than "1", such as "0" or
                                                            ' "x", counts as unticked.
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_土地の用途1, If(Mid(element3.InnerText.Trim, 1, 1) <> "1", False, True))
                                                            ' Mid is one-based, so position 2 is the second
                                                            ' character of the trimmed text. Trim removes only
                                                            ' leading and trailing whitespace, so " 0110 "
                                                            ' passes the length test and is read as 0110: uses 2
                                                            ' and 3 become True and uses 1 and 4 become False.
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_土地の用途2, If(Mid(element3.InnerText.Trim, 2, 1) <> "1", False, True))
                                                            ' Each call trims InnerText again rather than
                                                            ' reusing one trimmed string. All four positions are
                                                            ' still taken from the same value, because nothing
                                                            ' between the calls changes the element's text.
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_土地の用途3, If(Mid(element3.InnerText.Trim, 3, 1) <> "1", False, True))
                                                            ' With "1111" all four calls write True, and with
                                                            ' "0000" all four write False. Because False is
                                                            ' written explicitly, a later data_sel in the same
                                                            ' or a repeated group fully replaces the ticks left
                                                            ' by an earlier one, unlike the radio codes.
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_土地の用途4, If(Mid(element3.InnerText.Trim, 4, 1) <> "1", False, True))
                                                    End Select
                                                ' other holds the free-text description that goes
                                                ' with the land-use choices. It is written
                                                ' independently of data_sel, so text arrives even
                                                ' when data_sel is rejected for its length.
                                                Case "other"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_その他内容, element3.InnerText)
                                                ' The land-use attachment selector follows the same
                                                ' two-code rule as the other groups and writes only
                                                ' the その他土地利用履歴 attachment keys.
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_添付資料なし, True)
                                                    End Select
                                                ' The land-use remark is stored separately from the
                                                ' other text above. other describes the uses, while
                                                ' bikou is the group's general remark, and each
                                                ' keeps its own key.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_備考, element3.InnerText)
                                            End Select
                                        Next
                                End Select
                            Next
                        ' kobetu_info carries the site-specific records: site ground survey,
                        ' groundwater, indices from the survey, land-preparation works, ground
                        ' works and other works. Each is a separate child group with its own info
                        ' code.
                        Case "kobetu_info"
                            ' The six site-specific groups are dispatched by name here. An
                            ' unrecognised child of kobetu_info is skipped together with
                            ' everything inside it, with no error.
                            For Each element2 As System.Xml.XmlElement In element.ChildNodes
                                Select Case element2.Name
                                    ' sikiti_rec is the site ground-survey record. It holds an
                                    ' availability code, method and specification text, a sampling
                                    ' yes/no, and a remark.
                                    Case "sikiti_rec"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The ground-survey availability code uses the usual
                                                    ' "0", "1" and "2" mapping to 有, 無 and 不明, and
                                                    ' writes True only.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_情報_不明, True)
                                                    End Select
                                                ' The survey method and specification are copied as
                                                ' text. They are not checked against the info code,
                                                ' so they are written even when info is "1" or
                                                ' missing.
                                                Case "houhou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_方法, element3.InnerText)
                                                ' siyou, the survey specification, is stored
                                                ' untrimmed as text, just like houhou. The two
                                                ' fields are independent, so either may be filled
                                                ' while the other stays as it was.
                                                Case "siyou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_仕様, element3.InnerText)
                                                ' sample_sel works like the other two-way selectors:
                                                ' "0" ticks sampling taken and "1" ticks not taken.
                                                ' Nothing else is written.
                                                Case "sample_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_試料採取_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_試料採取_なし, True)
                                                    End Select
                                                ' The survey remark writes only the 敷地の地盤調査 備考 key.
                                                ' A remark under another group never reaches it.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' suii_info is the groundwater group. It holds an availability
                                    ' code and then the level, the measurement method and a
                                    ' remark, each of the last three copied as text.
                                    Case "suii_info"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地下水位_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地下水位_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地下水位_情報_不明, True)
                                                    End Select
                                                ' The groundwater level is copied as text, not
                                                ' parsed as a number, so any units, spacing or
                                                ' full-width digits in the file reach the template
                                                ' unchanged.
                                                Case "water_level"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地下水位_地下水位, element3.InnerText)
                                                ' method here is the groundwater measurement method.
                                                ' The same child name under kouji_rec or other_rec
                                                ' maps to a works-method classification instead, so
                                                ' the enclosing group decides which key is written.
                                                Case "method"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地下水位_測定方法, element3.InnerText)
                                                Case "bikou"
                                                    ' The groundwater remark is independent of the level
                                                    ' and method fields. An empty bikou clears only this
                                                    ' key's text.
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地下水位_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' sihyou is the shortest group. Only info and bikou are read,
                                    ' and any other child under it is skipped without error.
                                    Case "sihyou"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                ' This index group recognises only "0" and "1". A
                                                ' "2" code ticks no box here, whereas every other
                                                ' info group treats "2" as 不明.
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤調査から得た指標_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤調査から得た指標_情報_無, True)
                                                    End Select
                                                ' The index remark is copied as text into its own
                                                ' key, whatever the info code was.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤調査から得た指標_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' zousei_rec records residential land-preparation works. It
                                    ' holds an availability code, whether preparation drawings
                                    ' exist, and a remark.
                                    Case "zousei_rec"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The preparation-works availability code recognises
                                                    ' "0", "1" and "2". Unlike sihyou, a "2" here ticks
                                                    ' the 不明 box.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_情報_不明, True)
                                                    End Select
                                                ' zumen_sel records whether preparation drawings
                                                ' exist. "0" ticks あり and "1" ticks なし, and other
                                                ' codes tick neither.
                                                Case "zumen_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_造成図面_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_造成図面_なし, True)
                                                    End Select
                                                ' The preparation-works remark is copied as text and
                                                ' is not tied to the drawings selector above.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' kouji_rec under kobetu_info fills the 地盤工事記録 keys. The
                                    ' element of the same name under kiso_info fills the 住宅基礎等工事記録
                                    ' keys, so the parent element, not the name, decides the
                                    ' target.
                                    Case "kouji_rec"
                                        ' The ground-works record reads seven children: info,
                                        ' method, name, sekou, naiyou, report_sel and bikou. Each
                                        ' is handled on its own, so their order in the file does
                                        ' not matter.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The ground-works availability code maps "0", "1"
                                                    ' and "2" to 有, 無 and 不明 and writes True only.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_情報_不明, True)
                                                    End Select
                                                ' method is the works-method classification, and
                                                ' name, just below, is the method's name. Both are
                                                ' copied as text, so a classification and its name
                                                ' are never checked against each other.
                                                Case "method"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工法分類, element3.InnerText)
                                                Case "name"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工法名称, element3.InnerText)
                                                ' sekou, the construction period, is stored as text
                                                ' and not parsed as a date. Any date format in the
                                                ' file, including an empty value, reaches the
                                                ' template unchanged.
                                                Case "sekou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_施工時期, element3.InnerText)
                                                ' naiyou, the description of the works, is copied
                                                ' untrimmed. Line breaks inside the element stay in
                                                ' the stored text.
                                                Case "naiyou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工事内容, element3.InnerText)
                                                ' report_sel records whether a works report exists.
                                                ' Only "0" and "1" are recognised, and False is
                                                ' never written.
                                                Case "report_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工事報告書_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工事報告書_なし, True)
                                                    End Select
                                                ' The ground-works remark writes only the 地盤工事記録 備考
                                                ' key, separate from the other-works and
                                                ' foundation-works remarks that use the same child
                                                ' name.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_地盤工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' The other-works group uses the same child names and codes as
                                    ' the ground-works group, but writes the その他工事記録 keys.
                                    Case "other_rec"
                                        ' The loop walks the other-works children. Their seven
                                        ' names match those of the ground-works group, so one
                                        ' element layout serves both, and the enclosing group name
                                        ' alone decides which keys are written.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The other-works availability code follows the same
                                                    ' three-code mapping and is independent of the
                                                    ' ground-works code.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_情報_不明, True)
                                                    End Select
                                                ' The method, name, sekou and naiyou texts for other
                                                ' works are copied without parsing, as for ground
                                                ' works.
                                                Case "method"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_工法分類, element3.InnerText)
                                                Case "name"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_工法名称, element3.InnerText)
                                                Case "sekou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_施工時期, element3.InnerText)
                                                Case "naiyou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_工事内容, element3.InnerText)
                                                ' report_sel for other works writes True only. A
                                                ' repeated selector with a different code leaves
                                                ' both report boxes ticked.
                                                Case "report_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_工事報告書_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_工事報告書_なし, True)
                                                    End Select
                                                ' The other-works remark goes to the その他工事記録 備考 key.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_その他工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                End Select
                            Next
                        ' kiso_info is read only for its kouji_rec child. Any other child group
                        ' under it is skipped.
                        Case "kiso_info"
                            ' Only the kouji_rec child is looked for under kiso_info. This Select
                            ' has a single case, so every other child of kiso_info is passed over
                            ' with its contents.
                            For Each element2 As System.Xml.XmlElement In element.ChildNodes
                                Select Case element2.Name
                                    ' This foundation-works group has no report_sel case, so a
                                    ' report_sel child here is skipped. method, name, sekou,
                                    ' naiyou and bikou map to the 住宅基礎等工事記録 keys in the same way
                                    ' the ground-works group maps them.
                                    Case "kouji_rec"
                                        '基礎工事設計図書群
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            ' Six children are read for the foundation-works
                                            ' record: info, method, name, sekou, naiyou and bikou.
                                            ' Any other child name falls through the Select.
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The foundation-works availability code uses the
                                                    ' same "0", "1" and "2" mapping to 有, 無 and 不明 as
                                                    ' the ground-works record.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_情報_不明, True)
                                                    End Select
                                                Case "method"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_工法分類, element3.InnerText)
                                                Case "name"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_工法名称, element3.InnerText)
                                                Case "sekou"
                                                    ' The foundation-works construction period is stored
                                                    ' as text, with no date parsing, as it is for the
                                                    ' other works records.
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_施工時期, element3.InnerText)
                                                Case "naiyou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_工事内容, element3.InnerText)
                                                ' The foundation remark writes only the 住宅基礎等工事記録 備考
                                                ' key.
                                                Case "bikou"
                                                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                End Select
                            Next
                        ' A bikou directly under dataNode fills the section-wide 備考. It is
                        ' separate from the per-group bikou children handled at deeper levels,
                        ' which never reach this key.
                        Case "bikou"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.申出書別添_備考, element.InnerText)
                    End Select
                ElseIf gyomu = 2 Then
                    '業務区分＝2
                    Select Case element.Name
                        ' The gyomu 2 branch mirrors the gyomu 1 branch against
                        ' TemplateConstruction and DocumentConstructionKeys. The one difference in
                        ' element names is the history group, matched here as rireki.
                        Case "kouiki_info"
                            ' This is the group dispatch for the construction template. map,
                            ' rireki, chikei and rireki_data are read here, so a group named
                            ' rireki_info is skipped in this branch, along with all of its
                            ' children.
                            For Each element2 As System.Xml.XmlElement In element.ChildNodes
                                Select Case element2.Name
                                    ' The map group carries the same four children as in the
                                    ' design branch and writes them to the 液状化マップ keys of the
                                    ' construction template.
                                    Case "map"

                                        ' Only the map's direct children are dispatched. Deeper
                                        ' elements reach the template only through a parent's
                                        ' InnerText.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            ' Same radio rule as the design branch: "0", "1" and
                                                            ' "2" tick 有, 無 and 不明, only True is written, and
                                                            ' unknown codes tick nothing.
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_不明, True)
                                                    End Select
                                                Case "ekijyouka"
                                                    ' Text is copied untrimmed, and a repeated element
                                                    ' leaves the last value in document order.
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_液状化に関する表記, element3.InnerText)
                                                ' The map's attachment selector writes True only. A
                                                ' later "1" after an earlier "0" in a repeated group
                                                ' leaves both attachment boxes ticked.
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_添付資料なし, True)
                                                    End Select
                                                ' The map remark is copied untrimmed into the
                                                ' construction template's 液状化マップ 備考 key.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' In this branch the liquefaction-history group is matched by
                                    ' the name rireki, not rireki_info as in the gyomu 1 branch.
                                    ' Its child of the same name, handled inside this loop, is the
                                    ' around-the-site yes/no, not another group.
                                    Case "rireki"
                                        ' Inside this loop, an element3 named rireki is a child of
                                        ' the group also named rireki. The outer Select has
                                        ' already matched the group, so here the name is read only
                                        ' as the around-the-site code and never as a nested group.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The history availability code follows the
                                                    ' three-code rule and is independent of the
                                                    ' around-the-site code below.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_不明, True)
                                                    End Select
                                                ' The inner rireki is the around-the-site yes/no.
                                                ' "0" ticks あり and "1" ticks なし.
                                                Case "rireki"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_なし, True)
                                                    End Select
                                                ' These attachment codes write only the 液状化履歴
                                                ' attachment keys of the construction template.
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_添付資料なし, True)
                                                    End Select
                                                ' The history remark is stored as text under its own
                                                ' key.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_備考, element3.InnerText)
                                            End Select
                                        Next

                                    ' This is the landform group for the construction template.
                                    ' The landform name is copied as text, and the usual info,
                                    ' attachment and remark children are also read.
                                    Case "chikei"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_不明, True)
                                                    End Select
                                                ' The landform name is written whatever the info
                                                ' code says, and an empty element stores an empty
                                                ' string.
                                                Case "name"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_該当する地形名称, element3.InnerText)
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_添付資料なし, True)
                                                    End Select
                                                ' The landform remark is independent of the landform
                                                ' name above.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' The land-use history group, matched by the same name as in
                                    ' the design branch.
                                    Case "rireki_data"
                                        ' The land-use loop reads the same five children as in the
                                        ' design branch: info, data_sel, other, bikou_sel and
                                        ' bikou.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The land-use availability code writes True only
                                                    ' and does not gate data_sel, so the use boxes can
                                                    ' be written even when the code is "1".
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_不明, True)
                                                    End Select
                                                Case "data_sel"
                                                    ' Same rule as the design branch: only a trimmed
                                                    ' length of exactly 4 is read, and any other length
                                                    ' leaves all four land-use boxes untouched.
                                                    Select Case element3.InnerText.Trim.Length
                                                        Case 4
                                                            ' Positions 1 to 4 map to uses 1 to 4, and each call
                                                            ' writes True or False. For example, "0001" clears
                                                            ' uses 1 to 3 and ticks use 4.
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_土地の用途1, If(Mid(element3.InnerText.Trim, 1, 1) <> "1", False, True))
                                                            ' Position 2 of the trimmed string drives use 2.
                                                            ' With "0110" this call and the next write True,
                                                            ' while uses 1 and 4 receive False.
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_土地の用途2, If(Mid(element3.InnerText.Trim, 2, 1) <> "1", False, True))
                                                            ' A value made only of spaces cannot reach these
                                                            ' calls, because Trim shortens it to length 0 and
                                                            ' the Case 4 test fails. In that case the four use
                                                            ' boxes keep their earlier state.
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_土地の用途3, If(Mid(element3.InnerText.Trim, 3, 1) <> "1", False, True))
                                                            ' The fourth position drives use 4. As in the design
                                                            ' branch, any character other than "1" in that
                                                            ' position writes False.
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_土地の用途4, If(Mid(element3.InnerText.Trim, 4, 1) <> "1", False, True))
                                                    End Select
                                                ' The other-uses text is written regardless of
                                                ' whether data_sel was accepted, so the description
                                                ' and the use boxes can disagree.
                                                Case "other"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_その他内容, element3.InnerText)
                                                ' The land-use attachment selector ticks あり for "0"
                                                ' and なし for "1", and ignores any other code.
                                                Case "bikou_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_添付資料あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_添付資料なし, True)
                                                    End Select
                                                ' The land-use remark goes to its own 備考 key in the
                                                ' construction template.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_備考, element3.InnerText)
                                            End Select
                                        Next
                                End Select
                            Next
                        ' The site-specific records, with the same child names and codes as in the
                        ' design branch.
                        Case "kobetu_info"
                            ' The site-specific groups are dispatched by name. An unrecognised
                            ' child of kobetu_info is skipped together with its contents.
                            For Each element2 As System.Xml.XmlElement In element.ChildNodes
                                Select Case element2.Name
                                    ' The site ground-survey record in the construction template
                                    ' holds the availability code, method, specification, sampling
                                    ' selector and remark.
                                    Case "sikiti_rec"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_不明, True)
                                                    End Select
                                                ' The survey method is copied as text and not
                                                ' checked against the info code, so it is written
                                                ' even when info is "1" or absent.
                                                Case "houhou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_方法, element3.InnerText)
                                                ' The survey specification is stored untrimmed. An
                                                ' empty element writes an empty string.
                                                Case "siyou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_仕様, element3.InnerText)
                                                ' "0" ticks sampling taken and "1" ticks not taken.
                                                ' Other codes are ignored.
                                                Case "sample_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_なし, True)
                                                    End Select
                                                ' The ground-survey remark writes only the 敷地の地盤調査
                                                ' 備考 key.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' This is the groundwater group for the construction template:
                                    ' an availability code, then the level, method and remark as
                                    ' text.
                                    Case "suii_info"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_不明, True)
                                                    End Select
                                                ' The level is copied as text without parsing or
                                                ' unit handling.
                                                Case "water_level"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_地下水位, element3.InnerText)
                                                ' This method is the groundwater measurement method.
                                                ' Under the works groups, the same child name fills
                                                ' the method classification key instead.
                                                Case "method"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_測定方法, element3.InnerText)
                                                Case "bikou"
                                                    ' The groundwater remark is independent of the level
                                                    ' and method fields.
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' Only info and bikou are read for the index group. Other
                                    ' children are passed over.
                                    Case "sihyou"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                ' As in the design branch, the index group has no 不明
                                                ' key, so a "2" code is ignored and neither box is
                                                ' written.
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_無, True)
                                                    End Select
                                                ' The index remark is copied as text whatever the
                                                ' info code was.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' The land-preparation works record reads an availability
                                    ' code, a drawings selector and a remark.
                                    Case "zousei_rec"
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The preparation-works availability code maps "0",
                                                    ' "1" and "2" to 有, 無 and 不明.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_不明, True)
                                                    End Select
                                                ' "0" ticks preparation drawings present and "1"
                                                ' ticks absent. Other codes are ignored.
                                                Case "zumen_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_なし, True)
                                                    End Select
                                                ' The preparation remark is independent of the
                                                ' drawings selector.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' Same parent rule as the design branch: this kouji_rec is the
                                    ' ground-works record, and the kouji_rec under kiso_info below
                                    ' is the foundation-works record.
                                    Case "kouji_rec"
                                        ' The ground-works loop reads info, method, name, sekou,
                                        ' naiyou, report_sel and bikou, each on its own and in any
                                        ' order.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_不明, True)
                                                    End Select
                                                ' method and name are copied as separate texts. A
                                                ' classification and its name are never compared.
                                                Case "method"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法分類, element3.InnerText)
                                                Case "name"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法名称, element3.InnerText)
                                                ' The construction period is stored as text with no
                                                ' date parsing, so the file's own format passes
                                                ' through unchanged.
                                                Case "sekou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_施工時期, element3.InnerText)
                                                ' The works description is copied untrimmed, with
                                                ' any line breaks kept.
                                                Case "naiyou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事内容, element3.InnerText)
                                                ' "0" ticks works report present and "1" ticks
                                                ' absent. Other codes are ignored.
                                                Case "report_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_なし, True)
                                                    End Select
                                                ' The ground-works remark writes only the 地盤工事記録 備考
                                                ' key of the construction template.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                    ' The other-works group, mapped the same way as the
                                    ' ground-works group but to the その他工事記録 keys.
                                    Case "other_rec"
                                        ' The other-works loop uses the same seven child names as
                                        ' the ground-works loop. The enclosing other_rec group
                                        ' alone routes them to the その他工事記録 keys.
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            Select Case element3.Name
                                                Case "info"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_不明, True)
                                                    End Select
                                                ' The other-works method, name, period and
                                                ' description are copied as text without any parsing
                                                ' or cross-checks.
                                                Case "method"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法分類, element3.InnerText)
                                                Case "name"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法名称, element3.InnerText)
                                                Case "sekou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_施工時期, element3.InnerText)
                                                Case "naiyou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事内容, element3.InnerText)
                                                ' The other-works report selector writes True only,
                                                ' so a repeated selector with conflicting codes
                                                ' leaves both boxes ticked.
                                                Case "report_sel"
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_あり, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_なし, True)
                                                    End Select
                                                Case "bikou"
                                                    ' The other-works remark goes to its own 備考 key.
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                End Select
                            Next
                        ' kiso_info is read only for its kouji_rec child, the foundation-works
                        ' record.
                        Case "kiso_info"
                            ' Only kouji_rec is looked for under kiso_info. With a single case in
                            ' this Select, any other child group is skipped entirely.
                            For Each element2 As System.Xml.XmlElement In element.ChildNodes
                                Select Case element2.Name
                                    ' As in the design branch, there is no report_sel case for the
                                    ' foundation-works group, so such a child is ignored.
                                    Case "kouji_rec"
                                        '基礎工事設計図書群
                                        For Each element3 As System.Xml.XmlElement In element2.ChildNodes
                                            ' Six children are read for the foundation-works
                                            ' record: info, method, name, sekou, naiyou and bikou.
                                            Select Case element3.Name
                                                Case "info"
                                                    ' The foundation-works availability code uses the
                                                    ' three-code mapping and writes True only.
                                                    Select Case element3.InnerText
                                                        Case "0"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_有, True)
                                                        Case "1"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_無, True)
                                                        Case "2"
                                                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_不明, True)
                                                    End Select
                                                Case "method"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法分類, element3.InnerText)
                                                Case "name"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法名称, element3.InnerText)
                                                ' The foundation construction period is kept as
                                                ' text, as in the other works records.
                                                Case "sekou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_施工時期, element3.InnerText)
                                                Case "naiyou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工事内容, element3.InnerText)
                                                ' The foundation remark writes only the 住宅基礎等工事記録 備考
                                                ' key of the construction template.
                                                Case "bikou"
                                                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_備考, element3.InnerText)
                                            End Select
                                        Next
                                End Select
                            Next
                        ' The section-wide 備考 for the construction template, written only from a
                        ' bikou that is a direct child of dataNode.
                        Case "bikou"
                            ' If more than one top-level bikou appears, each overwrites the
                            ' previous one, so the last in document order stays in the
                            ' section-wide 備考.
                            Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_備考, element.InnerText)
                    End Select
                End If
            Next
        End Sub
#End Region

    End Class
End Namespace

' Copies the property section of an application XML into the document's stored values.
' shinsei_kenchiku writes only to the Overview store. shinsei_kouji writes the shared address,
' area, height, floor and structure fields to Overview, and sends issuer, date, inspection
' schedule, other-item and remark fields to the TemplateConstruction third-page keys. Both
' routines walk the direct children of the given element once, in document order, dispatch on the
' element name, and ignore names they do not list. Option Compare Text makes every string
' comparison in this file case-insensitive, including element-name matching, the structure lookup
' and the flag checks.
Option Compare Text

Imports Belsara.FixedDataObjects
Imports System.Xml

Namespace DocumentObjects
    Partial Public Class ReferenceXmlDocument

#Region "申請物件"

        ''' <summary>
        ''' Reads each direct child of dataNode and stores its raw InnerText, or flags derived from
        ''' it, under Overview keys. The loop casts every child to XmlElement, so dataNode is
        ''' expected to hold only element children. Nothing is trimmed or validated, and a child
        ''' with an unlisted name writes nothing.
        ''' </summary>
        Private Sub shinsei_kenchiku(ByVal gyomu As Integer, ByVal dataNode As XmlElement)
            ' 区域
            ' 1 市街化区域
            ' 2 市街化調整区域
            ' 3 区域区分未設定
            ' 4 準都市計画区域内
            ' 5 都市計画区域及び準都市計画区域外

            For Each _childNode As XmlElement In dataNode.ChildNodes
                ' Because of Option Compare Text, a child named "Shikichi_M" takes the same branch
                ' as "shikichi_m".
                Select Case _childNode.Name
                    Case "chimei_chiban"
                        ' The lot address arrives as up to four address parts. A part that is
                        ' absent leaves its key unwritten, and any other child name inside
                        ' chimei_chiban is skipped.
                        For Each _summaryNode As XmlElement In _childNode.ChildNodes
                            Select Case _summaryNode.Name
                                Case "address1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名都道府県, _summaryNode.InnerText)
                                Case "address2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名市区郡, _summaryNode.InnerText)
                                Case "address3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名区町村, _summaryNode.InnerText)
                                Case "address4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名番地, _summaryNode.InnerText)
                            End Select
                        Next

                    ' Same four-part split as the lot address, but the parts go to the 表示 keys
                    ' instead of the 地名 keys.
                    Case "jyukyo_hyouji"
                        For Each _summaryNode As XmlElement In _childNode.ChildNodes
                            Select Case _summaryNode.Name
                                Case "address1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示都道府県, _summaryNode.InnerText)
                                Case "address2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示市区郡, _summaryNode.InnerText)
                                Case "address3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示区町村, _summaryNode.InnerText)
                                Case "address4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示番地, _summaryNode.InnerText)
                            End Select
                        Next

                    Case "kuiki"
                        ' Only the key for the matching code is set to "1", and the other four
                        ' area keys are not touched by this element. A value outside "1" to "5",
                        ' including one with surrounding spaces such as " 2", writes nothing.
                        Select Case _childNode.InnerText
                            Case "1"
                                _document.Overview.SetValue(DocumentOverviewKeys.市街化区域, "1")
                            Case "2"
                                _document.Overview.SetValue(DocumentOverviewKeys.市街化調整区域, "1")
                            Case "3"
                                _document.Overview.SetValue(DocumentOverviewKeys.区域区分未設定, "1")
                            Case "4"
                                _document.Overview.SetValue(DocumentOverviewKeys.準都市計画区域内, "1")
                            Case "5"
                                _document.Overview.SetValue(DocumentOverviewKeys.都市計画区域及び準都市計画区域外, "1")
                        End Select

                    Case "bouka"
                        ' 前(1) 中(2) 後(3)
                        If _childNode.InnerText.Length = 3 Then
                            ' The text is read as three positional flags, one character each, in
                            ' the order given above. For example, "010" stores "" for 防火地域, "1"
                            ' for 準防火地域 and "" for 指定なし. Any character other than "1" gives "",
                            ' and a text of any other length writes none of the three keys.
                            _document.Overview.SetValue(DocumentOverviewKeys.防火地域, If(Mid(_childNode.InnerText, 1, 1) = "1", "1", ""))
                            _document.Overview.SetValue(DocumentOverviewKeys.準防火地域, If(Mid(_childNode.InnerText, 2, 1) = "1", "1", ""))
                            _document.Overview.SetValue(DocumentOverviewKeys.指定なし, If(Mid(_childNode.InnerText, 3, 1) = "1", "1", ""))
                        End If

                    ' Areas, heights and floor counts are copied as text with no number parsing,
                    ' so an empty element stores an empty string.
                    Case "shikichi_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.敷地面積, _childNode.InnerText)
                    Case "kenchiku_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.建築面積, _childNode.InnerText)
                    Case "nobe_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.延べ面積, _childNode.InnerText)
                    Case "max_takasa"
                        _document.Overview.SetValue(DocumentOverviewKeys.最高の高さ, _childNode.InnerText)
                    Case "noki_takasa"
                        _document.Overview.SetValue(DocumentOverviewKeys.最高の軒の高さ, _childNode.InnerText)
                    Case "floor"
                        _document.Overview.SetValue(DocumentOverviewKeys.地上, _childNode.InnerText)
                    Case "basement"
                        _document.Overview.SetValue(DocumentOverviewKeys.地下, _childNode.InnerText)

                    Case "kouzou"
                        ' An empty structure element writes nothing. Otherwise the text is looked
                        ' up among the fixed construction detail types: a match goes to 構造, and no
                        ' match goes to 構造入力. Only one of the two keys is written per element.
                        If _childNode.InnerText.Length > 0 Then

                            Dim _k_All As Boolean = False

                            ' The scan stops at the first item whose Text equals the element text.
                            ' Under text comparison, a difference only in letter case still counts
                            ' as a match.
                            For Each _item In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
                                If _item.Text = _childNode.InnerText Then
                                    _k_All = True
                                    Exit For
                                End If
                            Next

                            If _k_All Then
                                _document.Overview.SetValue(DocumentOverviewKeys.構造, _childNode.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.構造入力, _childNode.InnerText)
                            End If


                        End If
                    ' Same lookup as kouzou, but for the secondary structure. A known text goes to
                    ' 一部, and anything else goes to 一部入力.
                    Case "kouzou_s"
                        If _childNode.InnerText.Length > 0 Then

                            Dim _k_All As Boolean = False

                            For Each _item In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
                                If _item.Text = _childNode.InnerText Then
                                    _k_All = True
                                    Exit For
                                End If
                            Next

                            If _k_All Then
                                _document.Overview.SetValue(DocumentOverviewKeys.一部, _childNode.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.一部入力, _childNode.InnerText)
                            End If

                        End If

                    ' Whole-building and evaluated-unit values are stored exactly as received.
                    Case "jyuko_all"
                        _document.Overview.SetValue(DocumentOverviewKeys.建物全体, _childNode.InnerText)
                    Case "h_jyuko"
                        _document.Overview.SetValue(DocumentOverviewKeys.評価対象住戸, _childNode.InnerText)
                    Case "jyuko_type"
                        ' 持家(1) 賃貸(2) 給与住宅(3) 分譲住宅(4)
                        If _childNode.InnerText.Length = 4 Then
                            ' Four positional flags in the order shown above. For example, "1001"
                            ' stores "1" for 持家 and 分譲住宅 and "" for 賃貸 and 給与住宅. A text whose
                            ' length is not exactly 4 writes none of them.
                            _document.Overview.SetValue(DocumentOverviewKeys.持家, If(Mid(_childNode.InnerText, 1, 1) = "1", "1", ""))
                            _document.Overview.SetValue(DocumentOverviewKeys.賃貸, If(Mid(_childNode.InnerText, 2, 1) = "1", "1", ""))
                            _document.Overview.SetValue(DocumentOverviewKeys.給与住宅, If(Mid(_childNode.InnerText, 3, 1) = "1", "1", ""))
                            _document.Overview.SetValue(DocumentOverviewKeys.分譲住宅, If(Mid(_childNode.InnerText, 4, 1) = "1", "1", ""))
                        End If


                    Case "kubun_syoyuu"
                        ' Writes "1" or "", as the page stores them. "1" gives 共同所有 "1" and 単独所有 "", "0"
                        ' gives the reverse, and any other value clears both.
                        _document.Overview.SetValue(DocumentOverviewKeys.共同所有, If(_childNode.InnerText = "1", "1", ""))
                        _document.Overview.SetValue(DocumentOverviewKeys.単独所有, If(_childNode.InnerText = "0", "1", ""))
                    ' Other items and remarks go into Overview here. shinsei_kouji sends the same
                    ' element names to the TemplateConstruction third-page lines instead.
                    Case "etc1"
                        _document.Overview.SetValue(DocumentOverviewKeys.その他事項1, _childNode.InnerText)
                    Case "etc2"
                        _document.Overview.SetValue(DocumentOverviewKeys.その他事項2, _childNode.InnerText)
                    Case "etc3"
                        _document.Overview.SetValue(DocumentOverviewKeys.その他事項3, _childNode.InnerText)
                    Case "bikou_1"
                        _document.Overview.SetValue(DocumentOverviewKeys.備考1, _childNode.InnerText)
                    Case "bikou_2"
                        _document.Overview.SetValue(DocumentOverviewKeys.備考2, _childNode.InnerText)
                    Case "bikou_3"
                        _document.Overview.SetValue(DocumentOverviewKeys.備考3, _childNode.InnerText)
                End Select
            Next
        End Sub
        ''' <summary>
        ''' Reads each direct child of dataNode. Address, area, height, floor and structure values
        ''' are handled as in shinsei_kenchiku and go to Overview. Issuer, dates, the inspection
        ''' schedule, other items and remarks go to TemplateConstruction third-page keys. Area-zone,
        ''' fire-zone, dwelling-type and ownership elements are not read here. Every child must be
        ''' an element, because of the XmlElement cast in the loop.
        ''' </summary>
        Private Sub shinsei_kouji(ByVal gyomu As Integer, ByVal dataNode As XmlElement)

            ' Local flag for this call only. It records whether a ka_koufu value of "1" has
            ' already been seen, so that later ka_kikan and ka_name elements do not replace the
            ' issuer taken from the app configuration.
            Dim _koufu As Boolean = False

            For Each _childNode As XmlElement In dataNode.ChildNodes
                Select Case _childNode.Name
                    ' Same lot-address mapping as in shinsei_kenchiku, into the 地名 Overview keys.
                    Case "chimei_chiban"
                        For Each _summaryNode As XmlElement In _childNode.ChildNodes
                            Select Case _summaryNode.Name
                                Case "address1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名都道府県, _summaryNode.InnerText)
                                Case "address2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名市区郡, _summaryNode.InnerText)
                                Case "address3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名区町村, _summaryNode.InnerText)
                                Case "address4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名番地, _summaryNode.InnerText)
                            End Select
                        Next

                    ' Same display-address mapping as in shinsei_kenchiku, into the 表示 Overview
                    ' keys.
                    Case "jyukyo_hyouji"
                        For Each _summaryNode As XmlElement In _childNode.ChildNodes
                            Select Case _summaryNode.Name
                                Case "address1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示都道府県, _summaryNode.InnerText)
                                Case "address2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示市区郡, _summaryNode.InnerText)
                                Case "address3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示区町村, _summaryNode.InnerText)
                                Case "address4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.表示番地, _summaryNode.InnerText)
                            End Select
                        Next

                    ' The confirmation issue date and number are copied as raw text, with no date
                    ' parsing or format check.
                    Case "ka_koufubi"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_確認済証交付年月日, _childNode.InnerText)
                    Case "ka_koufuno"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_確認済証番号, _childNode.InnerText)
                    Case "ka_koufu"
                        ' The value is trimmed before comparing, so " 1 " also selects this
                        ' branch. The two issuer lines are then filled from the app
                        ' configuration's organization name and person name instead of from the
                        ' XML.
                        If _childNode.InnerText.Trim = "1" Then

                            _koufu = True

                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_確認済証交付者_上段, _root.AppConfig.EvaluationOrganizationName)
                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_確認済証交付者_下段, _root.AppConfig.PersonName)

                        End If
                    Case "ka_kikan"
                        ' Depends on element order. If ka_kikan comes before ka_koufu, its text is
                        ' written first and the ka_koufu branch later writes the same key. If it
                        ' comes after a ka_koufu of "1", it is skipped.
                        If Not _koufu Then _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_確認済証交付者_上段, _childNode.InnerText)
                    Case "ka_name"
                        ' Same order rule as ka_kikan, applied to the lower issuer line.
                        If Not _koufu Then _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_確認済証交付者_下段, _childNode.InnerText)
                    ' The planned start and completion dates are stored as raw text.
                    Case "chakkou_dt"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_工事着手予定年月日, _childNode.InnerText)
                    Case "kanryou_dt"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_工事完了予定年月日, _childNode.InnerText)
                    ' Area, height and floor values are copied as in shinsei_kenchiku, without
                    ' parsing.
                    Case "shikichi_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.敷地面積, _childNode.InnerText)
                    Case "kenchiku_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.建築面積, _childNode.InnerText)
                    Case "nobe_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.延べ面積, _childNode.InnerText)
                    Case "max_takasa"
                        _document.Overview.SetValue(DocumentOverviewKeys.最高の高さ, _childNode.InnerText)
                    Case "noki_takasa"
                        _document.Overview.SetValue(DocumentOverviewKeys.最高の軒の高さ, _childNode.InnerText)
                    Case "floor"
                        _document.Overview.SetValue(DocumentOverviewKeys.地上, _childNode.InnerText)
                    Case "basement"
                        _document.Overview.SetValue(DocumentOverviewKeys.地下, _childNode.InnerText)
                    Case "kouzou"
                        ' Same structure lookup as in shinsei_kenchiku: a known type goes to 構造,
                        ' other non-empty text goes to 構造入力, and empty text writes nothing.
                        If _childNode.InnerText.Length > 0 Then
                            Dim _k_All As Boolean = False

                            For Each _item In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
                                If _item.Text = _childNode.InnerText Then
                                    _k_All = True
                                    Exit For
                                End If
                            Next

                            If _k_All Then
                                _document.Overview.SetValue(DocumentOverviewKeys.構造, _childNode.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.構造入力, _childNode.InnerText)
                            End If

                        End If

                    Case "kouzou_s"
                        ' Secondary structure lookup: a known type goes to 一部, other non-empty
                        ' text goes to 一部入力.
                        If _childNode.InnerText.Length > 0 Then
                            Dim _k_All As Boolean = False

                            For Each _item In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
                                If _item.Text = _childNode.InnerText Then
                                    _k_All = True
                                    Exit For
                                End If
                            Next

                            If _k_All Then
                                _document.Overview.SetValue(DocumentOverviewKeys.一部, _childNode.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.一部入力, _childNode.InnerText)
                            End If

                        End If
                    ' Whole-building and evaluated-unit values are stored exactly as received.
                    Case "jyuko_all"
                        _document.Overview.SetValue(DocumentOverviewKeys.建物全体, _childNode.InnerText)
                    Case "h_jyuko"
                        _document.Overview.SetValue(DocumentOverviewKeys.評価対象住戸, _childNode.InnerText)

                    Case "kensa_koutei"
                        ' The row number comes from the element's id attribute. CInt converts it,
                        ' so a non-numeric id raises a conversion error. If the attribute is
                        ' absent, GetNamedItem returns Nothing and reading Value fails.
                        Dim _kt31 As Integer = CInt(CType(_childNode.Attributes.GetNamedItem("id"), Xml.XmlAttribute).Value)
                        ' Each kensa_koutei element fills one schedule row, and its children
                        ' supply the row's fields. For example, id="3" with an end_dt child stores
                        ' that text in 予定年月日3_年月日.
                        For Each _summaryNode As XmlElement In _childNode.ChildNodes
                            Select Case _summaryNode.Name
                                Case "koutei_cnt"
                                    ' Only rows 1 to 7 have keys, so any other id stores nothing
                                    ' for that row.
                                    Select Case _kt31
                                        Case 1
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日1_回, _summaryNode.InnerText)
                                        Case 2
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日2_回, _summaryNode.InnerText)
                                        Case 3
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日3_回, _summaryNode.InnerText)
                                        Case 4
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日4_回, _summaryNode.InnerText)
                                        Case 5
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日5_回, _summaryNode.InnerText)
                                        Case 6
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日6_回, _summaryNode.InnerText)
                                        Case 7
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日7_回, _summaryNode.InnerText)
                                    End Select

                                ' The planned date for the row, stored as raw text under the row's
                                ' 年月日 key.
                                Case "end_dt"
                                    Select Case _kt31
                                        Case 1
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日1_年月日, _summaryNode.InnerText)
                                        Case 2
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日2_年月日, _summaryNode.InnerText)
                                        Case 3
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日3_年月日, _summaryNode.InnerText)
                                        Case 4
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日4_年月日, _summaryNode.InnerText)
                                        Case 5
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日5_年月日, _summaryNode.InnerText)
                                        Case 6
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日6_年月日, _summaryNode.InnerText)
                                        Case 7
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日7_年月日, _summaryNode.InnerText)
                                    End Select

                                ' The inspection stage text for the row, stored under the row's
                                ' 検査時期 key.
                                Case "koutei"
                                    Select Case _kt31
                                        Case 1
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日1_検査時期, _summaryNode.InnerText)
                                        Case 2
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日2_検査時期, _summaryNode.InnerText)
                                        Case 3
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日3_検査時期, _summaryNode.InnerText)
                                        Case 4
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日4_検査時期, _summaryNode.InnerText)
                                        Case 5
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日5_検査時期, _summaryNode.InnerText)
                                        Case 6
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日6_検査時期, _summaryNode.InnerText)
                                        Case 7
                                            _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_予定年月日7_検査時期, _summaryNode.InnerText)
                                    End Select

                            End Select
                        Next


                    Case "etc1"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_その他必要な事項_1行目, _childNode.InnerText)
                    Case "etc2"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_その他必要な事項_2行目, _childNode.InnerText)
                    Case "etc3"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_その他必要な事項_3行目, _childNode.InnerText)

                    ' Remarks map the same way to the three third-page remark lines.
                    Case "bikou_1"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_備考_1行目, _childNode.InnerText)
                    Case "bikou_2"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_備考_2行目, _childNode.InnerText)
                    Case "bikou_3"
                        _document.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_備考_3行目, _childNode.InnerText)

                End Select
            Next

        End Sub

#End Region

    End Class


End Namespace

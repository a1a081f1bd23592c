' Copies values from an XML request-form node into the long-term template, the overview and the
' applicant records of the owning document, choosing between the 一名用 and 二名用 key sets. Both
' methods first read the five 長期_依頼者N_第一面に表示 flags from the application summary. If none is true
' they write 一名用 keys, otherwise 二名用 keys. Each method then walks the node's child elements and
' dispatches on the element name, turning input codes such as "1" into the "True"/"False" strings
' that CStr gives for a Boolean. Option Compare Text makes the Select Case on names and the
' InnerText comparisons case-insensitive, so "nintei_dt" takes the same branch as "nintei_Dt".
Option Compare Text

Imports System.Xml
Imports CommonExtensions

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

#Region " 申請書H28.4以降 "

    '---------------------------------------------------
    ' ****************1ページ目
    '---------------------------------------------------
    Private Sub iraisyo_h28_4(ByVal dataNode As XmlElement)
        'Name属性による場合分け
        '一名用／二名用／表示しない
        Dim kubun As Integer = -1
        ' Picks the first applicant number whose 第一面に表示 flag is true, checking 1 through 5 in
        ' order, so with flags 2 and 4 both set kubun becomes 2. The loop below only tests kubun
        ' against -1. Any of 1–5 therefore selects the 二名用 keys, and -1 (no flag set) selects the
        ' 一名用 keys. The flags are read once here, before any child element is handled, so nothing
        ' done inside the loop changes the choice.
        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            kubun = 1
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            kubun = 2
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            kubun = 3
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            kubun = 4
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            kubun = 5
        End If

        ' Every child of dataNode is cast to XmlElement, so the node must hold element children
        ' only; a text or comment child would raise an InvalidCastException at this cast. Children
        ' whose names match no Case below are skipped without effect.
        For Each elem As XmlElement In dataNode.ChildNodes
            '依頼者1〜5は依頼者情報
            Dim askType As DocumentApplicationSummaryKeys = DocumentApplicationSummaryKeys.None

            ' askType is reset to None for every child and only given a value by the applicant
            ' cases, where it tells importApplicant which 会社名カナ key belongs to that applicant.
            Select Case elem.Name
                ' The representative and the five joint applicants (iraisya_renmei_1 to
                ' iraisya_renmei_5) are all imported with the 依頼者 reference type, each paired with
                ' its own 会社名カナ key.
                Case "iraisya_daihyou"
                    askType = DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者, askType)
                Case "iraisya_renmei_1"
                    askType = DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者, askType)
                Case "iraisya_renmei_2"
                    askType = DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者, askType)
                Case "iraisya_renmei_3"
                    askType = DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者, askType)
                Case "iraisya_renmei_4"
                    askType = DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者, askType)
                Case "iraisya_renmei_5"
                    askType = DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者, askType)
                ' Only the agent element uses the 代理者 reference type; it still goes through the
                ' same importApplicant call as the applicants.
                Case "dairisya"
                    askType = DocumentApplicationSummaryKeys.長期_代理者_会社名カナ
                    '依頼者情報インポート
                    Call importApplicant(elem, CommonDataObjects.RegisteredCompany.ReferenceTypes.代理者, askType)
                ' Passes the element itself to iraisyo_nintei_kubun_h28_4 so that method walks the
                ' category children.
                Case "nintei_kubun"
                    '認定区分
                    Call iraisyo_nintei_kubun_h28_4(elem)
                ' Both flags come from the same InnerText: "1" gives 有=True and 無=False, "2" gives
                ' the reverse, and any other value, including an empty element, sets both to
                ' False.
                Case "heigan"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価申請_有, CStr(elem.InnerText = "1"))
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_無, CStr(elem.InnerText = "2"))
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価申請_有, CStr(elem.InnerText = "1"))
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_無, CStr(elem.InnerText = "2"))
                    End If
                Case "heigan_kikan"
                    If kubun = -1 Then
                        ' Unlike heigan, only "", "1" and "2" are handled here. Any other text
                        ' writes neither key, so whatever the template already held stays. An
                        ' empty element clears both flags to False.
                        Select Case elem.InnerText
                            Case ""
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_同一の機関, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_他機関, CStr(False))
                            Case "1"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_同一の機関, CStr(True))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_他機関, CStr(False))
                            Case "2"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_同一の機関, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_他機関, CStr(True))
                        End Select
                    Else
                        Select Case elem.InnerText
                            Case ""
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_同一の機関, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_他機関, CStr(False))
                            Case "1"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_同一の機関, CStr(True))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_他機関, CStr(False))
                            Case "2"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_同一の機関, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_他機関, CStr(True))
                        End Select
                    End If
                ' The administrative agency name is stored as raw text with no conversion or
                ' trimming.
                Case "agency_name"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4所管行政庁名, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4所管行政庁名, elem.InnerText)
                    End If

                ' The planned application date goes to the template key for the chosen layout.
                ' Independently of kubun, it also goes to the overview's 認定申請日, so both hold the
                ' same unparsed text.
                Case "nintei_Dt"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4申請予定日_年月日, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4申請予定日_年月日, elem.InnerText)
                    End If
                    _document.Overview.SetValue(DocumentOverviewKeys.認定申請日, elem.InnerText)
                ' Like nintei_Dt, the planned construction start date is written both to the
                ' layout-specific template key and to the overview's 着手予定日 regardless of kubun.
                Case "chakusyu_Dt"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建築工事着手予定年月日, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建築工事着手予定年月日, elem.InnerText)
                    End If
                    _document.Overview.SetValue(DocumentOverviewKeys.着手予定日, elem.InnerText)
                ' These two subtrees are handed whole to their own methods, which receive only the
                ' element and not the kubun computed here.
                Case "nintei_katsuyou"
                    Call iraisyo_nintei_katsuyou(elem)
                Case "jyuutaku"
                    Call iraisyo_jyuutaku(elem)
                ' The three 適合証 fields and the change summary fill 変更依頼書 keys, yet the 一名用/二名用
                ' choice still comes from the same kubun as the request form.
                Case "tekigousyo_no"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_1_適合証交付番号, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_1_適合証交付番号, elem.InnerText)
                    End If
                Case "tekigousyo_dt"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_2_適合証交付年月日, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_2_適合証交付年月日, elem.InnerText)
                    End If
                Case "teki_koufusya"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_3_適合証を交付した者, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_3_適合証を交付した者, elem.InnerText)
                    End If
                Case "henkougaiyou"
                    Dim sp As String() = Split(elem.InnerText, ",")
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_4_変更の概要_1行目, If(sp.Length > 0, sp(0), ""))
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_4_変更の概要_1行目, If(sp.Length > 0, sp(0), ""))
                    End If
                ' chakusyu_Dt_h writes only the 変更依頼書 start date; unlike chakusyu_Dt it does not
                ' touch the overview's 着手予定日.
                Case "chakusyu_Dt_h"
                    If kubun = -1 Then
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4建築工事着手予定年月日, elem.InnerText)
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4建築工事着手予定年月日, elem.InnerText)
                    End If

                ' This case ignores kubun and writes the wooden-structure second-page keys. "0"
                ' and "1" both set 壁量計算等 to True and then set only the matching 適用無 or 適用有 flag.
                ' The opposite flag is not written, and any other text writes nothing.
                Case "TransitionalMeasure"
                    '経過措置代表者
                    Select Case elem.InnerText
                        Case "0"
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_壁量計算等, CStr(True))
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用無, CStr(True))
                        Case "1"
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_壁量計算等, CStr(True))
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用有, CStr(True))
                    End Select
            End Select
        Next
    End Sub

    ''' <summary>
    ''' 2ページ目の認定区分4項目
    ''' </summary>
    ''' <param name="dataNode"></param>
    ''' <remarks></remarks>
    Private Sub iraisyo_nintei_kubun(ByVal dataNode As XmlElement)
        'Name属性による場合分け
        Dim kubun As Integer = -1
        ' Same selection as in iraisyo_h28_4: the first true 第一面に表示 flag among applicants 1–5
        ' makes kubun positive, and only the test against -1 matters.
        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            kubun = 1
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            kubun = 2
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            kubun = 3
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            kubun = 4
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            kubun = 5
        End If
        ' The layout branch is taken once, outside the loop. The two loops below are identical
        ' except that the first writes 一名用 keys and the second writes 二名用 keys, so a change to an
        ' element name or code must be made in both.
        If kubun = -1 Then
            ' Each child is cast to XmlElement, so non-element children are not allowed here
            ' either.
            For Each elem As XmlElement In dataNode.ChildNodes
                Select Case elem.Name
                    Case "kubun_1"
                        ' Each kubun_N element is treated as a checkbox: exactly "1" gives "True",
                        ' and anything else, including an empty element, gives "False".
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_1_イ, CStr(elem.InnerText = "1"))
                    Case "kubun_2"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_1_ロ, CStr(elem.InnerText = "1"))
                    Case "taishin_koumoku"
                        ' taishin_koumoku is a single choice stored as two flags. "0" marks 免震建築物
                        ' and "1" marks 耐震等級３, while any other value clears both, so at most one
                        ' of the pair ends up True.
                        Select Case elem.InnerText
                            Case "0"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_免震建築物, CStr(True))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３, CStr(False))
                            Case "1"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_免震建築物, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３, CStr(True))
                            Case Else
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_免震建築物, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３, CStr(False))
                        End Select
                    Case "kubun_3"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_2, CStr(elem.InnerText = "1"))
                    Case "kubun_4"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_3, CStr(elem.InnerText = "1"))
                    Case "kubun_5"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_4_高齢者, CStr(elem.InnerText = "1"))
                    Case "kubun_6"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_4_エネルギー, CStr(elem.InnerText = "1"))
                    Case "kubun_7"
                        ' kubun_7 to kubun_10 fill the 6_1 criterion keys, with kubun_9 and
                        ' kubun_10 splitting section 6_1_4 into its イロ5イ and ハ5ロ parts.
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_2, CStr(elem.InnerText = "1"))
                    Case "kubun_8"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_3, CStr(elem.InnerText = "1"))
                    Case "kubun_9"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_4_イロ5イ, CStr(elem.InnerText = "1"))
                    Case "kubun_10"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_4_ハ5ロ, CStr(elem.InnerText = "1"))
                End Select
            Next
        Else
            ' Mirror of the loop above for the 二名用 layout, with the same name-to-key pairing.
            For Each elem As XmlElement In dataNode.ChildNodes
                Select Case elem.Name
                    Case "kubun_1"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_1_イ, CStr(elem.InnerText = "1"))
                    Case "kubun_2"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_1_ロ, CStr(elem.InnerText = "1"))
                    Case "taishin_koumoku"
                        ' Same three-way mapping as the 一名用 branch: "0" means 免震建築物, "1" means
                        ' 耐震等級３, and anything else leaves both False.
                        Select Case elem.InnerText
                            Case "0"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_免震建築物, CStr(True))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３, CStr(False))
                            Case "1"
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_免震建築物, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３, CStr(True))
                            Case Else
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_免震建築物, CStr(False))
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３, CStr(False))
                        End Select
                    Case "kubun_3"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_2, CStr(elem.InnerText = "1"))
                    Case "kubun_4"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_3, CStr(elem.InnerText = "1"))
                    Case "kubun_5"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_4_高齢者, CStr(elem.InnerText = "1"))
                    Case "kubun_6"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_4_エネルギー, CStr(elem.InnerText = "1"))
                    Case "kubun_7"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_2, CStr(elem.InnerText = "1"))
                    Case "kubun_8"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_3, CStr(elem.InnerText = "1"))
                    Case "kubun_9"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_4_イロ5イ, CStr(elem.InnerText = "1"))
                    Case "kubun_10"
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_4_ハ5ロ, CStr(elem.InnerText = "1"))
                End Select
            Next
        End If
    End Sub

#End Region

End Class

End Namespace

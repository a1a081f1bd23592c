' Reads sections of a reference XML document and copies their values into the document's long-term
' template, measurement and overview stores. Each method walks the direct children of the element
' it is given, picks a target key by element name, and converts the inner text as it goes: a flag
' is True only for "1", comma lists become positional fields, and address text is copied as is.
' The approvals method first reads five summary flags to decide whether the one-name or the
' two-name key set is written. Option Compare Text makes the = tests and Select Case string
' matches below compare text without regard to case.
Option Compare Text

Imports System.Xml

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

    ''' <summary>
    ''' h28_4申請_認定基準の区分
    ''' </summary>
    ''' <param name="dataNode"></param>
    ''' <remarks></remarks>
    Private Sub iraisyo_nintei_kubun_h28_4(ByVal dataNode As XmlElement)

        'チェックが付いている位置のindexを取得する
        Dim cIndex As Integer = -1
        ' tmp is always True, so each test below only asks whether that summary flag is set. The
        ' first flag found set wins: if flags 2 and 4 are both set, cIndex becomes 2.
        Dim tmp As boolean = True

        If (tmp = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)) Then
            cIndex = 1
        ElseIf (tmp = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)) Then
            cIndex = 2
        ElseIf (tmp = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)) Then
            cIndex = 3
        ElseIf (tmp = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)) Then
            cIndex = 4
        ElseIf (tmp = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)) Then
            cIndex = 5
        End If

        '「１２」のケース
        'cIndexが、-1:チェックリストが未定義の場合
        If (cIndex = -1) Then
            ' -1 means none of the five flags is set, so the one-name (一名用) keys are written. Only
            ' the difference between -1 and any other value matters; the number 1 to 5 is not read
            ' again. Every child node must be an element, because the loop variable is typed
            ' XmlElement.
            For Each n As XmlElement In dataNode.ChildNodes

                ' A child whose name matches no Case is skipped. Under Option Compare Text,
                ' "KUBUN_1" would also match "kubun_1".
                Select Case n.Name

                    '▽一面
                    Case "kubun_1"

                        ' The stored flag is True only when the text is exactly "1". Text such as
                        ' "0", an empty string or any other value stores False, so an element that
                        ' is present always overwrites the earlier value.
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_1_イ, (n.InnerText = "1"))

                    Case "kubun_2"

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_1_ロ, (n.InnerText = "1"))

                        '▽1面②
                    Case "taishin_koumoku"
                        'ラジオボタン 0:免震建築物 1:耐震3 2:耐震2
                        Select Case n.InnerText
                            ' The three seismic keys act as a one-of-three group. For example, "2"
                            ' turns 耐震等級２ on and the other two off, and "1" selects 耐震等級３. Any
                            ' text other than 0, 1 or 2 leaves all three keys as they were.
                            Case "0"

                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物, True)
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２, False)
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３, False)

                            Case "1"

                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物, False)
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２, False)
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３, True)

                            Case "2"

                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物, False)
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２, True)
                                _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３, False)

                        End Select

                        ' '▽1面③

                    Case "kubun_3"
                        ' 耐久性等関係規定
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_2, (n.InnerText = "1"))

                        '▽1面④
                    Case "kubun_4"
                        '省エネルギー対策等級4
                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_3, (n.InnerText = "1"))

                        '▽1面⑤
                    Case "kubun_5"
                        '高齢者等のへの配慮に関する基準

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_4_高齢者, (n.InnerText = "1"))

                    Case "kubun_6"
                        'エネルギーの使用の合理化に関する法律（昭和54年法律第49号）第12条第1項（同条第2項において準用する場合を含む。 ）の規定により建築物エネルギー消費性能基準等を定める省令（平成28年国土交通省令第5号）第2条に定める基準に適合させるものとすること。

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_4_エネルギー, (n.InnerText = "1"))

                    Case "kubun_7"

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_2, (n.InnerText = "1"))

                    Case "kubun_8"

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_3, (n.InnerText = "1"))

                    Case "kubun_9"

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_4_イロ5イ, (n.InnerText = "1"))

                    Case "kubun_10"

                        _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_4_ハ5ロ, (n.InnerText = "1"))


                End Select

            Next

            ' Returning here stops the one-name path from also running the two-name loop below, so
            ' only one key set is written per call.
            Return
        End If

        '通常のケース
        For Each n As XmlElement In dataNode.ChildNodes

            ' This loop matches the one-name branch element for element but writes to the 二名用
            ' keys. An element or mapping changed in one branch has to be changed in the other as
            ' well, or the two forms will drift apart.
            Select Case n.Name

                '▽一面
                Case "kubun_1"

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_1_イ, (n.InnerText = "1"))

                Case "kubun_2"

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_1_ロ, (n.InnerText = "1"))


                    '▽1面②
                Case "taishin_koumoku"

                    ' Uses the same one-of-three radio mapping as the one-name branch. Unmatched
                    ' values leave the three keys untouched.
                    Select Case n.InnerText

                        Case "0"

                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物, True)
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２, False)
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３, False)

                        Case "1"

                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物, False)
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２, False)
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３, True)

                        Case "2"

                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物, False)
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２, True)
                            _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３, False)

                    End Select

                    ' '▽1面③

                Case "kubun_3"
                    ' 耐久性等関係規定
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_2, (n.InnerText = "1"))


                    '▽1面④
                Case "kubun_4"
                    '省エネルギー対策等級4
                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_3, (n.InnerText = "1"))


                    '▽1面⑤
                Case "kubun_5"
                    '高齢者等のへの配慮に関する基準

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_4_高齢者, (n.InnerText = "1"))

                Case "kubun_6"
                    'エネルギーの使用の合理化に関する法律（昭和54年法律第49号）第12条第1項（同条第2項において準用する場合を含む。 ）の規定により建築物エネルギー消費性能基準等を定める省令（平成28年国土交通省令第5号）第2条に定める基準に適合させるものとすること。

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_4_エネルギー, (n.InnerText = "1"))

                Case "kubun_7"

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_2, (n.InnerText = "1"))

                Case "kubun_8"

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_3, (n.InnerText = "1"))

                Case "kubun_9"

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_4_イロ5イ, (n.InnerText = "1"))

                Case "kubun_10"

                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_4_ハ5ロ, (n.InnerText = "1"))

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Splits each handled katusyou_* element's comma-separated text into positional fields and
    ''' stores them under numbered measurement keys. The names handled are 1, 2, 4, 6 and 7; any
    ''' other child is skipped.
    ''' </summary>
    Private Sub iraisyo_nintei_katsuyou(ByVal dataNode As XmlElement)
        For Each n As XmlElement In dataNode.ChildNodes

            Select Case n.Name

                '型式
                Case "katusyou_1"

                    ' Fields are read by position. The text is split at every comma, with no
                    ' trimming and no quoting, so "A, B" stores " B" with its leading space. For
                    ' example, "A,B" stores 特任1 = "A", 型式1 = "B" and "" in the three certificate
                    ' keys. Empty text yields one empty field, so all five keys become "". Any
                    ' fields past the fifth are dropped.
                    Dim tmp As String() = Split(n.InnerText, ",")

                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任1, If(tmp.Length > 0, tmp(0), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式1, If(tmp.Length > 1, tmp(1), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書1, If(tmp.Length > 2, tmp(2), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書1, If(tmp.Length > 3, tmp(3), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書1, If(tmp.Length > 4, tmp(4), ""))

                Case "katusyou_2"

                    Dim tmp As String() = Split(n.InnerText, ",")

                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任2, If(tmp.Length > 0, tmp(0), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式2, If(tmp.Length > 1, tmp(1), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書2, If(tmp.Length > 2, tmp(2), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書2, If(tmp.Length > 3, tmp(3), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書2, If(tmp.Length > 4, tmp(4), ""))


                ' Uses the same five-field layout as groups 1 and 2: 特任, 型式, then 認証書, 確認書 and
                ' 証明書.
                Case "katusyou_4"

                    Dim tmp As String() = Split(n.InnerText, ",")

                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任4, If(tmp.Length > 0, tmp(0), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式4, If(tmp.Length > 1, tmp(1), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書4, If(tmp.Length > 2, tmp(2), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書4, If(tmp.Length > 3, tmp(3), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書4, If(tmp.Length > 4, tmp(4), ""))


                Case "katusyou_6"

                    Dim tmp As String() = Split(n.InnerText, ",")

                    ' Groups 6 and 7 carry eight fields: 特任, four 型式 slots, then 認証書, 確認書 and 証明書.
                    ' The certificate fields therefore sit at indexes 5 to 7 rather than 2 to 4. A
                    ' shorter list fills the missing trailing keys with "".
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任6, If(tmp.Length > 0, tmp(0), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_1, If(tmp.Length > 1, tmp(1), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_2, If(tmp.Length > 2, tmp(2), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_3, If(tmp.Length > 3, tmp(3), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式6_4, If(tmp.Length > 4, tmp(4), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書6, If(tmp.Length > 5, tmp(5), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書6, If(tmp.Length > 6, tmp(6), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書6, If(tmp.Length > 7, tmp(7), ""))

                Case "katusyou_7"

                    Dim tmp As String() = Split(n.InnerText, ",")

                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.特任7, If(tmp.Length > 0, tmp(0), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_1, If(tmp.Length > 1, tmp(1), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_2, If(tmp.Length > 2, tmp(2), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_3, If(tmp.Length > 3, tmp(3), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.型式7_4, If(tmp.Length > 4, tmp(4), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.認証書7, If(tmp.Length > 5, tmp(5), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.確認書7, If(tmp.Length > 6, tmp(6), ""))
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.証明書7, If(tmp.Length > 7, tmp(7), ""))

            End Select

        Next n

    End Sub

    ''' <summary>
    ''' Copies up to four address parts unchanged into the overview's display keys. A part missing
    ''' from the XML keeps its earlier value, while one present but empty overwrites it with "".
    ''' Repeated elements with the same name apply in document order, so the last one wins.
    ''' </summary>
    Private Sub iraisyo_jyuutaku(ByVal dataNode As XmlElement)
        '新ＥＲＳより、住所を変更してきた場合
        For Each n As XmlElement In dataNode.ChildNodes

            Select Case n.Name
                '変更があるのならば
                Case "cb_address1"
                    _document.Overview.SetValue(DocumentOverviewKeys.表示都道府県, n.InnerText)

                Case "cb_address2"
                    _document.Overview.SetValue(DocumentOverviewKeys.表示市区郡, n.InnerText)

                Case "cb_address3"
                    _document.Overview.SetValue(DocumentOverviewKeys.表示区町村, n.InnerText)

                Case "cb_address4"
                    _document.Overview.SetValue(DocumentOverviewKeys.表示番地, n.InnerText)

            End Select

        Next
    End Sub

    ''' <summary>
    ''' Passes only the kenchiku_jikou child on, as the element itself, to nintei_kenchiku_jikou;
    ''' all other children are ignored. As in the other loops here, every child must be an element
    ''' for the typed loop variable.
    ''' </summary>
    Private Sub nintei(ByVal dataNode As XmlElement)
        For Each n As XmlElement In dataNode.ChildNodes

            Select Case n.Name

                Case "kenchiku_jikou"
                    nintei_kenchiku_jikou(n)

            End Select

        Next
    End Sub

End Class
End Namespace

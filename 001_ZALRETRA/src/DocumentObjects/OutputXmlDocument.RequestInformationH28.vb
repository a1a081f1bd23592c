' Appends the "iraisyo" request section to the output XML under a caller-supplied node, reading
' values from the shared _document (summary, long-term template, overview, measurement and
' properties data) and the operation mode on _root.MainWindow. Seven client blocks come first.
' Then the five 第一面に表示 summary flags decide whether the 一名用 or 二名用 template keys feed the
' nintei_kubun, heigan, agency_name and date elements. Dates come from template strings under 旧基準
' and from parsed overview dates under other application styles. Address, subject name, fixed and
' transitional-measure elements follow, and change details are added only for modified long-term
' documents, using the key set chosen earlier. Because the XML order is the call order, moving a
' block changes the layout of the output.
Option Compare Text

Imports System.Xml
Imports Belsara.Utilitys
Imports Belsara.Utilitys.XmlTools
Imports ZALRETRA

Namespace DocumentObjects
Partial Public Class OutputXmlDocument
    ''' <summary>
    ''' Appends one "iraisyo" element under rootNode and fills it in a fixed order, only adding
    ''' nodes and reading _document and _root. Flags held as strings are compared with "True" under
    ''' Option Compare Text, so any casing of that word counts as set.
    ''' </summary>
    Private Sub writtenRequestInformation_h28_4(ByVal rootNode As XmlElement)

        Dim root As XmlElement = AppendElement(rootNode, "iraisyo")
        Dim e As XmlElement = Nothing
        Dim str As String = ""
        ' Stays -1 when no summary flag is set, which later selects the 一名用 keys. Any value from 1
        ' to 5 selects the 二名用 keys, and the exact number is never read again.
        Dim selectd As Integer = -1

        ' The seven client blocks are each paired with a fixed integer passed to addInfoClient.
        ' Keep each element name and its argument together when reordering, since the output order
        ' follows the call order.
        e = AppendElement(root, "iraisya_daihyou")
        Me.addInfoClient(e, 1260)

        e = AppendElement(root, "iraisya_renmei_1")
        Me.addInfoClient(e, 1300)

        e = AppendElement(root, "iraisya_renmei_2")
        Me.addInfoClient(e, 1320)

        e = AppendElement(root, "iraisya_renmei_3")
        Me.addInfoClient(e, 1340)

        e = AppendElement(root, "iraisya_renmei_4")
        Me.addInfoClient(e, 1360)

        e = AppendElement(root, "iraisya_renmei_5")
        Me.addInfoClient(e, 1380)

        e = AppendElement(root, "dairisya")
        Me.addInfoClient(e, 1280)

        ' Select Case True takes the first flag that is set, so with flags 2 and 4 both set
        ' selectd becomes 2. The empty Case Else leaves it at -1.
        Select Case True
            Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)
                selectd = 1
            Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)
                selectd = 2
            Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)
                selectd = 3
            Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)
                selectd = 4
            Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)
                selectd = 5
            Case Else
        End Select

        ' The -1 branch reads 一名用 keys and the Else branch the matching 二名用 keys. Both write the
        ' same element names in the same order, so a change to one branch normally needs the same
        ' change in the other.
        If selectd = -1 Then

            ' nintei_kubun is written only in the 長期優良 operation mode. The heigan, heigan_kikan
            ' and agency_name elements below are written in every mode.
            If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.長期優良 Then

                e = AppendElement(root, "nintei_kubun")

                ' kubun_1 and kubun_2 use GetBoolValue and map True to "1" and anything else to
                ' "0", so these elements are never empty.
                XmlTools.AppendElement(e, "kubun_1", _
                IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_1_イ), "1", "0"), True)

                XmlTools.AppendElement(e, "kubun_2", _
                IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_1_ロ), "1", "0"), True)

                ' taishin_koumoku gets "0", "1" or "2" from the first set key in the order 免震建築物,
                ' 耐震等級３, 耐震等級２, or empty when none is set; with 耐震等級３ and 耐震等級２ both set, str is
                ' "1". 旧基準 reads this form's own keys, while other styles read the 変更確認 or 確認
                ' first-face keys, chosen by IsModifiedLontTerm.
                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.旧基準
                        Select Case True
                            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物)
                                str = "0"
                            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３)
                                str = "1"
                            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２)
                                str = "2"
                            Case Else
                                str = ""
                        End Select
                    Case Else
                        If _document.Properties.IsModifiedLontTerm Then
                            Select Case True
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.変更確認_第一面_免震建築物)
                                    str = "0"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級３)
                                    str = "1"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級２)
                                    str = "2"
                                Case Else
                                    str = ""
                            End Select
                        Else
                            Select Case True
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第一面_免震建築物)
                                    str = "0"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級３)
                                    str = "1"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級２)
                                    str = "2"
                                Case Else
                                    str = ""
                            End Select
                        End If
                End Select

                AppendElement(e, "taishin_koumoku", str, True)

                ' kubun_3 to kubun_10 read raw strings and give "1" only when the value equals
                ' "True" in any casing. An empty or any other value gives "0".
                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_2)
                XmlTools.AppendElement(e, "kubun_3", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_3)
                XmlTools.AppendElement(e, "kubun_4", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_4_高齢者)
                XmlTools.AppendElement(e, "kubun_5", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_4_エネルギー)
                XmlTools.AppendElement(e, "kubun_6", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_2)
                XmlTools.AppendElement(e, "kubun_7", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_3)
                XmlTools.AppendElement(e, "kubun_8", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_4_イロ5イ)
                XmlTools.AppendElement(e, "kubun_9", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_4_ハ5ロ)
                XmlTools.AppendElement(e, "kubun_10", IIf(str = "True", "1", "0"), True)

            End If
            ' Select Case "True" compares the literal with each key's string value in order, so
            ' 性能評価申請_有 wins over 性能評価_無 when both hold "True". When neither matches, heigan is
            ' written empty.
            Select Case "True"
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価申請_有)
                    str = "1"
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_無)
                    str = "2"
                Case Else
                    str = ""
            End Select
            XmlTools.AppendElement(root, "heigan", str, True)

            ' This reset is needed because the Select Case True below has no Case Else. Without
            ' it, heigan's "1" or "2" would be written into heigan_kikan when neither 同一の機関 nor
            ' 他機関 is set.
            str = ""
            ' heigan_kikan is filled only when 性能評価申請_有 is set. Otherwise it is written empty,
            ' even if 同一の機関 or 他機関 is checked.
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価申請_有) Then
                Select Case True
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_同一の機関)
                        str = "1"
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4性能評価_他機関)
                        str = "2"
                End Select
            End If
            XmlTools.AppendElement(root, "heigan_kikan", str, True)

            str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4所管行政庁名)
            XmlTools.AppendElement(root, "agency_name", str, True)

            ' Only 旧基準 writes nintei_Dt and chakusyu_Dt here, as raw template strings. Other
            ' styles add them after this If block from parsed overview dates.
            Select Case _document.Properties.ApplicationDtStyle
                Case ApplicationDtStyle.旧基準
                    str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4申請予定日_年月日)
                    XmlTools.AppendElement(root, "nintei_Dt", str, True)

                    str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建築工事着手予定年月日)
                    XmlTools.AppendElement(root, "chakusyu_Dt", str, True)
            End Select

        Else

            ' This branch uses the same element sequence with 二名用 keys. The 変更確認 and 確認 keys that
            ' feed taishin_koumoku are shared with the 一名用 branch, so only 旧基準 sees a different
            ' source.
            If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.長期優良 Then

                e = AppendElement(root, "nintei_kubun")

                XmlTools.AppendElement(e, "kubun_1", _
                IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_1_イ), "1", "0"), True)

                XmlTools.AppendElement(e, "kubun_2", _
                IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_1_ロ), "1", "0"), True)

                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.旧基準
                        Select Case True
                            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物)
                                str = "0"
                            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３)
                                str = "1"
                            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２)
                                str = "2"
                            Case Else
                                str = ""
                        End Select
                    Case Else
                        If _document.Properties.IsModifiedLontTerm Then
                            Select Case True
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.変更確認_第一面_免震建築物)
                                    str = "0"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級３)
                                    str = "1"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級２)
                                    str = "2"
                                Case Else
                                    str = ""
                            End Select
                        Else
                            Select Case True
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第一面_免震建築物)
                                    str = "0"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級３)
                                    str = "1"
                                Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級２)
                                    str = "2"
                                Case Else
                                    str = ""
                            End Select
                        End If
                End Select

                AppendElement(e, "taishin_koumoku", str, True)


                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_2)
                XmlTools.AppendElement(e, "kubun_3", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_3)
                XmlTools.AppendElement(e, "kubun_4", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_4_高齢者)
                XmlTools.AppendElement(e, "kubun_5", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_4_エネルギー)
                XmlTools.AppendElement(e, "kubun_6", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_2)
                XmlTools.AppendElement(e, "kubun_7", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_3)
                XmlTools.AppendElement(e, "kubun_8", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_4_イロ5イ)
                XmlTools.AppendElement(e, "kubun_9", IIf(str = "True", "1", "0"), True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_4_ハ5ロ)
                XmlTools.AppendElement(e, "kubun_10", IIf(str = "True", "1", "0"), True)
            End If

            Select Case "True"
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価申請_有)
                    str = "1"
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_無)
                    str = "2"
                Case Else
                    str = ""
            End Select
            XmlTools.AppendElement(root, "heigan", str, True)

            str = ""
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価申請_有) Then
                Select Case True
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_同一の機関)
                        str = "1"
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4性能評価_他機関)
                        str = "2"
                End Select
            End If
            XmlTools.AppendElement(root, "heigan_kikan", str, True)

            str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4所管行政庁名)
            XmlTools.AppendElement(root, "agency_name", str, True)

            Select Case _document.Properties.ApplicationDtStyle
                Case ApplicationDtStyle.旧基準
                    str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4申請予定日_年月日)
                    XmlTools.AppendElement(root, "nintei_Dt", str, True)

                    str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建築工事着手予定年月日)
                    XmlTools.AppendElement(root, "chakusyu_Dt", str, True)

            End Select

        End If

        ' The empty 旧基準 case keeps the dates written above. For other styles, each date is
        ' appended only when TryParse succeeds, so an empty or unparsable overview value leaves
        ' the element out rather than writing it empty. Here chakusyu_Dt precedes nintei_Dt, the
        ' reverse of the 旧基準 order.
        Select Case _document.Properties.ApplicationDtStyle
            Case ApplicationDtStyle.旧基準
            Case Else
                ' wDt is reused for both parses. TryParse overwrites it on every call, including a
                ' failed one, so the second date never carries the first one's value.
                Dim wDt As DateTime = Nothing
                If DateTime.TryParse(_document.Overview.GetValue(DocumentOverviewKeys.着手予定日), wDt) Then
                    XmlTools.AppendElement(root, "chakusyu_Dt", wDt, True)
                End If

                If DateTime.TryParse(_document.Overview.GetValue(DocumentOverviewKeys.認定申請日), wDt) Then
                    XmlTools.AppendElement(root, "nintei_Dt", wDt, True)
                End If
        End Select

        str = ""
        ' Only katusyou 1, 2, 4, 6 and 7 are written. Each passes the same measurement key as both
        ' arguments of NumberConnection and writes the string it returns.
        e = AppendElement(root, "nintei_katsuyou")

        str = NumberConnection(DocumentMeasurementKeys.認証書1, DocumentMeasurementKeys.認証書1, True)
        AppendElement(e, "katusyou_1", str, True)

        str = NumberConnection(DocumentMeasurementKeys.認証書2, DocumentMeasurementKeys.認証書2, True)
        AppendElement(e, "katusyou_2", str, True)

        str = NumberConnection(DocumentMeasurementKeys.認証書4, DocumentMeasurementKeys.認証書4, True)
        AppendElement(e, "katusyou_4", str, True)

        str = NumberConnection(DocumentMeasurementKeys.認証書6, DocumentMeasurementKeys.認証書6, True)
        AppendElement(e, "katusyou_6", str, True)

        str = NumberConnection(DocumentMeasurementKeys.認証書7, DocumentMeasurementKeys.認証書7, True)
        AppendElement(e, "katusyou_7", str, True)


        e = AppendElement(root, "jyuutaku")

        ' cb_zipcode is always written empty, and the four address parts follow in order from the
        ' overview keys.
        str = ""
        AppendElement(e, "cb_zipcode", str, True)

        str = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        AppendElement(e, "cb_address1", str, True)

        str = _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        AppendElement(e, "cb_address2", str, True)

        str = _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        AppendElement(e, "cb_address3", str, True)

        str = _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        AppendElement(e, "cb_address4", str, True)

        ' b_name comes from the document properties rather than the template, and ken is a
        ' constant "1" regardless of any input.
        str = _document.Properties.SubjectName
        AppendElement(root, "b_name", str, True)

        str = "1"
        AppendElement(root, "ken", str, True)


        ' Order decides ties: when both 適用無 and 適用有 are set, TransitionalMeasure is "0". When
        ' neither is set, it is written empty.
        str = ""
        Select Case True
            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用無)
                str = "0"
            Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用有)
                str = "1"
            Case Else
                str = ""
        End Select
        AppendElement(root, "TransitionalMeasure", str, True)

        ' Change details are appended only for a modified long-term document. They reuse selectd,
        ' so they come from the same 一名用 or 二名用 form as the earlier section.
        If _document.Properties.IsModifiedLontTerm Then

            If selectd = -1 Then

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_1_適合証交付番号)
                AppendElement(root, "tekigousyo_no", str, True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_2_適合証交付年月日)
                ' IsDate guards CDate, so only accepted values are reformatted with the yyyy/MM/dd
                ' pattern. Anything else, including an empty value, becomes an empty string
                ' instead of throwing.
                str = If(IsDate(str), Format(CDate(str), "yyyy/MM/dd"), "")
                AppendElement(root, "tekigousyo_dt", str, True)


                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_3_適合証を交付した者)
                AppendElement(root, "teki_koufusya", str, True)


                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_4_変更の概要_1行目)
                ' 旧基準, 新基準2_1 and 新基準2_2 keep the 一名用 1行目 summary line. 新基準3 and every other style
                ' use 変更確認_第一面_変更の概要 instead.
                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.旧基準, ApplicationDtStyle.新基準2_1, ApplicationDtStyle.新基準2_2
                        str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_4_変更の概要_1行目)
                    Case ApplicationDtStyle.新基準3
                        str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更確認_第一面_変更の概要)
                    Case Else
                        str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更確認_第一面_変更の概要)
                End Select

                AppendElement(root, "henkougaiyou", str, True)


                ' chakusyu_Dt_h is written as the raw template string, without the IsDate
                ' reformatting applied to tekigousyo_dt.
                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4建築工事着手予定年月日)
                AppendElement(root, "chakusyu_Dt_h", str, True)


            Else

                ' The 二名用 change details read their own keys. The summary is switched by
                ' application style as in the 一名用 branch.
                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_1_適合証交付番号)
                AppendElement(root, "tekigousyo_no", str, True)

                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_2_適合証交付年月日)
                str = If(IsDate(str), Format(CDate(str), "yyyy/MM/dd"), "")
                AppendElement(root, "tekigousyo_dt", str, True)


                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_3_適合証を交付した者)
                AppendElement(root, "teki_koufusya", str, True)


                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_4_変更の概要_1行目)
                ' The empty first case works only because str was just loaded with the 1行目 value.
                ' Removing that read would make these three styles write the teki_koufusya value
                ' held from the previous step.
                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.旧基準, ApplicationDtStyle.新基準2_1, ApplicationDtStyle.新基準2_2
                    Case Else
                        str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更確認_第一面_変更の概要)
                End Select
                AppendElement(root, "henkougaiyou", str, True)


                str = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4建築工事着手予定年月日)
                AppendElement(root, "chakusyu_Dt_h", str, True)

            End If
        End If

    End Sub


End Class
End Namespace

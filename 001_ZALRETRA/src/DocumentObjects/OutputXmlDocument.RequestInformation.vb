' Writes the request-information block "iraisyo" under the given root element. It first adds seven
' client slots through addInfoClient, then the certification flags, the evaluation-application
' fields, the agency and the planned date. Next come the linked certificate numbers from
' NumberConnection, the house location, the name and a fixed count. Change-request fields are
' added only for modified documents. Whether one-person or two-person template keys are read
' depends on the five first-page display flags. Option Compare Text makes every string comparison
' below case-insensitive, including the = "True" checks and the Select Case "True" blocks.
Option Compare Text

Namespace DocumentObjects
 Partial Public Class OutputXmlDocument

    ''' <summary>
    ''' 依頼者情報の書込み
    ''' </summary>
    ''' <param name="rootNode"></param>
    ''' <remarks></remarks>
    Private Sub writtenRequestInformation(ByVal rootNode As Xml.XmlElement)

        '依頼者情報エレメントの作成
        Dim irainodeUser As Xml.XmlElement = Belsara.Utilitys.XmlTools.AppendElement(rootNode, "iraisyo")
        ' Reused as the current child element; it is reassigned before each group, so it never
        ' carries content from one group into the next.
        Dim irainode1 As Xml.XmlElement = Nothing '各依頼者等エレメントの作成
        ' Scratch value for each element. It is reset to "" before branches that might not assign
        ' it, so no value from an earlier element leaks into a later one.
        Dim iraistr As String = ""
        '登録依頼者代表の書込み
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "iraisya_daihyou")
        ' Each wrapper element is appended unconditionally, so all seven client slots appear in
        ' this fixed order whatever addInfoClient writes into them.
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_代表)

        '登録依頼者1
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "iraisya_renmei_1")
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_1)

        '登録依頼者2
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "iraisya_renmei_2")
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_2)

        '登録依頼者3
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "iraisya_renmei_3")
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_3)

        '登録依頼者4
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "iraisya_renmei_4")
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_4)

        '登録依頼者5
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "iraisya_renmei_5")
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_5)

        '登録依頼者代理申請者
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "dairisya")
        Call Me.addInfoClient(irainode1, ClientIdKeys.認定依頼者_代理申請者)

        ' Stays -1 when none of the five flags is set. The number itself is only tested against -1
        ' below, so it just chooses between the one-person and two-person key sets.
        Dim pageno As Integer = -1
        Dim str As String 'テンポラリ

        '抽出する依頼者Noをセット
        If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = True Then
            pageno = 1
        ElseIf _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = True Then
            pageno = 2
        ElseIf _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = True Then
            pageno = 3
        ElseIf _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = True Then
            pageno = 4
        ElseIf _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = True Then
            pageno = 5
        End If
        ' -1 means no flag was set, so the one-person (一名用) keys are used. Otherwise the
        ' two-person (二名用) keys are used, and the same element names are written in the same
        ' order.
        If pageno = -1 Then
            '認定区分
            If Me._root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.長期優良 Then
                irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "nintei_kubun")
                ' The boolean flag maps to "1" when true and "0" otherwise. IIf evaluates both
                ' arguments, which is harmless here because both are constants.
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_1", IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_1_イ), "1", "0"), True)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_2", IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_1_ロ), "1", "0"), True)
                '耐震等級段階
                Select Case True
                    ' Select Case True takes the first case that is true. If both 免震 and 耐震等級３ are
                    ' set, "0" wins; if neither is set, an empty value is written.
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_免震建築物) : iraistr = "0"
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３) : iraistr = "1"
                    Case Else : iraistr = ""
                End Select
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "taishin_koumoku", iraistr, True)
                ' These criteria are read as raw strings and compared with "True". Because of
                ' Option Compare Text, "true" also gives "1", while an empty or any other value
                ' gives "0".
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_2)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_3", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_3)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_4", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_4_高齢者)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_5", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_4_エネルギー)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_6", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_2)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_7", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_3)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_8", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_4_イロ5イ)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_9", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_4_ハ5ロ)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_10", IIf(iraistr = "True", "1", "0"), True)
            End If
            '評価申請の有無
            Select Case "True"
                ' The literal "True" is compared with each stored string in order, so 有 is checked
                ' before 無. If both are "True" the result is "1"; if neither is, the result is "".
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_性能評価申請_有) : iraistr = "1"
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_性能評価_無) : iraistr = "2"
                Case Else : iraistr = ""
            End Select
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "heigan", iraistr, True)
            '性能評価を申請した機関
            iraistr = ""
            ' The institution is derived only when the 有 flag reads true as a boolean; otherwise
            ' the "" set just above is written. With no Case Else, setting neither institution
            ' option also leaves "".
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_性能評価申請_有) Then
                Select Case True
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_性能評価_同一の機関) : iraistr = "1"
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_性能評価_他機関) : iraistr = "2"
                End Select
            End If
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "heigan_kikan", iraistr, True)
            ' The agency name and the planned date are written as stored, without the date
            ' normalisation applied to tekigousyo_dt further down.
            iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_所管行政庁名)
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "agency_name", iraistr, True)
            iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_一名用_申請予定日_年月日)
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "nintei_Dt", iraistr, True)
        Else
            ' Mirrors the branch above but reads the 二名用 keys. A change made to one branch
            ' normally needs the same change in the other.
            If Me._root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.長期優良 Then
                '認定区分
                irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "nintei_kubun")
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_1", IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_1_イ), "1", "0"), True)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_2", IIf(_document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_1_ロ), "1", "0"), True)
                ' Same first-true rule: 免震 gives "0", then 耐震等級３ gives "1", otherwise an empty
                ' value.
                Select Case True
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_免震建築物) : iraistr = "0"
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３) : iraistr = "1"
                    Case Else : iraistr = ""
                End Select
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "taishin_koumoku", iraistr, True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_2)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_3", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_3)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_4", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_4_高齢者)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_5", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_4_エネルギー)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_6", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_2)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_7", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_3)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_8", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_4_イロ5イ)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_9", IIf(iraistr = "True", "1", "0"), True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_4_ハ5ロ)
                Belsara.Utilitys.XmlTools.AppendElement(irainode1, "kubun_10", IIf(iraistr = "True", "1", "0"), True)
            End If
            '評価申請の有無
            Select Case "True"
                ' Same ordered string match as in the one-person branch: 有 gives "1", 無 gives "2",
                ' and otherwise the value is "".
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_性能評価申請_有) : iraistr = "1"
                Case _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_性能評価_無) : iraistr = "2"
                Case Else : iraistr = ""
            End Select
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "heigan", iraistr, True)
            '性能評価を申請した機関
            iraistr = ""
            ' The institution code is set only when the two-person 有 flag is true; otherwise it
            ' stays "".
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_性能評価申請_有) Then
                Select Case True
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_性能評価_同一の機関) : iraistr = "1"
                    Case _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_性能評価_他機関) : iraistr = "2"
                End Select
            End If
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "heigan_kikan", iraistr, True)
            iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_所管行政庁名)
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "agency_name", iraistr, True)
            iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.依頼書_二名用_申請予定日_年月日)
            Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "nintei_Dt", iraistr, True)
        End If
        '認定を受ける住宅の登録について、連携
        '認定の依頼をする認定とその優良とその評価基準
        '登録住宅の区分,<区分１を登録した年月日,<登録した機関,<登録住宅の区分２,<区分２を登録した年月日,<登録した機関,<
        str = ""
        ' Only certificates 1, 2, 4, 6 and 7 are written; katusyou_3 and katusyou_5 are not
        ' emitted.
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "nintei_katsuyou")
        ' NumberConnection gets the same key as both of its first two arguments, and its result is
        ' written unchanged.
        str = Me.NumberConnection(DocumentMeasurementKeys.認証書1, DocumentMeasurementKeys.認証書1, True)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "katusyou_1", str, True)
        str = Me.NumberConnection(DocumentMeasurementKeys.認証書2, DocumentMeasurementKeys.認証書2, True)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "katusyou_2", str, True)
        str = Me.NumberConnection(DocumentMeasurementKeys.認証書4, DocumentMeasurementKeys.認証書4, True)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "katusyou_4", str, True)
        str = Me.NumberConnection(DocumentMeasurementKeys.認証書6, DocumentMeasurementKeys.認証書6, True)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "katusyou_6", str, True)
        str = Me.NumberConnection(DocumentMeasurementKeys.認証書7, DocumentMeasurementKeys.認証書7, True)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "katusyou_7", str, True)
        '仕様書にて”文字数数無制限の27項目が存在しており、必要のないデータは省略してよし”とあるため、
        '27項目のすべてを出力する必要が無いようである以降もCB,KB,BB,RBなどは、現在は省略
        '住宅の所在地　必須
        irainode1 = Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "jyuutaku")
        ' The postal code element is always written with an empty value.
        iraistr = ""
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "cb_zipcode", iraistr, True)
        ' The four address parts come from the Overview section in order: prefecture, city or
        ' county, ward or town, and lot number.
        iraistr = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "cb_address1", iraistr, True)
        iraistr = _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "cb_address2", iraistr, True)
        iraistr = _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "cb_address3", iraistr, True)
        iraistr = _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        Belsara.Utilitys.XmlTools.AppendElement(irainode1, "cb_address4", iraistr, True)
        'b_name	住宅の名称	a.住宅・建築物の建設位置及び敷地面積L
        iraistr = _document.Properties.SubjectName
        ' b_name and ken are appended to iraisyo itself, not inside jyuutaku, because irainodeUser
        ' is the parent here.
        Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "b_name", iraistr, True)
        ' The count element is always the constant "1".
        iraistr = "1"
        Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "ken", iraistr, True)

        ' The change-request elements are appended only when the document is flagged as a
        ' long-term modification; otherwise the block ends after ken.
        If _document.Properties.IsModifiedLontTerm Then
            '------------------------------------------------------
            '変更の依頼をする場合               =============100
            '------------------------------------------------------

            '変更の場合の優良住宅の認定
            '変更対象の適合証交付者
            If _document.ApplicationSummary(PersonPages.代表以外の依頼者) <> 1 Then
                ' Here the key set is chosen differently from pageno. When the ApplicationSummary
                ' value for 代表以外の依頼者 is not 1, the one-person change keys are read; when it equals
                ' 1, the two-person keys are read.
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_1_適合証交付番号)
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "tekigousyo_no", iraistr, True) '適合証交付番号
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_2_適合証交付年月日)
                ' A value that IsDate accepts is reparsed with CDate and rewritten as yyyy/MM/dd,
                ' which pads a single-digit month or day to two digits. An empty or unparseable
                ' value becomes "". Parsing follows the current culture.
                iraistr = If(IsDate(iraistr), Format(CDate(iraistr), "yyyy/MM/dd"), "")
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "tekigousyo_dt", iraistr, True) '適合証交付年月日
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_3_適合証を交付した者)
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "teki_koufusya", iraistr, True)
                ' Only the first line of the change summary is written to henkougaiyou.
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_一名用_4_変更の概要_1行目)
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "henkougaiyou", iraistr, True)
            Else
                ' Mirrors the branch above using the 二名用 change keys, with the same element names,
                ' order and date normalisation.
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_1_適合証交付番号)
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "tekigousyo_no", iraistr, True) '適合証交付番号
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_2_適合証交付年月日)
                iraistr = If(IsDate(iraistr), Format(CDate(iraistr), "yyyy/MM/dd"), "")
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "tekigousyo_dt", iraistr, True) '適合証交付年月日
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_3_適合証を交付した者)
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "teki_koufusya", iraistr, True)
                iraistr = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更依頼書_二名用_4_変更の概要_1行目)
                Belsara.Utilitys.XmlTools.AppendElement(irainodeUser, "henkougaiyou", iraistr, True)
            End If
        End If
    End Sub

 End Class
End Namespace

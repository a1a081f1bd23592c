' Builds the jyuko_jyouhou element under the given application node and fills it from the
' document's design, construction, overview and applicant-summary values. The tags chosen depend
' on the operation mode, the multipurpose flag, the application style and whether the design or
' construction is marked as modified. Work runs in a fixed order. First come jk_type and jk_no,
' then the fourth-face details in every mode except 建設評価, then the per-floor list, then the
' issuance details for the current mode. The locals changeVal, nyuusitu and syuuyou are reused
' across these sections. Option Compare Text makes every = and <> string comparison in the file a
' case-insensitive text comparison.
Option Compare Text

Imports System.Xml
Imports System.Xml.Serialization
Imports Belsara.Utilitys
Imports ZALRETRA

Namespace DocumentObjects
Partial Public Class OutputXmlDocument

#Region "メンバー変数"

#End Region

    ''' <summary>
    ''' 住戸情報のタグを出力します。
    ''' </summary>
    ''' <param name="sinseiNode"></param>
    ''' <remarks></remarks>
    Private Sub unitInformation(ByVal sinseiNode As XmlElement, Optional ByVal changeFlag As Boolean = False)

        ' nyuusitu holds the "0"/"1"/"" code for each checkbox pair in turn. syuuyou first
        ' collects the two-character floor flag and later holds the issue date. changeVal carries
        ' every other single value. Each is overwritten or cleared before the next section reads
        ' it.
        Dim nyuusitu As String = ""
        Dim syuuyou As String = ""
        Dim changeVal As String = ""

        '----第四面
        Dim tmpElment4 As System.Xml.XmlElement = XmlTools.AppendElement(sinseiNode, "jyuko_jyouhou")

        ' jk_type is "KODATE" unless _isMultipurpose is set, in which case it is "HEIYOU". The
        ' same flag decides below whether the fourth-face detail tags carry values or stay empty.
        If Not _isMultipurpose Then
            changeVal = "KODATE"
        Else
            changeVal = "HEIYOU"
        End If
        XmlTools.AppendElement(tmpElment4, "jk_type", changeVal, True)
        ' Both branches read 第四面_番号, so jk_no comes out the same in every operation mode.
        If _root.MainWindow.OperationMode <> MainWindow.OperationModeKeys.設計評価 Then

            XmlTools.AppendElement(tmpElment4, "jk_no", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_番号), True)
        Else

            XmlTools.AppendElement(tmpElment4, "jk_no", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_番号), True)
        End If

        ' The detail block runs in every mode except 建設評価, which writes none of kai through
        ' bikou_3. That mode writes hyouka_adr later in its own branch instead, so hyouka_adr
        ' appears once in either case.
        If _root.MainWindow.OperationMode <> MainWindow.OperationModeKeys.建設評価 Then

            If (_isMultipurpose) Then

                ' Both areas start at 0, so a blank stored value never reaches GetDecimalValue and
                ' falls through the > 0 test below to an empty tag.
                Dim innerArea As Decimal = 0
                Dim senyouArea As Decimal = 0
                changeVal = _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_階)
                XmlTools.AppendElement(tmpElment4, "kai", changeVal, True)

                '既存データは空文字になっていることもある
                If _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_居室部分の面積) <> "" Then
                    innerArea = _document.TemplateDesign.GetDecimalValue(DocumentDesignKeys.第四面_居室部分の面積)
                End If

                ' A positive living-room area is written with two decimals, for example 35.5
                ' becomes "35.50" and 120 becomes "120.00". Zero or a negative value gives "".
                XmlTools.AppendElement(tmpElment4, "kyoshitsu_m", IIf(Decimal.Compare(innerArea, 0) > 0, Format(innerArea, "#0.00"), ""), True)

                changeVal = _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_バルコニー等専用使用部分の面積)
                ' The balcony area is passed on as stored text, with no parsing, range check or
                ' formatting.
                XmlTools.AppendElement(tmpElment4, "baru_m", changeVal, True)

                '既存データは空文字になっていることもある
                If _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_専用部分の床面積) <> "" Then
                    senyouArea = _document.TemplateDesign.GetDecimalValue(DocumentDesignKeys.第四面_専用部分の床面積)
                End If
                ' Unlike kyoshitsu_m, a positive floor area is passed as the Decimal itself,
                ' without the "#0.00" format applied above. Zero or less still yields "".
                XmlTools.AppendElement(tmpElment4, "yuka_m", IIf(Decimal.Compare(senyouArea, 0) > 0, senyouArea, ""), True)

                ' Each of the five pairs below maps two checkboxes to one code. 無 checked gives
                ' "0", otherwise 有 checked gives "1", and neither gives "". A blank stored value
                ' counts as unchecked through the IIf guard. If both boxes are checked, 無 wins
                ' because it is tested first.
                Dim kaidanChoice As Boolean = True
                If kaidanChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_共用階段_無) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用階段_無), False) Then
                    nyuusitu = "0"
                ElseIf kaidanChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_共用階段_有) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用階段_有), False) Then
                    nyuusitu = "1"
                End If
                XmlTools.AppendElement(tmpElment4, "kaidan", nyuusitu)

                Dim roukaChoice As Boolean = True
                ' Clearing nyuusitu stops the previous pair's code from leaking into this tag. For
                ' example, kaidan "1" with both corridor boxes unchecked still gives rouka "".
                nyuusitu = ""
                If roukaChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_共用廊下_無) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用廊下_無), False) Then
                    nyuusitu = "0"
                ElseIf roukaChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_共用廊下_有) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用廊下_有), False) Then
                    nyuusitu = "1"
                End If
                XmlTools.AppendElement(tmpElment4, "rouka", nyuusitu)

                Dim elevatorChoice As Boolean = True
                ' Same reset and 無-before-有 order as the corridor pair, applied to the elevator
                ' boxes.
                nyuusitu = ""
                If elevatorChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_エレベーター_無) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_エレベーター_無), False) Then
                    nyuusitu = "0"
                ElseIf elevatorChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_エレベーター_有) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_エレベーター_有), False) Then
                    nyuusitu = "1"
                End If
                XmlTools.AppendElement(tmpElment4, "elv", nyuusitu)

                Dim kaiChoice As Boolean = True
                ' Same rule for the partition-wall pair: with both unchecked, kaiheki is "".
                nyuusitu = ""
                If kaiChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界壁の有無_無) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界壁の有無_無), False) Then
                    nyuusitu = "0"
                ElseIf kaiChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界壁の有無_有) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界壁の有無_有), False) Then
                    nyuusitu = "1"
                End If
                XmlTools.AppendElement(tmpElment4, "kaiheki", nyuusitu)

                Dim jhChoice As Boolean = True
                ' Same rule for the partition-floor pair, whose 無/有 code becomes kaisyou. The
                ' 上階/下階 boxes are read separately for kaisyou_f.
                nyuusitu = ""
                If jhChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_無) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_無), False) Then
                    nyuusitu = "0"
                ElseIf jhChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_有) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_有), False) Then
                    nyuusitu = "1"
                End If
                XmlTools.AppendElement(tmpElment4, "kaisyou", nyuusitu)

                If IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_上階) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_上階), False) Then
                    nyuusitu = "1"
                Else
                    nyuusitu = "0"
                End If
                ' syuuyou is rebuilt from scratch as a two-character flag. The first character is
                ' for 上階 and the second for 下階, each "1" when checked and "0" otherwise. Only 下階
                ' checked gives "01", both give "11", and neither gives "00", which is still
                ' written as kaisyou_f.
                syuuyou = ""

                Dim jyouChoice As Boolean = True
                If jyouChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_上階) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_上階), False) Then
                    nyuusitu = "0"
                ElseIf jyouChoice = IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_下階) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_下階), False) Then
                    nyuusitu = "1"
                End If
                syuuyou += If(CBool(IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_上階) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_上階), False)), "1", "0")
                syuuyou += If(CBool(IIf(_document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_界床の有無_下階) <> "", _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_界床の有無_下階), False)), "1", "0")
                If syuuyou <> "00" Then
                End If
                XmlTools.AppendElement(tmpElment4, "kaisyou_f", syuuyou)

                ' The three other-item rows and three remark rows are passed as stored text, one
                ' tag per row, in row order.
                XmlTools.AppendElement(tmpElment4, "etc1", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_その他必要な事項_1行目), True)
                XmlTools.AppendElement(tmpElment4, "etc2", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_その他必要な事項_2行目), True)
                XmlTools.AppendElement(tmpElment4, "etc3", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_その他必要な事項_3行目), True)
                XmlTools.AppendElement(tmpElment4, "bikou_1", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_備考_1行目), True)
                XmlTools.AppendElement(tmpElment4, "bikou_2", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_備考_2行目), True)
                XmlTools.AppendElement(tmpElment4, "bikou_3", _document.TemplateDesign.GetValue(DocumentDesignKeys.第四面_備考_3行目), True)

            Else
                ' The non-multipurpose path writes the same sixteen tags in the same order as the
                ' multipurpose path, all with empty text, so the element layout matches in both
                ' cases.
                XmlTools.AppendElement(tmpElment4, "kai", "", True)
                XmlTools.AppendElement(tmpElment4, "kyoshitsu_m", "", True)
                XmlTools.AppendElement(tmpElment4, "baru_m", "", True)
                XmlTools.AppendElement(tmpElment4, "yuka_m", "", True)
                XmlTools.AppendElement(tmpElment4, "kaidan", "", True)
                XmlTools.AppendElement(tmpElment4, "rouka", "", True)
                XmlTools.AppendElement(tmpElment4, "elv", "", True)
                XmlTools.AppendElement(tmpElment4, "kaiheki", "", True)
                XmlTools.AppendElement(tmpElment4, "kaisyou", "", True)
                XmlTools.AppendElement(tmpElment4, "kaisyou_f", "", True)
                XmlTools.AppendElement(tmpElment4, "etc1", "", True)
                XmlTools.AppendElement(tmpElment4, "etc2", "", True)
                XmlTools.AppendElement(tmpElment4, "etc3", "", True)
                XmlTools.AppendElement(tmpElment4, "bikou_1", "", True)
                XmlTools.AppendElement(tmpElment4, "bikou_2", "", True)
                XmlTools.AppendElement(tmpElment4, "bikou_3", "", True)
            End If
            ' hyouka_adr is always empty at this point, whether or not the building is
            ' multipurpose.
            XmlTools.AppendElement(tmpElment4, "hyouka_adr", "", True)


        End If


        ' The floor list is added only when the application style is not 旧基準 and at least one of
        ' IsLongTermSelected or IsAndLongTerm is true. A Select Case True with a comma list
        ' matches when any listed expression is True. In every other case no jyuko_kodate element
        ' is created.
        Select Case _document.Properties.ApplicationDtStyle
            Case Is <> ApplicationDtStyle.旧基準

                Select Case True
                    Case _document.Properties.IsLongTermSelected _
                    , _document.Properties.IsAndLongTerm '長期優良住宅を含む

                        Dim tmpKodate As System.Xml.XmlElement

                        ' jyuko_kodate nests under jyuko_jyouhou and is created before any slot is
                        ' checked, so it exists, without children, even when all five floor slots
                        ' are blank.
                        tmpKodate = XmlTools.AppendElement(tmpElment4, "jyuko_kodate")
                        changeVal = _document.Overview.GetValue(DocumentOverviewKeys.階1)
                        ' A slot's area is written only when its floor text is non-empty, and then
                        ' it is written even if the area itself is blank. Slots keep their own
                        ' numbers rather than being packed together. With 階1 "1", 階2 blank and 階3
                        ' "3", the output has ko_kai1/ko_men1 and ko_kai3/ko_men3 but no ko_kai2.
                        If changeVal.Length > 0 Then
                            XmlTools.AppendElement(tmpKodate, "ko_kai1", changeVal, True)
                            changeVal = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
                            XmlTools.AppendElement(tmpKodate, "ko_men1", changeVal, True)
                        End If

                        changeVal = _document.Overview.GetValue(DocumentOverviewKeys.階2)
                        If changeVal.Length > 0 Then
                            XmlTools.AppendElement(tmpKodate, "ko_kai2", changeVal, True)
                            changeVal = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
                            XmlTools.AppendElement(tmpKodate, "ko_men2", changeVal, True)
                        End If

                        changeVal = _document.Overview.GetValue(DocumentOverviewKeys.階3)
                        If changeVal.Length > 0 Then
                            XmlTools.AppendElement(tmpKodate, "ko_kai3", changeVal, True)
                            changeVal = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
                            XmlTools.AppendElement(tmpKodate, "ko_men3", changeVal, True)
                        End If

                        changeVal = _document.Overview.GetValue(DocumentOverviewKeys.階4)
                        If changeVal.Length > 0 Then
                            XmlTools.AppendElement(tmpKodate, "ko_kai4", changeVal, True)
                            changeVal = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
                            XmlTools.AppendElement(tmpKodate, "ko_men4", changeVal, True)
                        End If

                        changeVal = _document.Overview.GetValue(DocumentOverviewKeys.階5)
                        If changeVal.Length > 0 Then
                            XmlTools.AppendElement(tmpKodate, "ko_kai5", changeVal, True)
                            changeVal = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
                            XmlTools.AppendElement(tmpKodate, "ko_men5", changeVal, True)
                        End If

                End Select
        End Select

        ' syuuyou is cleared before being reused for the issue date.
        syuuyou = ""

        ' In 設計評価, issuance tags are written only for a modified design. In 建設評価, koufu_flg and
        ' the evaluation issuance tags are always written, plus the k_-prefixed change block when
        ' the construction is modified. Any other mode adds nothing here.
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                If _document.Properties.IsModifiedDesign Then
                    ' reKey records the first applicant, 1 to 5, marked for the first face.
                    ' Afterwards only whether it is still -1 is read. No marked applicant selects
                    ' the 一名 keys, and any marked applicant selects the 二名 keys.
                    Dim reKey As Integer = -1

                    '申請者1を表/裏に表示する
                    If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示) Then
                        reKey = 1
                        '申請者2を表/裏に表示する
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示) Then
                        reKey = 2
                        '申請者3を表/裏に表示する
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示) Then
                        reKey = 3
                        '申請者4を表/裏に表示する
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示) Then
                        reKey = 4
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示) Then
                        reKey = 5
                    End If


                    If reKey = -1 Then
                        changeVal = _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_交付番号)
                        XmlTools.AppendElement(tmpElment4, "koufu_no", changeVal, True)
                        syuuyou = _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_交付年月日)
                        XmlTools.AppendElement(tmpElment4, "koufu_date", syuuyou, True)
                        ' The issuer code is "1" when the upper issuer line equals the configured
                        ' evaluation organization name, compared as text and ignoring case, and
                        ' "2" otherwise. Only for "2" are the upper and lower issuer lines copied
                        ' into koufu_kikan and koufu_name. For "1" both are written empty, so a
                        ' matching name yields koufu_comp "1" with blank kikan and name.
                        If _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_交付者_上段) = _document.Root.AppConfig.EvaluationOrganizationName Then
                            changeVal = "1"
                        Else
                            changeVal = "2"
                        End If
                        XmlTools.AppendElement(tmpElment4, "koufu_comp", changeVal, True)
                        If changeVal = "2" Then
                            XmlTools.AppendElement(tmpElment4, "koufu_kikan", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_交付者_上段), True)
                            XmlTools.AppendElement(tmpElment4, "koufu_name", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_交付者_下段), True)
                        Else
                            XmlTools.AppendElement(tmpElment4, "koufu_kikan", "", True)
                            XmlTools.AppendElement(tmpElment4, "koufu_name", "", True)
                        End If
                    Else
                        ' The steps match the 一名 path above but read the 二名 variants of the
                        ' number, date and issuer keys, with the same "1"/"2" issuer rule.
                        changeVal = _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_交付番号)
                        XmlTools.AppendElement(tmpElment4, "koufu_no", changeVal, True)
                        syuuyou = _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_交付年月日)
                        XmlTools.AppendElement(tmpElment4, "koufu_date", syuuyou, True)
                        If _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_交付者_上段) = _document.Root.AppConfig.EvaluationOrganizationName Then
                            changeVal = "1"
                        Else
                            changeVal = "2"
                        End If
                        XmlTools.AppendElement(tmpElment4, "koufu_comp", changeVal, True)
                        If changeVal = "2" Then
                            XmlTools.AppendElement(tmpElment4, "koufu_kikan", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_交付者_上段), True)
                            XmlTools.AppendElement(tmpElment4, "koufu_name", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_交付者_下段), True)
                        Else
                            XmlTools.AppendElement(tmpElment4, "koufu_kikan", "", True)
                            XmlTools.AppendElement(tmpElment4, "koufu_name", "", True)
                        End If
                    End If
                End If

            Case MainWindow.OperationModeKeys.建設評価
                ' koufu_flg is written in every 建設評価 run and is "1" only when the construction is
                ' modified. It is written first in this mode, before koufu_no, whether or not the
                ' change block below follows.
                XmlTools.AppendElement(tmpElment4, "koufu_flg", IIf(_document.Properties.IsModifiedConstruction, "1", "0"), True)
                changeVal = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書の交付番号)
                XmlTools.AppendElement(tmpElment4, "koufu_no", changeVal, True)
                syuuyou = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付年月日_年月日)
                XmlTools.AppendElement(tmpElment4, "koufu_date", syuuyou, True)

                ' The issuer rule matches the design branch but is checked against the third-face
                ' evaluation issuer. kikan and name are filled only when the name differs from the
                ' configured organization.
                If _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付者_上段) = _document.Root.AppConfig.EvaluationOrganizationName Then
                    changeVal = "1"
                Else
                    changeVal = "2"
                End If
                XmlTools.AppendElement(tmpElment4, "koufu_comp", changeVal, True)
                If changeVal = "2" Then

                    XmlTools.AppendElement(tmpElment4, "koufu_kikan", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付者_上段), True)
                    XmlTools.AppendElement(tmpElment4, "koufu_name", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_評価書交付者_下段), True)
                Else
                    XmlTools.AppendElement(tmpElment4, "koufu_kikan", "", True)
                    XmlTools.AppendElement(tmpElment4, "koufu_name", "", True)
                End If

                ' air_chk is a five-character flag in fixed order: formaldehyde, toluene, xylene,
                ' ethylbenzene, styrene. Each character is "1" when that overview field holds any
                ' text. For example, only toluene and styrene filled gives "01001", and all blank
                ' gives "00000".
                Dim changeVal2 As String = ""
                changeVal2 += If(_document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_ホルムアルデヒド) <> String.Empty, "1", "0")
                changeVal2 += If(_document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_トルエン) <> String.Empty, "1", "0")
                changeVal2 += If(_document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_キシレン) <> String.Empty, "1", "0")
                changeVal2 += If(_document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_エチルベンゼン) <> String.Empty, "1", "0")
                changeVal2 += If(_document.Overview.GetValue(DocumentOverviewKeys.特定測定物質_スチレン) <> String.Empty, "1", "0")
                XmlTools.AppendElement(tmpElment4, "air_chk", changeVal2, True)
                ' hyouka_adr is emitted here for this mode because the earlier detail block, which
                ' otherwise writes it, is skipped when the mode is 建設評価.
                XmlTools.AppendElement(tmpElment4, "hyouka_adr", "", True)

                ' The change block writes k_koufuno, k_koufudate and the k_koufu_* tags in
                ' addition to the koufu_* tags already written above, plus three change-summary
                ' rows. Applicant selection follows the same first-marked rule as the design
                ' branch.
                If (_document.Properties.IsModifiedConstruction) Then
                    Dim reKey As Integer = -1

                    '申請者1を表/裏に表示する
                    If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                        reKey = 1
                        '申請者2を表/裏に表示する
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                        reKey = 2
                        '申請者3を表/裏に表示する
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                        reKey = 3
                        '申請者4を表/裏に表示する
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                        reKey = 4
                    ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                        reKey = 5
                    End If
                    ' When no construction applicant is marked for the first face, the 一名 change
                    ' keys are used; otherwise the 二名 keys are used.
                    If reKey = -1 Then
                        changeVal = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付番号)
                        XmlTools.AppendElement(tmpElment4, "k_koufuno", changeVal, True)
                        syuuyou = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付年月日)
                        XmlTools.AppendElement(tmpElment4, "k_koufudate", syuuyou, True)
                        ' The issuer is compared with the configured organization name in the same
                        ' case-insensitive way. k_koufu_kikan and k_koufu_name are filled only
                        ' when the code is "2".
                        If _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付者_上段) = _document.Root.AppConfig.EvaluationOrganizationName Then
                            changeVal = "1"
                        Else
                            changeVal = "2"
                        End If
                        XmlTools.AppendElement(tmpElment4, "k_koufu_comp", changeVal, True)
                        If changeVal = "2" Then
                            XmlTools.AppendElement(tmpElment4, "k_koufu_kikan", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付者_上段), True)
                            XmlTools.AppendElement(tmpElment4, "k_koufu_name", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付者_下段), True)
                        Else
                            XmlTools.AppendElement(tmpElment4, "k_koufu_kikan", "", True)
                            XmlTools.AppendElement(tmpElment4, "k_koufu_name", "", True)
                        End If

                        ' bikou1 to bikou3, without an underscore, carry the change-summary rows.
                        ' They are separate tags from the fourth-face bikou_1 to bikou_3, which
                        ' this mode never writes.
                        XmlTools.AppendElement(tmpElment4, "bikou1", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_1行目), True)
                        XmlTools.AppendElement(tmpElment4, "bikou2", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_2行目), True)
                        XmlTools.AppendElement(tmpElment4, "bikou3", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_3行目), True)
                    Else
                        ' Same sequence as the 一名 path, reading the 二名 variants of the evaluation
                        ' number, date, issuer lines and change-summary rows.
                        changeVal = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_評価書交付番号)
                        XmlTools.AppendElement(tmpElment4, "k_koufuno", changeVal, True)
                        syuuyou = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_評価書交付年月日)
                        XmlTools.AppendElement(tmpElment4, "k_koufudate", syuuyou, True)
                        If _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_評価書交付者_上段) = _document.Root.AppConfig.EvaluationOrganizationName Then
                            changeVal = "1"
                        Else
                            changeVal = "2"
                        End If
                        XmlTools.AppendElement(tmpElment4, "k_koufu_comp", changeVal, True)
                        If changeVal = "2" Then
                            XmlTools.AppendElement(tmpElment4, "k_koufu_kikan", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_評価書交付者_上段), True)
                            XmlTools.AppendElement(tmpElment4, "k_koufu_name", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_評価書交付者_下段), True)
                        Else
                            XmlTools.AppendElement(tmpElment4, "k_koufu_kikan", "", True)
                            XmlTools.AppendElement(tmpElment4, "k_koufu_name", "", True)
                        End If

                        XmlTools.AppendElement(tmpElment4, "bikou1", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_1行目), True)
                        XmlTools.AppendElement(tmpElment4, "bikou2", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_2行目), True)
                        XmlTools.AppendElement(tmpElment4, "bikou3", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_変更の概要_3行目), True)
                    End If
                End If
        End Select

    End Sub

End Class
End Namespace

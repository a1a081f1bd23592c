' Fills fields of the long-term template from the application summary, the overview and the design
' template, in three private sync steps that share the document held in _document and write
' through SetValue. The page-one change-confirmation step finds the first applicant flagged for
' page one and shows it as the second applicant there. The multiple-applicants step leaves out
' every applicant with that flag and packs the remaining entered applicants into the slots 申請者2 to
' 申請者6. The page-three step copies per-floor rows unless the application uses 旧基準. It also fills
' the shared stair, corridor and elevator checkboxes from the design template, but only where the
' long-term template has no choice yet. Option Compare Text makes the string comparisons with = in
' this file text-based and case-insensitive.
Option Compare Text
Imports ZALRETRAClass.ExcelClass.Constants
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase



#Region "第一面「変更確認」欄"

    ''' <summary>
    ''' 「長期－第一面」の変更確認欄を更新します
    ''' </summary>
    Private Sub SyncLongTermConApplicationReport1Modify()
        '長期　第1面を更新'

        Dim 依頼者通し番号 As Integer = -1

        '確認－４：申請者の受任の確認'

        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            '依頼者1をチェック
            依頼者通し番号 = 1
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            '依頼者2をチェック
            依頼者通し番号 = 2
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            '依頼者3をチェック
            依頼者通し番号 = 3
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            '依頼者4をチェック
            依頼者通し番号 = 4
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            '依頼者5をチェック
            依頼者通し番号 = 5
        End If


        ' 依頼者通し番号 holds the first applicant, from 1 to 5, whose 第一面に表示 flag is set. Later flags
        ' are ignored. It stays -1 when no flag is set, and then the second-applicant fields on
        ' page one are written as empty strings.
        Dim 入力値 As String

        '■申請者１
        ''評価機関名witcc th-267 14\^3\^1
        入力値 = ""

        入力値 = GetValue(DocumentLongTermKeys.変更確認_第一面_評価機関名)
        ' A stored name is kept as it is. Only an empty field gets the configured evaluation
        ' organization name, followed by a full-width space and 殿, so a name the user has edited
        ' survives later syncs.
        If 0 = 入力値.Length Then
            '未作成

            ''評価機関名witcc th-267 14\^3\^1
            入力値 = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
            ' The default is stored back with SetValue, so on later calls the field is no longer
            ' empty and this branch is skipped.
            SetValue(DocumentLongTermKeys.変更確認_第一面_評価機関名, 入力値)

        End If


        ''申請者の住所witcc th-267 14\^3\^1// 申請者
        入力値 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県) _
                & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡) _
                & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村) _
                & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        ' The address joins prefecture, city or county, ward, town or village, and lot number with
        ' no separator, so an empty part simply drops out. Unlike the organization name, this
        ' field and the ones below are overwritten on every call.
        SetValue(DocumentLongTermKeys.変更確認_第一面_申請者の住所, 入力値)

        ''申請者の氏名又は名称witcc th-267 14\^3\^1
        入力値 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)

        ' The company name goes into the name-or-title field, and the personal name goes
        ' separately into the representative field next.
        SetValue(DocumentLongTermKeys.変更確認_第一面_申請者の氏名又は名称, 入力値)


        ''代表者の氏名witcc th-267 14\^3\^1// 申請者 氏名総務課回答済み
        入力値 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        ' The representative name comes from the same summary record as the company name above.
        SetValue(DocumentLongTermKeys.変更確認_第一面_代表者の氏名, 入力値)


        ''住宅の位置witcc th-267 14\^3\^1// 概要

        入力値 = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県) _
                & _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡) _
                & _document.Overview.GetValue(DocumentOverviewKeys.地名区町村) _
                & _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        ' The housing location is built from the overview's place-name parts in the same way as
        ' the address, with no separator.
        SetValue(DocumentLongTermKeys.変更確認_第一面_住宅の位置, 入力値)


        '■申請者２'

        If -1 <> 依頼者通し番号 Then
            ' Each case below fills these three values from the numbered keys of the chosen
            ' applicant. The Select Case covers every number, 1 to 5, that the flag scan above can
            ' produce inside this branch.
            Dim 住所 As String = ""
            Dim 会社名 As String = ""
            Dim 氏名 As String = ""
            '依頼者１'
            ''申請者2の住所witcc th-267 14\^3\^1
            Select Case 依頼者通し番号
                Case 1 ''申請者の住所witcc th-267 14\^3\^1
                    住所 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                    ''申請者2の氏名又は名称witcc th-267 14\^3\^1
                    会社名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                    ''代表者の氏名witcc th-267 14\^3\^1
                    氏名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)

                    '依頼者２'

                Case 2 ''申請者の住所　witcc th-267 14\^3\^1
                    住所 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                    ''申請者の氏名又は名称witcc th-267 14\^3\^1
                    会社名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                    ''代表者の氏名witcc th-267 14\^3\^1
                    氏名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    '依頼者３'

                Case 3 ''申請者2の住所witcc th-267 14\^3\^1
                    住所 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                    ''申請者2の氏名又は名称witcc th-267 14\^3\^1
                    会社名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                    ''代表者の氏名witcc th-267 14\^3\^1
                    氏名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    '依頼者４'

                Case 4 ''申請者2の住所witcc th-267 14\^3\^1
                    住所 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                    ''申請者2の氏名又は名称witcc th-267 14\^3\^1
                    会社名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                    ''代表者の氏名witcc th-267 14\^3\^1
                    氏名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    '依頼者５'

                Case 5
                    ''申請者2の住所witcc th-267 14\^3\^1
                    住所 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村) _
                            & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                    ''申請者2の氏名又は名称witcc th-267 14\^3\^1
                    会社名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                    ''代表者の氏名witcc th-267 14\^3\^1
                    氏名 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
            End Select

            ' These fields are written on every call in this branch, so switching the flag to
            ' another applicant replaces the data of the previous one.
            SetValue(DocumentLongTermKeys.変更確認_第一面_申請者の住所_2名目, 住所)
            SetValue(DocumentLongTermKeys.変更確認_第一面_申請者の氏名又は名称_2名目, 会社名)
            SetValue(DocumentLongTermKeys.変更確認_第一面_代表者の氏名_2名目, 氏名)

        Else
            ' With no flagged applicant, the three fields are cleared so that data from an earlier
            ' flagged applicant does not stay on page one.
            SetValue(DocumentLongTermKeys.変更確認_第一面_申請者の住所_2名目, "")
            SetValue(DocumentLongTermKeys.変更確認_第一面_申請者の氏名又は名称_2名目, "")
            SetValue(DocumentLongTermKeys.変更確認_第一面_代表者の氏名_2名目, "")
        End If

        ' Only these two construction methods write the 区分所有住宅 field; for any other method, the
        ' field is left unchanged.
        Select Case _document.Properties.ConstructionMethod
            Case ConstructionMethodKeys.戸建て住宅
                ' A detached house gets a dash instead of the checkbox line.
                SetValue(DocumentLongTermKeys.変更確認_第一面_区分所有住宅, "―")
            Case ConstructionMethodKeys.併用住宅
                '■区分所有'
                '共同住宅への必要事項記入'
                'witcc th-267 14\^3\^1\^■ \^□'
                If "1" = _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) Then
                    ' The overview flag is compared with the string "1". Any other value,
                    ' including empty, selects the 無 line, where ■ marks the checked box and □ the
                    ' unchecked one.
                    SetValue(DocumentLongTermKeys.変更確認_第一面_区分所有住宅, "区分所有住宅の該当の有無　　□無　　■有")
                Else
                    SetValue(DocumentLongTermKeys.変更確認_第一面_区分所有住宅, "区分所有住宅の該当の有無　　■無　　□有")
                End If

        End Select

    End Sub

#End Region

#Region "第3面-併用住宅-4"

    ''' <summary>
    ''' 「長期－第三面」の１．–４　併用住宅以外を更新します
    ''' </summary>
    Private Sub SyncLongTermApplicationReport3()
        ' Copies floor labels and floor areas for floors 1 to 5 from the overview into the
        ' page-three per-floor table. It then defaults three shared-facility checkbox pairs from
        ' the design template's fourth page. The value variable is reused as a staging string for
        ' each copied field.
        Dim value As String = ""

        Dim AppBef4 As ApplicationDtStyle
        AppBef4 = _document.Properties.ApplicationDtStyle
        ' Applications under 旧基準 skip the per-floor copy, so those fields keep whatever they held;
        ' every other style copies them.
        Select Case AppBef4
            Case ApplicationDtStyle.旧基準
                ''５物件１～５witcc th-267 05\^13\^1\^5から'
            Case Else

                ' Floor N and area N are paired by number and copied as stored strings, with no
                ' check that the floor exists. An empty overview row therefore clears the matching
                ' row here.
                value = _document.Overview.GetValue(DocumentOverviewKeys.階1)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの階1, value)
                value = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの床面積1, value)

                value = _document.Overview.GetValue(DocumentOverviewKeys.階2)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの階2, value)
                value = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの床面積2, value)

                value = _document.Overview.GetValue(DocumentOverviewKeys.階3)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの階3, value)
                value = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの床面積3, value)

                value = _document.Overview.GetValue(DocumentOverviewKeys.階4)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの階4, value)
                value = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの床面積4, value)

                value = _document.Overview.GetValue(DocumentOverviewKeys.階5)
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの階5, value)
                value = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
                ' Rows 1 to 5 are the only ones copied by this step.
                SetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの床面積5, value)
        End Select


        ''共用階段[無]witcc th-267 14\^3\^2
        Dim 共用階段_無1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第三面_併用_共用階段_無)
        Dim 共用階段_有1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第三面_併用_共用階段_有)
        ' The design flags act only as a default. They are read only when neither 無 nor 有 is set
        ' in the long-term template, so a choice already made on this page is never overridden.
        If False = 共用階段_無1 AndAlso False = 共用階段_有1 Then
            If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用階段_無) Then
                ' Only True is ever written, never False. If both design flags are set, both boxes
                ' here end up checked.
                SetValue(DocumentLongTermKeys.第三面_併用_共用階段_無, True.ToString)
            End If
            If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用階段_有) Then
                SetValue(DocumentLongTermKeys.第三面_併用_共用階段_有, True.ToString)
            End If

        End If



        ''共用廊下[無]witcc th-267 14\^3\^2 
        Dim 共用廊下_無1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第三面_併用_共用廊下_無)
        Dim 共用廊下_有1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第三面_併用_共用廊下_有)
        ' The corridor follows the same rule as the stairs: it is defaulted from the design
        ' template only while both corridor flags are unset.
        If False = 共用廊下_無1 AndAlso False = 共用廊下_有1 Then
            If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用廊下_無) Then
                SetValue(DocumentLongTermKeys.第三面_併用_共用廊下_無, True.ToString)
            End If
            If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用廊下_有) Then
                SetValue(DocumentLongTermKeys.第三面_併用_共用廊下_有, True.ToString)
            End If

        End If


        ''エレベータ[無]witcc th-267 14\^3\^2
        Dim エレベータ_無1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第三面_併用_エレベータ_無)
        Dim エレベータ_有1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第三面_併用_エレベータ_有)
        ' The elevator follows the same rule. The design keys spell it エレベーター, while the long-term
        ' keys use エレベータ.
        If False = エレベータ_無1 AndAlso False = エレベータ_有1 Then
            If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_エレベーター_無) Then
                SetValue(DocumentLongTermKeys.第三面_併用_エレベータ_無, True.ToString)
            End If
            If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_エレベーター_有) Then
                SetValue(DocumentLongTermKeys.第三面_併用_エレベータ_有, True.ToString)
            End If

        End If

    End Sub

#End Region

#Region "複数申請者の記入欄の更新"

    ''' <summary>
    ''' 複数申請者欄を更新します
    ''' </summary>
    Private Sub SyncLongTermMultipleapplicants()
        ' Collects the summary's applicants 1 to 5 that are not flagged for page one, keeping
        ' their numbered order. It writes them into the five slots of the extra-applicants sheet,
        ' 申請者2 through 申請者6, company name in the upper row and personal name in the lower row.
        Dim listMultipleApplicants As New List(Of ClientStructureClass)

        ' An applicant counts as present only when its company-name kana is entered. The address,
        ' names and flag play no part in this test, so an applicant with a name but no kana is
        ' skipped.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) Then
            Dim tmp As New ClientStructureClass
            ' The address is built by appending the four parts in order with no separator, the
            ' same way as on page one.
            tmp.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
            tmp.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
            tmp.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
            ' An applicant flagged for page one is left out, and the gaps close up. For example,
            ' with applicants 1, 2 and 4 entered and applicant 1 flagged, slot 申請者2 gets applicant
            ' 2 and 申請者3 gets applicant 4.
            If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = False Then
                listMultipleApplicants.Add(tmp)
            End If

        End If
        ' Applicants 2 to 5 go through the same steps as applicant 1, each gated by its own kana
        ' field and page-one flag.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) Then
            Dim tmp As New ClientStructureClass
            tmp.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
            tmp.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
            tmp.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
            If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = False Then
                listMultipleApplicants.Add(tmp)
            End If

        End If
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) Then
            Dim tmp As New ClientStructureClass
            tmp.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
            tmp.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
            tmp.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
            If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = False Then
                listMultipleApplicants.Add(tmp)
            End If

        End If
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) Then
            Dim tmp As New ClientStructureClass
            tmp.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
            tmp.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
            tmp.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
            If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = False Then
                listMultipleApplicants.Add(tmp)
            End If

        End If
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) Then
            Dim tmp As New ClientStructureClass
            tmp.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
            tmp.Address += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
            tmp.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
            tmp.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
            If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = False Then
                listMultipleApplicants.Add(tmp)
            End If

        End If

        ' Padding ensures that every slot below receives a value. The loop runs from Count - 1 to
        ' 4 and adds 6 - Count entries: with 2 collected it adds 4, for a total of 6, and with 0
        ' it adds 6. Afterward the list always holds at least 5 items, and only the first 5 are
        ' read.
        If listMultipleApplicants.Count < 5 Then
            For Index As Integer = listMultipleApplicants.Count - 1 To 4 Step 1
                ' A fresh ClientStructureClass carries whatever default values that class gives
                ' its properties. Those defaults are written into unused slots, replacing data
                ' left by an earlier sync.
                listMultipleApplicants.Add(New ClientStructureClass)
            Next
        End If

        ' After the padding, Count is at least 5, so this check and the four below always pass.
        ' List position 0 maps to slot 申請者2, position 1 to 申請者3, and so on up to 申請者6.
        If listMultipleApplicants.Count > 0 Then
            Dim index As Integer = 0
            SetValue(DocumentLongTermKeys.複数申請者_申請者2_住所, listMultipleApplicants.Item(index).Address)
            ' CompanyName goes to the upper row and PersonName to the lower row of the
            ' name-or-title field.
            SetValue(DocumentLongTermKeys.複数申請者_申請者2_氏名又は名称_上段, listMultipleApplicants.Item(index).CompanyName)
            SetValue(DocumentLongTermKeys.複数申請者_申請者2_氏名又は名称_下段, listMultipleApplicants.Item(index).PersonName)
        End If

        If listMultipleApplicants.Count > 1 Then
            Dim index As Integer = 1
            SetValue(DocumentLongTermKeys.複数申請者_申請者3_住所, listMultipleApplicants.Item(index).Address)
            SetValue(DocumentLongTermKeys.複数申請者_申請者3_氏名又は名称_上段, listMultipleApplicants.Item(index).CompanyName)
            SetValue(DocumentLongTermKeys.複数申請者_申請者3_氏名又は名称_下段, listMultipleApplicants.Item(index).PersonName)
        End If

        If listMultipleApplicants.Count > 2 Then
            Dim index As Integer = 2
            SetValue(DocumentLongTermKeys.複数申請者_申請者4_住所, listMultipleApplicants.Item(index).Address)
            SetValue(DocumentLongTermKeys.複数申請者_申請者4_氏名又は名称_上段, listMultipleApplicants.Item(index).CompanyName)
            SetValue(DocumentLongTermKeys.複数申請者_申請者4_氏名又は名称_下段, listMultipleApplicants.Item(index).PersonName)
        End If

        If listMultipleApplicants.Count > 3 Then
            Dim index As Integer = 3
            SetValue(DocumentLongTermKeys.複数申請者_申請者5_住所, listMultipleApplicants.Item(index).Address)
            SetValue(DocumentLongTermKeys.複数申請者_申請者5_氏名又は名称_上段, listMultipleApplicants.Item(index).CompanyName)
            SetValue(DocumentLongTermKeys.複数申請者_申請者5_氏名又は名称_下段, listMultipleApplicants.Item(index).PersonName)
        End If

        ' Position 4 fills the last slot, 申請者6. With five entered applicants and none flagged, all
        ' five fit and none are dropped.
        If listMultipleApplicants.Count > 4 Then
            Dim index As Integer = 4
            SetValue(DocumentLongTermKeys.複数申請者_申請者6_住所, listMultipleApplicants.Item(index).Address)
            SetValue(DocumentLongTermKeys.複数申請者_申請者6_氏名又は名称_上段, listMultipleApplicants.Item(index).CompanyName)
            SetValue(DocumentLongTermKeys.複数申請者_申請者6_氏名又は名称_下段, listMultipleApplicants.Item(index).PersonName)
        End If

    End Sub


#End Region

End Class
End Namespace

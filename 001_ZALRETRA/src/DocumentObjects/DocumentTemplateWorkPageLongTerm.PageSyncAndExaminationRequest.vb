' Fills the 長期 pages by copying and deriving values from the document's application summary,
' overview, measurement and properties sections into DocumentLongTermKeys fields through SetValue.
' SyncLongTerm is the single entry point: for each page key it picks which fill routines run,
' choosing variants by IsModifiedLontTerm, IsOnAndAfterH28_0401, the construction method and the
' number of requesters other than the representative. After any page, BypassDesignToLongTerm runs
' as well. The request report routine picks a one-person or two-person layout from the 第一面に表示
' flags, then writes the same field set under the matching prefix. It fills the evaluation
' organization name and 備考 only while they are blank, so a rerun keeps text the user typed there.
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase


    ''' <summary>
    ''' 同期処理
    ''' </summary>
    ''' <param name="workPageKey">対象帳票(DocumentKeys.WorkPageKysのほう)</param>
    ''' <remarks></remarks>
    Public Sub SyncLongTerm(ByVal workPageKey As ZALRETRA.WorkPageKeys)

        ' A page key that matches no Case syncs nothing here, but BypassDesignToLongTerm below
        ' still runs, so its two flags are refreshed on every call.
        Select Case workPageKey

            Case ZALRETRA.WorkPageKeys.長期_技術的審査依頼書
                ' Two independent switches pick the variant: IsModifiedLontTerm selects the Modify
                ' routines and IsOnAndAfterH28_0401 the AfterH280401 ones. The 備考 routine after
                ' the inner If depends only on the first switch.
                If _document.Properties.IsModifiedLontTerm = True Then

                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        '依頼書
                        Call SyncLongTermExaminationRequestReportModifyAfterH280401()
                    Else
                        '依頼書
                        Call SyncLongTermExaminationRequestReportModify()
                    End If

                    '・備考欄／表示項目、記載内容
                    Call SyncLongTermMultipleRequestersModify()
                Else

                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        '依頼書
                        Call SyncLongTermExaminationRequestReportAfterH280401()
                    Else
                        '依頼書
                        Call SyncLongTermExaminationRequestReport()
                    End If

                    '・備考欄／表示項目、記載内容
                    Call SyncLongTermMultipleRequesters()
                End If

            Case ZALRETRA.WorkPageKeys.長期_技術的審査委任状
                ' The proxy page variant depends on how many requesters other than the
                ' representative exist. For example, a count of 1 fills the Proxy2 layout and a
                ' count of 0 fills Proxy1. A negative count matches no Case, so nothing is synced
                ' for this page.
                Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
                    Case 0
                        SyncLongTermProxy1()
                    Case 1
                        SyncLongTermProxy2()
                    Case 2
                        SyncLongTermProxy3()
                    ' From 3 requesters upward the three-person layout is filled first, and
                    ' SyncLongTermProxy_Separate then handles the rest. For example, a count of 5
                    ' runs both calls.
                    Case Is >= 3
                        SyncLongTermProxy3()
                        SyncLongTermProxy_Separate()
                End Select

            ' Only the first part and the applicant list depend on IsModifiedLontTerm.
            ' Report2After always runs, and Report3After runs only for 併用住宅.
            Case ZALRETRA.WorkPageKeys.長期_確認申請書
                If _document.Properties.IsModifiedLontTerm = True Then

                    Call SyncLongTermConApplicationReport1Modify()
                    Call SyncLongTermMultipleapplicantsModify()
                Else
                    Call SyncLongTermConApplicationReport1After()
                    Call SyncLongTermMultipleapplicants()
                End If
                Call SyncLongTermConApplicationReport2After()

                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    Call SyncLongTermConApplicationReport3After()
                End If

            Case ZALRETRA.WorkPageKeys.長期_確認申請委任状
                Call SyncLongTermConApplication()
                ' SyncLongTermConApplication runs for every requester count. The separate sheet is
                ' added only when 3 or more requesters other than the representative exist, which
                ' mirrors the threshold the proxy pages use.
                If _document.ApplicationSummary(PersonPages.代表以外の依頼者) >= 3 Then
                    Call SyncLongTermApplicationProxy_Separate()
                End If

            ' The first part of this page switches on both flags, and the applicant list on
            ' IsModifiedLontTerm alone. The second part switches only on IsOnAndAfterH28_0401, so
            ' it runs the same way for modified and unmodified cases.
            Case ZALRETRA.WorkPageKeys.長期_認定申請書
                If _document.Properties.IsModifiedLontTerm = True Then

                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        '認定申請書
                        Call SyncLongTermApplicationReport1ModifyAfterH280401()
                    Else
                        '認定申請書
                        Call SyncLongTermApplicationReport1Modify()
                    End If

                    Call SyncLongTermMultipleapplicantsModify()
                Else
                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        '認定申請書
                        Call SyncLongTermApplicationReport1AfterH280401()
                    Else
                        '認定申請書
                        Call SyncLongTermApplicationReport1()
                    End If

                    Call SyncLongTermMultipleapplicants()
                End If
                If _document.Properties.IsOnAndAfterH28_0401 Then
                    '認定申請書
                    Call SyncLongTermApplicationReport2AfterH280401()
                Else
                    '認定申請書
                    Call SyncLongTermApplicationReport2()
                End If

                ' The third part is added only for 併用住宅. For any other construction method its
                ' fields are not touched by this call.
                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    Call SyncLongTermApplicationReport3()
                End If

            ' Each requester count chooses the Modify or plain routine by IsModifiedLontTerm. For
            ' example, a count of 2 with IsModifiedLontTerm True runs
            ' SyncLongTermApplicationProxy3Modify.
            Case ZALRETRA.WorkPageKeys.長期_認定申請委任状
                Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
                    Case 0
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy1Modify()
                        Else
                            Call SyncLongTermApplicationProxy1()
                        End If

                    Case 1
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy2Modify()
                        Else
                            Call SyncLongTermApplicationProxy2()
                        End If

                    Case 2
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy3Modify()
                        Else
                            Call SyncLongTermApplicationProxy3()
                        End If

                    ' A count of 3 or more reuses the count-2 routine and then adds the separate
                    ' sheet, so the layout for 2 requesters is always filled before the overflow
                    ' is handled.
                    Case Is >= 3
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy3Modify()
                        Else
                            Call SyncLongTermApplicationProxy3()
                        End If
                        SyncLongTermApplicationProxy_Separate()

                End Select

            ' The True argument selects the non-混構造 form of the title and report routines. The 混構造
            ' page below passes False to the same routines.
            Case ZALRETRA.WorkPageKeys.長期_設計内容説明書

                '設計内容説明書
                Call SyncLongTermConstructionReportTitle(True)
                ' The 活用状況 fill runs here as well as on its own page, so both pages get the same
                ' data from one routine.
                Call SyncLongTermUseSituation()
                Call SyncLongTermConstructionReport2(True)     '11月追加分
                Call SyncLongTermConstructionReport6(True)     '11月追加分

            ' Unlike the page above, the 混構造 page does not call SyncLongTermUseSituation.
            Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_混構造

                '設計内容説明書
                Call SyncLongTermConstructionReportTitle(False)
                Call SyncLongTermConstructionReport2(False)     '11月追加分
                Call SyncLongTermConstructionReport6(False)     '11月追加分

            Case ZALRETRA.WorkPageKeys.長期_活用状況

                '活用状況説明書
                Call SyncLongTermUseSituation()

            ' This administrative copy of the 認定申請書 runs the same routine selection as the
            ' 長期_認定申請書 case, so a change to one branch usually needs the same change here.
            Case ZALRETRA.WorkPageKeys.長期_認定申請書_行政用
                If _document.Properties.IsModifiedLontTerm = True Then

                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        Call SyncLongTermApplicationReport1ModifyAfterH280401()
                    Else
                        Call SyncLongTermApplicationReport1Modify()
                    End If

                    Call SyncLongTermMultipleapplicantsModify()
                Else

                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        Call SyncLongTermApplicationReport1AfterH280401()
                    Else
                        Call SyncLongTermApplicationReport1()
                    End If


                    Call SyncLongTermMultipleapplicants()
                End If

                If _document.Properties.IsOnAndAfterH28_0401 Then
                    Call SyncLongTermApplicationReport2AfterH280401()
                Else
                    Call SyncLongTermApplicationReport2()
                End If


                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    Call SyncLongTermApplicationReport3()
                End If

            ' This case repeats the 長期_認定申請委任状 selection unchanged, so keep both in step when the
            ' count thresholds or routines change.
            Case ZALRETRA.WorkPageKeys.長期_認定申請委任状_行政用
                Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
                    Case 0
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy1Modify()
                        Else
                            Call SyncLongTermApplicationProxy1()
                        End If

                    Case 1
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy2Modify()
                        Else
                            Call SyncLongTermApplicationProxy2()
                        End If

                    Case 2
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy3Modify()
                        Else
                            Call SyncLongTermApplicationProxy3()
                        End If

                    Case Is >= 3
                        If _document.Properties.IsModifiedLontTerm = True Then
                            Call SyncLongTermApplicationProxy3Modify()
                        Else
                            Call SyncLongTermApplicationProxy3()
                        End If
                        SyncLongTermApplicationProxy_Separate()

                End Select

            ' The *2 variants receive workPageKey so one routine can fill the FENLANIX and
            ' administrative versions of the page.
            Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_ERI用

                '設計内容説明書
                Call SyncLongTermConstructionReportTitle2(workPageKey, True)
                ' SyncLongTermUseSituation2 also takes the page key, so one routine can write the
                ' fields that belong to the page being synced.
                Call SyncLongTermUseSituation2(workPageKey)
                Call SyncLongTermConstructionReport2(True)     '11月追加分
                Call SyncLongTermConstructionReport6(True)     '11月追加分

            Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_行政用

                '設計内容説明書
                Call SyncLongTermConstructionReportTitle2(workPageKey, True)
                Call SyncLongTermUseSituation2(workPageKey)
                Call SyncLongTermConstructionReport2(True)     '11月追加分
                Call SyncLongTermConstructionReport6(True)     '11月追加分

            ' The title and 活用状況 routines run in the opposite order from the two cases above. Both
            ' receive the page key, and False selects the 混構造 form.
            Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_混構造_ERI用

                '設計内容説明書
                Call SyncLongTermUseSituation2(workPageKey)
                Call SyncLongTermConstructionReportTitle2(workPageKey, False)
                Call SyncLongTermConstructionReport2(False)     '11月追加分
                Call SyncLongTermConstructionReport6(False)     '11月追加分

            ' Only the 活用状況 routine runs for this page key, with the key passed through.
            Case ZALRETRA.WorkPageKeys.長期_活用状況_ERI用

                '活用状況説明書
                Call SyncLongTermUseSituation2(workPageKey)
        End Select

        'H25.11.29追加
        Call BypassDesignToLongTerm()
    End Sub

    ''' <summary>
    ''' Sets the two その他 flags, for wooden and for steel/RC, from the 等級1_3 measurement.
    ''' SyncLongTerm calls it after every page sync. These fields are written as Boolean.TrueString
    ''' or Boolean.FalseString, that is "True" or "False". The request report routines write "True"
    ''' or an empty string instead, so a reader of these fields must treat "False" as unset.
    ''' </summary>
    Private Sub BypassDesignToLongTerm()

        ' Only the value 12 sets both flags. Any other value, including 11, clears both.
        If _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3) = 12 Then
            SetValue(DocumentLongTermKeys.戸建併用木造構造_1_3_その他, Boolean.TrueString)
            SetValue(DocumentLongTermKeys.戸建併用鉄骨ＲＣ構造_1_3_その他, Boolean.TrueString)
        Else
            SetValue(DocumentLongTermKeys.戸建併用木造構造_1_3_その他, Boolean.FalseString)
            SetValue(DocumentLongTermKeys.戸建併用鉄骨ＲＣ構造_1_3_その他, Boolean.FalseString)
        End If

    End Sub

    ''' <summary>
    ''' 長期_依頼書
    ''' </summary>
    ''' <remarks>依頼書は, 共通住所, 代理者住所, 代表者住所は同じの場合.</remarks>
    Private Sub SyncLongTermExaminationRequestReport()

        Dim constructionMethod As ConstructionMethodKeys
        ' keyType records which of 依頼者1 to 依頼者5 is flagged 第一面に表示, and it stays -1 when none is
        ' flagged. The If chain checks them in order, so the lowest-numbered flag wins. For
        ' example, if requesters 2 and 4 are both flagged, keyType is 2.
        Dim keyType As Integer = -1
        Dim work As String = ""

        Call _document.Overview.GetConstructionType()
        ''  共通  ''

        ''  ボタン  ''

        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            keyType = 1
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            keyType = 2
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            keyType = 3
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            keyType = 4
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            keyType = 5
        End If

        Dim Evaluation As String = ""
        Dim workInteger As Integer = -1


        ' Without any 第一面に表示 flag, only the representative is printed, so the 一名用 field set is
        ' filled and the method returns before touching the 二名用 fields.
        If keyType = -1 Then

            'ADD 2013/01/11
            Evaluation = Me.GetValue(DocumentLongTermKeys.依頼書_一名用_評価機関名)
            ' The organization name is written only while the field is blank or whitespace. The
            ' configured name plus a full-width space and 殿 becomes the default, and later runs
            ' keep whatever the user entered.
            If Evaluation.Trim.Length = 0 Then
                Evaluation = _document.Root.AppConfig.EvaluationOrganizationName + "　殿"
                Me.SetValue(DocumentLongTermKeys.依頼書_一名用_評価機関名, Evaluation)
            End If

            ''  依頼者の住所
            Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' Address parts are joined with no separator, and an empty part adds nothing. For
            ' example, prefecture, city, ward and lot number become one continuous string.
            Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            Call Me.SetValue(DocumentLongTermKeys.依頼書_一名用_依頼者の住所, Evaluation)

            ' 依頼者の氏名又は名称
            Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            ' The company name goes to the upper line and the personal name to the lower line of
            ' the name field. The same split is used for the proxy (代理者) below.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_依頼者の氏名又は名称_上段, Evaluation)
            Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_依頼者の氏名又は名称_下段, Evaluation)

            ' 代理者の住所　

            Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)

            ' 代理者の氏名又は名称

            Call Me.SetValue(DocumentLongTermKeys.依頼書_一名用_代理者の住所, Evaluation)
            ' The proxy address is built before this comment block but stored only here, after the
            ' address variable has been fully concatenated.
            Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            Call Me.SetValue(DocumentLongTermKeys.依頼書_一名用_代理者の氏名又は名称_上段, Evaluation)

            Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            Call Me.SetValue(DocumentLongTermKeys.依頼書_一名用_代理者の氏名又は名称_下段, Evaluation)

            ''  認定基準の区分  ''

            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分6_1_1, "True")
            ' These 認定基準 boxes are ticked unconditionally on every run. Only the 免震建築物 and 耐震等級３
            ' boxes depend on measurements.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_1_イ, "True")
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_1_ロ, "True")
            workInteger = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
            ' 免震建築物 gets "True" only when 等級1_3 is 11 and is cleared otherwise. The 12 case then
            ' looks at 等級1_1, and only a value of 3 ticks 耐震等級３.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_免震建築物, IIf(workInteger = 11, "True", ""))
            If workInteger = 12 Then
                workInteger = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
                Me.SetValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３, IIf(workInteger = 3, "True", ""))
            End If
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_2, "True")
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_3, "True")
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_4_高齢者, "True")
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_認定基準の区分2_4_4_エネルギー, "True")

            'ADD 2013/1/16
            Evaluation = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The house position is built from the overview's place-name parts, joined without
            ' separators in the same way as the addresses above.
            Evaluation = Evaluation + _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            Evaluation = Evaluation + _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            Evaluation = Evaluation + _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            Call Me.SetValue(DocumentLongTermKeys.依頼書_一名用_住宅の位置_上段, Evaluation)

            Evaluation = _document.Properties.SubjectName
            Call Me.SetValue(DocumentLongTermKeys.依頼書_一名用_住宅又は建築物の名称, Evaluation)

            ' Only 戸建て住宅 and 併用住宅 are handled. Each ticks one 建て方 box and clears the other, and
            ' any other construction method leaves both boxes unchanged.
            constructionMethod = _document.Properties.ConstructionMethod
            Select Case constructionMethod
                Case ConstructionMethodKeys.戸建て住宅
                    SetValue(DocumentLongTermKeys.依頼書_一名用_建て方_一戸建ての住宅, "True")
                    SetValue(DocumentLongTermKeys.依頼書_一名用_建て方_共同住宅等, "")
                Case ConstructionMethodKeys.併用住宅
                    SetValue(DocumentLongTermKeys.依頼書_一名用_建て方_一戸建ての住宅, "")
                    SetValue(DocumentLongTermKeys.依頼書_一名用_建て方_共同住宅等, "True")
            End Select

            'change 2013/01/30
            '備考
            work = GetValue(DocumentLongTermKeys.依頼書_一名用_備考)
            ' 備考 is copied from the overview's 備考1 only while the page's own 備考 is blank, so text
            ' typed on this page survives later syncs.
            If work.Trim.Length = 0 Then
                Call SetValue(DocumentLongTermKeys.依頼書_一名用_備考, _document.Overview.GetValue(DocumentOverviewKeys.備考1))
            End If

            ' The 号の符号 field is overwritten with this fixed text on every run.
            Call SetValue(DocumentLongTermKeys.依頼書_一名用_号の符号, "― C23")
            ' Exit Sub keeps the single-requester case from also filling the 二名用 fields below.
            Exit Sub
        End If

        '二名用
        'ADD 2013/01/11
        Evaluation = Me.GetValue(DocumentLongTermKeys.依頼書_二名用_評価機関名)
        ' From here keyType is 1 to 5. The 二名用 page repeats the 一名用 steps with its own keys and
        ' adds the flagged requester as the second person.
        If Evaluation.Trim.Length = 0 Then
            Evaluation = _document.Root.AppConfig.EvaluationOrganizationName + "　殿"
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_評価機関名, Evaluation)
        End If

        ''  依頼者の住所
        Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        ' The first requester on the 二名用 page is always the representative (the 長期_依頼者_ keys). The
        ' flagged numbered requester fills only the 2名目 fields.
        Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        Call Me.SetValue(DocumentLongTermKeys.依頼書_二名用_依頼者の住所, Evaluation)

        ' 依頼者の氏名又は名称
        Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_依頼者の氏名又は名称_上段, Evaluation)
        Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_依頼者の氏名又は名称_下段, Evaluation)

        ''  依頼者の住所
        'ADD 2013/1/10
        Dim keyType_Honin_1 As String = ""
        Dim keyType_Honin_2 As String = ""
        Dim keyType_Honin_3 As String = ""
        ' keyType chooses which numbered requester's address, company and name feed the 2名目
        ' fields. For example, keyType 3 reads the 長期_依頼者3_ keys. The three strings start empty,
        ' so any unmatched value would write blanks.
        Select Case keyType

            Case 1
                keyType_Honin_1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                keyType_Honin_2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                keyType_Honin_3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)

            Case 2
                keyType_Honin_1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                keyType_Honin_2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                keyType_Honin_3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)

            Case 3
                keyType_Honin_1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                keyType_Honin_2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                keyType_Honin_3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)

            Case 4
                keyType_Honin_1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                keyType_Honin_2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                keyType_Honin_3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)

            Case 5
                keyType_Honin_1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                keyType_Honin_1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                keyType_Honin_2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                keyType_Honin_3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)

        End Select
        ' All three 2名目 fields are written on every run, so switching the 第一面に表示 flag to another
        ' requester replaces the previous second person completely.
        Call SetValue(DocumentLongTermKeys.依頼書_二名用_依頼者の住所_2名目, keyType_Honin_1)
        Call SetValue(DocumentLongTermKeys.依頼書_二名用_依頼者の氏名又は名称_上段_2名目, keyType_Honin_2)
        Call SetValue(DocumentLongTermKeys.依頼書_二名用_依頼者の氏名又は名称_下段_2名目, keyType_Honin_3)

        ' 代理者の住所　
        Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
        ' The proxy section matches the 一名用 branch: the address is concatenated first and stored
        ' after the comment block.
        Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
        Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
        Evaluation += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)

        ' 代理者の氏名又は名称

        Call Me.SetValue(DocumentLongTermKeys.依頼書_二名用_代理者の住所, Evaluation)
        Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
        Call Me.SetValue(DocumentLongTermKeys.依頼書_二名用_代理者の氏名又は名称_上段, Evaluation)

        Evaluation = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
        Call Me.SetValue(DocumentLongTermKeys.依頼書_二名用_代理者の氏名又は名称_下段, Evaluation)
        ''  認定基準の区分  ''
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分6_1_1, "True")
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_1_イ, "True")
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_1_ロ, "True")
        ' The 等級1_3 and 等級1_1 checks repeat the 一名用 logic: 11 ticks 免震建築物, and 12 leads to the
        ' 耐震等級３ check on 等級1_1.
        workInteger = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_免震建築物, IIf(workInteger = 11, "True", ""))
        If workInteger = 12 Then
            workInteger = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３, IIf(workInteger = 3, "True", ""))
        End If

        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_2, "True")
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_3, "True")
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_4_高齢者, "True")
        Me.SetValue(DocumentLongTermKeys.依頼書_二名用_認定基準の区分2_4_4_エネルギー, "True")

        'ADD 2013/1/16
        Evaluation = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        Evaluation = Evaluation + _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        Evaluation = Evaluation + _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        Evaluation = Evaluation + _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        Call Me.SetValue(DocumentLongTermKeys.依頼書_二名用_住宅の位置_上段, Evaluation)

        Evaluation = _document.Properties.SubjectName
        Call Me.SetValue(DocumentLongTermKeys.依頼書_二名用_住宅又は建築物の名称, Evaluation)

        ' As on the 一名用 page, only 戸建て住宅 and 併用住宅 change the 建て方 boxes.
        constructionMethod = _document.Properties.ConstructionMethod
        Select Case constructionMethod
            Case ConstructionMethodKeys.戸建て住宅
                SetValue(DocumentLongTermKeys.依頼書_二名用_建て方_一戸建ての住宅, "True")
                SetValue(DocumentLongTermKeys.依頼書_二名用_建て方_共同住宅等, "")
            Case ConstructionMethodKeys.併用住宅
                SetValue(DocumentLongTermKeys.依頼書_二名用_建て方_一戸建ての住宅, "")
                SetValue(DocumentLongTermKeys.依頼書_二名用_建て方_共同住宅等, "True")
        End Select

        'change 2013/01/30
        '備考
        work = GetValue(DocumentLongTermKeys.依頼書_二名用_備考)
        ' The 二名用 備考 keeps user text and takes 備考1 only when blank, the same rule as the 一名用
        ' branch.
        If work.Trim.Length = 0 Then
            Call SetValue(DocumentLongTermKeys.依頼書_二名用_備考, _document.Overview.GetValue(DocumentOverviewKeys.備考1))
        End If

        ' The same fixed 号の符号 text is written to the 二名用 page, so both layouts carry identical
        ' text whichever one is printed.
        Call SetValue(DocumentLongTermKeys.依頼書_二名用_号の符号, "― C23")

    End Sub


End Class

End Namespace

' Fills the long-term housing work page by copying values from the document's other sections into
' page fields through SetValue. The sources are the properties, the overview address, the
' application summary's agent, requester and designer entries, and the measurement certification
' entries. Two methods fill the two-person and three-person change proxy forms. Two more fill the
' usage-situation sheet, one of them branching on the application date style and the page key. The
' last sets mixed-structure display flags and the report title. Most target fields are overwritten
' on every call; only the agent block and the designer name are kept once they hold a value.
Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

        ''' <summary>
        ''' 長期優良住宅変更申請時の当初確認関連書類再使用の為のコピー
        ''' </summary>
        Private Sub SyncLongTermApplicationProxy2Modify()
            ' A single scratch string is reused for every field, so each value must be fully
            ' rebuilt before its SetValue.
            Dim value As String = ""

            '建築物名
            value = _document.Properties.SubjectName
            ' The building name is copied on every call, so anything typed into this page field is
            ' replaced by the document's subject name.
            SetValue(DocumentLongTermKeys.変更委任状_二名用_建築物名称, value)
            '地名地番
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The four location parts are joined with no separator: prefecture "A", city "B", an
            ' empty ward and lot "1-2" become "AB1-2". An empty part simply drops out.
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_地名地番, value)

            '委任先（代理者）
            value = GetValue(DocumentLongTermKeys.変更委任状_二名用_委任先_会社名)
            ' The check is Length = 0 without Trim. A company field holding only spaces therefore
            ' counts as filled and blocks the copy of all four agent fields.
            If (value.Length = 0) Then
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                ' Inside this block the name and address are overwritten as well. They are
                ' refilled only together with the company, never one at a time.
                SetValue(DocumentLongTermKeys.変更委任状_二名用_委任先_会社名, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                SetValue(DocumentLongTermKeys.変更委任状_二名用_委任先_氏名, value)
                ' Unlike the requester rows below, the agent address is one field: all four parts,
                ' lot included, are concatenated into it.
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                SetValue(DocumentLongTermKeys.変更委任状_二名用_委任先_住所, value)
            End If

            '依頼者（旧依頼者を流用）
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者1_住所_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者1_住所_下段, value)
            ' The name is split the same way: the company goes to the upper row and the person's
            ' name to the lower row.
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者1_氏名_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者1_氏名_下段, value)

            '依頼者（旧依頼者を流用）
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者2_住所_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者2_住所_下段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者2_氏名_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
            SetValue(DocumentLongTermKeys.変更委任状_二名用_依頼者2_氏名_下段, value)

        End Sub
        ''' <summary>
        ''' Same steps as the two-person form, written to the 三名用 keys, with a third requester block
        ''' added. Changes to the shared copying rules must be made in both methods.
        ''' </summary>
        Private Sub SyncLongTermApplicationProxy3Modify()
            Dim value As String = ""

            '建築物名
            value = _document.Properties.SubjectName
            SetValue(DocumentLongTermKeys.変更委任状_三名用_建築物名称, value)
            '地名地番
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_地名地番, value)

            '委任先（代理者）
            value = GetValue(DocumentLongTermKeys.変更委任状_三名用_委任先_会社名)
            If (value.Length = 0) Then
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                SetValue(DocumentLongTermKeys.変更委任状_三名用_委任先_会社名, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                SetValue(DocumentLongTermKeys.変更委任状_三名用_委任先_氏名, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                SetValue(DocumentLongTermKeys.変更委任状_三名用_委任先_住所, value)
            End If

            '依頼者（旧依頼者を流用）
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者1_住所_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者1_住所_下段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者1_氏名_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者1_氏名_下段, value)

            '依頼者（旧依頼者を流用）
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者2_住所_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者2_住所_下段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者2_氏名_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者2_氏名_下段, value)

            '依頼者（旧依頼者を流用）
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
            value += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者3_住所_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者3_住所_下段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者3_氏名_上段, value)
            value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
            SetValue(DocumentLongTermKeys.変更委任状_三名用_依頼者3_氏名_下段, value)

        End Sub

        ''' <summary>
        ''' 長期活用状況の同期
        ''' </summary>
        Private Sub SyncLongTermUseSituation()
            Dim value As String = ""

            ' The header is written only for the two construction methods tested here. For any
            ' other method the header keeps whatever it held, while every field below is still
            ' written.
            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                SetValue(DocumentLongTermKeys.長期活用状況_ヘッダー, "設計内容説明書（長期優良住宅）【一戸建ての住宅用－共通】")
            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                SetValue(DocumentLongTermKeys.長期活用状況_ヘッダー, "設計内容説明書（長期優良住宅）【併用住宅用－共通】")
            End If
            value = _document.Properties.SubjectName
            ' The name and location are overwritten unconditionally, with the location joined in
            ' the same separator-free way as on the proxy forms.
            SetValue(DocumentLongTermKeys.長期活用状況_建築物の名称, value)
            '地名地番
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            value += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentLongTermKeys.長期活用状況_建築物の所在地_上段, value)
            '設計者
            value = GetValue(DocumentLongTermKeys.長期活用状況_設計者等の氏名)
            If value.Trim().Length = 0 Then
                value = Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
                value += "　"
                value += Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
                SetValue(DocumentLongTermKeys.長期活用状況_設計者等の氏名, value)
            End If

            '第1号 (構加)
            '特認1
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任1)
            SetValue(DocumentLongTermKeys.長期活用状況_特認1, value)
            '型式1
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式1)
            SetValue(DocumentLongTermKeys.長期活用状況_型式1, value)
            '認定書1
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書1)
            SetValue(DocumentLongTermKeys.長期活用状況_認定書1, value)
            '確認書1
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書1)
            SetValue(DocumentLongTermKeys.長期活用状況_確認書1, value)
            '証明書1
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書1)
            SetValue(DocumentLongTermKeys.長期活用状況_証明書1, value)

            '第2号 (基加)
            '特認2
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任2)
            SetValue(DocumentLongTermKeys.長期活用状況_特認2, value)
            '型式2
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式2)
            SetValue(DocumentLongTermKeys.長期活用状況_型式2, value)
            '認定書2
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書2)
            SetValue(DocumentLongTermKeys.長期活用状況_認定書2, value)
            '確認書2
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書2)
            SetValue(DocumentLongTermKeys.長期活用状況_確認書2, value)
            '証明書2
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書2)
            SetValue(DocumentLongTermKeys.長期活用状況_証明書2, value)

            '第4号1 (基耐久接合部)
            '特認4
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任4)
            SetValue(DocumentLongTermKeys.長期活用状況_特認4, value)
            '型式4
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式4)
            SetValue(DocumentLongTermKeys.長期活用状況_型式4, value)
            '認定書4
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書4)
            SetValue(DocumentLongTermKeys.長期活用状況_認定書4, value)
            '確認書4
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書4)
            SetValue(DocumentLongTermKeys.長期活用状況_確認書4, value)
            '証明書4
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書4)
            SetValue(DocumentLongTermKeys.長期活用状況_証明書4, value)
            '第6号 (構維持)
            '特認6
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任6)
            SetValue(DocumentLongTermKeys.長期活用状況_特認6, value)
            '型式6_1
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_1)
            SetValue(DocumentLongTermKeys.長期活用状況_型式6_1, value)
            '型式6_2
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_2)
            SetValue(DocumentLongTermKeys.長期活用状況_型式6_2, value)
            '型式6_3
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_3)
            SetValue(DocumentLongTermKeys.長期活用状況_型式6_3, value)
            '型式6_4
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_4)
            SetValue(DocumentLongTermKeys.長期活用状況_型式6_4, value)
            '認定書6
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書6)
            SetValue(DocumentLongTermKeys.長期活用状況_認定書6, value)
            '確認書6
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書6)
            SetValue(DocumentLongTermKeys.長期活用状況_確認書6, value)
            '証明書6
            value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書6)
            SetValue(DocumentLongTermKeys.長期活用状況_証明書6, value)
        End Sub

        ''' <summary>
        ''' The header wording depends on both the application style and the page key. 行政用 gets the
        ''' 長期使用構造等以外 wording, and the FENLANIX pages get the 長期使用構造等 wording.
        ''' </summary>
        Private Sub SyncLongTermUseSituation2(workPageKey As ZALRETRA.WorkPageKeys)
            Dim value As String = ""

            ' The date style is read once and decides between the two layouts. Only 旧基準 is tested
            ' by name; every other value takes the Select below.
            Dim dtStyle As ApplicationDtStyle = _document.Properties.ApplicationDtStyle

            '旧基準の場合
            If dtStyle = ApplicationDtStyle.旧基準 Then
                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                    ' As in the other methods, a construction method other than the two tested
                    ' leaves the title unchanged.
                    SetValue(DocumentLongTermKeys.戸建共通_タイトル, "設計内容説明書（長期優良住宅）【一戸建ての住宅用－共通】")
                ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    SetValue(DocumentLongTermKeys.戸建共通_タイトル, "設計内容説明書（長期優良住宅）【併用住宅用－共通】")
                End If
                value = _document.Properties.SubjectName
                SetValue(DocumentLongTermKeys.長期活用状況_建築物の名称, value)
                '地名地番
                value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                value += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                value += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                value += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                SetValue(DocumentLongTermKeys.長期活用状況_建築物の所在地_上段, value)
                '設計者
                value = GetValue(DocumentLongTermKeys.長期活用状況_設計者等の氏名)
                ' The same Trim-based blank test and full-width-space join as in
                ' SyncLongTermUseSituation. A filled designer name is never overwritten here
                ' either.
                If value.Trim().Length = 0 Then
                    value = Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
                    value += "　"
                    value += Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
                    SetValue(DocumentLongTermKeys.長期活用状況_設計者等の氏名, value)
                End If

                '第1号 (構加)
                '特認1
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任1)
                SetValue(DocumentLongTermKeys.長期活用状況_特認1, value)
                '型式1
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式1)
                SetValue(DocumentLongTermKeys.長期活用状況_型式1, value)
                '認定書1
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書1)
                SetValue(DocumentLongTermKeys.長期活用状況_認定書1, value)
                '確認書1
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書1)
                SetValue(DocumentLongTermKeys.長期活用状況_確認書1, value)
                '証明書1
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書1)
                SetValue(DocumentLongTermKeys.長期活用状況_証明書1, value)

                '第2号 (基加)
                '特認2
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任2)
                SetValue(DocumentLongTermKeys.長期活用状況_特認2, value)
                '型式2
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式2)
                SetValue(DocumentLongTermKeys.長期活用状況_型式2, value)
                '認定書2
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書2)
                SetValue(DocumentLongTermKeys.長期活用状況_認定書2, value)
                '確認書2
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書2)
                SetValue(DocumentLongTermKeys.長期活用状況_確認書2, value)
                '証明書2
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書2)
                SetValue(DocumentLongTermKeys.長期活用状況_証明書2, value)

                '第4号1 (基耐久接合部)
                '特認4
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任4)
                SetValue(DocumentLongTermKeys.長期活用状況_特認4, value)
                '型式4
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式4)
                SetValue(DocumentLongTermKeys.長期活用状況_型式4, value)
                '認定書4
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書4)
                SetValue(DocumentLongTermKeys.長期活用状況_認定書4, value)
                '確認書4
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書4)
                SetValue(DocumentLongTermKeys.長期活用状況_確認書4, value)
                '証明書4
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書4)
                SetValue(DocumentLongTermKeys.長期活用状況_証明書4, value)
                '第6号 (構維持)
                '特認6
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任6)
                SetValue(DocumentLongTermKeys.長期活用状況_特認6, value)
                '型式6_1
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_1)
                SetValue(DocumentLongTermKeys.長期活用状況_型式6_1, value)
                '型式6_2
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_2)
                SetValue(DocumentLongTermKeys.長期活用状況_型式6_2, value)
                '型式6_3
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_3)
                SetValue(DocumentLongTermKeys.長期活用状況_型式6_3, value)
                '型式6_4
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_4)
                SetValue(DocumentLongTermKeys.長期活用状況_型式6_4, value)
                '認定書6
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書6)
                SetValue(DocumentLongTermKeys.長期活用状況_認定書6, value)
                '確認書6
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書6)
                SetValue(DocumentLongTermKeys.長期活用状況_確認書6, value)
                '証明書6
                value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書6)
                SetValue(DocumentLongTermKeys.長期活用状況_証明書6, value)

                ' The early Return keeps the old-standard path from also running the page-key
                ' Select below.
                Return
            End If

            '以下、新基準の場合の処理
            Select Case workPageKey
                Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_行政用
                    ' This case writes only the header. The name, location, designer and
                    ' certification fields on the page are left exactly as they were.
                    If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        SetValue(DocumentLongTermKeys.長期活用状況_ヘッダー, "設計内容説明書（長期使用構造等以外）【一戸建ての住宅用－共通】")
                    ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        SetValue(DocumentLongTermKeys.長期活用状況_ヘッダー, "設計内容説明書（長期使用構造等以外）【併用住宅用－共通】")
                    End If
                ' The three FENLANIX pages share one fill. A page key not listed in either case
                ' changes nothing at all.
                Case ZALRETRA.WorkPageKeys.長期_設計内容説明書_ERI用, ZALRETRA.WorkPageKeys.長期_設計内容説明書_混構造_ERI用, ZALRETRA.WorkPageKeys.長期_活用状況_ERI用
                    If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        SetValue(DocumentLongTermKeys.長期活用状況_ヘッダー, "設計内容説明書（長期使用構造等）【一戸建ての住宅用－共通】")
                    ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        SetValue(DocumentLongTermKeys.長期活用状況_ヘッダー, "設計内容説明書（長期使用構造等）【併用住宅用－共通】")
                    End If
                    ' The name, location, designer and items 1, 2, 4 and 6 follow the same rules
                    ' as the old-standard branch, overwriting everything except a non-blank
                    ' designer.
                    value = _document.Properties.SubjectName
                    SetValue(DocumentLongTermKeys.長期活用状況_建築物の名称, value)
                    '地名地番
                    value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                    value += _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                    value += _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                    value += _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                    SetValue(DocumentLongTermKeys.長期活用状況_建築物の所在地_上段, value)
                    '設計者
                    value = GetValue(DocumentLongTermKeys.長期活用状況_設計者等の氏名)
                    If value.Trim().Length = 0 Then
                        value = Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
                        value += "　"
                        value += Me.Document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
                        SetValue(DocumentLongTermKeys.長期活用状況_設計者等の氏名, value)
                    End If

                    '第1号 (構加)
                    '特認1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任1)
                    SetValue(DocumentLongTermKeys.長期活用状況_特認1, value)
                    '型式1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式1)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式1, value)
                    '認定書1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書1)
                    SetValue(DocumentLongTermKeys.長期活用状況_認定書1, value)
                    '確認書1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書1)
                    SetValue(DocumentLongTermKeys.長期活用状況_確認書1, value)
                    '証明書1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書1)
                    SetValue(DocumentLongTermKeys.長期活用状況_証明書1, value)

                    '第2号 (基加)
                    '特認2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任2)
                    SetValue(DocumentLongTermKeys.長期活用状況_特認2, value)
                    '型式2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式2)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式2, value)
                    '認定書2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書2)
                    SetValue(DocumentLongTermKeys.長期活用状況_認定書2, value)
                    '確認書2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書2)
                    SetValue(DocumentLongTermKeys.長期活用状況_確認書2, value)
                    '証明書2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書2)
                    SetValue(DocumentLongTermKeys.長期活用状況_証明書2, value)

                    '第4号1 (基耐久接合部)
                    '特認4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任4)
                    SetValue(DocumentLongTermKeys.長期活用状況_特認4, value)
                    '型式4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式4)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式4, value)
                    '認定書4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書4)
                    SetValue(DocumentLongTermKeys.長期活用状況_認定書4, value)
                    '確認書4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書4)
                    SetValue(DocumentLongTermKeys.長期活用状況_確認書4, value)
                    '証明書4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書4)
                    SetValue(DocumentLongTermKeys.長期活用状況_証明書4, value)
                    '第6号 (構維持)
                    '特認6
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任6)
                    SetValue(DocumentLongTermKeys.長期活用状況_特認6, value)
                    '型式6_1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_1)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式6_1, value)
                    '型式6_2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_2)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式6_2, value)
                    '型式6_3
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_3)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式6_3, value)
                    '型式6_4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式6_4)
                    SetValue(DocumentLongTermKeys.長期活用状況_型式6_4, value)
                    '認定書6
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書6)
                    SetValue(DocumentLongTermKeys.長期活用状況_認定書6, value)
                    '確認書6
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書6)
                    SetValue(DocumentLongTermKeys.長期活用状況_確認書6, value)
                    '証明書6
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書6)
                    SetValue(DocumentLongTermKeys.長期活用状況_証明書6, value)
                    '第7号 新規項目用
                    '特認7
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.特任7)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_特認7, value)
                    '型式7_1
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_1)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_型式7_1, value)
                    '型式7_2
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_2)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_型式7_2, value)
                    '型式7_3
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_3)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_型式7_3, value)
                    '型式7_4
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.型式7_4)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_型式7_4, value)
                    '認定書7
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認証書7)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_認定書7, value)
                    '確認書7
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.確認書7)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_確認書7, value)
                    '証明書7
                    value = _document.Mearsurement.GetValue(DocumentMeasurementKeys.証明書7)
                    SetValue(DocumentLongTermKeys.長期活用状況_ERI用_証明書7, value)

            End Select

        End Sub

        ''' <summary>
        ''' 第一面の建物の図面および建て方タイトルを同期
        ''' </summary>
        Private Sub SyncLongTermConstructionReportTitle(Optional ByVal isMain As Boolean = True)
            ' Each flag stores CStr(Not isMain), the string "False" for the main structure and
            ' "True" for the sub structure. All nine second, third and fifth page and other-sheet
            ' flags are always set together.
            SetValue(DocumentLongTermKeys.木造第二面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.鉄骨第二面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.ＲＣ第二面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.戸建木造第三面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.戸建ＲＣ第三面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.併用木造第五面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.併用ＲＣ第五面_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.戸建その他_設計内容説明書を混構造として表示, CStr(Not isMain))
            SetValue(DocumentLongTermKeys.併用その他_設計内容説明書を混構造として表示, CStr(Not isMain))

            ' isMain chooses whether the main or the sub construction detail type is turned into
            ' the report wording. The default of True gives the main one.
            Dim construction As String = ""

            If isMain Then
                construction = ZALRETRA.ZALRETRAConstants.GetConstructionForReport(_document.Overview.GetConstructionDetailType())
            Else
                construction = ZALRETRA.ZALRETRAConstants.GetConstructionForReport(_document.Overview.GetSubConstructionDetailType())
            End If

            ' For a detached house with report wording X, the title becomes
            ' "設計内容説明書（長期優良住宅）【一戸建ての住宅用（X）】". The mixed-use house writes a different key,
            ' 併用共通_タイトル, and adds the ―住棟審査用― suffix. For any other method no title is written,
            ' though the flags above are already set.
            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                SetValue(DocumentLongTermKeys.戸建共通_タイトル, "設計内容説明書（長期優良住宅）【一戸建ての住宅用（" & construction & "）】")
            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                SetValue(DocumentLongTermKeys.併用共通_タイトル, "設計内容説明書（長期優良住宅）【併用住宅用（" & construction & "）】―住棟審査用―")
            End If
        End Sub

    End Class
End Namespace

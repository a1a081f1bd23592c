' Fills the long-term certification application form fields of this template from the document's
' other sections: the H28.4 change application first page, the older second page and the H28.4
' second page. Each routine reads text and flags from _document.ApplicationSummary,
' _document.Overview and _document.Properties and writes them into this template with SetValue,
' keyed by DocumentLongTermKeys. The first-page routine picks the one-applicant or the
' two-applicant layout from the requesters' show-on-first-page flags. Both second-page routines
' branch on the construction method to fill either per-floor areas or dwelling counts. Some fields
' (administrative agency name, the H28.4 check-box pairs, the equipment summary) keep a value
' already present and fall back to derived text or defaults only when it is empty. Option Compare
' Text makes plain string equality tests in this file, such as the comparisons with "1", use text
' rather than binary comparison.
Option Compare Text

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase

    'H28.4.1以降の長期用認定申請基書第一面の同期
    Private Sub SyncLongTermApplicationReport1ModifyAfterH280401()
        ' selectIdx ends as 1 to 5 for the first requester whose show-on-first-page flag is set,
        ' or stays -1 when no flag is set. -1 chooses the one-applicant layout; any other value
        ' chooses the two-applicant layout, with that requester as the second applicant.
        Dim selectIdx As Integer = -1
        Dim sPreg As String
        ' b is fixed at True, so each test below just checks that a flag is set. Because the tests
        ' form an ElseIf chain, only the first set flag counts: with flag 1 unset and flags 2 and
        ' 3 both set, selectIdx becomes 2 and requester 3 is not placed on the first page.
        Dim b As Boolean = True

        '依頼者欄に表示にチェックが入っている(複数入っていれば最初に見つかった物)のindexを取得

        If b = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            selectIdx = 1
        ElseIf b = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            selectIdx = 2
        ElseIf b = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            selectIdx = 3
        ElseIf b = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            selectIdx = 4
        ElseIf b = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            selectIdx = 5
        End If

        sPreg = ""
        ' No requester is flagged on this path, so only the main requester (the unnumbered 長期_依頼者_
        ' keys) is written to the form.
        If selectIdx = -1 Then

            '単独なら第一面の依頼者を適用する

            'H28.4地域追加

            '行政庁名の項
            sPreg = GetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4行政庁名)
            ' Agency name priority: the value already in the h28_4 field wins; if it is empty, the
            ' older change-form field is used, then the first page's h28_4 field. The result is
            ' written back to the h28_4 field, so a later sync keeps it. Example: h28_4 empty and
            ' the older field holding "X" stores "X"; if all three are empty, an empty string is
            ' stored.
            If sPreg.Length = 0 Then
                sPreg = GetValue(DocumentLongTermKeys.変更認定申請書_一名用_行政庁名)
                If sPreg.Length = 0 Then
                    sPreg = GetValue(DocumentLongTermKeys.第一面_一名用_h28_4行政庁名)
                End If
            End If
            SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4行政庁名, sPreg)

            '申請者の住所の項
            sPreg = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' Address parts are joined with no separator, so any spacing must already be in the
            ' stored parts; an empty part adds nothing.
            sPreg &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            sPreg &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            sPreg &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4申請者の住所, sPreg)

            '申請者の氏名又は名称の項
            sPreg = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4申請者の氏名又は名称, sPreg)

            '代表者の氏名の項
            sPreg = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4代表者の氏名, sPreg)

            '＊土地＊の所在、地名、地番の項
            sPreg = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            sPreg &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            sPreg &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            sPreg &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            ' The land location is built from the Overview place-name parts, joined in the same
            ' way with no separator.
            SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4_3, sPreg)

            '別紙記載文言の項
            Dim cnt As Integer = 0
            ' cnt counts requesters 1 to 5 whose kana company name is entered and whose first-page
            ' flag is not set. Only whether cnt is above zero matters. Example: requesters 1 and 3
            ' entered and none flagged gives cnt = 2, so _certificationDocCommentText is written;
            ' with no numbered requester entered, cnt = 0 and the field is cleared.
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) AndAlso _
               _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = False Then
                cnt = cnt + 1
            End If
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) AndAlso _
               _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = False Then
                cnt = cnt + 1
            End If
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) AndAlso _
               _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = False Then
                cnt = cnt + 1
            End If
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) AndAlso _
               _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = False Then
                cnt = cnt + 1
            End If
            If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) AndAlso _
               _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = False Then
                cnt = cnt + 1
            End If
            If cnt > 0 Then
                sPreg = _certificationDocCommentText
            Else
                sPreg = ""
            End If

            SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4別紙記載文言, sPreg)

            ' 必要な書類の一覧の項の区分所有住宅の該当の有無欄
            Select Case _document.Properties.ConstructionMethod
                ' Only detached and mixed-use construction methods write the condominium-ownership
                ' field. Any other method leaves the field as it was. A detached house gets a dash
                ' because the form has no check box for it.
                Case ConstructionMethodKeys.戸建て住宅
                    'チェックボックスが無いため「―」で対応
                    SetValue(DocumentLongTermKeys.変更認定申請書_一名用_区分所有住宅, "―")

                Case ConstructionMethodKeys.併用住宅
                    'チェックボックスが無いため有無で対応
                    If _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) = "1" Then
                        ' The check-box pair is drawn as text, with ■ marking the chosen side.
                        ' Only an Overview value equal to "1" selects 有; anything else, including
                        ' empty, selects 無.
                        SetValue(DocumentLongTermKeys.変更認定申請書_一名用_区分所有住宅, "区分所有住宅の該当の有無　　□無　　■有")
                    Else
                        SetValue(DocumentLongTermKeys.変更認定申請書_一名用_区分所有住宅, "区分所有住宅の該当の有無　　■無　　□有")
                    End If
            End Select

        Else
            '二名入っているなら依頼者一・二を適用する

            'H28.4地域追加

            '行政庁名の項
            sPreg = GetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4行政庁名)
            ' The same three-step agency-name fallback is applied to the two-applicant keys. The
            ' one-applicant fields and the attachment wording are not touched on this path.
            If sPreg.Length = 0 Then
                sPreg = GetValue(DocumentLongTermKeys.変更認定申請書_二名用_行政庁名)
                If sPreg.Length = 0 Then
                    sPreg = GetValue(DocumentLongTermKeys.第一面_二名用_h28_4行政庁名)
                End If
            End If
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4行政庁名, sPreg)

            '１人目
            '申請者の住所の項
            sPreg = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' In the two-applicant layout the first applicant still comes from the main requester
            ' keys, the same source the one-applicant layout uses.
            sPreg &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            sPreg &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            sPreg &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4申請者の住所, sPreg)

            '申請者の氏名又は名称の項
            sPreg = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4申請者の氏名又は名称, sPreg)

            '代表者の氏名の項
            sPreg = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4代表者の氏名, sPreg)

            '２人目
            Dim s1 As String = ""
            ' s1 to s3 collect the address, company name and representative name of the requester
            ' chosen by selectIdx. They start empty, so an index matching no case would write
            ' empty strings; on this path selectIdx is always 1 to 5.
            Dim s2 As String = ""
            Dim s3 As String = ""
            ' Each case builds the same three values from that requester's numbered keys, with the
            ' address concatenated like the main requester's.
            Select Case selectIdx

                '申請者の住所の項
                '申請者の氏名又は名称の項
                '代表者の氏名の項
                Case 1
                    s1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                    s2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                    s3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                Case 2
                    s1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                    s2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                    s3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                Case 3
                    s1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                    s2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                    s3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                Case 4
                    s1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                    s2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                    s3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                Case 5
                    s1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                    s1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                    s2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                    s3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
            End Select

            ' The second-applicant fields are overwritten on every sync, so editing them directly
            ' in the template does not survive a resync.
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4申請者の住所_2名目, s1)
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4申請者の氏名又は名称_2名目, s2)
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4代表者の氏名_2名目, s3)

            '敷地の位置の項
            sPreg = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            sPreg &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            sPreg &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            sPreg &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            ' The site location is built from the Overview place-name parts, as in the
            ' one-applicant layout.
            SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4_3, sPreg)

            ' 必要な書類の一覧の項の区分所有住宅の該当の有無欄
            Select Case _document.Properties.ConstructionMethod
                ' The condominium-ownership handling matches the one-applicant branch but writes
                ' the two-applicant key; other construction methods leave it as it was.
                Case ConstructionMethodKeys.戸建て住宅
                    'チェックボックスが無いため「―」で対応
                    SetValue(DocumentLongTermKeys.変更認定申請書_二名用_区分所有住宅, "―")

                Case ConstructionMethodKeys.併用住宅
                    'チェックボックスが無いため有無で対応
                    If _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) = "1" Then
                        SetValue(DocumentLongTermKeys.変更認定申請書_二名用_区分所有住宅, "区分所有住宅の該当の有無　　□無　　■有")
                    Else
                        SetValue(DocumentLongTermKeys.変更認定申請書_二名用_区分所有住宅, "区分所有住宅の該当の有無　　■無　　□有")
                    End If
            End Select

        End If
    End Sub

    '第二面　新築等の内容　に関する項目の読み込み
    Private Sub SyncLongTermApplicationReport2()
        ' The older second page copies site, area and height values from Overview as text, with no
        ' conversion or range check, and fills the parts that depend on the construction method.
        Dim reportText As String = ""

        ' 地名地番（必須入力項目）
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        reportText &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        reportText &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        reportText &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        ' The place-name parts are joined with no separator, as on the first page.
        SetValue(DocumentLongTermKeys.第二面_1_地名地番, reportText)

        ' 敷地面積
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
        SetValue(DocumentLongTermKeys.第二面_2_敷地面積, reportText)

        '3	建築面積	建築物	m2			
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
        SetValue(DocumentLongTermKeys.第二面_3_建築面積, reportText)

        '4床面積の合計
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
        SetValue(DocumentLongTermKeys.第二面_4_床面積の合計, reportText)

        ' 5建て方（二択）
        Select Case _document.Properties.ConstructionMethod
            ' The two building-style check boxes are exclusive: one gets "True" and the other is
            ' cleared. Construction methods other than these two leave both boxes as they were.
            Case ConstructionMethodKeys.戸建て住宅
                SetValue(DocumentLongTermKeys.第二面_5_建て方_一戸建ての住宅, "True")
                SetValue(DocumentLongTermKeys.第二面_5_建て方_共同住宅等, "")
            Case ConstructionMethodKeys.併用住宅
                SetValue(DocumentLongTermKeys.第二面_5_建て方_一戸建ての住宅, "")
                SetValue(DocumentLongTermKeys.第二面_5_建て方_共同住宅等, "True")
        End Select

        ' Detached houses fill floor rows 1 to 5 and clear both dwelling counts. Mixed-use clears
        ' all five floor rows and fills the counts. Re-syncing after a change of construction
        ' method therefore overwrites the other layout's fields.
        Select Case _document.Properties.ConstructionMethod
            Case ConstructionMethodKeys.戸建て住宅
                '戸建て
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階1)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積1_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積1_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階2)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積2_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積2_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階3)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積3_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積3_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階4)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積4_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積4_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階5)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積5_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
                SetValue(DocumentLongTermKeys.第二面_各階の床面積5_面積, reportText)

                SetValue(DocumentLongTermKeys.第二面_住戸の数_建築物全体, "")
                SetValue(DocumentLongTermKeys.第二面_住戸の数_認定申請対象住戸, "")
            Case ConstructionMethodKeys.併用住宅
                SetValue(DocumentLongTermKeys.第二面_各階の床面積1_階, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積1_面積, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積2_階, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積2_面積, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積3_階, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積3_面積, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積4_階, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積4_面積, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積5_階, "")
                SetValue(DocumentLongTermKeys.第二面_各階の床面積5_面積, "")

                reportText = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)
                ' A blank or whitespace-only count defaults to "1". A non-blank value is written
                ' untrimmed: " 3" trims to length 1, so " 3" is stored as is.
                If reportText.Trim.Length = 0 Then
                    reportText = "1"
                End If
                SetValue(DocumentLongTermKeys.第二面_住戸の数_建築物全体, reportText)

                reportText = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
                ' Same default for the count of dwellings covered by the application: blank
                ' becomes "1".
                If reportText.Trim.Length = 0 Then
                    reportText = "1"
                End If
                SetValue(DocumentLongTermKeys.第二面_住戸の数_認定申請対象住戸, reportText)

        End Select

        ' （高さ・階数）最高の高さ
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
        SetValue(DocumentLongTermKeys.第二面_最高の高さ, reportText)

        ' （高さ・階数）最高の軒の高さ
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
        SetValue(DocumentLongTermKeys.第二面_最高の軒の高さ, reportText)

        ' （高さ・階数）階数/地上
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.地上)
        SetValue(DocumentLongTermKeys.第二面_階数_地上, reportText)

        ' （高さ・階数）階数/地下
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.地下)
        SetValue(DocumentLongTermKeys.第二面_階数_地下, reportText)


        ' 　７　構造又は床面積の 合 計、住戸の数、 
        ' 認定対象住戸の数、階数又は高さを変更する  場  合  の 変 更 後  の 概 要 **	1.　構造	　　　　　部分*								

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.構造入力)
        ' A manually entered structure wins over the derived one. The fallback is used only when
        ' the input is exactly empty, because Length is tested without Trim, so an input of only
        ' spaces is kept.
        If (reportText.Length = 0) Then
            reportText = _document.Overview.GetValue(DocumentOverviewKeys.構造)
        End If
        SetValue(DocumentLongTermKeys.第二面_7_構造_主, reportText)

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.一部入力)
        ' The same manual-first rule applies to the partial structure.
        If (reportText.Length = 0) Then
            reportText = _document.Overview.GetValue(DocumentOverviewKeys.一部)
        End If
        SetValue(DocumentLongTermKeys.第二面_7_構造_一部, reportText)

        ' 9　確認の特例 
        SetValue(DocumentLongTermKeys.第二面_9_確認の特例_無, "True")
        ' On the older second page the confirmation special case is always marked 無 and 有 is
        ' cleared, whatever was stored before.
        SetValue(DocumentLongTermKeys.第二面_9_確認の特例_有, "")

    End Sub

    'H28.4.1以降の第二面　新築等の内容　に関する項目の読み込み
    Private Sub SyncLongTermApplicationReport2AfterH280401()
        ' The flag is set to True and never reassigned, so the later comparison with IsAndLongTerm
        ' holds exactly when IsAndLongTerm is True.
        Dim LongTermApplicationReport2付2m以上あるものフラグ As Boolean = True
        Dim reportText As String = ""
        Dim cd As ConstructionMethodKeys

        ' 　（1）地名地番（必須入力項目）

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        reportText &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        reportText &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        reportText &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        SetValue(DocumentLongTermKeys.第二面_h28_4_1_地名地番, reportText)

        ' 　（2）敷地面積(m2)

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
        SetValue(DocumentLongTermKeys.第二面_h28_4_2_敷地面積, reportText)

        ' 　（3-1）新築	
        ' 　（3-2）増築・改則	
        ' 　（3）（3-1）新築（3-2）増築・改築(チェックボックス)
        'とりあえず「新築」をチェックしておく
        SetValue(DocumentLongTermKeys.第二面_h28_4_新築, "True")
        ' 新築 is always checked and 増築改築 is always cleared, whatever the project.
        SetValue(DocumentLongTermKeys.第二面_h28_4_増築改築, "")

        ' 　（4）建築面積（m2）

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
        SetValue(DocumentLongTermKeys.第二面_h28_4_3_建築面積, reportText)

        ' 　（5）床面積の合計
        reportText = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
        SetValue(DocumentLongTermKeys.第二面_h28_4_4_床面積の合計, reportText)

        ' 　（6）建て方（二択）
        cd = _document.Properties.ConstructionMethod
        ' The style boxes follow the same exclusive rule as the older page; Case Else writes
        ' nothing.
        Select Case cd
            Case ConstructionMethodKeys.戸建て住宅
                SetValue(DocumentLongTermKeys.第二面_h28_4_5_建て方_一戸建ての住宅, "True")
                SetValue(DocumentLongTermKeys.第二面_h28_4_5_建て方_共同住宅等, "")
            Case ConstructionMethodKeys.併用住宅
                SetValue(DocumentLongTermKeys.第二面_h28_4_5_建て方_一戸建ての住宅, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_5_建て方_共同住宅等, "True")
            Case Else
        End Select

        ' 　（7）各階の床面積

        Dim ppp As ConstructionMethodKeys = _document.Properties.ConstructionMethod
        ' Same floor-row and dwelling-count split as the older page, written to the h28_4 keys,
        ' with floor rows 4 and 5 included.
        Select Case ppp
            Case ConstructionMethodKeys.戸建て住宅
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階1)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積1_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積1_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階2)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積2_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積2_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階3)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積3_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積3_面積, reportText)
                '追加
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階4)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積4_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積4_面積, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.階5)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積5_階, reportText)
                reportText = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積5_面積, reportText)

                SetValue(DocumentLongTermKeys.第二面_h28_4_住戸の数_建築物全体, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_住戸の数_認定申請対象住戸, "")
            Case ConstructionMethodKeys.併用住宅
                '１つ目
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積1_階, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積1_面積, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積2_階, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積2_面積, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積3_階, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積3_面積, "")
                '追加
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積4_階, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積4_面積, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積5_階, "")
                SetValue(DocumentLongTermKeys.第二面_h28_4_各階の床面積5_面積, "")

                reportText = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)
                ' Blank or whitespace-only dwelling counts default to "1", as on the older page.
                If reportText.Trim.Length = 0 Then
                    reportText = "1"
                End If
                SetValue(DocumentLongTermKeys.第二面_h28_4_住戸の数_建築物全体, reportText)

                reportText = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
                If reportText.Trim.Length = 0 Then
                    reportText = "1"
                End If
                SetValue(DocumentLongTermKeys.第二面_h28_4_住戸の数_認定申請対象住戸, reportText)

            Case Else
        End Select

        ' 　（8）最高の高さ

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
        SetValue(DocumentLongTermKeys.第二面_h28_4_最高の高さ, reportText)

        ' 　（9）最高の軒の高さ

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
        SetValue(DocumentLongTermKeys.第二面_h28_4_最高の軒の高さ, reportText)

        ' 　（10-1）階数/地上	
        ' 　（10-2）階数/地下	

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.地上)
        SetValue(DocumentLongTermKeys.第二面_h28_4_階数_地上, reportText)

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.地下)
        SetValue(DocumentLongTermKeys.第二面_h28_4_階数_地下, reportText)

        ' 　（11）７　構造又は床面積の 合 計、住戸の数、 
        ' 認定対象住戸の数、階数又は高さを変更する  場  合  の 変 更 後  の 概 要 **	1.　構造	　　　　　部分*								

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.構造入力)
        ' The structure and partial-structure fields use the same manual-first rule, with the
        ' empty test made without Trim.
        If (reportText.Length = 0) Then
            reportText = _document.Overview.GetValue(DocumentOverviewKeys.構造)
        End If
        SetValue(DocumentLongTermKeys.第二面_h28_4_7_構造_主, reportText)

        reportText = _document.Overview.GetValue(DocumentOverviewKeys.一部入力)
        If (reportText.Length = 0) Then
            reportText = _document.Overview.GetValue(DocumentOverviewKeys.一部)
        End If
        SetValue(DocumentLongTermKeys.第二面_h28_4_7_構造_一部, reportText)

        ' （9）確認の特例

        'まず第二面の「筆記入力」を見て、チェックが入っていたら採用

        Dim b01 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無)
        ' The current check states are read through _document.TemplateLongTerm, not through this
        ' class's GetValue.
        Dim b02 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有)

        ' If either box is already checked, only the checked box is written as True and the
        ' unchecked one is not written, so its stored value stays. Only when neither box is
        ' checked is the default applied: 無 = True and 有 = False.
        If b01 OrElse b02 Then
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無) = True Then
                SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無, True)
            End If
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有) = True Then
                SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有, True)
            End If
        Else
            '次に第二面にチェックが入っていなければ「無」を採用
            SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無, True)
            SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有, False)
        End If

        ' （10）11（1）長期使用構造等である旨の確認
        'まず第二面の「筆記入力」を見て、チェックが入っていたら採用

        'LongTermApplicationReport2付2m以上あるものフラグを見てデフォルト値を決定する

        Dim b1 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_11_長期使用構造_無)
        ' 長期使用構造 follows the same keep-if-checked rule as the special-case pair.
        Dim b2 As Boolean = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_11_長期使用構造_有)

        ' Here the default, used when neither box is checked, is the opposite pair: 有 = True and 無
        ' = False.
        If b1 OrElse b2 Then
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_11_長期使用構造_無) = True Then
                SetValue(DocumentLongTermKeys.第二面_11_長期使用構造_無, True)
            End If
            If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_11_長期使用構造_有) = True Then
                SetValue(DocumentLongTermKeys.第二面_11_長期使用構造_有, True)
            End If
        Else
            '次に第二面にチェックが入っていなければ「有」を採用
            SetValue(DocumentLongTermKeys.第二面_11_長期使用構造_無, False)
            SetValue(DocumentLongTermKeys.第二面_11_長期使用構造_有, True)
        End If

        ' 設備の概要
        Select Case _document.Properties.ApplicationDtStyle
            ' The three listed application styles skip the equipment summary, so it keeps whatever
            ' it already holds.
            Case ApplicationDtStyle.型式住宅, ApplicationDtStyle.長期プレ申請_型式, ApplicationDtStyle.長期プレ申請_性能
                '何もしない
            Case Else
                '手動入力があればそこに書き込み、なければ判定
                reportText = GetValue(DocumentLongTermKeys.第二面_9_設備の概要)
                ' Only an empty summary is filled, so text typed by hand is kept. If 長期使用構造_無 is
                ' checked, the design-explanation wording is used. Otherwise 有 is forced on and
                ' the wording depends on IsAndLongTerm.
                If (reportText.Length = 0) Then
                    If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_11_長期使用構造_無) = True Then
                        reportText = "別添設計内容説明書による"
                    Else
                        ' 有 is forced on only on this path: the summary is empty and 無 is not
                        ' checked. It is set again only if it is not already True.
                        If _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.第二面_11_長期使用構造_有) <> True Then
                            SetValue(DocumentLongTermKeys.第二面_11_長期使用構造_有, True)
                        End If
                        ' Because the flag is always True, this picks the performance-evaluation
                        ' wording when IsAndLongTerm is True and the confirmation wording when it
                        ' is False. Example: 無 unchecked and IsAndLongTerm True gives
                        ' "別添住宅性能評価書による".
                        If LongTermApplicationReport2付2m以上あるものフラグ = _document.Properties.IsAndLongTerm Then
                            reportText = "別添住宅性能評価書による"
                        Else
                            reportText = "別添確認書による"
                        End If
                    End If
                    SetValue(DocumentLongTermKeys.第二面_9_設備の概要, reportText)
                End If
                ' Exit Select leaves the Select Case; nothing follows in the Case Else block, so
                ' it has no other effect.
                Exit Select
        End Select

    End Sub

End Class
End Namespace

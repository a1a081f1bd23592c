' Copies requester, agent and evaluation-organization data from the application summary into the
' change-request form fields of this document, reading with ApplicationSummary.GetValue and
' GetBoolValue and writing with Me.SetValue. Two near-identical routines fill either the
' one-requester or the two-requester layout. Which layout they fill depends on whether any of the
' five numbered requesters is flagged for the first page. One routine writes the plain keys and
' the other the h28_4 keys. A third routine fills the multiple-requesters sheet with the numbered
' requesters that are not flagged, so the flagged requester chosen for the two-requester layout
' does not appear again there. Every target field is overwritten on each call, except the
' evaluation-organization name, which is filled only while it is blank.
Option Strict On

Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

#Region "認定申請書と一致する要素 (CooperationDTWPB_Target の逆)"

#Region "住宅専門表示項目の認定申請書・CooperationDTWPBのターゲットにする同期処理"
        ''' <summary>
        ''' Chooses the one-requester or two-requester layout and copies requester, agent and
        ''' organization data into the plain (non-h28_4) keys of that layout. IsCnt ends as the
        ''' number, 1 to 5, of the first numbered requester whose 第一面に表示 flag is true, or stays -1
        ''' when no flag is set. Only that value decides the branch below.
        ''' </summary>
        Private Sub SyncLongTermExaminationRequestReportModify()
            '同期するのは第一面の依頼者の内容と1番目以外の依頼者
            Dim IsCnt = -1
            Dim item = ""
            ' The ElseIf chain stops at the first true flag: with requesters 2 and 4 both flagged,
            ' IsCnt becomes 2 and requester 4's flag is never read.
            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                IsCnt = 1
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                IsCnt = 2
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                IsCnt = 3
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                IsCnt = 4
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                IsCnt = 5
            End If

            ' item is only a scratch buffer reused for each field; it carries nothing from one
            ' step to the next.
            item = ""
            ' With no flagged requester, only the main requester and the agent are copied, to the
            ' 一名用 keys; the 二名用 keys keep whatever they held before.
            If -1 = IsCnt Then
                '評価機関名が未入力なら標準値を埋める
                item = Me.GetValue(DocumentLongTermKeys.変更依頼書_一名用_評価機関名)
                ' String.Trim strips full-width spaces too, so a name made only of spaces counts
                ' as empty. A non-blank name is never replaced, whether the user typed it or an
                ' earlier call filled it, so a later change to the configured organization name
                ' does not reach a document that already has one.
                If 0 = item.Trim.Length Then
                    ' The default is the configured organization name followed by a full-width
                    ' space and 殿.
                    item = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_評価機関名, item)
                End If

                '依頼者_都道府県～依頼者_番地を結合した内容を 誘導変更依頼書_依頼者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                ' The four address parts are joined with no separator, and an empty part adds
                ' nothing, so a missing ward/town/village leaves prefecture, city and block number
                ' directly adjacent.
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                ' This SetValue, like every copy below it, runs on each call and replaces any
                ' value edited directly on the form.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_依頼者の住所, item)

                '次は上下を分けてコピー
                '依頼者_会社名 を 誘導変更依頼書_依頼者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                ' Company name and person name go into separate fields, the upper and lower row of
                ' the name box, rather than being joined like the address.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_依頼者の氏名又は名称_上段, item)

                '依頼者_氏名 を 誘導変更依頼書_依頼者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_依頼者の氏名又は名称_下段, item)

                '代理者_都道府県～代理者_番地を結合した内容を 誘導変更依頼書_代理者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                ' The agent address uses the same four-part join, from the 代理者 keys.
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_代理者の住所, item)

                '次は上下を分けてコピー
                '代理者_会社名 を 誘導変更依頼書_代理者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_代理者の氏名又は名称_上段, item)

                '代理者_氏名 を 誘導変更依頼書_代理者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                ' The agent fields are written even when every 代理者 key is empty; whatever GetValue
                ' returns is copied as is.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_代理者の氏名又は名称_下段, item)
            Else
                '評価機関名が未入力なら標準値を埋める
                item = Me.GetValue(DocumentLongTermKeys.変更依頼書_二名用_評価機関名)
                ' The 二名用 layout has its own organization-name key, defaulted by the same
                ' blank-only rule, so each layout keeps its own name.
                If 0 = item.Trim.Length Then
                    item = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_評価機関名, item)
                End If

                '二名用.依頼者１番目はこの第一面の第1依頼者が来ることに仮定
                '依頼者_都道府県～依頼者_番地を結合した内容を 誘導変更依頼書_依頼者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                ' The first requester of the 二名用 layout always comes from the unnumbered 依頼者 keys,
                ' the same source as the 一名用 layout; IsCnt affects only the second requester.
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_依頼者の住所, item)

                '次は上下を分けてコピー
                '依頼者_会社名 を 誘導変更依頼書_依頼者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_依頼者の氏名又は名称_上段, item)

                '依頼者_氏名 を 誘導変更依頼書_依頼者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_依頼者の氏名又は名称_下段, item)

                '第2依頼者
                Dim s2_IsCno2 = ""
                Dim s2_IsCno3 = ""
                Dim s2_IsCno4 = ""
                ' IsCnt can only be 1 to 5 in this branch, so exactly one Case runs; for example,
                ' IsCnt = 3 reads the 依頼者3 address parts, company name and person name.
                Select Case IsCnt
                    Case 1
                        ' Each Case repeats the same four-part address join as the main requester,
                        ' only with the numbered keys.
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                    Case 2
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    Case 3
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    Case 4
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    Case 5
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                End Select

                '依頼者_都道府県～依頼者_番地を結合した内容を 誘導変更依頼書_依頼者の住所_2名目 へコピー
                '2名用.依頼者2名目は第一面の1件目以外の依頼者が内容に来る
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_依頼者の住所_2名目, s2_IsCno2)

                '次は上下を分けてコピー
                'IsCno3 を 誘導変更依頼書_依頼者の氏名又は名称_2名目_上段
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_依頼者の氏名又は名称_2名目_上段, s2_IsCno3)

                'IsCno4 を 誘導変更依頼書_依頼者の氏名又は名称_2名目_下段
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_依頼者の氏名又は名称_2名目_下段, s2_IsCno4)

                '代理者も変更依頼書に項目が追加された
                '代理者_都道府県～代理者_番地を結合した内容を 誘導変更依頼書_代理者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                ' The agent block matches the 一名用 one but targets the 二名用 agent keys, so agent
                ' data appears in whichever layout is chosen.
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_代理者の住所, item)

                '次は上下を分けてコピー
                '代理者_会社名 を 誘導変更依頼書_代理者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_代理者の氏名又は名称_上段, item)

                '代理者_氏名 を 誘導変更依頼書_代理者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                ' After this the 二名用 layout holds two requesters and one agent; numbered
                ' requesters other than IsCnt are not written by this method.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_代理者の氏名又は名称_下段, item)
            End If
        End Sub
#End Region

#Region "住宅専門表示項目の認定申請書・CooperationDTWPBのターゲットにする同期処理 Ver4以降用"
        ''' <summary>
        ''' Does the same selection and copying as SyncLongTermExaminationRequestReportModify but
        ''' writes only h28_4 keys, so the two methods fill separate field sets and never overwrite
        ''' each other. The same rules hold, including the first-flag choice of IsCnt and the
        ''' keep-if-not-blank organization name.
        ''' </summary>
        Private Sub SyncLongTermExaminationRequestReportModifyAfterH280401()
            '同期するのは第一面の依頼者の内容と1番目以外の依頼者
            Dim IsCnt = -1
            Dim item = ""
            ' As in the plain version, the first true flag in order 1 to 5 sets IsCnt; flags after
            ' it have no effect here.
            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                IsCnt = 1
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                IsCnt = 2
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                IsCnt = 3
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                IsCnt = 4
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                IsCnt = 5
            End If

            item = ""
            ' With no flag set, only the h28_4 一名用 keys are written, and the h28_4 二名用 keys are
            ' left unchanged.
            If -1 = IsCnt Then
                '評価機関名が未入力なら標準値を埋める
                item = Me.GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4評価機関名)
                ' A blank-only name gets the configured name plus a full-width space and 殿 under
                ' the h28_4 key; the plain 一名用 name key is neither read nor written here.
                If 0 = item.Trim.Length Then
                    item = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4評価機関名, item)
                End If

                '依頼者_都道府県～依頼者_番地を結合した内容を 誘導変更依頼書_依頼者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                ' The joined address of the main requester is overwritten on every call, like the
                ' name rows that follow.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4依頼者の住所, item)

                '次は上下を分けてコピー
                '依頼者_会社名 を 誘導変更依頼書_依頼者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4依頼者の氏名又は名称_上段, item)

                '依頼者_氏名 を 誘導変更依頼書_依頼者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4依頼者の氏名又は名称_下段, item)

                '代理者_都道府県～代理者_番地を結合した内容を 誘導変更依頼書_代理者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                ' Agent address for the h28_4 one-requester layout, built with the same four-part
                ' join.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4代理者の住所, item)

                '次は上下を分けてコピー
                '代理者_会社名 を 誘導変更依頼書_代理者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4代理者の氏名又は名称_上段, item)

                '代理者_氏名 を 誘導変更依頼書_代理者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4代理者の氏名又は名称_下段, item)
            Else
                '評価機関名が未入力なら標準値を埋める
                item = Me.GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4評価機関名)
                ' The h28_4 two-requester layout keeps its own organization name, defaulted only
                ' while blank.
                If 0 = item.Trim.Length Then
                    item = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4評価機関名, item)
                End If

                '二名用.依頼者１番目はこの第一面の第1依頼者が来ることに仮定
                '依頼者_都道府県～依頼者_番地を結合した内容を 誘導変更依頼書_依頼者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                ' The first requester again comes from the unnumbered 依頼者 keys, whatever IsCnt is.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4依頼者の住所, item)

                '次は上下を分けてコピー
                '依頼者_会社名 を 誘導変更依頼書_依頼者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4依頼者の氏名又は名称_上段, item)

                '依頼者_氏名 を 誘導変更依頼書_依頼者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4依頼者の氏名又は名称_下段, item)

                '第2依頼者
                Dim s2_IsCno2 = ""
                Dim s2_IsCno3 = ""
                Dim s2_IsCno4 = ""
                ' Picks the numbered requester named by IsCnt, 1 to 5, as the second requester of
                ' the h28_4 layout; for example, IsCnt = 5 reads only the 依頼者5 keys.
                Select Case IsCnt
                    Case 1
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                    Case 2
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    Case 3
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    Case 4
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    Case 5
                        s2_IsCno2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                        s2_IsCno2 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                        s2_IsCno3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                        s2_IsCno4 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                End Select

                '依頼者_都道府県～依頼者_番地を結合した内容を 誘導変更依頼書_依頼者の住所_2名目 へコピー
                '2名用.依頼者2名目は第一面の1件目以外の依頼者が内容に来る
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4依頼者の住所_2名目, s2_IsCno2)

                '次は上下を分けてコピー
                'IsCno3 を 誘導変更依頼書_依頼者の氏名又は名称_2名目_上段
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4依頼者の氏名又は名称_2名目_上段, s2_IsCno3)

                'IsCno4 を 誘導変更依頼書_依頼者の氏名又は名称_2名目_下段
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4依頼者の氏名又は名称_2名目_下段, s2_IsCno4)

                '代理者も変更依頼書に項目が追加された
                '代理者_都道府県～代理者_番地を結合した内容を 誘導変更依頼書_代理者の住所 へコピー
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
                item &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
                ' Agent address for the h28_4 two-requester layout; the name rows below complete
                ' the agent block.
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4代理者の住所, item)

                '次は上下を分けてコピー
                '代理者_会社名 を 誘導変更依頼書_代理者の氏名又は名称_上段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4代理者の氏名又は名称_上段, item)

                '代理者_氏名 を 誘導変更依頼書_代理者の氏名又は名称_下段
                item = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
                Me.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4代理者の氏名又は名称_下段, item)
            End If
        End Sub
#End Region

#End Region

#Region "認定原本の依頼者5件分のデータを認定変更依頼書の複数依頼者記載欄へコピーする(変更)"
        '認定原本の依頼者5件分のデータを認定変更依頼書の複数依頼者記載欄へコピーする
        Private Sub SyncLongTermMultipleRequestersModify()
            ' FromData collects, in requester order 1 to 5, each numbered requester that has a
            ' company-name kana entered and is not flagged for the first page. Its entries then
            ' fill the sheet's slots starting at 依頼者2.
            Dim FromData As New List(Of ClientStructureClass)
            ' A new instance is made for each requester before it is filled, so entries added to
            ' FromData never share one object.
            Dim addData As ClientStructureClass

            ' Only the 会社名カナ entry decides whether a requester is read. A requester with a name
            ' and address but no company kana is skipped, and one with kana is copied even if its
            ' other fields are empty.
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) = True) Then
                addData = New ClientStructureClass()
                addData.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                addData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                addData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                ' The object is built first and then dropped if flagged for the first page. Every
                ' flagged requester is left off this sheet; the first of them is the one the 二名用
                ' second-requester fields take.
                If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = False Then
                    FromData.Add(addData)
                End If
            End If
            ' The requester blocks run in order 1 to 5, so FromData keeps requester order, which
            ' becomes slot order on the sheet.
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) = True) Then
                addData = New ClientStructureClass()
                addData.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                addData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                addData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = False Then
                    FromData.Add(addData)
                End If
            End If
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) = True) Then
                addData = New ClientStructureClass()
                addData.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                addData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                addData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = False Then
                    FromData.Add(addData)
                End If
            End If
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) = True) Then
                addData = New ClientStructureClass()
                addData.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                addData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                addData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = False Then
                    FromData.Add(addData)
                End If
            End If
            ' Requester 5 is the last source, so FromData holds at most five entries before
            ' padding.
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) = True) Then
                addData = New ClientStructureClass()
                addData.Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                addData.Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                addData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                addData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = False Then
                    FromData.Add(addData)
                End If
            End If
            ' The loop starts at Count - 1, so it adds 6 - Count entries. With Count 0, i runs
            ' from -1 to 4 and adds six; with Count 3, i runs from 2 to 4 and adds three, giving
            ' six. Either way FromData ends with at least five items, so each slot below is
            ' written, and slots with no requester get a newly constructed ClientStructureClass
            ' instead of keeping old values.
            If FromData.Count < 5 Then
                For i As Integer = (FromData.Count - 1) To 4
                    FromData.Add(New ClientStructureClass())
                Next
            End If
            ' Padding leaves at least five entries, so each Count check passes, and index k goes
            ' to slot 依頼者(k+2). Example: requesters 1, 3 and 4 entered with 3 flagged gives
            ' FromData = [1, 4, empty, ...]. Slot 依頼者2 then shows requester 1, slot 依頼者3 shows
            ' requester 4, and slots 4 to 6 get the empty entries.
            If FromData.Count > 0 Then
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者2_住所, FromData.Item(0).Address)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者2_氏名又は名称_上段, FromData.Item(0).CompanyName)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者2_氏名又は名称_下段, FromData.Item(0).PersonName)
            End If
            If FromData.Count > 1 Then
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者3_住所, FromData.Item(1).Address)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者3_氏名又は名称_上段, FromData.Item(1).CompanyName)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者3_氏名又は名称_下段, FromData.Item(1).PersonName)
            End If
            If FromData.Count > 2 Then
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者4_住所, FromData.Item(2).Address)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者4_氏名又は名称_上段, FromData.Item(2).CompanyName)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者4_氏名又は名称_下段, FromData.Item(2).PersonName)
            End If
            If FromData.Count > 3 Then
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者5_住所, FromData.Item(3).Address)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者5_氏名又は名称_上段, FromData.Item(3).CompanyName)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者5_氏名又は名称_下段, FromData.Item(3).PersonName)
            End If
            ' Index 4 holds a real requester in the 依頼者6 slot only when all five numbered
            ' requesters have kana entered and none is flagged; otherwise it is a padding entry.
            If FromData.Count > 4 Then
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者6_住所, FromData.Item(4).Address)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者6_氏名又は名称_上段, FromData.Item(4).CompanyName)
                Me.SetValue(DocumentLongTermKeys.変更複数依頼者_依頼者6_氏名又は名称_下段, FromData.Item(4).PersonName)
            End If
        End Sub
#End Region

    End Class
End Namespace

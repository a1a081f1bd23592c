' Copies shared application data into the design work pages. SyncDesignAll runs SyncDesign for
' four page keys in a fixed order. SyncDesign picks the fill routines for each page from the
' document's properties: IsModifiedDesign, ConstructionMethod, ApplicationDtStyle and how many
' extra persons of each kind are recorded. The fill routines read from
' _document.ApplicationSummary, _document.Overview and _document.Properties and write each result
' through Me.SetValue under a DocumentDesignKeys key, so data flows one way, from the summary into
' the page. Two private helpers sit beside them: one clears a block of check keys, and one looks
' up a signed decimal constant from a floor structure and a count of restrained edges.
Imports Belsara.Windows.Collections.Design
Imports Belsara.Windows.Collections.View
Imports ZALRETRA
Imports ZALRETRA.Forms
Imports ZALRETRA.ComponentModels
Imports ZALRETRA.DocumentComponentModels
Imports ZALRETRA.ZALRETRAConstants


Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase


#Region "その他、｢上階最高 （P5-1から）｣の項目が選択された場合、その他、すべてのチェックを外す"
    ''' <summary>
    ''' Keeps at most one item in the 上階最高 (P5-1) block checked. It writes an empty string to every
    ''' key in the block except the one passed in. If dataKey lies outside the block, every key in
    ''' it is cleared.
    ''' </summary>
    Private Sub ResetOther上階最高チェック(ByVal dataKey As DocumentDesignKeys)
        ''----------------------------------------------------------------
        '' その他、｢上階最高 （P5-1から）｣の項目が選択された場合
        '' その他、すべてのチェックを外す
        ''----------------------------------------------------------------
        For key As DocumentDesignKeys = DocumentDesignKeys.併用音_8_1イ_2_上階_最高_P5_1 To DocumentDesignKeys.併用確認検査Flag_3_4_3_3_上階_最高_P5_1
            ' The key that triggered the reset is skipped, so the user's new choice survives while
            ' its neighbours are cleared.
            If key <> dataKey Then
                'チェックを外す
                Me.SetValue(key, "")
            End If
        Next
    End Sub
#End Region

#Region "補正値の取得"
    ''' <summary>
    ''' Returns a fixed correction constant for a floor structure and a number of restrained edges.
    ''' It uses a two-level Select Case. Any structure or side that no branch handles falls through
    ''' to the starting value of 0. For example, ボイドスラブ with 端部拘束2辺 returns -2.26, and 均質単板スラブ with
    ''' 端部拘束3辺 returns -4.56.
    ''' </summary>
    Private Function getHoseiValue(ByVal type As FloorStructs, ByVal side As BindSides) As Decimal
        ' This starting value is also the result for every unmatched combination, because each
        ' Case Else leaves it untouched.
        Dim value As Decimal = 0D

        ' 端部拘束0辺 returns 0 for both structures, which is the same as the unmatched default.
        Select Case type
            Case FloorStructs.均質単板スラブ
                Select Case side
                    Case BindSides.端部拘束4辺
                        value = -3.26D
                    Case BindSides.端部拘束3辺
                        value = -4.56D
                    Case BindSides.端部拘束2辺
                        value = -3.66D
                    Case BindSides.端部拘束1辺
                        value = -2.36D
                    Case BindSides.端部拘束0辺
                        value = 0D
                    Case Else
                End Select
            ' In this table the 4-edge and 3-edge cases share one value, unlike the 均質単板スラブ table
            ' above, where each edge count has its own constant.
            Case FloorStructs.ボイドスラブ
                Select Case side
                    Case BindSides.端部拘束4辺
                        value = -2.96D
                    Case BindSides.端部拘束3辺
                        value = -2.96D
                    Case BindSides.端部拘束2辺
                        value = -2.26D
                    Case BindSides.端部拘束1辺
                        value = -1.36D
                    Case BindSides.端部拘束0辺
                        value = 0D
                    Case Else
                End Select
            ' Any other FloorStructs value gets no correction and returns 0.
            Case Else
        End Select

        Return value

    End Function

#End Region


#Region "各シート用の同期"


    ''' <summary>
    ''' Syncs the four design pages one after another through SyncDesign. 設計_評価方法 is not in this
    ''' list; SyncDesign has a branch for it, but that branch does nothing.
    ''' </summary>
    Public Sub SyncDesignAll()

        ' The application form runs first. Each later page key runs its own separate set of
        ' routines within SyncDesign.
        SyncDesign(ZALRETRA.WorkPageKeys.設計_申請書)
        SyncDesign(ZALRETRA.WorkPageKeys.設計_委任状)
        SyncDesign(ZALRETRA.WorkPageKeys.設計_設計内容説明書)
        SyncDesign(ZALRETRA.WorkPageKeys.設計_設計内容説明書_混構造)
    End Sub

    '設計
    Public Sub SyncDesign(ByVal workPageKey As ZALRETRA.WorkPageKeys)
        ' Routes each work page key to its fill routines. Keys with no branch, and 設計_評価方法, leave
        ' the page unchanged.
        Select Case workPageKey
            Case ZALRETRA.WorkPageKeys.設計_申請書
                '設計の申請書を同期する。

                '以下の項目を同期する。
                '1-2 第二面 申請者

                '申請者（担当者）
                If _document.Properties.IsModifiedDesign Then
                    ' A modified design writes to the 変更_ variant of the first-page keys;
                    ' otherwise the standard first-page keys are filled.
                    Me.SyncDesignApplicationReport1Modify()
                Else
                    Me.SyncDesignApplicationReport1()
                End If


                '2-2 第二面 申請者
                Me.SyncDesignApplicationReport2()

                '2-3 第二面 更新履歴
                Me.SyncDesignApplicationReport3()

                ' The structure and scale section on the fourth page is filled only for 併用住宅.
                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    '4-1 第四面 申請物件 構造・規模
                    Me.SyncDesignApplicationReport4()
                End If

                ' The default member of ApplicationSummary is indexed by PersonPages, and its
                ' result is compared numerically. A separate sheet is filled only when at least
                ' one extra person of that kind exists; a count of 0 skips it.
                If _document.ApplicationSummary(PersonPages.代表以外の申請者) > 0 Then
                    '1-2 第二面 申請者
                    Me.SyncDesignApplicationReport2_Separate1()
                End If

                If _document.ApplicationSummary(PersonPages.代表以外の建築主) > 0 Then
                    Me.SyncDesignApplicationReport2_Separate3()
                End If

                If _document.ApplicationSummary(PersonPages.代表以外の設計者) > 0 Then
                    '2-4 第二面 設計者
                    Me.SyncDesignApplicationReport2_Separate4()
                End If

                '2-10 第二面 当事者一覧（-名用）
                If _document.Properties.IsModifiedDesign Then
                    ' The party-list sheet has four variants: modified or not, crossed with 戸建て住宅
                    ' or 併用住宅. Any other ConstructionMethod fills no party list.
                    If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        Me.SyncDesignApplicationReport2_Separate5k_Modify()
                    ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        Me.SyncDesignApplicationReport2_Separate5h_Modify()
                    End If
                Else
                    If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        Me.SyncDesignApplicationReport2_Separate5k()
                    ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        Me.SyncDesignApplicationReport2_Separate5h()
                    End If
                End If

            ' The power-of-attorney layout is chosen from the count of extra applicants.
            Case ZALRETRA.WorkPageKeys.設計_委任状
                '設計の委任状へ同期する。
                Select Case _document.ApplicationSummary(PersonPages.代表以外の申請者)
                    ' The counts map as follows: 0 uses SyncDesignAttorney1, 1 uses
                    ' SyncDesignAttorney2, and 2 uses SyncDesignAttorney3.
                    Case 0
                        Me.SyncDesignAttorney1()
                    Case 1
                        Me.SyncDesignAttorney2()
                    Case 2
                        Me.SyncDesignAttorney3()
                    ' With three or more extra applicants, SyncDesignAttorney3 fills the main
                    ' sheet, then SyncDesignAttorney_Separate fills the overflow sheet. A count of
                    ' 5 takes this branch, for example.
                    Case Is >= 3
                        Me.SyncDesignAttorney3()
                        Me.SyncDesignAttorney_Separate()
                    ' A negative count matches no case, so nothing is synced.
                    Case Else
                End Select
            ' The measurement step runs first and is chosen by ConstructionMethod. If the method
            ' is neither 戸建て住宅 nor 併用住宅, no measurement routine runs, but the report sections
            ' below still run.
            Case ZALRETRA.WorkPageKeys.設計_設計内容説明書
                '設計の設計内容説明書へ同期する。

                If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                    Me.SuncDesignMeasurement_k()
                ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    Me.SuncDesignMeasurement_h()
                End If

                ' The standard page passes True to the title and to sections 1, 3 and 5. The
                ' mixed-structure page below calls the same four routines with False.
                Me.SyncDesignConstructionReportTitle(True)
                Me.SyncDesignConstructionReport1(True)

                ' Sections 2, 4 and 6 to 10 are filled only for the standard page, never for the
                ' mixed-structure page.
                Me.SyncDesignConstructionReport2()

                Me.SyncDesignConstructionReport3(True)
                Me.SyncDesignConstructionReport4()
                Me.SyncDesignConstructionReport5(True)
                Me.SyncDesignConstructionReport6()
                Me.SyncDesignConstructionReport7()
                Me.SyncDesignConstructionReport8()
                Me.SyncDesignConstructionReport9()
                Me.SyncDesignConstructionReport10()

            ' The mixed-structure page fills only the title and sections 1, 3 and 5, passing
            ' False.
            Case ZALRETRA.WorkPageKeys.設計_設計内容説明書_混構造

                Me.SyncDesignConstructionReportTitle(False)
                Me.SyncDesignConstructionReport1(False)
                Me.SyncDesignConstructionReport3(False)
                Me.SyncDesignConstructionReport5(False)

            ' No routine is called for this page key.
            Case ZALRETRA.WorkPageKeys.設計_評価方法

            Case Else
        End Select

    End Sub
#End Region
    '設計の第一面　申請者 のシートへ同期する。
    '申請者名（代表者名）のみ同期する。
    '日付の設定は無いので 日付は同期しない。
    Private Sub SyncDesignApplicationReport1()
        ' Fills the first page: the evaluation organisation line, the applicant and the
        ' representative. Dates are not written here.
        Dim str As String = ""
        ' -1 means no numbered applicant is flagged for the first page. Any value from 1 to 5
        ' means that applicant is shown as the second name.
        Dim i As Integer = -1

        '何番目の申請者が第一面に表示するか
        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示) Then
            ' The flags are tested in order 1 to 5 and the first true one wins. If applicants 2
            ' and 4 are both flagged, i becomes 2 and applicant 4 is ignored.
            i = 1
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示) Then
            i = 2
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示) Then
            i = 3
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示) Then
            i = 4
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示) Then
            i = 5
        End If

        ' With no flag set, the one-name layout is used; otherwise the two-name layout is used,
        ' and each layout has its own keys.
        If i = -1 Then
            '第一面　一名

            'e様
            str = Me.GetValue(DocumentDesignKeys.第一面一名_評価機関名)
            ' The organisation line is filled only when it is empty or whitespace, so a value
            ' already on the page is never overwritten by AppConfig.
            If str.Trim.Length = 0 Then
                ' The configured organisation name gets 殿 added after a full-width space.
                str = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                Me.SetValue(DocumentDesignKeys.第一面一名_評価機関名, str)
            End If
            '申請者
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            ' The one-name layout takes the unnumbered applicant fields from ApplicationSummary.
            Me.SetValue(DocumentDesignKeys.第一面一名_申請者, str)
            '代表者
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            Me.SetValue(DocumentDesignKeys.第一面一名_代表者, str)

        Else
            '第一面、二名

            'e様
            str = Me.GetValue(DocumentDesignKeys.第一面二名_評価機関名)
            ' This is the same fill-only-if-blank rule as the one-name layout, applied to the
            ' two-name key.
            If str.Trim.Length = 0 Then
                str = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                Me.SetValue(DocumentDesignKeys.第一面二名_評価機関名, str)
            End If
            'Aの申請者　代表者 と違う方を記入
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            ' In the two-name layout, slot 1 always receives the unnumbered applicant, whichever
            ' numbered applicant was flagged.
            Me.SetValue(DocumentDesignKeys.第一面二名_申請者1, str)
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            Me.SetValue(DocumentDesignKeys.第一面二名_代表者1, str)

            'Bの申請者　代表者と同じ方を記入
            Dim 申請者 As String = ""
            ' Both names start empty. If no case below matched, slot 2 would be written as blanks
            ' rather than keeping an old value.
            Dim 代表者 As String = ""
            ' i is always between 1 and 5 in this branch, so one of the numbered cases supplies
            ' slot 2.
            Select Case i
                Case 1
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
                Case 2
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名)
                Case 3
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名)
                Case 4
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名)
                Case 5
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名)
                ' i cannot be -1 here, so this branch is not reached while the flag test above
                ' stays as it is.
                Case Else
            End Select

            ' Slot 2 is written on every run, which replaces anything the page held for it before.
            Me.SetValue(DocumentDesignKeys.第一面二名_申請者2, 申請者)
            Me.SetValue(DocumentDesignKeys.第一面二名_代表者2, 代表者)
        End If

    End Sub

    '設計の第一面　申請者 のシートへ同期する。
    '申請者名（代表者名）のみ同期する。
    '日付の設定は無いので 日付は同期しない。
    Private Sub SyncDesignApplicationReport1Modify()
        ' This mirrors SyncDesignApplicationReport1 step for step, but writes the 変更_ keys used by
        ' a modified design. Any change to the flag order or the blank-fill rule has to be made in
        ' both routines to keep them alike.
        Dim str As String = ""
        Dim i As Integer = -1

        '何番目の申請者が第一面に表示するか
        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示) Then
            i = 1
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示) Then
            i = 2
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示) Then
            i = 3
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示) Then
            i = 4
        ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示) Then
            i = 5
        End If

        ' The layout is chosen the same way: the one-name 変更_ keys when no flag is set, and the
        ' two-name 変更_ keys otherwise.
        If i = -1 Then
            '第一面　一名

            'e様
            str = Me.GetValue(DocumentDesignKeys.変更_第一面一名_評価機関名)
            ' The 変更_ organisation line is checked on its own. A filled standard-page line does
            ' not stop this one from being filled.
            If str.Trim.Length = 0 Then
                str = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                Me.SetValue(DocumentDesignKeys.変更_第一面一名_評価機関名, str)
            End If
            '申請者
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            Me.SetValue(DocumentDesignKeys.変更_第一面一名_申請者, str)
            '代表者
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            Me.SetValue(DocumentDesignKeys.変更_第一面一名_代表者, str)

        Else
            '第一面、二名

            'e様
            str = Me.GetValue(DocumentDesignKeys.変更_第一面二名_評価機関名)
            If str.Trim.Length = 0 Then
                str = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                Me.SetValue(DocumentDesignKeys.変更_第一面二名_評価機関名, str)
            End If
            'Aの申請者　代表者 と違う方を記入
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            Me.SetValue(DocumentDesignKeys.変更_第一面二名_申請者1, str)
            str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            Me.SetValue(DocumentDesignKeys.変更_第一面二名_代表者1, str)

            'Bの申請者　代表者と同じ方を記入
            Dim 申請者 As String = ""
            Dim 代表者 As String = ""
            Select Case i
                Case 1
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
                Case 2
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名)
                Case 3
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名)
                Case 4
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名)
                Case 5
                    '申請者
                    申請者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名)
                    '代表者
                    代表者 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名)
                Case Else
            End Select

            ' Slot 2 of the modified layout comes from the same numbered applicant fields as in
            ' the standard routine.
            Me.SetValue(DocumentDesignKeys.変更_第一面二名_申請者2, 申請者)
            Me.SetValue(DocumentDesignKeys.変更_第一面二名_代表者2, 代表者)
        End If

    End Sub

    '設計の第二面　申請者 のシートへ同期する。
    '第二面の申請者に関わる項目をすべて同期する
    Private Sub SyncDesignApplicationReport2()
        ' Fills the second page. The page has one block each for the applicant, the agent, the
        ' building owner and the designer, followed by the long-term housing fields, the remarks
        ' and the building name. Every field is overwritten on each run.
        Dim str As String = ""

        '申請者　フリガナ上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名カナ)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_氏名又は名称のフリガナ_上段, str)
        '申請者　フリガナ下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名カナ)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_氏名又は名称のフリガナ_下段, str)
        '申請者　上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_氏名又は名称_上段, str)
        '申請者　下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_氏名又は名称_下段, str)
        '郵便番号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_郵便番号, str)
        '申請者住所（上段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
        ' The upper address line joins 都道府県, 市区郡 and 区町村 with no separator. For example, parts
        ' "A", "B" and "C" give "ABC". 番地 goes on the lower line alone.
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_住所_上段, str)
        '申請者住所（下段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_住所_下段, str)
        '申請者電話
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面_申請者_電話番号, str)

        '代理者　フリガナ上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名カナ)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_氏名又は名称のフリガナ_上段, str)
        '代理者　フリガナ下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名カナ)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_氏名又は名称のフリガナ_下段, str)
        '代理者　上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_氏名又は名称_上段, str)
        '代理者　下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_氏名又は名称_下段, str)
        '郵便番号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_郵便番号, str)
        '代理者住所（上段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_住所_上段, str)
        '代理者住所（下段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_住所_下段, str)
        '代理者電話
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面_代理者_電話番号, str)

        '建築主　フリガナ上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名カナ)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_氏名又は名称のフリガナ_上段, str)
        '建築主　フリガナ下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名カナ)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_氏名又は名称のフリガナ_下段, str)
        '建築主　上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_氏名又は名称_上段, str)
        '建築主　下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_氏名又は名称_下段, str)
        '郵便番号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_郵便番号, str)
        '建築主住所（上段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_都道府県)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_市区郡)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_区町村)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_住所_上段, str)
        '建築主住所（下段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_番地)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_住所_下段, str)
        '建築主電話
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面_建築主_電話番号, str)

        '設計者資格　建築士資格
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士資格)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_資格_建築士, str)
        '設計者資格　登録
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_資格_登録, str)
        '設計者資格　号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録番号)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_資格_号, str)

        '設計者　氏名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_氏名, str)

        '建築士事務所名
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_建築士事務所名, str)
        '建築士事務所　建築士事務所
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所資格)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_建築士事務所名_建築士事務所, str)
        '建築士事務所　知事登録第
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_建築士事務所名_知事登録第, str)
        '建築士事務所　号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録番号)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_建築士事務所名_号, str)

        '設計者　郵便番号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_郵便番号)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_郵便番号, str)
        '設計者　所在地（上段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_都道府県)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_市区郡)
        str = str & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_区町村)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_所在地_上段, str)
        '設計者　所在地（下段）
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_番地)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_所在地_下段, str)
        '設計者　電話番号
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_電話番号)
        Me.SetValue(DocumentDesignKeys.第二面_設計者_電話番号, str)

        ' The long-term housing fields are written only for styles other than 旧基準.
        Select Case Me._document.Properties.ApplicationDtStyle
            ' Under 旧基準 the 要/否 marks and both planned dates are left as they are, not cleared.
            Case ApplicationDtStyle.旧基準
            ' 要 and 否 are always written as opposites. CStr of a Boolean gives "True" or "False",
            ' so when IsAndLongTerm is true, 要 gets "True" and 否 gets "False".
            Case Else
                '長期優良住宅: 要
                Me.SetValue(DocumentDesignKeys.第二面_長期_要, CStr(Me._document.Properties.IsAndLongTerm))
                '長期優良住宅: 否
                Me.SetValue(DocumentDesignKeys.第二面_長期_否, CStr(Not Me._document.Properties.IsAndLongTerm))

                'まずクリア
                Me.SetValue(DocumentDesignKeys.第二面_工事着手予定年月日, String.Empty)
                ' Both dates are emptied first. A date from an earlier run therefore does not
                ' remain when long-term housing is off or the overview date no longer parses.
                Me.SetValue(DocumentDesignKeys.第二面_認定申請予定年月日, String.Empty)

                '長期優良住宅の場合に設定
                If Me._document.Properties.IsAndLongTerm Then
                    ' This single variable is reused for both parses, and each TryParse call
                    ' replaces its value.
                    Dim dtt As Date = Date.MinValue

                    '工事着手予定年月日  
                    If Date.TryParse(Me._document.Overview.GetValue(DocumentOverviewKeys.着手予定日), dtt) Then
                        ' A date is written only if the overview text parses as a date. Otherwise
                        ' the field stays empty from the clearing step above. Wareki output goes
                        ' through AppConfig.ConvertToEraDate.
                        If Me._document.Properties.IsWarekiDate Then
                            str = _document.Root.AppConfig.ConvertToEraDate(dtt)
                        Else
                            ' In this branch IsWarekiDate is false, so CalenderFormatString always
                            ' receives False here.
                            str = Format(dtt, CalenderFormatString(Me._document.Properties.IsWarekiDate))
                        End If
                        ' A date is written only when it parsed; an unparsed date leaves the field
                        ' empty.
                        Me.SetValue(DocumentDesignKeys.第二面_工事着手予定年月日, str)
                    End If

                    '認定申請予定年月日
                    If Date.TryParse(Me._document.Overview.GetValue(DocumentOverviewKeys.認定申請日), dtt) Then
                        If Me._document.Properties.IsWarekiDate Then
                            str = _document.Root.AppConfig.ConvertToEraDate(dtt)
                        Else
                            str = Format(dtt, CalenderFormatString(Me._document.Properties.IsWarekiDate))
                        End If
                        Me.SetValue(DocumentDesignKeys.第二面_認定申請予定年月日, str)
                    End If
                End If

        End Select

        '備考　上段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考1)
        ' The three remark lines and the building name are written under every ApplicationDtStyle,
        ' outside the style switch.
        Me.SetValue(DocumentDesignKeys.第二面_備考_上段, str)
        '備考　中段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考2)
        Me.SetValue(DocumentDesignKeys.第二面_備考_中段, str)
        '備考　下段
        str = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考3)
        Me.SetValue(DocumentDesignKeys.第二面_備考_下段, str)

        '建築物名称
        str = _document.Properties.SubjectName
        ' The building name comes from the document's SubjectName property, not from
        ' ApplicationSummary.
        Me.SetValue(DocumentDesignKeys.第二面_備考_建築物名称, str)

    End Sub

End Class
End Namespace

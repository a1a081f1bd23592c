' Fills the fields of the long-term housing proxy letters and of the application's first page by
' copying values from the document's ApplicationSummary, Overview and Properties into keyed form
' fields. There are three proxy-letter layouts, for one, two or three requesters, plus a separate
' sheet that takes requesters four to six; all of them share the same delegate block and building
' block. SyncLongTermProxy_Separate writes to _document.TemplateDesign instead of this class's own
' SetValue. The first-page routine chooses between a one-name and a two-name layout from the
' per-requester "show on first page" flags. It keeps an administrative office name that is already
' entered and falls back to the shared 相互同期_所管行政庁名 value only when that field is empty.
Namespace DocumentObjects

    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

        ''' <summary>他の申請者に関しては別紙に記載”</summary>
        Private Const _certificationDocCommentText As String = "他の申請者に関しては別紙に記載"

#Region "共通"

        ''' <summary>依頼書_一名用</summary>
        Private Sub SyncLongTermProxy1()
            ' Proxy is a scratch buffer that every field assignment below overwrites before use,
            ' so nothing carries over from one field to the next.
            Dim Proxy As String = ""

            '### 依頼書_一名用
            '(1)委任する業務の範囲

            '技術的審査
            If _document.Properties.IsModifiedLontTerm = True Then
                ' The two scope checkboxes are stored as strings, "True" or "". Exactly one of
                ' them is set and the other is cleared on every call, so switching
                ' IsModifiedLontTerm between syncs never leaves both ticked.
                SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任業務_技術的審査, "")
                SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任業務_変更技術的審査, "True")
            Else
                SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任業務_技術的審査, "True")
                SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任業務_変更技術的審査, "")
            End If

            '建築物名称
            Proxy = _document.Properties.SubjectName
            ' The building name is copied as is from Properties.SubjectName; there is no fallback
            ' when it is empty.
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_建築物名称, Proxy)

            '住宅の位置
            Proxy = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県) 'Overviewを参照
            ' The address parts are joined with no separator. With parts "A", "B", "" and "C", the
            ' result is "ABC", so an empty part simply disappears from the printed location.
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_住宅の位置, Proxy)

            '(2)委任事項に関する受任者の代理権に制限があるときは、その制限の内容
            ' 制限なし印字

            '(3)委任先
            '会社名
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            ' The delegate block reads the single 長期_代理者 entry from ApplicationSummary. All three
            ' proxy layouts print the same delegate.
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任先_会社名, Proxy)
            '氏名
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任先_氏名, Proxy)
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            ' The delegate address is one field that includes the lot number, unlike the requester
            ' address below, which is split over two lines.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_委任先_住所, Proxy)

            '(4)依頼者
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' The requester's upper address line holds prefecture, city and ward only. The lot
            ' number goes on its own lower line at the next SetValue.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_依頼者_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_依頼者_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            ' The name block has two lines: the company name fills the 氏名_上段 key and the person's
            ' name fills 氏名_下段.
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_依頼者_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_一名用_依頼者_氏名_下段, Proxy)

        End Sub

        ''' <summary>依頼書_二名用</summary>
        Private Sub SyncLongTermProxy2()
            ' Produces the same scope flags, building, location and delegate fields as
            ' SyncLongTermProxy1, only under the 二名用 key family, and then fills two requester
            ' slots.
            Dim Proxy As String = ""

            '### 依頼書_二名用
            '(1)委任する業務の範囲

            '技術的審査
            If _document.Properties.IsModifiedLontTerm = True Then
                SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任業務_技術的審査, "")
                ' The same exclusive pair of checkbox strings as in the one-name layout, under the
                ' two-name keys.
                SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任業務_変更技術的審査, "True")
            Else
                SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任業務_技術的審査, "True")
                SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任業務_変更技術的審査, "")
            End If

            '建築物名称
            Proxy = _document.Properties.SubjectName
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_建築物名称, Proxy)

            '住宅の位置
            Proxy = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県) 'Overviewを参照
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            ' The location is built exactly as in the one-name layout, from the four Overview
            ' parts with no separator.
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_住宅の位置, Proxy)

            '(2)委任事項に関する受任者の代理権に制限があるときは、その制限の内容
            ' 制限なし印字

            '(3)委任先
            '会社名
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任先_会社名, Proxy)
            '氏名
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任先_氏名, Proxy)
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            ' The delegate address concatenates four parts, lot number included, into one field.
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_委任先_住所, Proxy)

            '(4)依頼者
            '1人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            ' The first requester slot on the form takes the unnumbered 長期_依頼者 keys, the main
            ' applicant.
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者1_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者1_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者1_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者1_氏名_下段, Proxy)
            '2人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
            ' Form slot 2 reads the ApplicationSummary keys numbered 1. Form slot n maps to
            ' summary index n-1, so renumbering either key family breaks the pairing.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者2_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
            ' The lot number of the second requester goes on the lower address line, mirroring the
            ' first slot.
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者2_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
            ' Company name on the upper name line and person's name on the lower one, as in every
            ' slot.
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者2_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_二名用_依頼者2_氏名_下段, Proxy)

        End Sub

        ''' <summary>依頼書_三名用</summary>
        Private Sub SyncLongTermProxy3()
            ' Same shape as the two-name layout under the 三名用 keys, with one more requester slot.
            Dim Proxy As String = ""

            '### 依頼書_三名用
            '(1)委任する業務の範囲

            '技術的審査
            If _document.Properties.IsModifiedLontTerm = True Then
                SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任業務_技術的審査, "")
                ' The same exclusive "True"/"" checkbox pair, so only one scope is marked.
                SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任業務_変更技術的審査, "True")
            Else
                SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任業務_技術的審査, "True")
                SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任業務_変更技術的審査, "")
            End If

            '建築物名称
            Proxy = _document.Properties.SubjectName
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_建築物名称, Proxy)

            '住宅の位置
            Proxy = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県) 'Overviewを参照
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            Proxy = Proxy + _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            ' The location uses the same four-part concatenation with no separator.
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_住宅の位置, Proxy)

            '(2)委任事項に関する受任者の代理権に制限があるときは、その制限の内容
            ' 制限なし印字

            '(3)委任先
            '会社名
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任先_会社名, Proxy)
            '氏名
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任先_氏名, Proxy)
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            ' The delegate address is joined from four parts into one field.
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_委任先_住所, Proxy)

            '(4)依頼者
            '1人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            ' Slot 1 comes from the unnumbered main applicant keys, as in the other layouts.
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者1_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者1_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者1_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者1_氏名_下段, Proxy)
            '2人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
            ' Slot 2 reads summary index 1, following the n-1 mapping.
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者2_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者2_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者2_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者2_氏名_下段, Proxy)
            '3人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
            ' Slot 3 reads the summary keys numbered 2; for example, 長期_依頼者2_都道府県 becomes the
            ' start of 依頼者3_住所_上段.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者3_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者3_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
            ' The third requester's company name fills the upper name line.
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者3_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
            SetValue(DocumentLongTermKeys.依頼書_委任状_三名用_依頼者3_氏名_下段, Proxy)

        End Sub
        ''' <summary>委任状_別紙</summary>
        Private Sub SyncLongTermProxy_Separate()
            ' The separate sheet continues where the three-name letter stops. Its slots 1 to 3
            ' take summary indexes 3 to 5, the fourth to sixth people overall. Its values go to
            ' TemplateDesign keys, not to this class's SetValue.
            Dim Proxy As String = ""

            '4人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
            ' Upper address line for sheet slot 1, from summary index 3, with the lot number left
            ' for the lower line.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者1_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者1_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
            ' The name split matches the proxy letters: company name on the upper line, person's
            ' name on the lower line.
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者1_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者1_氏名_下段, Proxy)

            '5人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
            ' Sheet slot 2 is filled from summary index 4.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者2_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者2_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者2_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者2_氏名_下段, Proxy)

            '6人目
            '住所
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
            ' Sheet slot 3 is filled from summary index 5, the last requester index this file
            ' reads.
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
            Proxy = Proxy + _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者3_住所_上段, Proxy)
            '住所(番地)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者3_住所_下段, Proxy)
            '会社名(上段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
            ' These slots are written whether or not the summary entries were filled in; nothing
            ' here checks IsEntried.
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者3_氏名_上段, Proxy)
            '氏名(下段)
            Proxy = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
            _document.TemplateDesign.SetValue(DocumentDesignKeys.委任状別紙_依頼者3_氏名_下段, Proxy)

        End Sub

        ''' <summary>第一面</summary>
        Private Sub SyncLongTermApplicationReport1()

            ' SelectPerson starts at -1, meaning no requester is flagged. The first summary index
            ' from 1 to 5 with its 第一面に表示 flag set wins and later flags are ignored; for example,
            ' with flags on 2 and 4, SelectPerson becomes 2.
            Dim SelectPerson As Integer = -1

            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                SelectPerson = 1
            Else
                If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                    SelectPerson = 2
                Else
                    If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                        SelectPerson = 3
                    Else
                        If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                            SelectPerson = 4
                        Else
                            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                                SelectPerson = 5
                            End If
                        End If
                    End If
                End If
            End If

            ' SyncData carries the main applicant's fields and SyncDataInsert the flagged second
            ' person's address.
            Dim SyncData As String = ""
            Dim SyncDataInsert As String = ""

            ' The legal clause sentence starts with a fixed prefix. When
            ' LongTermAuthorizationReportStyle matches none of the three cases, no clause number
            ' is appended and the sentence runs straight from 第５条 to の規定に基づき.
            Dim longTermSyncText As String = "　　長期優良住宅の普及の促進に関する法律第５条"
            Select Case _document.Properties.LongTermAuthorizationReportStyle
                Case LongTermAuthorizationReportStyleKeys.第1項
                    longTermSyncText = longTermSyncText + "第１項"
                Case LongTermAuthorizationReportStyleKeys.第2項
                    longTermSyncText = longTermSyncText + "第２項"
                Case LongTermAuthorizationReportStyleKeys.第3項
                    longTermSyncText = longTermSyncText + "第３項"
            End Select
            ' For example, style 第2項 produces the prefix followed by 第２項の規定に基づき、長期優良住宅建築等.
            longTermSyncText = longTermSyncText + "の規定に基づき、長期優良住宅建築等"

            ' With no flagged requester, the one-name first-page layout is filled; otherwise the
            ' two-name layout is filled with the flagged person as the second name.
            If SelectPerson = -1 Then

                '依頼者はいない＝申請者
                SyncData = GetValue(DocumentLongTermKeys.第一面_一名用_行政庁名)
                If SyncData.Length = 0 Then
                    SyncData = GetValue(DocumentLongTermKeys.相互同期_所管行政庁名)
                End If
                ' The chosen office name is written back, which copies the fallback into the field
                ' when it was empty and leaves an existing value unchanged.
                SetValue(DocumentLongTermKeys.第一面_一名用_行政庁名, SyncData)

                '申請者住所値取得
                SyncData = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                SyncData = SyncData & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                SyncData = SyncData & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                SyncData = SyncData & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                SetValue(DocumentLongTermKeys.第一面_一名用_申請者の住所, SyncData)
                ' The company name maps to the applicant name-or-title field and the person's name
                ' to the representative field.
                SyncData = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                SetValue(DocumentLongTermKeys.第一面_一名用_申請者の氏名又は名称, SyncData)
                SyncData = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                SetValue(DocumentLongTermKeys.第一面_一名用_代表者の氏名, SyncData)

                ' The clause sentence built above goes into the one-name layout's type field.
                SetValue(DocumentLongTermKeys.第一面_一名用_申請項種類, longTermSyncText)

                ' Counts the summary requesters 1 to 5 that have a company kana entered and are
                ' not shown on the first page. In this branch every flag is already known to be
                ' off, so the count is simply the number of entries with kana filled in.
                Dim intActiveCount As Integer = 0

                ' The presence test uses the 会社名カナ key, not the company name. An entry with only a
                ' company name and no kana is not counted.
                If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) = True Then
                    '第1面に表示チェックがオフならば対象
                    If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = False Then
                        intActiveCount = intActiveCount + 1
                    End If
                End If
                If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) = True Then
                    '第1面に表示チェックがオフならば対象
                    If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = False Then
                        intActiveCount = intActiveCount + 1
                    End If
                End If
                If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) = True Then
                    '第1面に表示チェックがオフならば対象
                    If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = False Then
                        intActiveCount = intActiveCount + 1
                    End If
                End If
                If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) = True Then
                    '第1面に表示チェックがオフならば対象
                    If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = False Then
                        intActiveCount = intActiveCount + 1
                    End If
                End If
                If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) = True Then
                    '第1面に表示チェックがオフならば対象
                    If _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = False Then
                        intActiveCount = intActiveCount + 1
                    End If
                End If

                ' Any counted requester causes the note 他の申請者に関しては別紙に記載 to be printed. For
                ' example, kana entered for requesters 1 and 3 gives a count of 2 and the note is
                ' set; a count of 0 clears it.
                If intActiveCount > 0 Then
                    SyncData = _certificationDocCommentText
                Else
                    SyncData = ""
                End If

                ' The note is cleared explicitly when there is nothing to refer to, so a stale
                ' note from an earlier sync does not remain.
                SetValue(DocumentLongTermKeys.第一面_一名用_別紙記載文言, SyncData)
            Else

                '依頼者あり
                SyncData = GetValue(DocumentLongTermKeys.第一面_二名用_行政庁名)
                If SyncData.Length = 0 Then
                    SyncData = GetValue(DocumentLongTermKeys.相互同期_所管行政庁名)
                End If
                SetValue(DocumentLongTermKeys.第一面_二名用_行政庁名, SyncData)

                '申請者住所値取得
                SyncData = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                SyncData = SyncData & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                SyncData = SyncData & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                SyncData = SyncData & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                SetValue(DocumentLongTermKeys.第一面_二名用_申請者の住所, SyncData)
                SyncData = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                SetValue(DocumentLongTermKeys.第一面_二名用_申請者の氏名又は名称, SyncData)
                SyncData = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                SetValue(DocumentLongTermKeys.第一面_二名用_代表者の氏名, SyncData)

                ' The second-person fields start empty. SelectPerson is 1 to 5 in this branch, so
                ' exactly one Case below always overwrites them.
                SyncDataInsert = ""
                Dim SyncDataInsert_name As String = ""
                Dim SyncDataInsert_rep As String = ""

                ' Unlike the proxy letters, here the summary index equals SelectPerson directly:
                ' requester 3 reads the keys numbered 3.
                Select Case SelectPerson
                    Case 1
                        ' The address is concatenated with the lot number, matching the
                        ' single-field address used for the main applicant.
                        SyncDataInsert = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                        SyncDataInsert_name = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                        SyncDataInsert_rep = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                    Case 2
                        SyncDataInsert = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                        SyncDataInsert_name = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                        SyncDataInsert_rep = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    Case 3
                        SyncDataInsert = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                        SyncDataInsert_name = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                        SyncDataInsert_rep = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    Case 4
                        SyncDataInsert = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                        SyncDataInsert_name = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                        SyncDataInsert_rep = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    Case 5
                        SyncDataInsert = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                        SyncDataInsert = SyncDataInsert & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                        SyncDataInsert_name = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                        SyncDataInsert_rep = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                End Select

                ' The flagged person fills the 2名目 fields: address, company name as the applicant
                ' name, and person's name as the representative.
                SetValue(DocumentLongTermKeys.第一面_二名用_申請者の住所_2名目, SyncDataInsert)
                SetValue(DocumentLongTermKeys.第一面_二名用_申請者の氏名又は名称_2名目, SyncDataInsert_name)
                SetValue(DocumentLongTermKeys.第一面_二名用_代表者の氏名_2名目, SyncDataInsert_rep)

                ' The same clause sentence is written into the two-name layout's type field.
                SetValue(DocumentLongTermKeys.第一面_二名用_申請項種類, longTermSyncText)

            End If

        End Sub

#End Region

    End Class

End Namespace

' Two private routines fill the first-page fields of the long-term application form and of its
' change-application form from the document's application summary and overview. Each scans the
' five requesters' first-page display flags in order and keeps the number of the first one set. If
' no flag is set, it fills the one-applicant layout and decides whether the wording that points to
' an attachment is needed. If a flag is set, it fills the two-applicant layout, with the main
' applicant first and the flagged requester as the second applicant. Authority names keep any
' value already stored and fall back to other keys, all read and written through GetValue and
' SetValue on the shared _document state.
Option Strict Off
Imports Izumi.Extensions


Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

        ''' <summary>
        ''' 第一面	（決定等ｈ２８．４以降）同期
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SyncLongTermApplicationReport1AfterH280401()
            ' -1 means no requester is flagged for the first page; otherwise it holds 1 to 5, the
            ' number of the flagged requester, and this decides which layout is filled below.
            Dim findNo As Integer = -1
            Dim value As String

            ' 第一面依頼者チェック
            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                ' The ElseIf chain stops at the first flag that is True, so only the
                ' lowest-numbered flagged requester is used. For example, if requesters 2 and 4
                ' are both flagged, findNo becomes 2 and requester 4 does not appear on this page.
                findNo = 1
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                findNo = 2
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                findNo = 3
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                findNo = 4
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                findNo = 5
            End If

            ' Both branches below reuse value as a scratch string, so each assignment replaces the
            ' previous field's content rather than adding to it.
            value = ""
            ' ③依頼者在ればそれを転記、なければ相互の所管行政庁を表示
            Dim setValueString As String = "　　長期優良住宅の普及の促進に関する法律第５条"
            Select Case _document.Properties.LongTermAuthorizationReportStyle
                Case LongTermAuthorizationReportStyleKeys.第1項
                    setValueString &= "第１項"
                Case LongTermAuthorizationReportStyleKeys.第2項
                    setValueString &= "第２項"
                Case LongTermAuthorizationReportStyleKeys.第3項
                    setValueString &= "第３項"
                ' For any other style, no paragraph number is appended, and the sentence reads
                ' "…第５条の規定に基づき、長期優良住宅建築等".
                Case Else
                    ' 何もしない（空欄）
            End Select
            setValueString &= "の規定に基づき、長期優良住宅建築等"

            ' チェックついているものがなければ
            If -1 = findNo Then
                ' Authority name fallback: keep the value already stored in the H28.4
                ' one-applicant field; if it is empty, use the older one-applicant field; if that
                ' is also empty, use the mutual-sync authority name. GetValue is relied on to
                ' return a string rather than Nothing here, because Length is read without a
                ' check.
                value = GetValue(DocumentLongTermKeys.第一面_一名用_h28_4行政庁名)
                If value.Length = 0 Then
                    value = GetValue(DocumentLongTermKeys.第一面_一名用_行政庁名)
                    If value.Length = 0 Then
                        value = GetValue(DocumentLongTermKeys.相互同期_所管行政庁名)
                    End If
                End If
                ' Writing the chosen name back means that, once the field is non-empty, later
                ' syncs keep it even if the fallback keys change.
                SetValue(DocumentLongTermKeys.第一面_一名用_h28_4行政庁名, value)
                ' The address is joined without separators: prefecture, city or county, ward or
                ' town, then lot number. For example "A県" & "B市" & "" & "1-2" gives "A県B市1-2";
                ' empty parts simply drop out.
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                SetValue(DocumentLongTermKeys.第一面_一名用_h28_4申請者の住所, value)
                ' The company name goes to the applicant name field and the person's name to the
                ' representative field, both taken from the unnumbered main requester entries.
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                SetValue(DocumentLongTermKeys.第一面_一名用_h28_4申請者の氏名又は名称, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                SetValue(DocumentLongTermKeys.第一面_一名用_h28_4代表者の氏名, value)
                ' In this branch the statute sentence is written only to the one-applicant
                ' layout's field.
                SetValue(DocumentLongTermKeys.第一面_一名用_h28_4申請項種類, setValueString)

                ' チェックがない依頼者がいた時の「他の申請者に関しては別紙に記載」
                ' ないかチェック
                Dim checkEntryCount As Integer = 0
                ' A requester counts when its company kana has been entered and its first-page
                ' flag is off. In this branch findNo is -1, so no flag is True, and the count
                ' reduces to the number of requesters with an entered kana name.
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) AndAlso
                   False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                ' One or more such requesters puts _certificationDocCommentText into the
                ' attachment-wording field. A count of zero writes an empty string, which also
                ' clears any wording left from an earlier sync.
                If 0 < checkEntryCount Then
                    value = _certificationDocCommentText
                Else
                    value = ""
                End If
                SetValue(DocumentLongTermKeys.第一面_一名用_h28_4別紙記載文言, value)
            Else
                '' 2018.02.13 追加 ５．共同申請する債権者氏名のついては複数記載する
                value = GetValue(DocumentLongTermKeys.第一面_二名用_h28_4行政庁名)
                ' Same three-step authority name fallback as the one-applicant layout, but reading
                ' and writing the two-applicant keys. The older two-applicant field is consulted
                ' before the mutual-sync name.
                If value.Length = 0 Then
                    value = GetValue(DocumentLongTermKeys.第一面_二名用_行政庁名)
                    If value.Length = 0 Then
                        value = GetValue(DocumentLongTermKeys.相互同期_所管行政庁名)
                    End If
                End If
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4行政庁名, value)
                ' The main requester still fills the first applicant slot of the two-applicant
                ' layout; the flagged requester is added separately as the second applicant.
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4申請者の住所, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4申請者の氏名又は名称, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4代表者の氏名, value)
                ' The second applicant's address, name and representative start empty. In this
                ' branch findNo is always 1 to 5, so one Case below always sets them.
                Dim getValue1 As String = ""
                Dim getValue2 As String = ""
                Dim getValue3 As String = ""

                ' Reads the flagged requester's own numbered fields. For example, findNo = 3 takes
                ' requester 3's address parts, joined in the same order as the main address, plus
                ' its company name and personal name.
                Select Case findNo
                    Case 1
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                    Case 2
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    Case 3
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    Case 4
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    Case 5
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                End Select

                ' The second-applicant fields are overwritten on every sync, so changing which
                ' requester is flagged replaces the earlier second applicant.
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4申請者の住所_2名目, getValue1)
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4申請者の氏名又は名称_2名目, getValue2)
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4代表者の氏名_2名目, getValue3)

                ' The statute sentence goes to the two-applicant layout's field. The one-applicant
                ' field is left as it was on this path.
                SetValue(DocumentLongTermKeys.第一面_二名用_h28_4申請項種類, setValueString)

            End If
        End Sub

        ''' <summary>
        ''' 第一面及び第四面コメントを同期も行う
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SyncLongTermApplicationReport1Modify()
            ' Requester selection works exactly as in the first-page routine: the first flagged
            ' requester among 1 to 5 wins, and -1 means none is flagged.
            Dim findNo As Integer = -1
            Dim value As String
            ' 第一面依頼者チェック
            If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                findNo = 1
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                findNo = 2
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                findNo = 3
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                findNo = 4
            ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                findNo = 5
            End If

            ' チェックついているものがなければ
            value = ""
            ' No flag set: fill the one-applicant layout of the change-application form.
            If -1 = findNo Then
                ' =================================================
                '   依頼者１名用
                ' =================================================
                value = GetValue(DocumentLongTermKeys.変更認定申請書_一名用_行政庁名)
                ' This fallback has only two steps. The stored change-application authority name
                ' is kept if it is non-empty; otherwise the mutual-sync authority name is used. No
                ' older-form key is consulted here.
                If value.Length = 0 Then
                    value = GetValue(DocumentLongTermKeys.相互同期_所管行政庁名)
                End If
                SetValue(DocumentLongTermKeys.変更認定申請書_一名用_行政庁名, value)
                ' The applicant address is joined without separators from the main requester's
                ' four address parts, as in the first-page routine.
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                SetValue(DocumentLongTermKeys.変更認定申請書_一名用_申請者の住所, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                SetValue(DocumentLongTermKeys.変更認定申請書_一名用_申請者の氏名又は名称, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                SetValue(DocumentLongTermKeys.変更認定申請書_一名用_代表者の氏名, value)
                ' Item 3 receives the building site address from the document overview, not the
                ' applicant's address, joined from prefecture, city or county, ward or town, and
                ' lot number.
                value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                value &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                value &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                value &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                SetValue(DocumentLongTermKeys.変更認定申請書_一名用_3, value)

                ' チェックがない依頼者がいた時の「他の申請者に関しては別紙に記載」
                ' ないかチェック
                Dim checkEntryCount As Integer = 0
                ' Counts requesters that have an entered company kana but no first-page flag.
                ' Because no flag is set on this path, this equals the number of entered
                ' requesters.
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) AndAlso
                   False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) AndAlso
                    False = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)) Then
                    checkEntryCount += 1
                End If
                ' Any counted requester puts _certificationDocCommentText into the change form's
                ' attachment-wording field. Zero clears it to an empty string.
                If 0 < checkEntryCount Then
                    value = _certificationDocCommentText
                Else
                    value = ""
                End If
                SetValue(DocumentLongTermKeys.変更認定申請書_一名用_別紙記載文言, value)
            Else
                ' =================================================
                '   依頼者２名用
                ' =================================================
                value = GetValue(DocumentLongTermKeys.変更認定申請書_二名用_行政庁名)
                ' Two-applicant authority name: the stored value is kept if non-empty, otherwise
                ' the mutual-sync name is used and written back.
                If value.Length = 0 Then
                    value = GetValue(DocumentLongTermKeys.相互同期_所管行政庁名)
                End If
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_行政庁名, value)
                ' The main requester fills the first applicant slot of the two-applicant change
                ' form, with the address parts joined in the usual order.
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
                value &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_申請者の住所, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_申請者の氏名又は名称, value)
                value = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_代表者の氏名, value)
                ' 2018.02.13 追加 ５．共同申請する債権者氏名のついては複数記載する
                Dim getValue1 As String = ""
                Dim getValue2 As String = ""
                Dim getValue3 As String = ""

                ' findNo is 1 to 5 here, so exactly one Case copies that requester's joined
                ' address, company name and personal name into the second-applicant values.
                Select Case findNo
                    Case 1
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                    Case 2
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    Case 3
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    Case 4
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    Case 5
                        getValue1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                        getValue1 &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                        getValue2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                        getValue3 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                End Select
                ' The second-applicant fields are rewritten on every sync, replacing any requester
                ' that was flagged earlier.
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_申請者の住所_2名目, getValue1)
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_申請者の氏名又は名称_2名目, getValue2)
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_代表者の氏名_2名目, getValue3)

                ' The site address from the overview fills item 3 of the two-applicant layout as
                ' well. It is the same value the one-applicant path writes, only to a different
                ' key.
                value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                value &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                value &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                value &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                SetValue(DocumentLongTermKeys.変更認定申請書_二名用_3, value)
            End If
        End Sub

    End Class

End Namespace

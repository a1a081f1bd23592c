' Fills the fields of the long-term work page from the document's application summary, overview
' and properties, writing each result into a keyed page field through SetValue. No method here
' reads a field that another one writes, so the order in which they run does not change what they
' produce. Addresses are built by joining prefecture, city, ward and lot strings with no
' separator, and the proxy forms split that into an upper line of the first three parts and a
' lower line holding only the lot. Every field is overwritten on each run, except the delegate
' block of each proxy form, which is filled only while the page's delegate company name is still
' empty. The multi-applicant sheet compacts the entered applicants into consecutive slots, while
' the proxy forms map summary requesters to fixed slots: the unnumbered requester, then requesters
' 1 and 2, with requesters 3 to 5 going to the separate sheet.
Option Strict On


Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase

    ''' <summary>
    ''' 長期優良住宅の認定計画書(複数申請者用)を作成します
    ''' </summary>
    Private Sub SyncLongTermMultipleapplicantsModify()
        ' Collects the requesters that belong on this sheet, in order 1 to 5; its position, not
        ' the requester number, decides which form slot each one lands in.
        Dim l As New List(Of ClientStructureClass)

        ' A requester counts as present only when its kana company name has been entered; the
        ' other fields are not checked, so an entry with a blank company or person name still
        ' takes a slot.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) Then
            Dim c1 As New ClientStructureClass
            With c1
                ' The full address is the four parts joined with no separator, all on one field,
                ' unlike the proxy forms below which split off the lot.
                .Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                .CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                .PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                ' Requesters with the 第一面に表示 flag set are left out of this list, and every later
                ' requester moves up one position. For example, if requesters 1 to 3 are entered
                ' and only 2 is flagged, the list holds 1 then 3, and 3 fills the 申請者3 slot.
                If Not _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                    l.Add(c1)
                End If
            End With
        End If

        ' Requesters 2 to 5 repeat the same test and build as requester 1, each into a fresh
        ' object, so no value carries over from an earlier block.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) Then
            Dim c1 As New ClientStructureClass
            With c1
                .Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                .CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                .PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                If Not _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                    l.Add(c1)
                End If
            End With
        End If

        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) Then
            Dim c1 As New ClientStructureClass
            With c1
                .Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                .CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                .PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                If Not _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                    l.Add(c1)
                End If
            End With
        End If

        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) Then
            Dim c1 As New ClientStructureClass
            With c1
                .Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                .CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                .PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                If Not _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                    l.Add(c1)
                End If
            End With
        End If

        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) Then
            Dim c1 As New ClientStructureClass
            With c1
                .Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                .Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                .CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                .PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                If Not _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                    l.Add(c1)
                End If
            End With
        End If

        ' Pads the list with empty entries so that every slot below is written. Empty entries
        ' clear slots left over from an earlier run in which more requesters were present.
        If l.Count < 5 Then
            ' The loop bounds are read once when the loop starts. With 2 real entries p runs from
            ' 1 to 4, adding four blanks, so the list holds six and only the first five are used.
            ' With 0 entries p runs from -1 to 4, also leaving six.
            For p As Integer = l.Count - 1 To 4
                l.Add(New ClientStructureClass)
            Next
        End If

        ' List position 0 goes to the 申請者2 slot, so the page's slots are numbered one higher than
        ' the list index.
        If l.Count > 0 Then
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者2_住所, l(0).Address)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者2_氏名又は名称_上段, l(0).CompanyName)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者2_氏名又は名称_下段, l(0).PersonName)
        End If

        If l.Count > 1 Then
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者3_住所, l(1).Address)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者3_氏名又は名称_上段, l(1).CompanyName)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者3_氏名又は名称_下段, l(1).PersonName)
        End If

        If l.Count > 2 Then
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者4_住所, l(2).Address)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者4_氏名又は名称_上段, l(2).CompanyName)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者4_氏名又は名称_下段, l(2).PersonName)
        End If

        If l.Count > 3 Then
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者5_住所, l(3).Address)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者5_氏名又は名称_上段, l(3).CompanyName)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者5_氏名又は名称_下段, l(3).PersonName)
        End If

        ' After the padding above the count is at least 5, so this block and the four before it
        ' always run.
        If l.Count > 4 Then
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者6_住所, l(4).Address)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者6_氏名又は名称_上段, l(4).CompanyName)
            SetValue(DocumentLongTermKeys.変更複数申請者_申請者6_氏名又は名称_下段, l(4).PersonName)
        End If
    End Sub

    ''' <summary>
    ''' 委任状・1名(二)を設定します
    ''' </summary>
    Private Sub SyncLongTermApplicationProxy1()
        ' Fills the single-requester proxy form. Building name, site address and requester fields
        ' are refreshed on every call, while the delegate fields are filled only once.
        Dim v As String = ""

        ' The building name comes from the document properties, not from the application summary.
        v = _document.Properties.SubjectName
        SetValue(DocumentLongTermKeys.申請書_委任状_一名用_建築物名称, v)

        ' The site address joins the four overview parts with no separator into one field.
        v = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_一名用_地名地番, v)

        ' Reads the page's own delegate company name to decide whether the delegate block still
        ' needs filling.
        v = GetValue(DocumentLongTermKeys.申請書_委任状_一名用_委任先_会社名)
        ' Only an empty company name triggers the fill. If the user has typed a company name, the
        ' delegate's name and address are kept as they are even if they differ from the summary.
        ' If the company name is empty, all three fields are overwritten from the summary. When
        ' the summary's 代理者_会社名 is itself empty, the field stays empty and the block runs again on
        ' the next call.
        If v.Length = 0 Then
            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            SetValue(DocumentLongTermKeys.申請書_委任状_一名用_委任先_会社名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.申請書_委任状_一名用_委任先_氏名, v)

            ' The delegate address keeps all four parts in one field, unlike the requester address
            ' below.
            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            SetValue(DocumentLongTermKeys.申請書_委任状_一名用_委任先_住所, v)
        End If

        ' The requester address is split in two. The upper line joins prefecture, city and ward,
        ' and the lower line holds the lot alone.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_一名用_依頼者_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_一名用_依頼者_住所_下段, v)

        ' The company name goes on the upper name line and the person's name on the lower one, in
        ' the same way for every requester slot on the proxy forms.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_一名用_依頼者_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_一名用_依頼者_氏名_下段, v)
    End Sub

    ''' <summary>
    ''' 委任状・2名(二)を設定します
    ''' </summary>
    Private Sub SyncLongTermApplicationProxy2()
        ' Fills the two-requester proxy form. The building, site and delegate steps repeat the
        ' single-requester version against the 二名用 keys, including the fill-once rule for the
        ' delegate.
        Dim v As String = ""

        v = _document.Properties.SubjectName
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_建築物名称, v)

        v = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_地名地番, v)

        ' Delegate fields are filled only while this form's own delegate company name is empty.
        ' This check is separate from the one-person form, so each form keeps its own entered
        ' value.
        v = GetValue(DocumentLongTermKeys.申請書_委任状_二名用_委任先_会社名)
        If v.Length = 0 Then
            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            SetValue(DocumentLongTermKeys.申請書_委任状_二名用_委任先_会社名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.申請書_委任状_二名用_委任先_氏名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            SetValue(DocumentLongTermKeys.申請書_委任状_二名用_委任先_住所, v)
        End If

        ' Slot 1 always takes the unnumbered requester from the summary.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者1_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者1_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者1_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者1_氏名_下段, v)

        ' Slot 2 takes summary requester 1, with no check of IsEntried or the 第一面に表示 flag. An
        ' unentered requester therefore writes whatever the summary returns for it, and a flagged
        ' requester still appears here.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者2_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者2_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者2_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_二名用_依頼者2_氏名_下段, v)
    End Sub

    ''' <summary>
    ''' 委任状・3名(二)を設定します
    ''' </summary>
    Private Sub SyncLongTermApplicationProxy3()
        ' Fills the three-requester proxy form. It follows the same pattern as the two-requester
        ' form and adds a third slot.
        Dim v As String = ""

        v = _document.Properties.SubjectName
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_建築物名称, v)

        v = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_地名地番, v)

        ' The same fill-once rule applies, checked against the 三名用 delegate company name.
        v = GetValue(DocumentLongTermKeys.申請書_委任状_三名用_委任先_会社名)
        If v.Length = 0 Then
            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            SetValue(DocumentLongTermKeys.申請書_委任状_三名用_委任先_会社名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.申請書_委任状_三名用_委任先_氏名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            SetValue(DocumentLongTermKeys.申請書_委任状_三名用_委任先_住所, v)
        End If

        ' The slot mapping matches the two-requester form: the unnumbered requester goes to slot 1
        ' and requester 1 to slot 2.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者1_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者1_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者1_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者1_氏名_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者2_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者2_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者2_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者2_氏名_下段, v)

        ' Slot 3 takes summary requester 2, so requesters 3 to 5 are left for the separate sheet.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者3_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者3_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者3_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_三名用_依頼者3_氏名_下段, v)
    End Sub

    ''' <summary>
    ''' 委任状(別紙)を設定します
    ''' </summary>
    Private Sub SyncLongTermApplicationProxy_Separate()
        ' Fills the separate sheet with summary requesters 3 to 5 in slots 1 to 3, continuing
        ' where the three-requester form stops. It writes no building, site or delegate fields.
        Dim v As String = ""

        ' Sheet slot 1 is summary requester 3. Its address is split the same way: the upper line
        ' holds prefecture, city and ward, and the lower line the lot.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者1_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者1_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者1_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者1_氏名_下段, v)

        ' Sheet slot 2 is summary requester 4, written unconditionally like the others even when
        ' it was never entered.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者2_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者2_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者2_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者2_氏名_下段, v)

        ' Sheet slot 3 is summary requester 5, the last requester the summary provides in this
        ' file.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者3_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者3_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者3_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
        SetValue(DocumentLongTermKeys.申請書_委任状_別紙_依頼者3_氏名_下段, v)
    End Sub

    ''' <summary>
    ''' 委任状・1名(二)を設定します
    ''' </summary>
    Private Sub SyncLongTermApplicationProxy1Modify()
        ' Fills the modification version of the single-requester proxy form. It uses the same
        ' sources and steps as SyncLongTermApplicationProxy1, but writes to the 変更委任状 keys, so the
        ' two forms keep separate delegate values.
        Dim v As String = ""

        v = _document.Properties.SubjectName
        SetValue(DocumentLongTermKeys.変更委任状_一名用_建築物名称, v)

        v = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
        v &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
        SetValue(DocumentLongTermKeys.変更委任状_一名用_地名地番, v)

        ' The fill-once check reads the 変更委任状 delegate company name. A value entered on the
        ' original proxy form does not stop this form from being filled from the summary.
        v = GetValue(DocumentLongTermKeys.変更委任状_一名用_委任先_会社名)
        If v.Length = 0 Then
            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            SetValue(DocumentLongTermKeys.変更委任状_一名用_委任先_会社名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.変更委任状_一名用_委任先_氏名, v)

            v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            SetValue(DocumentLongTermKeys.変更委任状_一名用_委任先_住所, v)
        End If

        ' The requester block is always overwritten from the unnumbered summary requester, with
        ' the address split into an upper line of prefecture, city and ward and a lower line of
        ' the lot.
        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        v &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        SetValue(DocumentLongTermKeys.変更委任状_一名用_依頼者_住所_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        SetValue(DocumentLongTermKeys.変更委任状_一名用_依頼者_住所_下段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        SetValue(DocumentLongTermKeys.変更委任状_一名用_依頼者_氏名_上段, v)

        v = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        SetValue(DocumentLongTermKeys.変更委任状_一名用_依頼者_氏名_下段, v)
    End Sub
End Class
End Namespace

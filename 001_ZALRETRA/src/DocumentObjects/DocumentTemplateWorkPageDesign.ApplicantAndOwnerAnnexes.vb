' Copies applicant and building-owner details from the document's application summary into two
' annex sheets of the design form, writing each field through SetValue with a DocumentDesignKeys
' key. SyncDesignApplicationReport2_Separate1 gathers up to five applicants into a list. It keeps
' only applicants whose company-name kana is entered, so the entered ones are packed toward the
' first slots and the rest are filled from blank ApplicantStructureClass objects.
' SyncDesignApplicationReport2_Separate3 instead copies building owners 1 to 5 straight into slots
' 1 to 5 with no presence check. Both methods read only from _document.ApplicationSummary and
' write disjoint key sets (第二面別紙1 and 第二面別紙3), so neither depends on the other having run first.
Option Strict On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports Belnedex.Text
Imports Belnedex.Collections.Generic
Imports Belnedex.Reflection
Imports FENLANIX.FENLANIXDocumentGlobalProperties
Imports FENLANIX.FENLANIXDocumentGlobalFunctions
Imports FENLANIX.FENLANIXDocumentGlobalFunctions.ApplicationDataFormatter
Imports TextWriterWithPeriod

'**********************************************************************************
'*                              DocumentTemplateWorkPageDesign
'*
'* 機能：設計施工の帳票作成画面の処理を行う
'*
'* クラス変数：
'*　_Document                   対象ドキュメント
'**********************************************************************************
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageDesign
    Inherits SimpleDocumentBase

#Region "申請者情報の同期処理"

#Region "設計　-　第二面（別紙1）"
    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     設計　-　第二面（別紙1）</summary>
    ''' --------------------------------------------------------------------
    Private Sub SyncDesignApplicationReport2_Separate1()
        ' Scratch string used only for the three free-text lines at the end; the applicant fields
        ' go through the list below instead.
        Dim tempStr As String = ""                      '一時格納用
        ' Holds the applicants that pass the entry check, in applicant-number order. The position
        ' in this list, not the applicant number, decides which form slot each applicant fills.
        Dim tempBuildingStructures As New List(Of ApplicantStructureClass)

        ' An applicant is taken only when its company-name kana is entered. An applicant with a
        ' person name but no company kana is left out entirely, and its other fields are never
        ' read.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ) = True Then
            ' A fresh object is built for each applicant block, so every list entry carries its
            ' own values.
            Dim aryData As New ApplicantStructureClass
            aryData.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ)
            aryData.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名カナ)
            aryData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
            aryData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
            aryData.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_郵便番号)
            ' The upper address line joins prefecture, city/county and ward/town/village with no
            ' separator. For example, parts "A", "B" and "C" give "ABC". The street part goes to
            ' Address2 for the lower line.
            aryData.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_都道府県)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_市区郡)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_区町村)
            aryData.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_番地)
            aryData.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_電話番号)
            ' Added only inside the entry check, so the list length equals the number of entered
            ' applicants before padding.
            Call tempBuildingStructures.Add(aryData)
        End If

        ' This is the same copy as for applicant 1. Absent applicants are never added, so
        ' applicant 2 lands in slot 1 whenever applicant 1 is not entered.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ) = True Then
            Dim aryData As New ApplicantStructureClass
            aryData.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ)
            aryData.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名カナ)
            aryData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名)
            aryData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名)
            aryData.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_郵便番号)
            aryData.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_都道府県)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_市区郡)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_区町村)
            aryData.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_番地)
            aryData.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_電話番号)
            Call tempBuildingStructures.Add(aryData)
        End If

        ' Applicant 3 moves up by one slot for each earlier applicant that was skipped.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ) = True Then
            Dim aryData As New ApplicantStructureClass
            aryData.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ)
            aryData.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名カナ)
            aryData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名)
            aryData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名)
            aryData.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_郵便番号)
            aryData.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_都道府県)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_市区郡)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_区町村)
            aryData.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_番地)
            aryData.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_電話番号)
            Call tempBuildingStructures.Add(aryData)
        End If

        ' Applicant 4 follows the same rule and lands in slot 4 only when applicants 1 to 3 are
        ' all entered.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ) = True Then
            Dim aryData As New ApplicantStructureClass
            aryData.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ)
            aryData.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名カナ)
            aryData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名)
            aryData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名)
            aryData.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_郵便番号)
            aryData.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_都道府県)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_市区郡)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_区町村)
            aryData.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_番地)
            aryData.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_電話番号)
            Call tempBuildingStructures.Add(aryData)
        End If

        ' Applicant 5 is the last one read. It reaches slot 5 only if all four earlier applicants
        ' are entered.
        If _document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ) = True Then
            Dim aryData As New ApplicantStructureClass
            aryData.CompanyKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ)
            aryData.PersonKana = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名カナ)
            aryData.CompanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名)
            aryData.PersonName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名)
            aryData.ZipCode = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_郵便番号)
            aryData.Address1 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_都道府県)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_市区郡)
            aryData.Address1 += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_区町村)
            aryData.Address2 = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_番地)
            aryData.Telephone = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_電話番号)
            Call tempBuildingStructures.Add(aryData)
        End If

        '空データを補完
        If tempBuildingStructures.Count < 5 Then
            ' Pads the list with default-constructed ApplicantStructureClass objects so that at
            ' least five entries exist. Slots with no applicant are then written from these
            ' blanks, which replaces whatever those form fields held before. For example, with
            ' applicants 1 and 3 entered, the list is [1, 3] before padding. Slot 1 then shows
            ' applicant 1, slot 2 shows applicant 3, and slots 3 to 5 come from blank objects.
            For i = tempBuildingStructures.Count - 1 To 4
                Call tempBuildingStructures.Add(New ApplicantStructureClass)
            Next
        End If

        ' After padding, the list holds at least five entries, so this guard and the four below
        ' all pass and every slot is written. In each slot, the upper name and kana lines take the
        ' company, and the lower lines take the person.
        If tempBuildingStructures.Count > 0 Then
            ' Kana for the company goes to the upper kana line, and kana for the person goes to
            ' the lower one, matching the name lines that follow.
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_氏名又は名称のフリガナ_上段, tempBuildingStructures.Item(0).CompanyKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_氏名又は名称のフリガナ_下段, tempBuildingStructures.Item(0).PersonKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_氏名又は名称_上段, tempBuildingStructures.Item(0).CompanyName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_氏名又は名称_下段, tempBuildingStructures.Item(0).PersonName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_郵便番号, tempBuildingStructures.Item(0).ZipCode)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_住所_上段, tempBuildingStructures.Item(0).Address1)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_住所_下段, tempBuildingStructures.Item(0).Address2)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者1_電話番号, tempBuildingStructures.Item(0).Telephone)
        End If
        ' Slot 2 reads list index 1, which is the second entered applicant, not necessarily
        ' applicant 2.
        If tempBuildingStructures.Count > 1 Then
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_氏名又は名称のフリガナ_上段, tempBuildingStructures.Item(1).CompanyKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_氏名又は名称のフリガナ_下段, tempBuildingStructures.Item(1).PersonKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_氏名又は名称_上段, tempBuildingStructures.Item(1).CompanyName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_氏名又は名称_下段, tempBuildingStructures.Item(1).PersonName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_郵便番号, tempBuildingStructures.Item(1).ZipCode)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_住所_上段, tempBuildingStructures.Item(1).Address1)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_住所_下段, tempBuildingStructures.Item(1).Address2)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者2_電話番号, tempBuildingStructures.Item(1).Telephone)
        End If
        ' Slot 3 reads list index 2. When fewer than three applicants were entered, this is a
        ' padding blank.
        If tempBuildingStructures.Count > 2 Then
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_氏名又は名称のフリガナ_上段, tempBuildingStructures.Item(2).CompanyKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_氏名又は名称のフリガナ_下段, tempBuildingStructures.Item(2).PersonKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_氏名又は名称_上段, tempBuildingStructures.Item(2).CompanyName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_氏名又は名称_下段, tempBuildingStructures.Item(2).PersonName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_郵便番号, tempBuildingStructures.Item(2).ZipCode)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_住所_上段, tempBuildingStructures.Item(2).Address1)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_住所_下段, tempBuildingStructures.Item(2).Address2)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者3_電話番号, tempBuildingStructures.Item(2).Telephone)
        End If
        ' Slot 4 reads list index 3, with the same packing and blank-fill rules as the slots
        ' above.
        If tempBuildingStructures.Count > 3 Then
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_氏名又は名称のフリガナ_上段, tempBuildingStructures.Item(3).CompanyKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_氏名又は名称のフリガナ_下段, tempBuildingStructures.Item(3).PersonKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_氏名又は名称_上段, tempBuildingStructures.Item(3).CompanyName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_氏名又は名称_下段, tempBuildingStructures.Item(3).PersonName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_郵便番号, tempBuildingStructures.Item(3).ZipCode)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_住所_上段, tempBuildingStructures.Item(3).Address1)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_住所_下段, tempBuildingStructures.Item(3).Address2)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者4_電話番号, tempBuildingStructures.Item(3).Telephone)
        End If
        ' Slot 5 reads list index 4. It is the last slot written, and any list entries beyond it
        ' are ignored.
        If tempBuildingStructures.Count > 4 Then
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_氏名又は名称のフリガナ_上段, tempBuildingStructures.Item(4).CompanyKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_氏名又は名称のフリガナ_下段, tempBuildingStructures.Item(4).PersonKana)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_氏名又は名称_上段, tempBuildingStructures.Item(4).CompanyName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_氏名又は名称_下段, tempBuildingStructures.Item(4).PersonName)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_郵便番号, tempBuildingStructures.Item(4).ZipCode)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_住所_上段, tempBuildingStructures.Item(4).Address1)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_住所_下段, tempBuildingStructures.Item(4).Address2)
            SetValue(DocumentDesignKeys.第二面別紙1_申請者5_電話番号, tempBuildingStructures.Item(4).Telephone)
        End If

        ' The three free-text lines of other required matters are copied one to one with no entry
        ' check. Whatever GetValue returns, including an empty value, is written into the matching
        ' form line.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1)
        SetValue(DocumentDesignKeys.第二面別紙1_その他必要な情報_1行目, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等2)
        SetValue(DocumentDesignKeys.第二面別紙1_その他必要な情報_2行目, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3)
        SetValue(DocumentDesignKeys.第二面別紙1_その他必要な情報_3行目, tempStr)
    End Sub
#End Region


#Region "設計　-　第二面（別紙3）"
    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     設計　-　第二面（別紙3）</summary>
    ''' --------------------------------------------------------------------
    Private Sub SyncDesignApplicationReport2_Separate3()
        ' Scratch string reused for every field in this method. Each field's read begins with a
        ' plain assignment, so nothing from the previous field carries over.
        Dim tempStr As String = ""                      '一時格納用
        ' Unlike the applicant annex, owners are not packed or checked for entry. Owner N always
        ' fills slot N, so an unentered owner still writes whatever GetValue returns for its keys,
        ' which keeps a gap where the summary has one.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ)
        ' Company-name kana goes to the upper kana line and person-name kana to the lower one, the
        ' same layout the applicant annex uses.
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_氏名又は名称のフリガナ_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_氏名又は名称のフリガナ_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_氏名又は名称_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_氏名又は名称_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_郵便番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_郵便番号, tempStr)
        ' The address starts with a plain assignment on the prefecture, which resets tempStr.
        ' Starting it with += instead would prepend the postal code just read. The three parts are
        ' then joined with no separator.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_都道府県)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_市区郡)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_区町村)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_住所_上段, tempStr)
        ' The lower address line holds only the street part, read on its own without joining.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_番地)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_住所_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_電話番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主1_電話番号, tempStr)

        ' Owner 2 is copied the same way, into slot 2, regardless of whether owner 1 was entered.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_氏名又は名称のフリガナ_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_氏名又は名称のフリガナ_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_氏名又は名称_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_氏名又は名称_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_郵便番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_郵便番号, tempStr)
        ' Same reset-then-append order as owner 1, so owner 2's postal code cannot leak into the
        ' address.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_都道府県)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_市区郡)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_区町村)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_住所_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_番地)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_住所_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_電話番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主2_電話番号, tempStr)

        ' Owner 3 maps to slot 3 with the same field layout.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_氏名又は名称のフリガナ_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_氏名又は名称のフリガナ_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_氏名又は名称_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_氏名又は名称_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_郵便番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_郵便番号, tempStr)
        ' Prefecture, city/county and ward/town/village are joined without a separator for the
        ' upper address line.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_都道府県)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_市区郡)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_区町村)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_住所_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_番地)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_住所_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_電話番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主3_電話番号, tempStr)

        ' Owner 4 maps to slot 4 with the same field layout.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_氏名又は名称のフリガナ_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_氏名又は名称のフリガナ_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_氏名又は名称_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_氏名又は名称_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_郵便番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_郵便番号, tempStr)
        ' The prefecture read resets tempStr before the city and ward parts are appended.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_都道府県)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_市区郡)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_区町村)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_住所_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_番地)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_住所_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_電話番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主4_電話番号, tempStr)

        ' Owner 5 is the last owner slot written on this annex.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_氏名又は名称のフリガナ_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_氏名又は名称のフリガナ_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_氏名又は名称_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_氏名又は名称_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_郵便番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_郵便番号, tempStr)
        ' Same three-part join as the other owners; the street part follows on its own line.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_都道府県)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_市区郡)
        tempStr += _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_区町村)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_住所_上段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_番地)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_住所_下段, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_電話番号)
        SetValue(DocumentDesignKeys.第二面別紙3_建築主5_電話番号, tempStr)

        ' Three free-text lines of other required matters for the owner annex, copied one to one
        ' with no entry check, as on the applicant annex.
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1)
        SetValue(DocumentDesignKeys.第二面別紙3_その他必要な情報_1行目, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等2)
        SetValue(DocumentDesignKeys.第二面別紙3_その他必要な情報_2行目, tempStr)
        tempStr = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3)
        SetValue(DocumentDesignKeys.第二面別紙3_その他必要な情報_3行目, tempStr)
    End Sub
#End Region

#End Region

End Class
End Namespace

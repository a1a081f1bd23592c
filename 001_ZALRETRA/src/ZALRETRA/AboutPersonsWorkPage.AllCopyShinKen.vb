' Copy actions for the persons page fill its agent, applicant and building-owner entry fields. The
' values come either from the document's application summary, under design-phase (設計_) keys, or
' from address controls elsewhere on the same page. Each click handler writes straight into
' control Text properties and overwrites whatever the user had typed, with no prompt and no check
' of the incoming value. The five per-row address buttons all route through
' OwnerAddressCopyFromTypical, which picks its source controls from the main window's current
' Season. The txtKen… and cmbKen… row controls are targets of both those row buttons and the bulk
' owner copy, so whichever ran last decides what they hold.
Option Strict Off
Option Explicit On

Imports ZALRETRA.DocumentObjects
Imports ZALRETRA.Utility
Imports Izumi
Imports Izumi.IO

Imports System.Xml.XPath
Imports System.Windows.Forms.Integration

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "コピー処理"

    ''' <summary>
    ''' 代理者タブ
    ''' </summary>
    Private Sub btnDaiChoCopy2_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles btnDaiChoCopy2.Click
        ' Fills the ten C_A2 fields from the design-phase agent (設計_代理者) entries of the
        ' application summary. The fields are company kana, company, name kana, name, postal code,
        ' prefecture, city, town, house number and telephone. Values are read from _document, not
        ' from any control on the page, so the result is whatever ApplicationSummary currently
        ' holds for those keys, regardless of what other fields on screen show.
        txtComp_kana_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名カナ)
        txtComp_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
        txtName_kana_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名カナ)
        txtName_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
        txtZip_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_郵便番号)
        ' The prefecture target is a combo box, so the stored value is assigned to its Text rather
        ' than chosen by index; the remaining targets are plain text assignments.
        cmbAdd_C_A2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
        txtAdd_C_A2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
        txtAdd_C_A2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
        txtAdd_C_A2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
        txtTel_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_電話番号)
    End Sub
    ''' <summary>
    ''' Targets exactly the same ten C_A2 controls as btnDaiChoCopy2_Click but reads the
    ''' design-phase applicant keys instead. The two buttons are therefore alternative sources for
    ''' one block of fields, and the later click replaces every field the earlier one set.
    ''' </summary>
    Private Sub btnDaiChoCopy3_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles btnDaiChoCopy3.Click
        ' These applicant keys carry no slot number. They are separate keys from the numbered
        ' 設計_申請者1 to 設計_申請者5 keys that btnAllCopyShin_Click reads, so changing one set does not
        ' affect the other.
        txtComp_kana_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名カナ)
        txtComp_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
        txtName_kana_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名カナ)
        txtName_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
        txtZip_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_郵便番号)
        cmbAdd_C_A2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
        txtAdd_C_A2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
        txtAdd_C_A2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
        txtAdd_C_A2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
        ' Telephone is the last of the ten assignments; the order of the assignments has no effect
        ' on the result, since each line writes a different control from a different key.
        txtTel_C_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_電話番号)
    End Sub

    ''' <summary>
    ''' 共通の住所呼び出し
    ''' </summary>
    Private Sub OwnerAddressCopyFromTypical(ByRef PostCode As MaskedTextBoxEx, ByRef Pref As ComboBox, _
                                            ByRef City As TextBox, ByRef Towns As TextBox, _
                                            ByRef HouseNumber As TextBox, ByRef Telephone As TextBox)
        ' 設計評価と変更設計評価のときは、設計側を、
        ' 建設評価と変更建設評価の場合には建設を優先
        Select Case _root.MainWindow.Season
            ' In design evaluation and changed design evaluation seasons, the source is the page's
            ' A3 controls. Only postal code, prefecture, the three address parts and telephone are
            ' written. Any company or name fields belonging to the same row are left untouched, so
            ' a row keeps its own person while taking the shared address.
            Case ZALRETRAConstants.Season.設計評価, ZALRETRAConstants.Season.変更設計評価
                ' The values come from the live on-screen A3 controls, not from _document.
                ' Whatever is typed there at the moment of the click is copied as it stands,
                ' including empty text, and later edits to A3 do not flow into the row.
                PostCode.Text = txtZip_A3.Text
                Pref.Text = cmbAdd_A3_1.Text
                City.Text = txtAdd_A3_2.Text
                Towns.Text = txtAdd_A3_3.Text
                HouseNumber.Text = txtAdd_A3_4.Text
                Telephone.Text = txtTel_A3.Text
            ' Construction evaluation and changed construction evaluation seasons take the K_A3
            ' controls instead. The six targets are assigned in the same order as in the design
            ' branch, so callers get the same field mapping whichever branch runs.
            Case ZALRETRAConstants.Season.建設評価, ZALRETRAConstants.Season.変更建設評価
                PostCode.Text = txtZip_K_A3.Text
                Pref.Text = cmbAdd_K_A3_1.Text
                City.Text = txtAdd_K_A3_2.Text
                Towns.Text = txtAdd_K_A3_3.Text
                HouseNumber.Text = txtAdd_K_A3_4.Text
                Telephone.Text = txtTel_K_A3.Text
            ' For the two long-term quality housing seasons, the branch is empty. With no Case
            ' Else, those seasons and any Season value not listed leave all six target fields
            ' unchanged, and the button click appears to do nothing.
            Case ZALRETRAConstants.Season.長期優良住宅, ZALRETRAConstants.Season.長期優良住宅変更
        End Select
    End Sub

    ''' <summary>
    ''' 住所記入欄コピー
    ''' </summary>
    Private Sub btnDaiKenAddCopy1_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles btnDaiKenAddCopy1.Click
        ' Row 1 of the building-owner block passes that row's postal code, prefecture combo, three
        ' address boxes and telephone box. The helper matches arguments by position (PostCode,
        ' Pref, City, Towns, HouseNumber, Telephone), so swapping two arguments would, for
        ' example, put the source city into the target town field.
        OwnerAddressCopyFromTypical(txtKenZip_1, cmbKenAdd_1_1, txtKenAdd_1_2, _
                                     txtKenAdd_1_3, txtKenAdd_1_4, txtKenTel_1)
    End Sub
    Private Sub btnDaiKenAddCopy2_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles btnDaiKenAddCopy2.Click
        ' Rows 2 to 5 repeat the pattern with their own numbered controls, so each button touches
        ' only its own row. For instance, in a 建設評価 season this button copies txtZip_K_A3 into
        ' txtKenZip_2 and cmbAdd_K_A3_1 into cmbKenAdd_2_1, and leaves rows 1 and 3 to 5 as they
        ' are.
        OwnerAddressCopyFromTypical(txtKenZip_2, cmbKenAdd_2_1, txtKenAdd_2_2, _
                                     txtKenAdd_2_3, txtKenAdd_2_4, txtKenTel_2)
    End Sub
    Private Sub btnDaiKenAddCopy3_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnDaiKenAddCopy3.Click
        OwnerAddressCopyFromTypical(txtKenZip_3, cmbKenAdd_3_1, txtKenAdd_3_2, _
                                     txtKenAdd_3_3, txtKenAdd_3_4, txtKenTel_3)
    End Sub
    Private Sub btnDaiKenAddCopy4_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnDaiKenAddCopy4.Click
        OwnerAddressCopyFromTypical(txtKenZip_4, cmbKenAdd_4_1, txtKenAdd_4_2, _
                                     txtKenAdd_4_3, txtKenAdd_4_4, txtKenTel_4)
    End Sub
    Private Sub btnDaiKenAddCopy5_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnDaiKenAddCopy5.Click
        ' Last of the five rows. No collection or loop ties the rows together, so a sixth row
        ' would need its own button, handler and set of numbered controls passed in the same
        ' positional order.
        OwnerAddressCopyFromTypical(txtKenZip_5, cmbKenAdd_5_1, txtKenAdd_5_2, _
                                    txtKenAdd_5_3, txtKenAdd_5_4, txtKenTel_5)
    End Sub

    ''' <summary>
    ''' 設計時の申請者の内容を申請者に一括コピーボタン押下時処理
    ''' </summary>
    Private Sub btnAllCopyShin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllCopyShin.Click
        ' Copies applicant slot 1 from the numbered design-phase keys into the txtShin…_1 and
        ' cmbShinAdd_1_1 controls. Each slot maps ten keys to ten controls in a fixed order:
        ' company kana, company, name kana, name, postal code, prefecture, city, town, house
        ' number, telephone.
        txtShinComp_K_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ)
        txtShinComp_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
        txtShinName_K_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名カナ)
        txtShinName_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
        txtShinZip_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_郵便番号)
        cmbShinAdd_1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_都道府県)
        txtShinAdd_1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_市区郡)
        txtShinAdd_1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_区町村)
        txtShinAdd_1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_番地)
        txtShinTel_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_電話番号)

        ' Slots 2 to 5 follow the same ten-field mapping, with the slot number appearing both in
        ' the key name and in the control-name suffix. Every slot is copied unconditionally,
        ' whether or not the matching row on screen already holds data.
        txtShinComp_K_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ)
        txtShinComp_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名)
        txtShinName_K_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名カナ)
        txtShinName_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名)
        txtShinZip_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_郵便番号)
        cmbShinAdd_2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_都道府県)
        txtShinAdd_2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_市区郡)
        txtShinAdd_2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_区町村)
        txtShinAdd_2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_番地)
        txtShinTel_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_電話番号)

        ' Slot 3; a typo in either the key's slot digit or the control suffix here would silently
        ' cross-copy between slots, since nothing checks that they agree.
        txtShinComp_K_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ)
        txtShinComp_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名)
        txtShinName_K_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名カナ)
        txtShinName_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名)
        txtShinZip_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_郵便番号)
        cmbShinAdd_3_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_都道府県)
        txtShinAdd_3_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_市区郡)
        txtShinAdd_3_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_区町村)
        txtShinAdd_3_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_番地)
        txtShinTel_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者3_電話番号)

        txtShinComp_K_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ)
        txtShinComp_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名)
        txtShinName_K_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名カナ)
        txtShinName_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名)
        txtShinZip_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_郵便番号)
        cmbShinAdd_4_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_都道府県)
        txtShinAdd_4_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_市区郡)
        txtShinAdd_4_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_区町村)
        txtShinAdd_4_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_番地)
        txtShinTel_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者4_電話番号)

        ' Slot 5 is the last applicant slot the method reads; the applicant block has no row-level
        ' address button in this file, so this bulk copy is its only copy path here.
        txtShinComp_K_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ)
        txtShinComp_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名)
        txtShinName_K_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名カナ)
        txtShinName_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名)
        txtShinZip_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_郵便番号)
        cmbShinAdd_5_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_都道府県)
        txtShinAdd_5_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_市区郡)
        txtShinAdd_5_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_区町村)
        txtShinAdd_5_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_番地)
        txtShinTel_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者5_電話番号)

        ' The three free-text other-items fields are copied last and belong to no numbered slot.
        ' After the handler runs, 53 controls (5 slots × 10 fields + 3) hold the document's
        ' design-phase applicant values.
        txtShinEtc1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1)
        txtShinEtc2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等2)
        txtShinEtc3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3)
    End Sub
    ''' <summary>
    ''' 設計時の建築主の内容を建築主に一括コピーボタン押下時処理
    ''' </summary>
    Private Sub btnAllCopyKen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllCopyKen.Click
        ' Mirrors btnAllCopyShin_Click slot for slot, using 設計_建築主 keys. Its targets include the
        ' same txtKenZip_n, cmbKenAdd_n_1, txtKenAdd_n_2 to _4 and txtKenTel_n controls that the
        ' per-row address buttons fill. Running it after a row button replaces that row's address
        ' with the stored design-phase one, and a row button clicked afterwards replaces it again
        ' with the A3 or K_A3 address.
        txtKenComp_K_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ)
        txtKenComp_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名)
        txtKenName_K_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ)
        txtKenName_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名)
        ' txtKenZip_1 here is the same control OwnerAddressCopyFromTypical receives as PostCode
        ' from btnDaiKenAddCopy1_Click.
        txtKenZip_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_郵便番号)
        cmbKenAdd_1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_都道府県)
        txtKenAdd_1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_市区郡)
        txtKenAdd_1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_区町村)
        txtKenAdd_1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_番地)
        txtKenTel_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_電話番号)

        txtKenComp_K_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ)
        txtKenComp_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名)
        txtKenName_K_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ)
        txtKenName_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名)
        txtKenZip_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_郵便番号)
        cmbKenAdd_2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_都道府県)
        txtKenAdd_2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_市区郡)
        txtKenAdd_2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_区町村)
        txtKenAdd_2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_番地)
        txtKenTel_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_電話番号)

        txtKenComp_K_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ)
        txtKenComp_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名)
        txtKenName_K_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ)
        txtKenName_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名)
        txtKenZip_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_郵便番号)
        cmbKenAdd_3_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_都道府県)
        txtKenAdd_3_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_市区郡)
        txtKenAdd_3_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_区町村)
        txtKenAdd_3_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_番地)
        txtKenTel_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_電話番号)

        txtKenComp_K_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ)
        txtKenComp_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名)
        txtKenName_K_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ)
        txtKenName_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名)
        txtKenZip_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_郵便番号)
        cmbKenAdd_4_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_都道府県)
        txtKenAdd_4_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_市区郡)
        txtKenAdd_4_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_区町村)
        txtKenAdd_4_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_番地)
        txtKenTel_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_電話番号)


        ' Slot 5's six address fields are also the ones btnDaiKenAddCopy5_Click writes. Its
        ' company and name fields are written only by this handler in this file.
        txtKenComp_K_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ)
        txtKenComp_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名)
        txtKenName_K_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ)
        txtKenName_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名)
        txtKenZip_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_郵便番号)
        cmbKenAdd_5_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_都道府県)
        txtKenAdd_5_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_市区郡)
        txtKenAdd_5_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_区町村)
        txtKenAdd_5_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_番地)
        txtKenTel_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_電話番号)

        ' As in the applicant copy, the three other-items fields close the method. In total, 53
        ' owner controls are overwritten from the document in one click.
        txtKenEtc1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1)
        txtKenEtc2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等2)
        txtKenEtc3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3)
    End Sub
#End Region

End Class
End Namespace

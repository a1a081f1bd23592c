' Routes the save and clear buttons for each row of the related-parties input grid to shared
' registration and clear routines. Each handler only picks one row's controls and passes them by
' position, with a leading integer, to ApplicantRegistry, ApplicantRegistry_Designer,
' ApplicantRegistry_Builder, ApplicantClear or ApplicantClear_Designer. No state is kept here, and
' the handlers do not depend on one another. The row a call acts on comes from which controls are
' passed, so argument order must match each routine's parameter order.
Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "1-2-7. （必須）関係者の登録 / 関係者情報　登録/管理/設計・登録/管理事務所/工事関係/依頼者"

    ''' <summary>
    ''' Passes 5 with row 4's controls in this order: qualification combos and number, company,
    ''' name, office combos and number, zip, an address combo with three address text boxes, and
    ''' phone. Swapping two arguments of the same control type would compile but mix up the fields.
    ''' </summary>
    Private Sub btnKanriSave4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriSave4.Click
        ApplicantRegistry_Designer(5, cmbKanriShikaku_4, cmbKanriShikakuTouroku_4, txtKanriShikakuNo_4, txtKanriComp_4, txtKanriName_4, cmbKanriJimu_4, cmbKanriJimuTouroku_4, txtKanriJimuNo_4, txtKanriZip_4, cmbKanriAdd_4_1, txtKanriAdd_4_2, txtKanriAdd_4_3, txtKanriAdd_4_4, txtKanriTel_4)
    End Sub

    ''' <summary>
    ''' The leading value is the same 5 as in the row-4 handler. Only the control set differs, so
    ''' the number alone does not tell rows 4 and 5 apart.
    ''' </summary>
    Private Sub btnKanriSave5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriSave5.Click
        ApplicantRegistry_Designer(5, cmbKanriShikaku_5, cmbKanriShikakuTouroku_5, txtKanriShikakuNo_5, txtKanriComp_5, txtKanriName_5, cmbKanriJimu_5, cmbKanriJimuTouroku_5, txtKanriJimuNo_5, txtKanriZip_5, cmbKanriAdd_5_1, txtKanriAdd_5_2, txtKanriAdd_5_3, txtKanriAdd_5_4, txtKanriTel_5)
    End Sub

    ''' <summary>
    ''' Builder rows pass eleven arguments: 6, company, name, permit combo and number, zip, address
    ''' combo plus three address boxes, and phone. Unlike requester rows, they have no kana fields.
    ''' </summary>
    Private Sub btnSekouSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouSave1.Click
        ApplicantRegistry_Builder(6, txtSekouComp_1, txtSekouName_1, cmbSekouKyoka_1, txtSekouKyokaNo_1, txtSekouZip_1, cmbSekouAdd_1_1, txtSekouAdd_1_2, txtSekouAdd_1_3, txtSekouAdd_1_4, txtSekouTel_1)
    End Sub

    ''' <summary>
    ''' Rows 2 to 5 repeat the row-1 call with their own suffix and the same value 6. Adding a row
    ''' means copying this shape and renaming every control.
    ''' </summary>
    Private Sub btnSekouSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouSave2.Click
        ApplicantRegistry_Builder(6, txtSekouComp_2, txtSekouName_2, cmbSekouKyoka_2, txtSekouKyokaNo_2, txtSekouZip_2, cmbSekouAdd_2_1, txtSekouAdd_2_2, txtSekouAdd_2_3, txtSekouAdd_2_4, txtSekouTel_2)
    End Sub

    Private Sub btnSekouSave3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouSave3.Click
        ApplicantRegistry_Builder(6, txtSekouComp_3, txtSekouName_3, cmbSekouKyoka_3, txtSekouKyokaNo_3, txtSekouZip_3, cmbSekouAdd_3_1, txtSekouAdd_3_2, txtSekouAdd_3_3, txtSekouAdd_3_4, txtSekouTel_3)
    End Sub

    Private Sub btnSekouSave4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouSave4.Click
        ApplicantRegistry_Builder(6, txtSekouComp_4, txtSekouName_4, cmbSekouKyoka_4, txtSekouKyokaNo_4, txtSekouZip_4, cmbSekouAdd_4_1, txtSekouAdd_4_2, txtSekouAdd_4_3, txtSekouAdd_4_4, txtSekouTel_4)
    End Sub

    Private Sub btnSekouSave5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouSave5.Click
        ApplicantRegistry_Builder(6, txtSekouComp_5, txtSekouName_5, cmbSekouKyoka_5, txtSekouKyokaNo_5, txtSekouZip_5, cmbSekouAdd_5_1, txtSekouAdd_5_2, txtSekouAdd_5_3, txtSekouAdd_5_4, txtSekouTel_5)
    End Sub

    '依頼者の登録
    Private Sub btnIraSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraSave1.Click
        '準備
        ApplicantRegistry(1, txtIraComp_K_1, txtIraComp_1, txtIraName_K_1, txtIraName_1, txtIraZip_1, cmbIraAdd_1_1, txtIraAdd_1_2, txtIraAdd_1_3, txtIraAdd_1_4, txtIraTel_1)
    End Sub

    ''' <summary>
    ''' Requester rows all pass 1. Each passes a kana text box before the plain one for both company
    ''' and name, matching ApplicantRegistry's order.
    ''' </summary>
    Private Sub btnIraSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraSave2.Click
        '準備
        ApplicantRegistry(1, txtIraComp_K_2, txtIraComp_2, txtIraName_K_2, txtIraName_2, txtIraZip_2, cmbIraAdd_2_1, txtIraAdd_2_2, txtIraAdd_2_3, txtIraAdd_2_4, txtIraTel_2)
    End Sub

    Private Sub btnIraSave3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraSave3.Click
        '準備
        ApplicantRegistry(1, txtIraComp_K_3, txtIraComp_3, txtIraName_K_3, txtIraName_3, txtIraZip_3, cmbIraAdd_3_1, txtIraAdd_3_2, txtIraAdd_3_3, txtIraAdd_3_4, txtIraTel_3)
    End Sub

    Private Sub btnIraSave4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraSave4.Click
        '準備
        ApplicantRegistry(1, txtIraComp_K_4, txtIraComp_4, txtIraName_K_4, txtIraName_4, txtIraZip_4, cmbIraAdd_4_1, txtIraAdd_4_2, txtIraAdd_4_3, txtIraAdd_4_4, txtIraTel_4)
    End Sub

    Private Sub btnIraSave5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraSave5.Click
        '準備
        ApplicantRegistry(1, txtIraComp_K_5, txtIraComp_5, txtIraName_K_5, txtIraName_5, txtIraZip_5, cmbIraAdd_5_1, txtIraAdd_5_2, txtIraAdd_5_3, txtIraAdd_5_4, txtIraTel_5)
    End Sub

    '依頼者クリア
    Private Sub btnClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear1.Click
        '準備
        ApplicantClear(1, txtComp_kana_A1, txtComp_A1, txtName_kana_A1, txtName_A1, txtZip_A1, cmbAdd_A1_1, txtAdd_A1_2, txtAdd_A1_3, txtAdd_A1_4, txtTel_A1)
    End Sub

    ''' <summary>
    ''' Unlike the save handlers, the clear handlers pass the row's own number (1, 2, 3). They also
    ''' act on the _A-suffixed controls, not the requester rows saved above.
    ''' </summary>
    Private Sub btnClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear2.Click
        '準備
        ApplicantClear(2, txtComp_Kana_A2, txtComp_A2, txtName_Kana_A2, txtName_A2, txtZip_A2, cmbAdd_A2_1, txtAdd_A2_2, txtAdd_A2_3, txtAdd_A2_4, txtTel_A2)
    End Sub

    Private Sub btnClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear3.Click
        '準備
        ApplicantClear(3, txtComp_Kana_A3, txtComp_A3, txtName_Kana_A3, txtName_A3, txtZip_A3, cmbAdd_A3_1, txtAdd_A3_2, txtAdd_A3_3, txtAdd_A3_4, txtTel_A3)
    End Sub

    ''' <summary>
    ''' This button switches to the designer-shaped clear routine and the B1 controls while passing
    ''' 4. Its fourteen controls follow the same order as ApplicantRegistry_Designer's.
    ''' </summary>
    Private Sub btnClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear4.Click
        '準備
        ApplicantClear_Designer(4, cmbShikaku_B1, cmbShikakuTouroku_B1, txtShikakuNo_B1, txtComp_B1, txtName_B1, cmbJimu_B1, cmbJimuTouroku_B1, txtJimuNo_B1, txtZip_B1, cmbAdd_B1_1, txtAdd_B1_2, txtAdd_B1_3, txtAdd_B1_4, txtTel_B1)
    End Sub

    ''' <summary>
    ''' Clears the _K_A-suffixed copies of the requester fields with the same routine and the
    ''' numbering 1 to 3 that btnClear1 to btnClear3 use.
    ''' </summary>
    Private Sub btnDaiKenClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiKenClear1.Click
        ApplicantClear(1, txtComp_kana_K_A1, txtComp_K_A1, txtName_kana_K_A1, txtName_K_A1, txtZip_K_A1, cmbAdd_K_A1_1, txtAdd_K_A1_2, txtAdd_K_A1_3, txtAdd_K_A1_4, txtTel_K_A1)
    End Sub

    Private Sub btnDaiKenClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiKenClear2.Click
        ' Row 1 spells the kana boxes "kana" and rows 2 and 3 spell them "Kana". The names here
        ' must match the declared controls exactly.
        ApplicantClear(2, txtComp_Kana_K_A2, txtComp_K_A2, txtName_Kana_K_A2, txtName_K_A2, txtZip_K_A2, cmbAdd_K_A2_1, txtAdd_K_A2_2, txtAdd_K_A2_3, txtAdd_K_A2_4, txtTel_K_A2)
    End Sub

    Private Sub btnDaiKenClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiKenClear3.Click
        ' This is the last of the three; a fourth _K_ row would need its own handler and number.
        ApplicantClear(3, txtComp_Kana_K_A3, txtComp_K_A3, txtName_Kana_K_A3, txtName_K_A3, txtZip_K_A3, cmbAdd_K_A3_1, txtAdd_K_A3_2, txtAdd_K_A3_3, txtAdd_K_A3_4, txtTel_K_A3)
    End Sub

#End Region

End Class
End Namespace

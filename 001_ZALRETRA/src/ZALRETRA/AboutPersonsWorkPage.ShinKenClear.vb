' Handles the clear buttons on the persons work page. Each Click handler picks one row of input
' controls and passes that row, with a CommonDataObjects.RegisteredCompany.ReferenceTypes value,
' to one of three helpers on the same form. ApplicantClear_Designer takes fourteen controls,
' ApplicantClear_Builder takes ten, and ApplicantClear takes ten in a company, name, zip, address
' and tel shape. The handlers share no state beyond the form's controls, and the only extra step
' any handler takes is the _select_N uncheck in the 真正 group. Rows are addressed purely by control
' suffix, so a new row needs its own button, controls and handler copying this pattern.
Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "イベント処理(代表建設業者クリア)"

    ''' <summary>
    ''' The button number does not match the control suffix: btnDaiKenClear4 drives the _K_B1
    ''' controls, btnDaiKenClear5 the _K_B2 controls and btnDaiKenClear6 the _K_C1 controls, so
    ''' check the suffix rather than the button number when rewiring. The fourteen arguments run as
    ''' the Shikaku combo pair and ShikakuNo box, then Comp and Name, then the Jimu combo pair and
    ''' JimuNo box, then Zip, the address combo with three address boxes, and Tel.
    ''' </summary>
    Private Sub btnDaiKenClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiKenClear4.Click
        Call Me.ApplicantClear_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.技術者1, Me.cmbShikaku_K_B1, Me.cmbShikakuTouroku_K_B1, Me.txtShikakuNo_K_B1, Me.txtComp_K_B1, Me.txtName_K_B1, Me.cmbJimu_K_B1, Me.cmbJimuTouroku_K_B1, Me.txtJimuNo_K_B1, Me.txtZip_K_B1, Me.cmbAdd_K_B1_1, Me.txtAdd_K_B1_2, Me.txtAdd_K_B1_3, Me.txtAdd_K_B1_4, Me.txtTel_K_B1)
    End Sub

    ''' <summary>
    ''' Same fourteen-argument shape as the handler above, but for the _K_B2 row. It passes 代表建設業者
    ''' where btnDaiKenClear4 passes 技術者1, so the two rows reach the helper with different reference
    ''' types.
    ''' </summary>
    Private Sub btnDaiKenClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiKenClear5.Click
        Call Me.ApplicantClear_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.代表建設業者, Me.cmbShikaku_K_B2, Me.cmbShikakuTouroku_K_B2, Me.txtShikakuNo_K_B2, Me.txtComp_K_B2, Me.txtName_K_B2, Me.cmbJimu_K_B2, Me.cmbJimuTouroku_K_B2, Me.txtJimuNo_K_B2, Me.txtZip_K_B2, Me.cmbAdd_K_B2_1, Me.txtAdd_K_B2_2, Me.txtAdd_K_B2_3, Me.txtAdd_K_B2_4, Me.txtTel_K_B2)
    End Sub

    ''' <summary>
    ''' Only this handler uses ApplicantClear_Builder. Its ten arguments are Comp, Name, the Kyoka
    ''' combo and KyokaNo box, Zip, the address combo plus three address boxes, and Tel, with no
    ''' Shikaku or Jimu controls, and it passes 代表建築士.
    ''' </summary>
    Private Sub btnDaiKenClear6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiKenClear6.Click
        Call Me.ApplicantClear_Builder(CommonDataObjects.RegisteredCompany.ReferenceTypes.代表建築士, Me.txtComp_K_C1, Me.txtName_K_C1, Me.cmbKyoka_K_C1, Me.txtKyokaNo_K_C1, Me.txtZip_K_C1, Me.cmbAdd_K_C1_1, Me.txtAdd_K_C1_2, Me.txtAdd_K_C1_3, Me.txtAdd_K_C1_4, Me.txtTel_K_C1)
    End Sub

#End Region

#Region "イベント処理(代表調査員クリア)"
    ''' <summary>
    ''' Both 代表調査員 rows send the same reference type and differ only in the _C_A1 or _C_A2 suffix of
    ''' the controls they pass.
    ''' </summary>
    Private Sub btnDaiChoClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiChoClear1.Click
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.代表調査員, Me.txtComp_kana_C_A1, Me.txtComp_C_A1, Me.txtName_kana_C_A1, Me.txtName_C_A1, Me.txtZip_C_A1, Me.cmbAdd_C_A1_1, Me.txtAdd_C_A1_2, Me.txtAdd_C_A1_3, Me.txtAdd_C_A1_4, Me.txtTel_C_A1)
    End Sub

    Private Sub btnDaiChoClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaiChoClear2.Click
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.代表調査員, Me.txtComp_kana_C_A2, Me.txtComp_C_A2, Me.txtName_kana_C_A2, Me.txtName_C_A2, Me.txtZip_C_A2, Me.cmbAdd_C_A2_1, Me.txtAdd_C_A2_2, Me.txtAdd_C_A2_3, Me.txtAdd_C_A2_4, Me.txtTel_C_A2)
    End Sub

#End Region

#Region "イベント処理(真正クリア)"

    ''' <summary>
    ''' Every ApplicantClear call here passes its ten controls in one fixed order: the _K or _kana
    ''' company box, the company box, the _K or _kana name box, the name box, Zip, the address
    ''' combo, three address boxes, then Tel. Because the parameters are positional, keep that order
    ''' when adding a row, or a box meant for one field is handed in another's place.
    ''' </summary>
    Private Sub btnShinClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShinClear1.Click
        '発見事業所をクリアする。
        '通信事業所のパラメータは「1」に設定
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.通信事業所, Me.txtShinComp_K_1, Me.txtShinComp_1, Me.txtShinName_K_1, Me.txtShinName_1, Me.txtShinZip_1, Me.cmbShinAdd_1_1, Me.txtShinAdd_1_2, Me.txtShinAdd_1_3, Me.txtShinAdd_1_4, Me.txtShinTel_1)
        ' Unchecking _select_1 runs only after ApplicantClear returns, so if the helper raises an
        ' exception the check box keeps its state. Each of the five 真正 handlers pairs row N with
        ' _select_N, so btnShinClear3, for example, unchecks _select_3.
        Me._select_1.Checked = False
    End Sub

    Private Sub btnShinClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShinClear2.Click
        '発見事業所をクリアする。
        '通信事業所のパラメータは「1」に設定
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.通信事業所, Me.txtShinComp_K_2, Me.txtShinComp_2, Me.txtShinName_K_2, Me.txtShinName_2, Me.txtShinZip_2, Me.cmbShinAdd_2_1, Me.txtShinAdd_2_2, Me.txtShinAdd_2_3, Me.txtShinAdd_2_4, Me.txtShinTel_2)
        Me._select_2.Checked = False
    End Sub

    Private Sub btnShinClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShinClear3.Click
        '発見事業所をクリアする。
        '通信事業所のパラメータは「1」に設定
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.通信事業所, Me.txtShinComp_K_3, Me.txtShinComp_3, Me.txtShinName_K_3, Me.txtShinName_3, Me.txtShinZip_3, Me.cmbShinAdd_3_1, Me.txtShinAdd_3_2, Me.txtShinAdd_3_3, Me.txtShinAdd_3_4, Me.txtShinTel_3)
        Me._select_3.Checked = False
    End Sub

    Private Sub btnShinClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShinClear4.Click
        '発見事業所をクリアする。
        '通信事業所のパラメータは「1」に設定
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.通信事業所, Me.txtShinComp_K_4, Me.txtShinComp_4, Me.txtShinName_K_4, Me.txtShinName_4, Me.txtShinZip_4, Me.cmbShinAdd_4_1, Me.txtShinAdd_4_2, Me.txtShinAdd_4_3, Me.txtShinAdd_4_4, Me.txtShinTel_4)
        Me._select_4.Checked = False
    End Sub

    Private Sub btnShinClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShinClear5.Click
        '発見事業所をクリアする。
        '通信事業所のパラメータは「1」に設定
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.通信事業所, Me.txtShinComp_K_5, Me.txtShinComp_5, Me.txtShinName_K_5, Me.txtShinName_5, Me.txtShinZip_5, Me.cmbShinAdd_5_1, Me.txtShinAdd_5_2, Me.txtShinAdd_5_3, Me.txtShinAdd_5_4, Me.txtShinTel_5)
        Me._select_5.Checked = False
    End Sub
#End Region

#Region "イベント処理(建設業者クリア)"
    ''' <summary>
    ''' All five 建設業者 rows pass 複数建設業者 and use the txtKen*_N and cmbKenAdd_N_1 controls, in the same
    ''' ten-argument order as the 真正 rows but with no check box to reset afterwards.
    ''' </summary>
    Private Sub btnKenClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKenClear1.Click
        '建設業者をクリアする。
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.複数建設業者, Me.txtKenComp_K_1, Me.txtKenComp_1, Me.txtKenName_K_1, Me.txtKenName_1, Me.txtKenZip_1, Me.cmbKenAdd_1_1, Me.txtKenAdd_1_2, Me.txtKenAdd_1_3, Me.txtKenAdd_1_4, Me.txtKenTel_1)
    End Sub

    Private Sub btnKenClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKenClear2.Click
        '建設業者をクリアする。
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.複数建設業者, Me.txtKenComp_K_2, Me.txtKenComp_2, Me.txtKenName_K_2, Me.txtKenName_2, Me.txtKenZip_2, Me.cmbKenAdd_2_1, Me.txtKenAdd_2_2, Me.txtKenAdd_2_3, Me.txtKenAdd_2_4, Me.txtKenTel_2)
    End Sub

    Private Sub btnKenClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKenClear3.Click
        '建設業者をクリアする。
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.複数建設業者, Me.txtKenComp_K_3, Me.txtKenComp_3, Me.txtKenName_K_3, Me.txtKenName_3, Me.txtKenZip_3, Me.cmbKenAdd_3_1, Me.txtKenAdd_3_2, Me.txtKenAdd_3_3, Me.txtKenAdd_3_4, Me.txtKenTel_3)
    End Sub

    Private Sub btnKenClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKenClear4.Click
        '建設業者をクリアする。
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.複数建設業者, Me.txtKenComp_K_4, Me.txtKenComp_4, Me.txtKenName_K_4, Me.txtKenName_4, Me.txtKenZip_4, Me.cmbKenAdd_4_1, Me.txtKenAdd_4_2, Me.txtKenAdd_4_3, Me.txtKenAdd_4_4, Me.txtKenTel_4)
    End Sub

    Private Sub btnKenClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKenClear5.Click
        '建設業者をクリアする。
        Call Me.ApplicantClear(CommonDataObjects.RegisteredCompany.ReferenceTypes.複数建設業者, Me.txtKenComp_K_5, Me.txtKenComp_5, Me.txtKenName_K_5, Me.txtKenName_5, Me.txtKenZip_5, Me.cmbKenAdd_5_1, Me.txtKenAdd_5_2, Me.txtKenAdd_5_3, Me.txtKenAdd_5_4, Me.txtKenTel_5)
    End Sub

#End Region

#Region "イベント処理(専門家クリア)"
    ''' <summary>
    ''' The 専門家 rows reuse ApplicantClear_Designer with 技術者1, the same type btnDaiKenClear4 passes,
    ''' so the helper gets an identical reference type from the _K_B1 row and from each _Sek row.
    ''' For example, btnSekClear2 sends cmbSekShikaku_2 through txtSekTel_2.
    ''' </summary>
    Private Sub btnSekClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekClear1.Click
        Call Me.ApplicantClear_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.技術者1, Me.cmbSekShikaku_1, Me.cmbSekShikakuTouroku_1, Me.txtSekShikakuNo_1, Me.txtSekComp_1, Me.txtSekName_1, Me.cmbSekJimu_1, Me.cmbSekJimuTouroku_1, Me.txtSekJimuNo_1, Me.txtSekZip_1, Me.cmbSekAdd_1_1, Me.txtSekAdd_1_2, Me.txtSekAdd_1_3, Me.txtSekAdd_1_4, Me.txtSekTel_1)
    End Sub

    Private Sub btnSekClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekClear2.Click
        Call Me.ApplicantClear_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.技術者1, Me.cmbSekShikaku_2, Me.cmbSekShikakuTouroku_2, Me.txtSekShikakuNo_2, Me.txtSekComp_2, Me.txtSekName_2, Me.cmbSekJimu_2, Me.cmbSekJimuTouroku_2, Me.txtSekJimuNo_2, Me.txtSekZip_2, Me.cmbSekAdd_2_1, Me.txtSekAdd_2_2, Me.txtSekAdd_2_3, Me.txtSekAdd_2_4, Me.txtSekTel_2)
    End Sub

    Private Sub btnSekClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekClear3.Click
        ' Row 3 is the last 専門家 row, and like the other handlers outside the 真正 group it does
        ' nothing after the helper call.
        Call Me.ApplicantClear_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.技術者1, Me.cmbSekShikaku_3, Me.cmbSekShikakuTouroku_3, Me.txtSekShikakuNo_3, Me.txtSekComp_3, Me.txtSekName_3, Me.cmbSekJimu_3, Me.cmbSekJimuTouroku_3, Me.txtSekJimuNo_3, Me.txtSekZip_3, Me.cmbSekAdd_3_1, Me.txtSekAdd_3_2, Me.txtSekAdd_3_3, Me.txtSekAdd_3_4, Me.txtSekTel_3)
    End Sub
#End Region

End Class
End Namespace

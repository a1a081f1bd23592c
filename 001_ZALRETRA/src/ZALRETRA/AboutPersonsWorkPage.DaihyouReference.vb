' Connects the page's person-entry buttons to shared fill-in helpers. Each handler picks an
' integer type code and passes the helper the exact set of controls for one section. Three control
' shapes are used: a kana/name/address/phone block, a designer block with Shikaku and Jimu
' registration fields, and a builder block with a Kyoka field. No fields are read or written here.
' All state lives in the form's controls, and the handlers do not depend on each other or on the
' order of clicks.
Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

    Private Sub btnIraAddCopy5_Click(sender As System.Object, e As System.EventArgs) Handles btnIraAddCopy5.Click
        ' Passes only the _5 group's zip, split address and phone controls to the address copy
        ' helper. Unlike every other handler here, it gives no type code and no company or name
        ' controls.
        ClientAddressCopyFromTypical(txtIraZip_5, cmbIraAdd_5_1, txtIraAdd_5_2, txtIraAdd_5_3, txtIraAdd_5_4, txtIraTel_5)
    End Sub


    '@@@20181119　ここから
    ''' <summary>
    ''' 記入者①
    ''' </summary>
    ''' <param name="sender">①ボタン</param>
    Private Sub btnRefer1_Click(sender As System.Object, e As System.EventArgs) Handles btnRefer1.Click
        ' The helper gets this code, not the button, to tell sections apart. Code 1 is also sent
        ' by btnDaiKenRefer1, btnShinRef1 through btnShinRef5 and this button, so the value alone
        ' does not identify the section.
        Dim type As Integer = 1
        ' The helper takes its controls by position: kana company, company, kana name, name, zip,
        ' address combo, three address texts, phone. A new section must keep this order or values
        ' land in the wrong boxes.
        ApplicantReference(type, txtComp_kana_A1, txtComp_A1, txtName_kana_A1, txtName_A1, txtZip_A1, cmbAdd_A1_1, txtAdd_A1_2, txtAdd_A1_3, txtAdd_A1_4, txtTel_A1)
    End Sub

    ''' <summary>
    ''' 記入者②
    ''' </summary>
    ''' <param name="sender">②ボタン</param>
    Private Sub btnRefer2_Click(sender As System.Object, e As System.EventArgs) Handles btnRefer2.Click
        Dim type As Integer = 2
        ApplicantReference(type, txtComp_Kana_A2, txtComp_A2, txtName_Kana_A2, txtName_A2, txtZip_A2, cmbAdd_A2_1, txtAdd_A2_2, txtAdd_A2_3, txtAdd_A2_4, txtTel_A2)
    End Sub

    ''' <summary>
    ''' 記入者③
    ''' </summary>
    ''' <param name="sender">③ボタン</param>
    Private Sub btnRefer3_Click(sender As System.Object, e As System.EventArgs) Handles btnRefer3.Click
        Dim type As Integer = 3
        ApplicantReference(type, txtComp_Kana_A3, txtComp_A3, txtName_Kana_A3, txtName_A3, txtZip_A3, cmbAdd_A3_1, txtAdd_A3_2, txtAdd_A3_3, txtAdd_A3_4, txtTel_A3)
    End Sub


    ''' <summary>
    ''' 記入者（設計関与建築士）
    ''' </summary>
    ''' <param name="sender">④ボタン</param>
    Private Sub btnRefer4_Click(sender As System.Object, e As System.EventArgs) Handles btnRefer4.Click
        Dim type As Integer = 4
        ' The designer variant starts with the Shikaku combo, ShikakuTouroku combo and ShikakuNo
        ' text. Company and name follow with no kana fields, then the Jimu combo, JimuTouroku
        ' combo and JimuNo, and finally the same zip/address/phone tail.
        ApplicantReference_Designer(type, cmbShikaku_B1, cmbShikakuTouroku_B1, txtShikakuNo_B1, txtComp_B1, txtName_B1, cmbJimu_B1, cmbJimuTouroku_B1, txtJimuNo_B1, txtZip_B1, cmbAdd_B1_1, txtAdd_B1_2, txtAdd_B1_3, txtAdd_B1_4, txtTel_B1)
    End Sub

    ''' <summary>
    ''' 記入者（代表建築士）設計図書1（委託）
    ''' </summary>
    Private Sub btnDaiKenRefer1_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiKenRefer1.Click
        Dim type As Integer = 1
        ' The K_A controls repeat the A1 to A3 layout, and btnDaiKenRefer1 to 3 send codes 1 to 3,
        ' the same as btnRefer1 to 3. Only the target controls differ between the two sections.
        ApplicantReference(type, txtComp_kana_K_A1, txtComp_K_A1, txtName_kana_K_A1, txtName_K_A1, txtZip_K_A1, cmbAdd_K_A1_1, txtAdd_K_A1_2, txtAdd_K_A1_3, txtAdd_K_A1_4, txtTel_K_A1)
    End Sub

    ''' <summary>
    ''' 記入者（代表建築士）設計図書1（建築士事務所）
    ''' </summary>
    Private Sub btnDaiKenRefer2_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiKenRefer2.Click
        Dim type As Integer = 2
        ApplicantReference(type, txtComp_Kana_K_A2, txtComp_K_A2, txtName_Kana_K_A2, txtName_K_A2, txtZip_K_A2, cmbAdd_K_A2_1, txtAdd_K_A2_2, txtAdd_K_A2_3, txtAdd_K_A2_4, txtTel_K_A2)
    End Sub

    ''' <summary>
    ''' 記入者（代表建築士）設計図書1（建築士）
    ''' </summary>
    Private Sub btnDaiKenRefer3_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiKenRefer3.Click
        Dim type As Integer = 3
        ApplicantReference(type, txtComp_Kana_K_A3, txtComp_K_A3, txtName_Kana_K_A3, txtName_K_A3, txtZip_K_A3, cmbAdd_K_A3_1, txtAdd_K_A3_2, txtAdd_K_A3_3, txtAdd_K_A3_4, txtTel_K_A3)
    End Sub

    ''' <summary>
    ''' 記入者（代表建築士）設計図書2（委託）
    ''' </summary>
    Private Sub btnDaiKenRefer4_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiKenRefer4.Click
        Dim type As Integer = 4
        ' Same call and code 4 as btnRefer4, but aimed at the K_B1 controls.
        ApplicantReference_Designer(type, cmbShikaku_K_B1, cmbShikakuTouroku_K_B1, txtShikakuNo_K_B1, txtComp_K_B1, txtName_K_B1, cmbJimu_K_B1, cmbJimuTouroku_K_B1, txtJimuNo_K_B1, txtZip_K_B1, cmbAdd_K_B1_1, txtAdd_K_B1_2, txtAdd_K_B1_3, txtAdd_K_B1_4, txtTel_K_B1)
    End Sub

    ''' <summary>
    ''' 記入者（代表建築士）設計図書2（工事監理者）
    ''' </summary>
    Private Sub btnDaiKenRefer5_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiKenRefer5.Click
        Dim type As Integer = 5
        ' Code 5 is sent only here, with the designer argument shape on the K_B2 group.
        ApplicantReference_Designer(type, cmbShikaku_K_B2, cmbShikakuTouroku_K_B2, txtShikakuNo_K_B2, txtComp_K_B2, txtName_K_B2, cmbJimu_K_B2, cmbJimuTouroku_K_B2, txtJimuNo_K_B2, txtZip_K_B2, cmbAdd_K_B2_1, txtAdd_K_B2_2, txtAdd_K_B2_3, txtAdd_K_B2_4, txtTel_K_B2)
    End Sub

    ''' <summary>
    ''' 記入者（代表建築士）設計図書2（工務店）
    ''' </summary>
    Private Sub btnDaiKenRefer6_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiKenRefer6.Click
        Dim type As Integer = 6
        ' The builder variant takes company and name without kana, then the Kyoka combo and
        ' KyokaNo text, then the common zip/address/phone tail. Code 6 is sent only here.
        ApplicantReference_Builder(type, txtComp_K_C1, txtName_K_C1, cmbKyoka_K_C1, txtKyokaNo_K_C1, txtZip_K_C1, cmbAdd_K_C1_1, txtAdd_K_C1_2, txtAdd_K_C1_3, txtAdd_K_C1_4, txtTel_K_C1)
    End Sub

    ''' <summary>
    ''' 記入者（代表昇降機技術者）設計図書1（委託）
    ''' </summary>
    ''' <param name="sender">btnDaiChoRefer1</param>
    Private Sub btnDaiChoRefer1_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiChoRefer1.Click
        Dim type As Integer = 7
        ' Code 7 is sent only here, although the argument shape matches the calls that send codes
        ' 1 to 3.
        ApplicantReference(type, txtComp_kana_C_A1, txtComp_C_A1, txtName_kana_C_A1, txtName_C_A1, txtZip_C_A1, cmbAdd_C_A1_1, txtAdd_C_A1_2, txtAdd_C_A1_3, txtAdd_C_A1_4, txtTel_C_A1)
    End Sub

    ''' <summary>
    ''' 記入者（代表昇降機技術者）設計図書1（検査者・建設業の許可を受けた者）
    ''' </summary>
    ''' <param name="sender">btnDaiChoRefer2</param>
    Private Sub btnDaiChoRefer2_Click(sender As System.Object, e As System.EventArgs) Handles btnDaiChoRefer2.Click
        Dim type As Integer = 2
        ' This handler sends code 2, the same as btnRefer2 and btnDaiKenRefer2, but targets the
        ' C_A2 controls.
        ApplicantReference(type, txtComp_kana_C_A2, txtComp_C_A2, txtName_kana_C_A2, txtName_C_A2, txtZip_C_A2, cmbAdd_C_A2_1, txtAdd_C_A2_2, txtAdd_C_A2_3, txtAdd_C_A2_4, txtTel_C_A2)
    End Sub

    ''' <summary>
    ''' シール申請等
    ''' </summary>
    Private Sub btnShinRef1_Click(sender As System.Object, e As System.EventArgs) Handles btnShinRef1.Click
        Dim type As Integer = 1
        ' All five btnShinRef handlers send code 1. They differ only in the numeric suffix, 1 to
        ' 5, of the controls they pass.
        ApplicantReference(type, txtShinComp_K_1, txtShinComp_1, txtShinName_K_1, txtShinName_1, txtShinZip_1, cmbShinAdd_1_1, txtShinAdd_1_2, txtShinAdd_1_3, txtShinAdd_1_4, txtShinTel_1)
    End Sub

    ''' <summary>
    ''' シール申請等
    ''' </summary>
    Private Sub btnShinRef2_Click(sender As System.Object, e As System.EventArgs) Handles btnShinRef2.Click
        Dim type As Integer = 1
        ' Row 2 of the Shin group; same code and argument order as row 1.
        ApplicantReference(type, txtShinComp_K_2, txtShinComp_2, txtShinName_K_2, txtShinName_2, txtShinZip_2, cmbShinAdd_2_1, txtShinAdd_2_2, txtShinAdd_2_3, txtShinAdd_2_4, txtShinTel_2)
    End Sub

    ''' <summary>
    ''' シール申請等
    ''' </summary>
    ''' <param name="sender">ボタン</param>
    Private Sub btnShinRef3_Click(sender As System.Object, e As System.EventArgs) Handles btnShinRef3.Click
        Dim type As Integer = 1
        ApplicantReference(type, txtShinComp_K_3, txtShinComp_3, txtShinName_K_3, txtShinName_3, txtShinZip_3, cmbShinAdd_3_1, txtShinAdd_3_2, txtShinAdd_3_3, txtShinAdd_3_4, txtShinTel_3)
    End Sub

    ''' <summary>
    ''' シール申請等
    ''' </summary>
    ''' <param name="sender">ボタン</param>
    Private Sub btnShinRef4_Click(sender As System.Object, e As System.EventArgs) Handles btnShinRef4.Click
        Dim type As Integer = 1
        ApplicantReference(type, txtShinComp_K_4, txtShinComp_4, txtShinName_K_4, txtShinName_4, txtShinZip_4, cmbShinAdd_4_1, txtShinAdd_4_2, txtShinAdd_4_3, txtShinAdd_4_4, txtShinTel_4)
    End Sub

    ''' <summary>
    ''' シール申請等
    ''' </summary>
    ''' <param name="sender">ボタン</param>
    Private Sub btnShinRef5_Click(sender As System.Object, e As System.EventArgs) Handles btnShinRef5.Click
        Dim type As Integer = 1
        ApplicantReference(type, txtShinComp_K_5, txtShinComp_5, txtShinName_K_5, txtShinName_5, txtShinZip_5, cmbShinAdd_5_1, txtShinAdd_5_2, txtShinAdd_5_3, txtShinAdd_5_4, txtShinTel_5)
    End Sub

    Private Sub btnKenRef1_Click(sender As System.Object, e As System.EventArgs) Handles btnKenRef1.Click
        Dim type As Integer = 3
        ' Both btnKenRef handlers send code 3 with the txtKen/cmbKen group, rows 1 and 2, in the
        ' same argument order as ApplicantReference above.
        ApplicantReference(type, txtKenComp_K_1, txtKenComp_1, txtKenName_K_1, txtKenName_1, txtKenZip_1, cmbKenAdd_1_1, txtKenAdd_1_2, txtKenAdd_1_3, txtKenAdd_1_4, txtKenTel_1)
    End Sub

    Private Sub btnKenRef2_Click(sender As System.Object, e As System.EventArgs) Handles btnKenRef2.Click
        Dim type As Integer = 3
        ' Row 2 of the Ken group; only the _2 suffix differs from btnKenRef1.
        ApplicantReference(type, txtKenComp_K_2, txtKenComp_2, txtKenName_K_2, txtKenName_2, txtKenZip_2, cmbKenAdd_2_1, txtKenAdd_2_2, txtKenAdd_2_3, txtKenAdd_2_4, txtKenTel_2)
    End Sub
    '@@@20181119　ここまで

End Class
End Namespace

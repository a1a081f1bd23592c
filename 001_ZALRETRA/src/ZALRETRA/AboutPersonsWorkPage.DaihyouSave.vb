' Routes button clicks on this page to five shared helpers: ApplicantReference,
' ApplicantReference_Builder, ApplicantRegistry, ApplicantRegistry_Designer and
' ApplicantRegistry_Builder. Each handler passes a ReferenceTypes value and one fixed row of text
' boxes and combo boxes. The handlers keep no state and do nothing else, so whatever is read from
' or written to the controls is decided inside those helpers. The controls are passed by position,
' so each row must list them in the order the helper's parameters expect.
Imports System.Windows.Forms.Integration
Imports Belsara.Utilitys

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region " 紹建係 "
    ''' <summary>
    ''' 施工参考事例⑤をビルダー参考として登録
    ''' </summary>
    Private Sub btnSekouRef4_Click(sender As Object, e As System.EventArgs) Handles btnSekouRef4.Click
        ' Passes the _4 row of the Sekou controls with ReferenceTypes.Kenchikushi.
        ' ApplicantReference_Builder takes company, name, a Kyoka combo and number, zip, one
        ' address combo, three address text boxes and phone, in that order, with no kana fields.
        Me.ApplicantReference_Builder(CommonDataObjects.RegisteredCompany.ReferenceTypes.Kenchikushi, Me.txtSekouComp_4, Me.txtSekouName_4, Me.cmbSekouKyoka_4, Me.txtSekouKyokaNo_4, Me.txtSekouZip_4, Me.cmbSekouAdd_4_1, Me.txtSekouAdd_4_2, Me.txtSekouAdd_4_3, Me.txtSekouAdd_4_4, Me.txtSekouTel_4)
    End Sub
    ''' <summary>
    ''' 施工参考事例⑥をビルダー参考として登録
    ''' </summary>
    Private Sub btnSekouRef5_Click(sender As Object, e As System.EventArgs) Handles btnSekouRef5.Click
        ' Same call as the _4 handler, differing only in the _5 suffix of every control, so both
        ' rows go to the Kenchikushi reference type.
        Me.ApplicantReference_Builder(CommonDataObjects.RegisteredCompany.ReferenceTypes.Kenchikushi, Me.txtSekouComp_5, Me.txtSekouName_5, Me.cmbSekouKyoka_5, Me.txtSekouKyokaNo_5, Me.txtSekouZip_5, Me.cmbSekouAdd_5_1, Me.txtSekouAdd_5_2, Me.txtSekouAdd_5_3, Me.txtSekouAdd_5_4, Me.txtSekouTel_5)
    End Sub
    ''' <summary>
    ''' 一級　参考見積事例①
    ''' </summary>
    Private Sub btnIraRef1_Click(sender As Object, e As System.EventArgs) Handles btnIraRef1.Click
        ' ApplicantReference takes eleven arguments: the reference type, then each _K_ box before
        ' its plain counterpart for company and name, then zip, address combo, three address boxes
        ' and phone.
        Me.ApplicantReference(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtIraComp_K_1, Me.txtIraComp_1, Me.txtIraName_K_1, Me.txtIraName_1, Me.txtIraZip_1, Me.cmbIraAdd_1_1, Me.txtIraAdd_1_2, Me.txtIraAdd_1_3, Me.txtIraAdd_1_4, Me.txtIraTel_1)
    End Sub
    ''' <summary>
    ''' 一級　参考見積事例②
    ''' </summary>
    Private Sub btnIraRef2_Click(sender As Object, e As System.EventArgs) Handles btnIraRef2.Click
        ' Ira rows 1 through 5 all pass Register1, so the row number lives only in the control
        ' suffix, not in the reference type.
        Me.ApplicantReference(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtIraComp_K_2, Me.txtIraComp_2, Me.txtIraName_K_2, Me.txtIraName_2, Me.txtIraZip_2, Me.cmbIraAdd_2_1, Me.txtIraAdd_2_2, Me.txtIraAdd_2_3, Me.txtIraAdd_2_4, Me.txtIraTel_2)
    End Sub
    ''' <summary>
    ''' 一級　参考見積事例③
    ''' </summary>
    Private Sub btnIraRef3_Click(sender As Object, e As System.EventArgs) Handles btnIraRef3.Click
        ' The address controls follow a _3_1 to _3_4 pattern, where _1 is the combo box and _2 to
        ' _4 are text boxes.
        Me.ApplicantReference(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtIraComp_K_3, Me.txtIraComp_3, Me.txtIraName_K_3, Me.txtIraName_3, Me.txtIraZip_3, Me.cmbIraAdd_3_1, Me.txtIraAdd_3_2, Me.txtIraAdd_3_3, Me.txtIraAdd_3_4, Me.txtIraTel_3)
    End Sub
    ''' <summary>
    ''' 一級　参考見積事例④
    ''' </summary>
    Private Sub btnIraRef4_Click(sender As Object, e As System.EventArgs) Handles btnIraRef4.Click
        ' Fourth Ira row, same layout with the _4 suffix.
        Me.ApplicantReference(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtIraComp_K_4, Me.txtIraComp_4, Me.txtIraName_K_4, Me.txtIraName_4, Me.txtIraZip_4, Me.cmbIraAdd_4_1, Me.txtIraAdd_4_2, Me.txtIraAdd_4_3, Me.txtIraAdd_4_4, Me.txtIraTel_4)
    End Sub
    ''' <summary>
    ''' 一級　参考見積事例⑤
    ''' </summary>
    Private Sub btnIraRef5_Click(sender As Object, e As System.EventArgs) Handles btnIraRef5.Click
        ' Fifth Ira row, same layout with the _5 suffix.
        Me.ApplicantReference(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtIraComp_K_5, Me.txtIraComp_5, Me.txtIraName_K_5, Me.txtIraName_5, Me.txtIraZip_5, Me.cmbIraAdd_5_1, Me.txtIraAdd_5_2, Me.txtIraAdd_5_3, Me.txtIraAdd_5_4, Me.txtIraTel_5)
    End Sub
#End Region
#Region " 紹建登録 "
    ''' <summary>
    ''' 紹建第一登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnSave1_Click(sender As Object, e As System.EventArgs) Handles btnSave1.Click
        ' ApplicantRegistry uses the same argument layout as ApplicantReference: kana then plain
        ' for company and name, then zip, address combo, three address boxes and phone. Register1
        ' is also passed by btnDaiKenSave1 and btnShinSave1, each with its own control set.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtComp_kana_A1, Me.txtComp_A1, Me.txtName_kana_A1, Me.txtName_A1, Me.txtZip_A1, Me.cmbAdd_A1_1, Me.txtAdd_A1_2, Me.txtAdd_A1_3, Me.txtAdd_A1_4, Me.txtTel_A1)
    End Sub
    ''' <summary>
    ''' 紹建第二登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnSave2_Click(sender As Object, e As System.EventArgs) Handles btnSave2.Click
        ' From this row on, the kana box names use _Kana_ instead of the _kana_ in row A1, so a
        ' rename must follow the actual control names.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register2, Me.txtComp_Kana_A2, Me.txtComp_A2, Me.txtName_Kana_A2, Me.txtName_A2, Me.txtZip_A2, Me.cmbAdd_A2_1, Me.txtAdd_A2_2, Me.txtAdd_A2_3, Me.txtAdd_A2_4, Me.txtTel_A2)
    End Sub
    ''' <summary>
    ''' 紹建第三登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnSave3_Click(sender As Object, e As System.EventArgs) Handles btnSave3.Click
        ' Third A row, paired with Register3.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register3, Me.txtComp_Kana_A3, Me.txtComp_A3, Me.txtName_Kana_A3, Me.txtName_A3, Me.txtZip_A3, Me.cmbAdd_A3_1, Me.txtAdd_A3_2, Me.txtAdd_A3_3, Me.txtAdd_A3_4, Me.txtTel_A3)
    End Sub
    ''' <summary>
    ''' 紹建管理技術者をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnSave4_Click(sender As Object, e As System.EventArgs) Handles btnSave4.Click
        ' ApplicantRegistry_Designer takes fifteen arguments. They are the type, then the Shikaku
        ' combo, ShikakuTouroku combo and Shikaku number, then company and name. Next come the
        ' Jimu combo, JimuTouroku combo and Jimu number, followed by the same zip, address and
        ' phone tail as the other helpers. This layout has no kana boxes.
        Me.ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.KanriGitsujutsu1, Me.cmbShikaku_B1, Me.cmbShikakuTouroku_B1, Me.txtShikakuNo_B1, Me.txtComp_B1, Me.txtName_B1, Me.cmbJimu_B1, Me.cmbJimuTouroku_B1, Me.txtJimuNo_B1, Me.txtZip_B1, Me.cmbAdd_B1_1, Me.txtAdd_B1_2, Me.txtAdd_B1_3, Me.txtAdd_B1_4, Me.txtTel_B1)
    End Sub
#End Region
#Region " 一般建（知事）登録 "
    ''' <summary>
    ''' 一般建第一登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiKenSave1_Click(sender As Object, e As System.EventArgs) Handles btnDaiKenSave1.Click
        ' This section's controls carry the _K_ infix, but its reference types repeat those of the
        ' btnSave1 to btnSave3 handlers. The section is therefore told apart only by which
        ' controls are passed.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtComp_kana_K_A1, Me.txtComp_K_A1, Me.txtName_kana_K_A1, Me.txtName_K_A1, Me.txtZip_K_A1, Me.cmbAdd_K_A1_1, Me.txtAdd_K_A1_2, Me.txtAdd_K_A1_3, Me.txtAdd_K_A1_4, Me.txtTel_K_A1)
    End Sub
    ''' <summary>
    ''' 一般建第二登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiKenSave2_Click(sender As Object, e As System.EventArgs) Handles btnDaiKenSave2.Click
        ' Second _K_ row, paired with Register2.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register2, Me.txtComp_Kana_K_A2, Me.txtComp_K_A2, Me.txtName_Kana_K_A2, Me.txtName_K_A2, Me.txtZip_K_A2, Me.cmbAdd_K_A2_1, Me.txtAdd_K_A2_2, Me.txtAdd_K_A2_3, Me.txtAdd_K_A2_4, Me.txtTel_K_A2)
    End Sub
    ''' <summary>
    ''' 一般建第三登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiKenSave3_Click(sender As Object, e As System.EventArgs) Handles btnDaiKenSave3.Click
        ' Third _K_ row, paired with Register3.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register3, Me.txtComp_Kana_K_A3, Me.txtComp_K_A3, Me.txtName_Kana_K_A3, Me.txtName_K_A3, Me.txtZip_K_A3, Me.cmbAdd_K_A3_1, Me.txtAdd_K_A3_2, Me.txtAdd_K_A3_3, Me.txtAdd_K_A3_4, Me.txtTel_K_A3)
    End Sub
    ''' <summary>
    ''' 一般建第一管理技術者をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiKenSave4_Click(sender As Object, e As System.EventArgs) Handles btnDaiKenSave4.Click
        ' KanriGitsujutsu1 is also passed by btnSave4, there with the _B1 controls instead of
        ' _K_B1.
        Me.ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.KanriGitsujutsu1, Me.cmbShikaku_K_B1, Me.cmbShikakuTouroku_K_B1, Me.txtShikakuNo_K_B1, Me.txtComp_K_B1, Me.txtName_K_B1, Me.cmbJimu_K_B1, Me.cmbJimuTouroku_K_B1, Me.txtJimuNo_K_B1, Me.txtZip_K_B1, Me.cmbAdd_K_B1_1, Me.txtAdd_K_B1_2, Me.txtAdd_K_B1_3, Me.txtAdd_K_B1_4, Me.txtTel_K_B1)
    End Sub
    ''' <summary>
    ''' 一般建第二管理技術者をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiKenSave5_Click(sender As Object, e As System.EventArgs) Handles btnDaiKenSave5.Click
        ' Second designer row, with KanriGitsujutsu2; this is the only handler in this file that
        ' passes that type.
        Me.ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.KanriGitsujutsu2, Me.cmbShikaku_K_B2, Me.cmbShikakuTouroku_K_B2, Me.txtShikakuNo_K_B2, Me.txtComp_K_B2, Me.txtName_K_B2, Me.cmbJimu_K_B2, Me.cmbJimuTouroku_K_B2, Me.txtJimuNo_K_B2, Me.txtZip_K_B2, Me.cmbAdd_K_B2_1, Me.txtAdd_K_B2_2, Me.txtAdd_K_B2_3, Me.txtAdd_K_B2_4, Me.txtTel_K_B2)
    End Sub
    ''' <summary>
    ''' 一般建築士をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiKenSave6_Click(sender As Object, e As System.EventArgs) Handles btnDaiKenSave6.Click
        ' ApplicantRegistry_Builder receives the same eleven-argument layout as
        ' ApplicantReference_Builder, here from the _K_C1 controls with Kenchikushi.
        Me.ApplicantRegistry_Builder(CommonDataObjects.RegisteredCompany.ReferenceTypes.Kenchikushi, Me.txtComp_K_C1, Me.txtName_K_C1, Me.cmbKyoka_K_C1, Me.txtKyokaNo_K_C1, Me.txtZip_K_C1, Me.cmbAdd_K_C1_1, Me.txtAdd_K_C1_2, Me.txtAdd_K_C1_3, Me.txtAdd_K_C1_4, Me.txtTel_K_C1)
    End Sub
#End Region
#Region " 大臣　登録 "
    ''' <summary>
    ''' 大臣第一登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiChoSave1_Click(sender As Object, e As System.EventArgs) Handles btnDaiChoSave1.Click
        ' This is the only handler in this file that passes DaijinRegister1. Its controls use the
        ' _C_ infix.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.DaijinRegister1, Me.txtComp_kana_C_A1, Me.txtComp_C_A1, Me.txtName_kana_C_A1, Me.txtName_C_A1, Me.txtZip_C_A1, Me.cmbAdd_C_A1_1, Me.txtAdd_C_A1_2, Me.txtAdd_C_A1_3, Me.txtAdd_C_A1_4, Me.txtTel_C_A1)
    End Sub
    ''' <summary>
    ''' 大臣第二登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnDaiChoSave2_Click(sender As Object, e As System.EventArgs) Handles btnDaiChoSave2.Click
        ' Passes the _C_A2 control row to ApplicantRegistry with Register2.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register2, Me.txtComp_kana_C_A2, Me.txtComp_C_A2, Me.txtName_kana_C_A2, Me.txtName_C_A2, Me.txtZip_C_A2, Me.cmbAdd_C_A2_1, Me.txtAdd_C_A2_2, Me.txtAdd_C_A2_3, Me.txtAdd_C_A2_4, Me.txtTel_C_A2)
    End Sub
#End Region
#Region " 会社登録 "
    ''' <summary>
    ''' 会社第一登録をEktよりプラントレジストリへ転記
    ''' </summary>
    Private Sub btnShinSave1_Click(sender As Object, e As System.EventArgs) Handles btnShinSave1.Click
        ' The Shin controls end kana box names in _K_1 rather than using a _K_ infix. Each kana
        ' box still comes before its plain counterpart, and the call goes to ApplicantRegistry
        ' with Register1.
        Me.ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Register1, Me.txtShinComp_K_1, Me.txtShinComp_1, Me.txtShinName_K_1, Me.txtShinName_1, Me.txtShinZip_1, Me.cmbShinAdd_1_1, Me.txtShinAdd_1_2, Me.txtShinAdd_1_3, Me.txtShinAdd_1_4, Me.txtShinTel_1)
    End Sub
#End Region
End Class
End Namespace

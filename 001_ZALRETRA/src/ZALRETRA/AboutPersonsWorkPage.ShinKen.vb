Imports Commons
Imports CommonConst
Imports CasesCommon
Imports CasesCommon.CasesConst
Imports FENLANIXDocuments.JimuDocuments
Imports FENLANIXDocuments
Imports Izumi

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase


#Region "申請者情報保存ボタンに押下"
    '2014/5/20タスクNo120(全SAVE処理をClick処理に移行) 追加
    ' 申請者情報を保存する
    Private Sub btnShinSave2_Click(sender As System.Object, e As System.EventArgs) Handles btnShinSave2.Click
        ' Every control passed here must carry the same row suffix as the button. A control from
        ' another row would silently store that row's values under this row's save button. This
        ' region wires applicant rows 2 to 5 only.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts1, txtShinComp_K_2, txtShinComp_2, txtShinName_K_2, txtShinName_2, txtShinZip_2, cmbShinAdd_2_1, txtShinAdd_2_2, txtShinAdd_2_3, txtShinAdd_2_4, txtShinTel_2)
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, is what ties this routine to its button, so
    ''' renaming the button field means updating the clause here or the click stops saving.
    ''' </summary>
    Private Sub btnShinSave3_Click(sender As System.Object, e As System.EventArgs) Handles btnShinSave3.Click
        ' After the reference type the arguments run kana company, company, kana name, name,
        ' postcode, address combo, three address text boxes and phone. For row 3 the address
        ' controls are cmbShinAdd_3_1 then txtShinAdd_3_2 to txtShinAdd_3_4: the first digit is
        ' the row and the second is the address part.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts1, txtShinComp_K_3, txtShinComp_3, txtShinName_K_3, txtShinName_3, txtShinZip_3, cmbShinAdd_3_1, txtShinAdd_3_2, txtShinAdd_3_3, txtShinAdd_3_4, txtShinTel_3)
    End Sub
    ''' <summary>
    ''' sender and e are ignored, and the row is fixed only by the controls named in the call, so
    ''' one handler cannot serve several buttons without changing that.
    ''' </summary>
    Private Sub btnShinSave4_Click(sender As System.Object, e As System.EventArgs) Handles btnShinSave4.Click
        ' The row 4 values are read from the _4 controls when the button is clicked, so whatever
        ' is on screen at that moment is what is passed.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts1, txtShinComp_K_4, txtShinComp_4, txtShinName_K_4, txtShinName_4, txtShinZip_4, cmbShinAdd_4_1, txtShinAdd_4_2, txtShinAdd_4_3, txtShinAdd_4_4, txtShinTel_4)
    End Sub
    ''' <summary>
    ''' This is the last applicant row wired in this region, and its suffix is 5 throughout.
    ''' </summary>
    Private Sub btnShinSave5_Click(sender As System.Object, e As System.EventArgs) Handles btnShinSave5.Click
        ' The layout matches row 2, with every control suffixed _5 and the reference type left at
        ' Parts1.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts1, txtShinComp_K_5, txtShinComp_5, txtShinName_K_5, txtShinName_5, txtShinZip_5, cmbShinAdd_5_1, txtShinAdd_5_2, txtShinAdd_5_3, txtShinAdd_5_4, txtShinTel_5)
    End Sub
#End Region

#Region "現況報告書作成者情報保存ボタンに押下"
    '2014/5/20タスクNo120(全SAVE処理をClick処理に移行) 追加
    ' 現況報告書作成者情報を保存する
    Private Sub btnKenSave1_Click(sender As System.Object, e As System.EventArgs) Handles btnKenSave1.Click
        ' Report preparers use the same routine as applicants but pass Parts3 instead of Parts1. A
        ' handler copied between the two sections needs this argument changed as well as every
        ' control suffix.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts3, txtKenComp_K_1, txtKenComp_1, txtKenName_K_1, txtKenName_1, txtKenZip_1, cmbKenAdd_1_1, txtKenAdd_1_2, txtKenAdd_1_3, txtKenAdd_1_4, txtKenTel_1)
    End Sub
    ''' <summary>
    ''' Preparer handlers mirror the applicant handlers argument for argument, and only the Ken
    ''' prefix and Parts3 differ.
    ''' </summary>
    Private Sub btnKenSave2_Click(sender As System.Object, e As System.EventArgs) Handles btnKenSave2.Click
        ' Each kana box comes before its plain box, for both company and name, and swapping a pair
        ' would pass the reading where the written form is expected.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts3, txtKenComp_K_2, txtKenComp_2, txtKenName_K_2, txtKenName_2, txtKenZip_2, cmbKenAdd_2_1, txtKenAdd_2_2, txtKenAdd_2_3, txtKenAdd_2_4, txtKenTel_2)
    End Sub
    ''' <summary>
    ''' The handler does no checks of its own, so whatever ApplicantRegistry does with empty or
    ''' partly filled boxes applies to this row unchanged.
    ''' </summary>
    Private Sub btnKenSave3_Click(sender As System.Object, e As System.EventArgs) Handles btnKenSave3.Click
        ' Row 3 preparer: Parts3 with every control suffixed _3.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts3, txtKenComp_K_3, txtKenComp_3, txtKenName_K_3, txtKenName_3, txtKenZip_3, cmbKenAdd_3_1, txtKenAdd_3_2, txtKenAdd_3_3, txtKenAdd_3_4, txtKenTel_3)
    End Sub
    ''' <summary>
    ''' Same pattern for the fourth preparer row.
    ''' </summary>
    Private Sub btnKenSave4_Click(sender As System.Object, e As System.EventArgs) Handles btnKenSave4.Click
        ' Only the row digit differs from the neighbouring handlers; the address part digits stay
        ' 1 to 4.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts3, txtKenComp_K_4, txtKenComp_4, txtKenName_K_4, txtKenName_4, txtKenZip_4, cmbKenAdd_4_1, txtKenAdd_4_2, txtKenAdd_4_3, txtKenAdd_4_4, txtKenTel_4)
    End Sub
    ''' <summary>
    ''' Fifth and last preparer row handled here.
    ''' </summary>
    Private Sub btnKenSave5_Click(sender As System.Object, e As System.EventArgs) Handles btnKenSave5.Click
        ' Parts3 with the _5 controls, matching rows 1 to 4 of this section.
        ApplicantRegistry(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts3, txtKenComp_K_5, txtKenComp_5, txtKenName_K_5, txtKenName_5, txtKenZip_5, cmbKenAdd_5_1, txtKenAdd_5_2, txtKenAdd_5_3, txtKenAdd_5_4, txtKenTel_5)
    End Sub
#End Region

#Region "成年後見人情報保存ボタンに押下"
    '2014/5/20タスクNo120(全SAVE処理をClick処理に移行) 追加
    ' 成年後見人情報を保存する
    Private Sub btnSekSave1_Click(sender As System.Object, e As System.EventArgs) Handles btnSekSave1.Click
        ' Guardian rows have Shikaku and Jimu controls but no _K_ company or name box, so they go
        ' through ApplicantRegistry_Designer instead. Its order is type, three Shikaku controls,
        ' company, name, three Jimu controls, postcode, four address parts, phone.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts4, cmbSekShikaku_1, cmbSekShikakuTouroku_1, txtSekShikakuNo_1, txtSekComp_1, txtSekName_1, cmbSekJimu_1, cmbSekJimuTouroku_1, txtSekJimuNo_1, txtSekZip_1, cmbSekAdd_1_1, txtSekAdd_1_2, txtSekAdd_1_3, txtSekAdd_1_4, txtSekTel_1)
    End Sub
    ''' <summary>
    ''' Guardian handlers pass fourteen controls after the type, four more than the applicant
    ''' routine takes.
    ''' </summary>
    Private Sub btnSekSave2_Click(sender As System.Object, e As System.EventArgs) Handles btnSekSave2.Click
        ' The Shikaku group and the Jimu group both follow a combo, combo, text naming pattern, so
        ' an accidental swap is easy to miss. Keep the Shikaku controls in the first group.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts4, cmbSekShikaku_2, cmbSekShikakuTouroku_2, txtSekShikakuNo_2, txtSekComp_2, txtSekName_2, cmbSekJimu_2, cmbSekJimuTouroku_2, txtSekJimuNo_2, txtSekZip_2, cmbSekAdd_2_1, txtSekAdd_2_2, txtSekAdd_2_3, txtSekAdd_2_4, txtSekTel_2)
    End Sub
    ''' <summary>
    ''' Row 3 guardian, wired the same way as rows 1 and 2.
    ''' </summary>
    Private Sub btnSekSave3_Click(sender As System.Object, e As System.EventArgs) Handles btnSekSave3.Click
        ' Company and name sit between the two groups of three, not before them, which differs
        ' from the ApplicantRegistry order.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts4, cmbSekShikaku_3, cmbSekShikakuTouroku_3, txtSekShikakuNo_3, txtSekComp_3, txtSekName_3, cmbSekJimu_3, cmbSekJimuTouroku_3, txtSekJimuNo_3, txtSekZip_3, cmbSekAdd_3_1, txtSekAdd_3_2, txtSekAdd_3_3, txtSekAdd_3_4, txtSekTel_3)
    End Sub
    ''' <summary>
    ''' Fourth guardian row.
    ''' </summary>
    Private Sub btnSekSave4_Click(sender As System.Object, e As System.EventArgs) Handles btnSekSave4.Click
        ' Parts4 with every control suffixed _4, including the four address parts cmbSekAdd_4_1 to
        ' txtSekAdd_4_4.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts4, cmbSekShikaku_4, cmbSekShikakuTouroku_4, txtSekShikakuNo_4, txtSekComp_4, txtSekName_4, cmbSekJimu_4, cmbSekJimuTouroku_4, txtSekJimuNo_4, txtSekZip_4, cmbSekAdd_4_1, txtSekAdd_4_2, txtSekAdd_4_3, txtSekAdd_4_4, txtSekTel_4)
    End Sub
    ''' <summary>
    ''' Fifth guardian row, the last one in this section.
    ''' </summary>
    Private Sub btnSekSave5_Click(sender As System.Object, e As System.EventArgs) Handles btnSekSave5.Click
        ' Same argument order as the other guardian rows, with suffix _5.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts4, cmbSekShikaku_5, cmbSekShikakuTouroku_5, txtSekShikakuNo_5, txtSekComp_5, txtSekName_5, cmbSekJimu_5, cmbSekJimuTouroku_5, txtSekJimuNo_5, txtSekZip_5, cmbSekAdd_5_1, txtSekAdd_5_2, txtSekAdd_5_3, txtSekAdd_5_4, txtSekTel_5)
    End Sub
#End Region

#Region "管理人等情報保存ボタンに押下"
    '2014/5/20タスクNo120(全SAVE処理をClick処理に移行) 追加
    ' 管理人等情報を保存する
    Private Sub btnKanriSave1_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriSave1.Click
        ' Administrator rows use the same argument layout as the guardian rows but pass Parts5.
        ' This section has only three rows, so a fourth row needs its own button handler added
        ' here.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts5, cmbKanriShikaku_1, cmbKanriShikakuTouroku_1, txtKanriShikakuNo_1, txtKanriComp_1, txtKanriName_1, cmbKanriJimu_1, cmbKanriJimuTouroku_1, txtKanriJimuNo_1, txtKanriZip_1, cmbKanriAdd_1_1, txtKanriAdd_1_2, txtKanriAdd_1_3, txtKanriAdd_1_4, txtKanriTel_1)
    End Sub
    ''' <summary>
    ''' Second administrator row; only the Kanri prefix and Parts5 set it apart from a guardian
    ''' handler.
    ''' </summary>
    Private Sub btnKanriSave2_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriSave2.Click
        ' As with guardians, the postcode comes right after txtKanriJimuNo_2 and before the four
        ' address parts.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts5, cmbKanriShikaku_2, cmbKanriShikakuTouroku_2, txtKanriShikakuNo_2, txtKanriComp_2, txtKanriName_2, cmbKanriJimu_2, cmbKanriJimuTouroku_2, txtKanriJimuNo_2, txtKanriZip_2, cmbKanriAdd_2_1, txtKanriAdd_2_2, txtKanriAdd_2_3, txtKanriAdd_2_4, txtKanriTel_2)
    End Sub
    ''' <summary>
    ''' Third and final administrator row handled in this region.
    ''' </summary>
    Private Sub btnKanriSave3_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriSave3.Click
        ' Parts5 with every control suffixed _3; a new row copied from here needs the suffix
        ' changed in all fourteen controls.
        ApplicantRegistry_Designer(CommonDataObjects.RegisteredCompany.ReferenceTypes.Parts5, cmbKanriShikaku_3, cmbKanriShikakuTouroku_3, txtKanriShikakuNo_3, txtKanriComp_3, txtKanriName_3, cmbKanriJimu_3, cmbKanriJimuTouroku_3, txtKanriJimuNo_3, txtKanriZip_3, cmbKanriAdd_3_1, txtKanriAdd_3_2, txtKanriAdd_3_3, txtKanriAdd_3_4, txtKanriTel_3)
    End Sub
#End Region

End Class
End Namespace

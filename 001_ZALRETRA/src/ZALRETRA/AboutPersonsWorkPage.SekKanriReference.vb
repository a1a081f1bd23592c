' Wires each reference button on the page to one of three shared helpers, passing a fixed category
' number and the controls of that button's own row. The Ken buttons call ApplicantReference with
' 3. The Sek and Kanri buttons both call ApplicantReference_Designer, with 4 and 5. The Sekou
' buttons call ApplicantReference_Builder with 6. No handler reads its sender or event arguments
' or keeps state, so the category number and the row suffix on every control are what a change
' must keep in step.
Imports ZALRETRA.CommonDataObjects

Namespace ZALRETRA

Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "事務所関係参考資料"

    ''' <summary>
    ''' Row 3 of the Ken group: the category number stays 3 for every Ken row, while every control
    ''' name ends in _3 (the address parts in _3_1 to _3_4), so only the suffix chooses the row.
    ''' </summary>
    Private Sub btnKenRef3_Click(sender As System.Object, e As System.EventArgs) Handles btnKenRef3.Click
        ' Ten controls go in this order: the company pair, the name pair, zip, the address combo
        ' with its three text parts, then phone; the helper receives the control objects
        ' themselves rather than their text.
        ApplicantReference(3, txtKenComp_K_3, txtKenComp_3, txtKenName_K_3, txtKenName_3, txtKenZip_3, _
                   cmbKenAdd_3_1, txtKenAdd_3_2, txtKenAdd_3_3, txtKenAdd_3_4, txtKenTel_3)
    End Sub

    ''' <summary>
    ''' The same call as row 3 with each _3 turned into _4; if one suffix were missed when copying,
    ''' a row-4 click would hand a row-3 control to the helper.
    ''' </summary>
    Private Sub btnKenRef4_Click(sender As System.Object, e As System.EventArgs) Handles btnKenRef4.Click
        ApplicantReference(3, txtKenComp_K_4, txtKenComp_4, txtKenName_K_4, txtKenName_4, txtKenZip_4, _
                   cmbKenAdd_4_1, txtKenAdd_4_2, txtKenAdd_4_3, txtKenAdd_4_4, txtKenTel_4)
    End Sub

    ''' <summary>
    ''' Row 5 follows the same pattern, with 3 as the category and _5 on all ten controls.
    ''' </summary>
    Private Sub btnKenRef5_Click(sender As System.Object, e As System.EventArgs) Handles btnKenRef5.Click
        ApplicantReference(3, txtKenComp_K_5, txtKenComp_5, txtKenName_K_5, txtKenName_5, txtKenZip_5, _
                   cmbKenAdd_5_1, txtKenAdd_5_2, txtKenAdd_5_3, txtKenAdd_5_4, txtKenTel_5)
    End Sub

    ''' <summary>
    ''' Sek rows call ApplicantReference_Designer with 4; its longer list puts two combo-combo-text
    ''' triples (the Shikaku set, then the Jimu set) around the company and name boxes, ahead of
    ''' zip, address and phone.
    ''' </summary>
    Private Sub btnSekRef1_Click(sender As System.Object, e As System.EventArgs) Handles btnSekRef1.Click
        ApplicantReference_Designer(4, cmbSekShikaku_1, cmbSekShikakuTouroku_1, txtSekShikakuNo_1, _
                 txtSekComp_1, txtSekName_1, cmbSekJimu_1, cmbSekJimuTouroku_1, txtSekJimuNo_1, _
                 txtSekZip_1, cmbSekAdd_1_1, txtSekAdd_1_2, txtSekAdd_1_3, txtSekAdd_1_4, _
                 txtSekTel_1)
    End Sub

    ''' <summary>
    ''' For example, row 2 passes 4 plus the fourteen _2 controls, in the same positions as row 1.
    ''' </summary>
    Private Sub btnSekRef2_Click(sender As System.Object, e As System.EventArgs) Handles btnSekRef2.Click
        ApplicantReference_Designer(4, cmbSekShikaku_2, cmbSekShikakuTouroku_2, txtSekShikakuNo_2, _
          txtSekComp_2, txtSekName_2, cmbSekJimu_2, cmbSekJimuTouroku_2, txtSekJimuNo_2, _
          txtSekZip_2, cmbSekAdd_2_1, txtSekAdd_2_2, txtSekAdd_2_3, txtSekAdd_2_4, _
          txtSekTel_2)
    End Sub

    Private Sub btnSekRef3_Click(sender As System.Object, e As System.EventArgs) Handles btnSekRef3.Click
        ApplicantReference_Designer(4, cmbSekShikaku_3, cmbSekShikakuTouroku_3, txtSekShikakuNo_3, _
          txtSekComp_3, txtSekName_3, cmbSekJimu_3, cmbSekJimuTouroku_3, txtSekJimuNo_3, _
          txtSekZip_3, cmbSekAdd_3_1, txtSekAdd_3_2, txtSekAdd_3_3, txtSekAdd_3_4, _
          txtSekTel_3)
    End Sub

    Private Sub btnSekRef4_Click(sender As System.Object, e As System.EventArgs) Handles btnSekRef4.Click
        ApplicantReference_Designer(4, cmbSekShikaku_4, cmbSekShikakuTouroku_4, txtSekShikakuNo_4, _
          txtSekComp_4, txtSekName_4, cmbSekJimu_4, cmbSekJimuTouroku_4, txtSekJimuNo_4, _
          txtSekZip_4, cmbSekAdd_4_1, txtSekAdd_4_2, txtSekAdd_4_3, txtSekAdd_4_4, _
          txtSekTel_4)
    End Sub

    ''' <summary>
    ''' Row 5 of the Sek group keeps category 4; only the suffixes change.
    ''' </summary>
    Private Sub btnSekRef5_Click(sender As System.Object, e As System.EventArgs) Handles btnSekRef5.Click
        ApplicantReference_Designer(4, cmbSekShikaku_5, cmbSekShikakuTouroku_5, txtSekShikakuNo_5, _
          txtSekComp_5, txtSekName_5, cmbSekJimu_5, cmbSekJimuTouroku_5, txtSekJimuNo_5, _
          txtSekZip_5, cmbSekAdd_5_1, txtSekAdd_5_2, txtSekAdd_5_3, txtSekAdd_5_4, _
          txtSekTel_5)
    End Sub

    ''' <summary>
    ''' Kanri rows share ApplicantReference_Designer with Sek rows and fill the same fourteen
    ''' positions. Only the number 5 and the Kanri control set tell the two groups apart, so the
    ''' number must not be copied over from a Sek handler.
    ''' </summary>
    Private Sub btnKanriRef1_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriRef1.Click
        ApplicantReference_Designer(5, cmbKanriShikaku_1, cmbKanriShikakuTouroku_1, txtKanriShikakuNo_1, _
            txtKanriComp_1, txtKanriName_1, cmbKanriJimu_1, cmbKanriJimuTouroku_1, txtKanriJimuNo_1, _
            txtKanriZip_1, cmbKanriAdd_1_1, txtKanriAdd_1_2, txtKanriAdd_1_3, txtKanriAdd_1_4, _
            txtKanriTel_1)
    End Sub

    Private Sub btnKanriRef2_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriRef2.Click
        ApplicantReference_Designer(5, cmbKanriShikaku_2, cmbKanriShikakuTouroku_2, txtKanriShikakuNo_2, _
            txtKanriComp_2, txtKanriName_2, cmbKanriJimu_2, cmbKanriJimuTouroku_2, txtKanriJimuNo_2, _
            txtKanriZip_2, cmbKanriAdd_2_1, txtKanriAdd_2_2, txtKanriAdd_2_3, txtKanriAdd_2_4, _
            txtKanriTel_2)
    End Sub


    ''' <summary>
    ''' Row 3 of Kanri, with category 5 and _3 controls in the same order.
    ''' </summary>
    Private Sub btnKanriRef3_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriRef3.Click
        ApplicantReference_Designer(5, cmbKanriShikaku_3, cmbKanriShikakuTouroku_3, txtKanriShikakuNo_3, _
            txtKanriComp_3, txtKanriName_3, cmbKanriJimu_3, cmbKanriJimuTouroku_3, txtKanriJimuNo_3, _
            txtKanriZip_3, cmbKanriAdd_3_1, txtKanriAdd_3_2, txtKanriAdd_3_3, txtKanriAdd_3_4, _
            txtKanriTel_3)
    End Sub

    Private Sub btnKanriRef4_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriRef4.Click
        ApplicantReference_Designer(5, cmbKanriShikaku_4, cmbKanriShikakuTouroku_4, txtKanriShikakuNo_4, _
            txtKanriComp_4, txtKanriName_4, cmbKanriJimu_4, cmbKanriJimuTouroku_4, txtKanriJimuNo_4, _
            txtKanriZip_4, cmbKanriAdd_4_1, txtKanriAdd_4_2, txtKanriAdd_4_3, txtKanriAdd_4_4, _
            txtKanriTel_4)
    End Sub

    ''' <summary>
    ''' Row 5 of Kanri; the argument order must match ApplicantReference_Designer's parameter list,
    ''' just as in the Sek handlers.
    ''' </summary>
    Private Sub btnKanriRef5_Click(sender As System.Object, e As System.EventArgs) Handles btnKanriRef5.Click
        ApplicantReference_Designer(5, cmbKanriShikaku_5, cmbKanriShikakuTouroku_5, txtKanriShikakuNo_5, _
            txtKanriComp_5, txtKanriName_5, cmbKanriJimu_5, cmbKanriJimuTouroku_5, txtKanriJimuNo_5, _
            txtKanriZip_5, cmbKanriAdd_5_1, txtKanriAdd_5_2, txtKanriAdd_5_3, txtKanriAdd_5_4, _
            txtKanriTel_5)
    End Sub

    ''' <summary>
    ''' Sekou rows use ApplicantReference_Builder with 6. The list has no Shikaku or Jimu sets and
    ''' only single company and name boxes, followed by cmbSekouKyoka and txtSekouKyokaNo, then zip,
    ''' the four address parts and phone: ten controls in all.
    ''' </summary>
    Private Sub btnSekouRef1_Click(sender As System.Object, e As System.EventArgs) Handles btnSekouRef1.Click
        ApplicantReference_Builder(6, txtSekouComp_1, txtSekouName_1, cmbSekouKyoka_1, txtSekouKyokaNo_1, _
                   txtSekouZip_1, cmbSekouAdd_1_1, txtSekouAdd_1_2, txtSekouAdd_1_3, txtSekouAdd_1_4, _
                   txtSekouTel_1)
    End Sub

    Private Sub btnSekouRef2_Click(sender As System.Object, e As System.EventArgs) Handles btnSekouRef2.Click
        ApplicantReference_Builder(6, txtSekouComp_2, txtSekouName_2, cmbSekouKyoka_2, txtSekouKyokaNo_2, _
                   txtSekouZip_2, cmbSekouAdd_2_1, txtSekouAdd_2_2, txtSekouAdd_2_3, txtSekouAdd_2_4, _
                   txtSekouTel_2)
    End Sub

    ''' <summary>
    ''' Row 3 of Sekou keeps category 6 and the same ten-control order with _3 suffixes.
    ''' </summary>
    Private Sub btnSekouRef3_Click(sender As System.Object, e As System.EventArgs) Handles btnSekouRef3.Click
        ApplicantReference_Builder(6, txtSekouComp_3, txtSekouName_3, cmbSekouKyoka_3, txtSekouKyokaNo_3, _
                  txtSekouZip_3, cmbSekouAdd_3_1, txtSekouAdd_3_2, txtSekouAdd_3_3, txtSekouAdd_3_4, _
                  txtSekouTel_3)
    End Sub

#End Region ' 事務所関係参考資料

End Class

End Namespace

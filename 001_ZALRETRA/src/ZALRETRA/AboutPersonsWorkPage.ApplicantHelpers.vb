' Moves person and company details between three places: groups of controls on this work page, a
' PersonDialog, and the document's ApplicationSummary. The helper methods come in three families.
' Reference opens the dialog in 参照 mode and copies its ResultSet into the caller's controls on OK.
' Registry fills the dialog's ResultSet from the controls and shows it in 登録 mode. Clear empties
' the controls. Each family has a plain, a _Designer and a _Builder variant that differ only in
' which fields they carry. The click handlers either load one block of ApplicationSummary keys
' into one control group or copy one on-screen group into another, and several of them write the
' same target group, so whichever runs last wins.
Option Strict On

Imports System.Windows.Forms
Imports ZALRETRA.DocumentObjects

Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Lets the user pick a stored entry in the dialog and loads it into the ten passed controls:
    ''' company and person names with their kana, the postcode, the four address parts and the
    ''' telephone. Setting .Text changes the caller's controls directly, and no parameter is
    ''' reassigned.
    ''' </summary>
    Private Sub ApplicantReference(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                   ByRef CompanyKana As TextBox, _
                                   ByRef Company As TextBox, _
                                   ByRef NameKana As TextBox, _
                                   ByRef Name As TextBox, _
                                   ByRef PostCode As MaskedTextBoxEx, _
                                   ByRef Pref As ComboBox, _
                                   ByRef City As TextBox, _
                                   ByRef Towns As TextBox, _
                                   ByRef HouseNumber As TextBox, _
                                   ByRef Telephone As TextBox)

        ' The dialog gets _root, the 参照 reference mode and the caller's ReferenceTypes value; the
        ' same three-argument pattern is used by every Reference and Registry helper here.
        Dim dlg As New DialogObjects.PersonDialog(_root, DialogObjects.PersonDialog.ReferenceModes.参照, mode)

        ' The controls are written only when the dialog returns OK; Cancel or closing the window
        ' leaves every passed control with its previous text.
        If dlg.ShowDialog() = DialogResult.OK Then
            ' Each control takes the matching ResultSet property one to one, so an empty property
            ' in the chosen entry also empties the control.
            CompanyKana.Text = dlg.ResultSet.会社名カナ
            Company.Text = dlg.ResultSet.会社名
            NameKana.Text = dlg.ResultSet.氏名カナ
            Name.Text = dlg.ResultSet.氏名
            PostCode.Text = dlg.ResultSet.郵便番号
            Pref.Text = dlg.ResultSet.都道府県
            City.Text = dlg.ResultSet.市区郡
            Towns.Text = dlg.ResultSet.区町村
            HouseNumber.Text = dlg.ResultSet.番地
            Telephone.Text = dlg.ResultSet.電話番号
        End If

        ' Disposal runs after the If block, so the dialog is released whether or not OK was
        ' chosen.
        dlg.Dispose()
        dlg = Nothing

    End Sub

    ''' <summary>
    ''' Same flow as ApplicantReference, but for a field set without kana. It carries the
    ''' 建築士資格/登録/登録番号 trio and the 事務所資格/登録/登録番号 trio alongside the company, name, address and
    ''' telephone, fourteen controls in all.
    ''' </summary>
    Private Sub ApplicantReference_Designer(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                            ByRef Shikaku As ComboBox, _
                                            ByRef ShikakuTouroku As ComboBox, _
                                            ByRef ShikakuNo As TextBox, _
                                            ByRef Company As TextBox, _
                                            ByRef Name As TextBox, _
                                            ByRef Jimu As ComboBox, _
                                            ByRef JimuTouroku As ComboBox, _
                                            ByRef JimuNo As TextBox, _
                                            ByRef PostCode As MaskedTextBoxEx, _
                                            ByRef Pref As ComboBox, _
                                            ByRef City As TextBox, _
                                            ByRef Towns As TextBox, _
                                            ByRef HouseNumber As TextBox, _
                                            ByRef Telephone As TextBox)

        Dim dlg As New DialogObjects.PersonDialog(_root, DialogObjects.PersonDialog.ReferenceModes.参照, mode)

        ' Only an OK result copies values; otherwise none of the fourteen controls is touched.
        If dlg.ShowDialog() = DialogResult.OK Then
            ' Shikaku, ShikakuTouroku, Jimu and JimuTouroku are ComboBoxes and receive the result
            ' through .Text, the same way as the TextBoxes.
            Shikaku.Text = dlg.ResultSet.建築士資格
            ShikakuTouroku.Text = dlg.ResultSet.建築士登録
            ShikakuNo.Text = dlg.ResultSet.建築士登録番号
            Company.Text = dlg.ResultSet.会社名
            Name.Text = dlg.ResultSet.氏名
            Jimu.Text = dlg.ResultSet.事務所資格
            JimuTouroku.Text = dlg.ResultSet.事務所登録
            JimuNo.Text = dlg.ResultSet.事務所登録番号
            PostCode.Text = dlg.ResultSet.郵便番号
            Pref.Text = dlg.ResultSet.都道府県
            City.Text = dlg.ResultSet.市区郡
            Towns.Text = dlg.ResultSet.区町村
            HouseNumber.Text = dlg.ResultSet.番地
            Telephone.Text = dlg.ResultSet.電話番号
        End If

        dlg.Dispose()
        dlg = Nothing


    End Sub

    ''' <summary>
    ''' Reference variant for the 許可登録 field set. It copies company, name, 許可登録 (into a ComboBox),
    ''' 許可登録番号, postcode, address and telephone: ten controls, no kana.
    ''' </summary>
    Private Sub ApplicantReference_Builder(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                           ByRef Company As TextBox, _
                                           ByRef Name As TextBox, _
                                           ByRef Kyoka As ComboBox, _
                                           ByRef KyokaNo As TextBox, _
                                           ByRef PostCode As MaskedTextBoxEx, _
                                           ByRef Pref As ComboBox, _
                                           ByRef City As TextBox, _
                                           ByRef Towns As TextBox, _
                                           ByRef HouseNumber As TextBox, _
                                           ByRef Telephone As TextBox)

        Dim dlg As New DialogObjects.PersonDialog(_root, DialogObjects.PersonDialog.ReferenceModes.参照, mode)

        ' As in the other Reference helpers, a non-OK result leaves the controls unchanged.
        If dlg.ShowDialog() = DialogResult.OK Then
            Company.Text = dlg.ResultSet.会社名
            Name.Text = dlg.ResultSet.氏名
            Kyoka.Text = dlg.ResultSet.許可登録
            KyokaNo.Text = dlg.ResultSet.許可登録番号
            PostCode.Text = dlg.ResultSet.郵便番号
            Pref.Text = dlg.ResultSet.都道府県
            City.Text = dlg.ResultSet.市区郡
            Towns.Text = dlg.ResultSet.区町村
            HouseNumber.Text = dlg.ResultSet.番地
            Telephone.Text = dlg.ResultSet.電話番号
        End If

        dlg.Dispose()
        dlg = Nothing


    End Sub


    ''' <summary>
    ''' Offers the values currently on screen for storing through the dialog. It opens PersonDialog
    ''' in 登録 mode with its ResultSet pre-filled from the ten passed controls. Nothing is copied
    ''' back into the controls afterwards, whatever the dialog returns.
    ''' </summary>
    Private Sub ApplicantRegistry(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                  ByRef CompanyKana As TextBox, _
                                  ByRef Company As TextBox, _
                                  ByRef NameKana As TextBox, _
                                  ByRef Name As TextBox, _
                                  ByRef PostCode As MaskedTextBoxEx, _
                                  ByRef Pref As ComboBox, _
                                  ByRef City As TextBox, _
                                  ByRef Towns As TextBox, _
                                  ByRef HouseNumber As TextBox, _
                                  ByRef Telephone As TextBox)

        ' 登録 instead of 参照 is the only constructor difference from ApplicantReference.
        Dim dlg As New DialogObjects.PersonDialog(_root, DialogObjects.PersonDialog.ReferenceModes.登録, mode)

        ' The ResultSet must be filled before SetInputArea is called below; otherwise the dialog
        ' would show whatever ResultSet held when it was created instead of the page's current
        ' text.
        With dlg.ResultSet

            .会社名カナ = CompanyKana.Text
            .会社名 = Company.Text
            .氏名カナ = NameKana.Text
            .氏名 = Name.Text
            .郵便番号 = PostCode.Text
            .都道府県 = Pref.Text
            .市区郡 = City.Text
            .区町村 = Towns.Text
            .番地 = HouseNumber.Text
            .電話番号 = Telephone.Text

        End With

        ' Pushes the just-filled ResultSet into the dialog's input controls, so the user sees and
        ' can edit the page values before confirming.
        dlg.SetInputArea(dlg.ResultSet)

        ' The DialogResult is not inspected here. Any storing on OK happens inside the dialog, and
        ' this method continues the same way on OK or Cancel.
        dlg.ShowDialog()

        ' Released right after the modal dialog closes; the ResultSet is not read afterwards.
        dlg.Dispose()

    End Sub

    ''' <summary>
    ''' Registry counterpart of ApplicantReference_Designer. It seeds the dialog with all fourteen
    ''' controls, including both qualification trios, then shows it in 登録 mode.
    ''' </summary>
    Private Sub ApplicantRegistry_Designer(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                           ByRef Shikaku As ComboBox, _
                                           ByRef ShikakuTouroku As ComboBox, _
                                           ByRef ShikakuNo As TextBox, _
                                           ByRef Company As TextBox, _
                                           ByRef Name As TextBox, _
                                           ByRef Jimu As ComboBox, _
                                           ByRef JimuTouroku As ComboBox, _
                                           ByRef JimuNo As TextBox, _
                                           ByRef PostCode As MaskedTextBoxEx, _
                                           ByRef Pref As ComboBox, _
                                           ByRef City As TextBox, _
                                           ByRef Towns As TextBox, _
                                           ByRef HouseNumber As TextBox, _
                                           ByRef Telephone As TextBox)

        Dim dlg As New DialogObjects.PersonDialog(_root, DialogObjects.PersonDialog.ReferenceModes.登録, mode)

        With dlg.ResultSet

            .建築士資格 = Shikaku.Text
            .建築士登録 = ShikakuTouroku.Text
            .建築士登録番号 = ShikakuNo.Text
            .会社名 = Company.Text
            .氏名 = Name.Text
            .事務所資格 = Jimu.Text
            .事務所登録 = JimuTouroku.Text
            .事務所登録番号 = JimuNo.Text
            .郵便番号 = PostCode.Text
            .都道府県 = Pref.Text
            .市区郡 = City.Text
            .区町村 = Towns.Text
            .番地 = HouseNumber.Text
            .電話番号 = Telephone.Text

        End With

        ' Same ordering rule as ApplicantRegistry: the ResultSet is filled first, then handed to
        ' SetInputArea.
        dlg.SetInputArea(dlg.ResultSet)

        dlg.ShowDialog()

        dlg.Dispose()

    End Sub


    ''' <summary>
    ''' Registry counterpart of ApplicantReference_Builder. It seeds company, name, 許可登録 pair,
    ''' postcode, address and telephone from the page.
    ''' </summary>
    Private Sub ApplicantRegistry_Builder(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                          ByRef Company As TextBox, _
                                          ByRef Name As TextBox, _
                                          ByRef Kyoka As ComboBox, _
                                          ByRef KyokaNo As TextBox, _
                                          ByRef PostCode As MaskedTextBoxEx, _
                                          ByRef Pref As ComboBox, _
                                          ByRef City As TextBox, _
                                          ByRef Towns As TextBox, _
                                          ByRef HouseNumber As TextBox, _
                                          ByRef Telephone As TextBox)

        Dim dlg As New DialogObjects.PersonDialog(_root, DialogObjects.PersonDialog.ReferenceModes.登録, mode)

        With dlg.ResultSet

            .会社名 = Company.Text
            .氏名 = Name.Text
            .許可登録 = Kyoka.Text
            .許可登録番号 = KyokaNo.Text
            .郵便番号 = PostCode.Text
            .都道府県 = Pref.Text
            .市区郡 = City.Text
            .区町村 = Towns.Text
            .番地 = HouseNumber.Text
            .電話番号 = Telephone.Text

        End With

        ' The dialog's input area shows the page values; the outcome of ShowDialog below is not
        ' used by this method.
        dlg.SetInputArea(dlg.ResultSet)

        dlg.ShowDialog()

        dlg.Dispose()


    End Sub


    ''' <summary>
    ''' Empties the ten controls of the plain field set. It opens no dialog and reads or writes
    ''' nothing in the document; only the on-screen text changes.
    ''' </summary>
    Private Sub ApplicantClear(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                               ByRef CompanyKana As TextBox, _
                               ByRef Company As TextBox, _
                               ByRef NameKana As TextBox, _
                               ByRef Name As TextBox, _
                               ByRef PostCode As MaskedTextBoxEx, _
                               ByRef Pref As ComboBox, _
                               ByRef City As TextBox, _
                               ByRef Towns As TextBox, _
                               ByRef HouseNumber As TextBox, _
                               ByRef Telephone As TextBox)

        CompanyKana.Text = ""
        Company.Text = ""
        NameKana.Text = ""
        Name.Text = ""
        ' The postcode MaskedTextBoxEx and the prefecture ComboBox are reset through .Text like
        ' the plain TextBoxes.
        PostCode.Text = ""
        Pref.Text = ""
        City.Text = ""
        Towns.Text = ""
        HouseNumber.Text = ""
        Telephone.Text = ""

    End Sub

    ''' <summary>
    ''' Empties the fourteen controls of the _Designer field set, including both ComboBox
    ''' qualification pairs; the document is not touched.
    ''' </summary>
    Private Sub ApplicantClear_Designer(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                        ByRef Shikaku As ComboBox, _
                                        ByRef ShikakuTouroku As ComboBox, _
                                        ByRef ShikakuNo As TextBox, _
                                        ByRef Company As TextBox, _
                                        ByRef Name As TextBox, _
                                        ByRef Jimu As ComboBox, _
                                        ByRef JimuTouroku As ComboBox, _
                                        ByRef JimuNo As TextBox, _
                                        ByRef PostCode As MaskedTextBoxEx, _
                                        ByRef Pref As ComboBox, _
                                        ByRef City As TextBox, _
                                        ByRef Towns As TextBox, _
                                        ByRef HouseNumber As TextBox, _
                                        ByRef Telephone As TextBox)

        Shikaku.Text = ""
        ShikakuTouroku.Text = ""
        ShikakuNo.Text = ""
        Company.Text = ""
        Name.Text = ""
        Jimu.Text = ""
        JimuTouroku.Text = ""
        JimuNo.Text = ""
        PostCode.Text = ""
        Pref.Text = ""
        City.Text = ""
        Towns.Text = ""
        HouseNumber.Text = ""
        Telephone.Text = ""

    End Sub

    ''' <summary>
    ''' Empties the ten controls of the _Builder field set, including the 許可登録 ComboBox; the
    ''' document is not touched.
    ''' </summary>
    Private Sub ApplicantClear_Builder(ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, _
                                       ByRef Company As TextBox, _
                                       ByRef Name As TextBox, _
                                       ByRef Kyoka As ComboBox, _
                                       ByRef KyokaNo As TextBox, _
                                       ByRef PostCode As MaskedTextBoxEx, _
                                       ByRef Pref As ComboBox, _
                                       ByRef City As TextBox, _
                                       ByRef Towns As TextBox, _
                                       ByRef HouseNumber As TextBox, _
                                       ByRef Telephone As TextBox)

        Company.Text = ""
        Name.Text = ""
        Kyoka.Text = ""
        KyokaNo.Text = ""
        PostCode.Text = ""
        Pref.Text = ""
        City.Text = ""
        Towns.Text = ""
        HouseNumber.Text = ""
        Telephone.Text = ""

    End Sub


    ''' <summary>
    ''' Loads the 長期_依頼者 block of ApplicationSummary into the A1 control group, ten fields from
    ''' 会社名カナ through 電話番号. Current A1 text is overwritten, and a key with an empty value empties
    ''' its control.
    ''' </summary>
    Private Sub btnCopyCho1_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                              Handles btnCopyCho1.Click

        ' Under Option Strict On, assigning GetValue straight to .Text compiles only because its
        ' result converts to String without a narrowing cast; every loader handler below relies on
        ' the same thing.
        Me.txtComp_kana_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ)
        Me.txtComp_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        Me.txtName_kana_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名カナ)
        Me.txtName_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        Me.txtZip_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_郵便番号)
        Me.cmbAdd_A1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        Me.txtAdd_A1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        Me.txtAdd_A1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        Me.txtAdd_A1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        Me.txtTel_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_電話番号)

    End Sub

    ''' <summary>
    ''' Copies the A1 group's current on-screen text into the A3 group, so unsaved edits in A1 are
    ''' carried over as typed. A3 is also written by btnCopyCho3 from the document, and the later
    ''' click decides what A3 shows.
    ''' </summary>
    Private Sub btnCopy1_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                           Handles btnCopy1.Click

        ' Visual Basic identifiers ignore case, so txtComp_kana_A1 and txtComp_Kana_A3 name their
        ' declared controls despite the differing capitalisation.
        Me.txtComp_Kana_A3.Text = Me.txtComp_kana_A1.Text
        Me.txtComp_A3.Text = Me.txtComp_A1.Text
        Me.txtName_Kana_A3.Text = Me.txtName_kana_A1.Text
        Me.txtName_A3.Text = Me.txtName_A1.Text
        Me.txtZip_A3.Text = Me.txtZip_A1.Text
        Me.cmbAdd_A3_1.Text = Me.cmbAdd_A1_1.Text
        Me.txtAdd_A3_2.Text = Me.txtAdd_A1_2.Text
        Me.txtAdd_A3_3.Text = Me.txtAdd_A1_3.Text
        Me.txtAdd_A3_4.Text = Me.txtAdd_A1_4.Text
        Me.txtTel_A3.Text = Me.txtTel_A1.Text

    End Sub

    ''' <summary>
    ''' Loads the 長期_代理者 block of ApplicationSummary into the A2 group, including its two kana
    ''' fields.
    ''' </summary>
    Private Sub btnCopyCho2_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                              Handles btnCopyCho2.Click

        Me.txtComp_Kana_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名カナ)
        Me.txtComp_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
        Me.txtName_Kana_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名カナ)
        Me.txtName_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
        Me.txtZip_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_郵便番号)
        Me.cmbAdd_A2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
        Me.txtAdd_A2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
        Me.txtAdd_A2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
        Me.txtAdd_A2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
        Me.txtTel_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_電話番号)

    End Sub

    ''' <summary>
    ''' Copies A2 into B1 on screen. B1 has no kana controls, so only eight fields move: company,
    ''' name, postcode, the four address parts and telephone. The A2 kana text is left behind.
    ''' </summary>
    Private Sub btnCopy2_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                           Handles btnCopy2.Click

        Me.txtComp_B1.Text = Me.txtComp_A2.Text
        Me.txtName_B1.Text = Me.txtName_A2.Text
        Me.txtZip_B1.Text = Me.txtZip_A2.Text
        Me.cmbAdd_B1_1.Text = Me.cmbAdd_A2_1.Text
        Me.txtAdd_B1_2.Text = Me.txtAdd_A2_2.Text
        Me.txtAdd_B1_3.Text = Me.txtAdd_A2_3.Text
        Me.txtAdd_B1_4.Text = Me.txtAdd_A2_4.Text
        Me.txtTel_B1.Text = Me.txtTel_A2.Text

    End Sub

    ''' <summary>
    ''' Fills A3 from the same 長期_依頼者 keys that btnCopyCho1 loads into A1. After a click on either,
    ''' A3 matches the stored values rather than any edits made in A1; btnCopy1 is the route that
    ''' copies the edited A1 text.
    ''' </summary>
    Private Sub btnCopyCho3_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                              Handles btnCopyCho3.Click

        Me.txtComp_Kana_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ)
        Me.txtComp_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
        Me.txtName_Kana_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名カナ)
        Me.txtName_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
        Me.txtZip_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_郵便番号)
        Me.cmbAdd_A3_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
        Me.txtAdd_A3_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
        Me.txtAdd_A3_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
        Me.txtAdd_A3_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
        Me.txtTel_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_電話番号)

    End Sub


    ''' <summary>
    ''' Copies the K_A1 group into K_A3 on screen, ten fields including kana. It is the 設計-side
    ''' counterpart of btnCopy1.
    ''' </summary>
    Private Sub btnDaiKenSekCopy1_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                    Handles btnDaiKenSekCopy1.Click

        Me.txtComp_Kana_K_A3.Text = Me.txtComp_kana_K_A1.Text
        Me.txtComp_K_A3.Text = Me.txtComp_K_A1.Text
        Me.txtName_Kana_K_A3.Text = Me.txtName_kana_K_A1.Text
        Me.txtName_K_A3.Text = Me.txtName_K_A1.Text
        Me.txtZip_K_A3.Text = Me.txtZip_K_A1.Text
        Me.cmbAdd_K_A3_1.Text = Me.cmbAdd_K_A1_1.Text
        Me.txtAdd_K_A3_2.Text = Me.txtAdd_K_A1_2.Text
        Me.txtAdd_K_A3_3.Text = Me.txtAdd_K_A1_3.Text
        Me.txtAdd_K_A3_4.Text = Me.txtAdd_K_A1_4.Text
        Me.txtTel_K_A3.Text = Me.txtTel_K_A1.Text

    End Sub

    ''' <summary>
    ''' Copies K_A2 into K_B1 on screen, eight fields without kana. The K_B1 建築士 and 事務所 controls
    ''' are left as they were; only btnDaiKenCopy4 fills those.
    ''' </summary>
    Private Sub btnDaiKenSekCopy2_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                    Handles btnDaiKenSekCopy2.Click

        Me.txtComp_K_B1.Text = Me.txtComp_K_A2.Text
        Me.txtName_K_B1.Text = Me.txtName_K_A2.Text
        Me.txtZip_K_B1.Text = Me.txtZip_K_A2.Text
        Me.cmbAdd_K_B1_1.Text = Me.cmbAdd_K_A2_1.Text
        Me.txtAdd_K_B1_2.Text = Me.txtAdd_K_A2_2.Text
        Me.txtAdd_K_B1_3.Text = Me.txtAdd_K_A2_3.Text
        Me.txtAdd_K_B1_4.Text = Me.txtAdd_K_A2_4.Text
        Me.txtTel_K_B1.Text = Me.txtTel_K_A2.Text

    End Sub

    ''' <summary>
    ''' Loads the 設計_申請者 block of ApplicationSummary into K_A1, including kana.
    ''' </summary>
    Private Sub btnDaiKenCopy1_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles btnDaiKenCopy1.Click

        Me.txtComp_kana_K_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名カナ)
        Me.txtComp_K_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
        Me.txtName_kana_K_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名カナ)
        Me.txtName_K_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
        Me.txtZip_K_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_郵便番号)
        Me.cmbAdd_K_A1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
        Me.txtAdd_K_A1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
        Me.txtAdd_K_A1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
        Me.txtAdd_K_A1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
        Me.txtTel_K_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_電話番号)

    End Sub

    ''' <summary>
    ''' Loads the 設計_代理者 block into K_A2, including kana.
    ''' </summary>
    Private Sub btnDaiKenCopy2_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles btnDaiKenCopy2.Click

        Me.txtComp_Kana_K_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名カナ)
        Me.txtComp_K_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
        Me.txtName_Kana_K_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名カナ)
        Me.txtName_K_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
        Me.txtZip_K_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_郵便番号)
        Me.cmbAdd_K_A2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
        Me.txtAdd_K_A2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
        Me.txtAdd_K_A2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
        Me.txtAdd_K_A2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
        Me.txtTel_K_A2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_電話番号)

    End Sub

    ''' <summary>
    ''' Loads the 設計_建築主 block into K_A3. The copy from K_A1 in btnDaiKenSekCopy1 writes the same
    ''' controls, and the later click decides what K_A3 shows.
    ''' </summary>
    Private Sub btnDaiKenCopy3_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles btnDaiKenCopy3.Click

        Me.txtComp_Kana_K_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名カナ)
        Me.txtComp_K_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名)
        Me.txtName_Kana_K_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名カナ)
        Me.txtName_K_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名)
        Me.txtZip_K_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_郵便番号)
        Me.cmbAdd_K_A3_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_都道府県)
        Me.txtAdd_K_A3_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_市区郡)
        Me.txtAdd_K_A3_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_区町村)
        Me.txtAdd_K_A3_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_番地)
        Me.txtTel_K_A3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_電話番号)

    End Sub

    ''' <summary>
    ''' Loads all fourteen 設計_設計者 keys into K_B1, both qualification trios included. It overwrites
    ''' the eight shared fields that btnDaiKenSekCopy2 may have copied from K_A2.
    ''' </summary>
    Private Sub btnDaiKenCopy4_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles btnDaiKenCopy4.Click

        Me.cmbShikaku_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士資格)
        Me.cmbShikakuTouroku_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録)
        Me.txtShikakuNo_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録番号)
        Me.txtComp_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名)
        Me.txtName_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名)
        Me.cmbJimu_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所資格)
        Me.cmbJimuTouroku_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録)
        Me.txtJimuNo_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録番号)
        Me.txtZip_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_郵便番号)
        Me.cmbAdd_K_B1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_都道府県)
        Me.txtAdd_K_B1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_市区郡)
        Me.txtAdd_K_B1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_区町村)
        Me.txtAdd_K_B1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_番地)
        Me.txtTel_K_B1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_電話番号)

    End Sub

    ''' <summary>
    ''' Copies every K_B1 control into K_B2 on screen, fourteen fields including the four
    ''' qualification ComboBoxes. K_B2 therefore mirrors whatever K_B1 currently shows, whether it
    ''' was loaded from the document or typed.
    ''' </summary>
    Private Sub btnDaiKenCopy5_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles btnDaiKenCopy5.Click

        Me.cmbShikaku_K_B2.Text = Me.cmbShikaku_K_B1.Text
        Me.cmbShikakuTouroku_K_B2.Text = Me.cmbShikakuTouroku_K_B1.Text
        Me.txtShikakuNo_K_B2.Text = Me.txtShikakuNo_K_B1.Text
        Me.txtComp_K_B2.Text = Me.txtComp_K_B1.Text
        Me.txtName_K_B2.Text = Me.txtName_K_B1.Text
        Me.cmbJimu_K_B2.Text = Me.cmbJimu_K_B1.Text
        Me.cmbJimuTouroku_K_B2.Text = Me.cmbJimuTouroku_K_B1.Text
        Me.txtJimuNo_K_B2.Text = Me.txtJimuNo_K_B1.Text
        Me.txtZip_K_B2.Text = Me.txtZip_K_B1.Text
        Me.cmbAdd_K_B2_1.Text = Me.cmbAdd_K_B1_1.Text
        Me.txtAdd_K_B2_2.Text = Me.txtAdd_K_B1_2.Text
        Me.txtAdd_K_B2_3.Text = Me.txtAdd_K_B1_3.Text
        Me.txtAdd_K_B2_4.Text = Me.txtAdd_K_B1_4.Text
        Me.txtTel_K_B2.Text = Me.txtTel_K_B1.Text

    End Sub

    ''' <summary>
    ''' Loads the same 設計_建築主 keys as btnDaiKenCopy3 into the C_A1 group. A stored 設計 building-owner
    ''' entry can fill both K_A3 and C_A1 without copying one group into the other.
    ''' </summary>
    Private Sub btnDaiChoCopy1_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles btnDaiChoCopy1.Click

        Me.txtComp_kana_C_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名カナ)
        Me.txtComp_C_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名)
        Me.txtName_kana_C_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名カナ)
        Me.txtName_C_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名)
        Me.txtZip_C_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_郵便番号)
        Me.cmbAdd_C_A1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_都道府県)
        Me.txtAdd_C_A1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_市区郡)
        Me.txtAdd_C_A1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_区町村)
        Me.txtAdd_C_A1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_番地)
        Me.txtTel_C_A1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_電話番号)

    End Sub


End Class
End Namespace

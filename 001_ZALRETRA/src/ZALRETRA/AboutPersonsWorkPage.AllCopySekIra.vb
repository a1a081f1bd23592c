' Fills the person-related input controls of this work page from values held elsewhere. Two bulk
' handlers read five numbered entries per group out of _document.ApplicationSummary by key and
' overwrite the matching text and combo boxes. The designer handler also reads three extra
' free-text lines. Two shared routines copy a postal code, prefecture, three address parts and a
' telephone number into whichever row's six controls the clicked button passes in. They choose the
' source control set from _root.MainWindow.Season at click time. Nothing here validates or reads
' back; each step only assigns Text, and Option Strict Off permits implicit conversion should
' GetValue return a type other than String.
Option Strict Off

Imports ZALRETRA.DocumentObjects

Namespace ZALRETRA

    Partial Public Class AboutPersonsWorkPage
        Inherits WorkPageFormBase

        ''' =====================================================================
        ''' <summary>
        ''' 呼び出し元の値をコピー_設計者
        ''' </summary>
        ''' =====================================================================
        Private Sub btnAllCopySek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllCopySek.Click

            '★設計者
            cmbSekShikaku_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士資格)
            ' Entry 1 is filled from fourteen keys, from 建築士資格 through 電話番号, into fixed controls.
            ' Entries 2 to 5 repeat the same fourteen keys in the same order, with only the digit
            ' in key and control names changed, so a field added to one entry must be added to all
            ' five blocks. Each value replaces what the user had typed, with no check for empty
            ' results.
            cmbSekShikakuTouroku_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録)
            txtSekShikakuNo_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録番号)
            txtSekComp_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_会社名)
            txtSekName_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_氏名)
            ' The office fields (事務所資格, 事務所登録, 事務所登録番号) follow the same pattern as the architect
            ' fields above: a qualification combo, a registration combo and a number text box.
            cmbSekJimu_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所資格)
            cmbSekJimuTouroku_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録)
            txtSekJimuNo_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録番号)
            ' The address is split into four parts: the zip box, a prefecture combo (suffix _1)
            ' and three text boxes (suffixes _2 to _4). This is the same layout the address-copy
            ' routines below write into.
            txtSekZip_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_郵便番号)
            ' The prefecture combo is set through Text rather than by selecting an item, so the
            ' stored string is applied as it stands.
            cmbSekAdd_1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_都道府県)
            txtSekAdd_1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_市区郡)
            txtSekAdd_1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_区町村)
            txtSekAdd_1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_番地)
            ' In WinForms, each Text assignment raises the control's TextChanged when the value
            ' differs. Any handlers on these controls therefore run once per field, in the order
            ' written here.
            txtSekTel_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者1_電話番号)

            ' Entry 2 uses the 設計者2 keys and the _2 controls, with the same fourteen-field order
            ' as entry 1.
            cmbSekShikaku_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士資格)
            cmbSekShikakuTouroku_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録)
            txtSekShikakuNo_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録番号)
            txtSekComp_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_会社名)
            txtSekName_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_氏名)
            cmbSekJimu_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所資格)
            cmbSekJimuTouroku_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録)
            txtSekJimuNo_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録番号)
            txtSekZip_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_郵便番号)
            cmbSekAdd_2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_都道府県)
            txtSekAdd_2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_市区郡)
            txtSekAdd_2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_区町村)
            txtSekAdd_2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_番地)
            txtSekTel_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者2_電話番号)

            ' Entry 3 uses the 設計者3 keys and the _3 controls.
            cmbSekShikaku_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士資格)
            cmbSekShikakuTouroku_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録)
            txtSekShikakuNo_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録番号)
            txtSekComp_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_会社名)
            txtSekName_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_氏名)
            cmbSekJimu_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所資格)
            cmbSekJimuTouroku_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録)
            txtSekJimuNo_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録番号)
            txtSekZip_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_郵便番号)
            cmbSekAdd_3_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_都道府県)
            txtSekAdd_3_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_市区郡)
            txtSekAdd_3_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_区町村)
            txtSekAdd_3_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_番地)
            txtSekTel_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者3_電話番号)

            ' Entry 4 uses the 設計者4 keys and the _4 controls.
            cmbSekShikaku_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士資格)
            cmbSekShikakuTouroku_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録)
            txtSekShikakuNo_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録番号)
            txtSekComp_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_会社名)
            txtSekName_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_氏名)
            cmbSekJimu_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所資格)
            cmbSekJimuTouroku_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録)
            txtSekJimuNo_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録番号)
            txtSekZip_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_郵便番号)
            cmbSekAdd_4_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_都道府県)
            txtSekAdd_4_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_市区郡)
            txtSekAdd_4_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_区町村)
            txtSekAdd_4_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_番地)
            txtSekTel_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者4_電話番号)

            ' Entry 5 uses the 設計者5 keys and the _5 controls. It is the last numbered entry this
            ' handler fills.
            cmbSekShikaku_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士資格)
            cmbSekShikakuTouroku_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録)
            txtSekShikakuNo_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録番号)
            txtSekComp_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_会社名)
            txtSekName_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_氏名)
            cmbSekJimu_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所資格)
            cmbSekJimuTouroku_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録)
            txtSekJimuNo_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録番号)
            txtSekZip_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_郵便番号)
            cmbSekAdd_5_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_都道府県)
            txtSekAdd_5_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_市区郡)
            txtSekAdd_5_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_区町村)
            txtSekAdd_5_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_番地)
            txtSekTel_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者5_電話番号)

            ' These three other-matters lines belong to the group as a whole rather than to a
            ' numbered entry, so they are copied once. Keys 1 to 3 map to txtSekEtc1 to
            ' txtSekEtc3.
            txtSekEtc1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1)
            txtSekEtc2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等2)
            txtSekEtc3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3)

        End Sub ' btnAllCopySek_Click

        ''' =====================================================================
        ''' <summary>
        ''' 呼び出し元の値をコピー_依頼者
        ''' </summary>
        ''' =====================================================================
        Private Sub btnAllCopyIra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllCopyIra.Click

            '★依頼者
            txtIraComp_K_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ)
            ' The Ira controls are filled from 設計_建築主 keys. To change which summary entries feed
            ' this section, edit these keys. Each entry has ten fields: the kana company and kana
            ' name come before their plain counterparts, then the same zip, prefecture, three
            ' address parts and telephone layout. Unlike the designer handler, there is no office
            ' or qualification data and there are no extra free-text lines.
            txtIraComp_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名)
            txtIraName_K_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ)
            txtIraName_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名)
            txtIraZip_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_郵便番号)
            ' As in the designer section, the prefecture is a combo box, cmbIraAdd_n_1, set
            ' through Text.
            cmbIraAdd_1_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_都道府県)
            txtIraAdd_1_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_市区郡)
            txtIraAdd_1_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_区町村)
            txtIraAdd_1_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_番地)
            ' The Ira zip, address and telephone controls of rows 1 to 4 are also targets of the
            ' btnIraAddCopy handlers below. Whichever of the two buttons the user clicks last
            ' determines the contents.
            txtIraTel_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主1_電話番号)

            ' Entry 2 uses the 建築主2 keys and the _2 controls, in the same ten-field order.
            txtIraComp_K_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ)
            txtIraComp_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名)
            txtIraName_K_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ)
            txtIraName_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名)
            txtIraZip_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_郵便番号)
            cmbIraAdd_2_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_都道府県)
            txtIraAdd_2_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_市区郡)
            txtIraAdd_2_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_区町村)
            txtIraAdd_2_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_番地)
            txtIraTel_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主2_電話番号)

            ' Entry 3 uses the 建築主3 keys and the _3 controls.
            txtIraComp_K_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ)
            txtIraComp_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名)
            txtIraName_K_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ)
            txtIraName_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名)
            txtIraZip_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_郵便番号)
            cmbIraAdd_3_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_都道府県)
            txtIraAdd_3_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_市区郡)
            txtIraAdd_3_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_区町村)
            txtIraAdd_3_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_番地)
            txtIraTel_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主3_電話番号)

            ' Entry 4 uses the 建築主4 keys and the _4 controls.
            txtIraComp_K_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ)
            txtIraComp_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名)
            txtIraName_K_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ)
            txtIraName_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名)
            txtIraZip_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_郵便番号)
            cmbIraAdd_4_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_都道府県)
            txtIraAdd_4_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_市区郡)
            txtIraAdd_4_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_区町村)
            txtIraAdd_4_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_番地)
            txtIraTel_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主4_電話番号)

            ' Entry 5 uses the 建築主5 keys and the _5 controls. It has no counterpart among the
            ' btnIraAddCopy handlers in this class.
            txtIraComp_K_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ)
            txtIraComp_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名)
            txtIraName_K_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ)
            txtIraName_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名)
            txtIraZip_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_郵便番号)
            cmbIraAdd_5_1.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_都道府県)
            txtIraAdd_5_2.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_市区郡)
            txtIraAdd_5_3.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_区町村)
            txtIraAdd_5_4.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_番地)
            txtIraTel_5.Text = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主5_電話番号)

        End Sub ' btnAllCopyIra_Click

        ''' =====================================================================
        ''' <summary>
        ''' 申請住所特定住所コピー_設計者
        ''' </summary>
        ''' =====================================================================
        Private Sub DesignerAddressCopyFromTypical(ByRef PostCode As MaskedTextBoxEx, _
                                                   ByRef Pref As ComboBox, _
                                                   ByRef City As TextBox, _
                                                   ByRef Towns As TextBox, _
                                                   ByRef HouseNumber As TextBox, _
                                                   ByRef Telephone As TextBox)

            ' Season is read at click time, so the same button copies from different source
            ' controls depending on the main window's current state. A season not listed in either
            ' Case leaves all six targets unchanged and shows nothing. The parameters are ByRef,
            ' but only properties of the passed controls are set; the references themselves are
            ' never reassigned.
            Select Case _root.MainWindow.Season

                ' Both Provider seasons share one source: the A1 control set with no letter infix.
                Case ZALRETRAConstants.Season.Provider_Contract, _
                     ZALRETRAConstants.Season.Provider_Construction

                    ' Worked example: with Season = Provider_Contract, clicking btnShinAddCopy2
                    ' writes txtZip_A1.Text into txtShinZip_2, cmbAdd_A1_1.Text into
                    ' cmbShinAdd_2_1, the three txtAdd_A1 parts into txtShinAdd_2_2 to _2_4, and
                    ' txtTel_A1.Text into txtShinTel_2.
                    PostCode.Text = txtZip_A1.Text
                    Pref.Text = cmbAdd_A1_1.Text
                    City.Text = txtAdd_A1_2.Text
                    Towns.Text = txtAdd_A1_3.Text
                    HouseNumber.Text = txtAdd_A1_4.Text
                    ' The telephone is copied together with the address, so any number already
                    ' typed in the target row is replaced as well.
                    Telephone.Text = txtTel_A1.Text

                ' Both Limited seasons read from the _K_A1 control set instead. The target layout
                ' and the order of the six assignments are identical to the Provider branch.
                Case ZALRETRAConstants.Season.Limited_Contract, _
                     ZALRETRAConstants.Season.Limited_Construction

                    ' The source zip and prefecture come from txtZip_K_A1 and cmbAdd_K_A1_1. These
                    ' are different controls from the Provider branch, so the two branches can
                    ' copy different addresses into the same row.
                    PostCode.Text = txtZip_K_A1.Text
                    Pref.Text = cmbAdd_K_A1_1.Text
                    City.Text = txtAdd_K_A1_2.Text
                    Towns.Text = txtAdd_K_A1_3.Text
                    HouseNumber.Text = txtAdd_K_A1_4.Text
                    Telephone.Text = txtTel_K_A1.Text

            End Select

        End Sub ' DesignerAddressCopyFromTypical

        ''' =====================================================================
        ''' <summary>
        ''' 施主1の呼び出し元住所をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnShinAddCopy1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShinAddCopy1.Click
            ' Row 1 passes its six controls in the order postcode, prefecture, city, towns, house
            ' number, telephone. The four trailing parameters are all TextBox, so swapping two of
            ' them still compiles but copies into the wrong field.
            DesignerAddressCopyFromTypical(txtShinZip_1, cmbShinAdd_1_1, txtShinAdd_1_2, txtShinAdd_1_3, txtShinAdd_1_4, txtShinTel_1)
        End Sub ' btnShinAddCopy1_Click

        ''' =====================================================================
        ''' <summary>
        ''' 施主2の呼び出し元住所をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnShinAddCopy2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShinAddCopy2.Click
            ' Row 2 has the same argument order as row 1, using the _2 controls.
            DesignerAddressCopyFromTypical(txtShinZip_2, cmbShinAdd_2_1, txtShinAdd_2_2, txtShinAdd_2_3, txtShinAdd_2_4, txtShinTel_2)
        End Sub ' btnShinAddCopy2_Click

        ''' =====================================================================
        ''' <summary>
        ''' 施主3の呼び出し元住所をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnShinAddCopy3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShinAddCopy3.Click
            ' Row 3 has the same argument order, using the _3 controls.
            DesignerAddressCopyFromTypical(txtShinZip_3, cmbShinAdd_3_1, txtShinAdd_3_2, txtShinAdd_3_3, txtShinAdd_3_4, txtShinTel_3)
        End Sub ' btnShinAddCopy3_Click

        ''' =====================================================================
        ''' <summary>
        ''' 施主4の呼び出し元の住所をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnShinAddCopy4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShinAddCopy4.Click
            ' Row 4 has the same argument order, using the _4 controls.
            DesignerAddressCopyFromTypical(txtShinZip_4, cmbShinAdd_4_1, txtShinAdd_4_2, txtShinAdd_4_3, txtShinAdd_4_4, txtShinTel_4)
        End Sub ' btnShinAddCopy4_Click

        ''' =====================================================================
        ''' <summary>
        ''' 施主5の呼び出し元住所をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnShinAddCopy5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShinAddCopy5.Click
            ' Row 5 has the same argument order, using the _5 controls. The output depends on
            ' Season exactly as for rows 1 to 4.
            DesignerAddressCopyFromTypical(txtShinZip_5, cmbShinAdd_5_1, txtShinAdd_5_2, txtShinAdd_5_3, txtShinAdd_5_4, txtShinTel_5)
        End Sub ' btnShinAddCopy5_Click

        ''' =====================================================================
        ''' <summary>
        ''' 依頼者の住所に連合会会員事務所所在地をコピーする
        ''' </summary>
        ''' =====================================================================
        Private Sub ClientAddressCopyFromTypical(ByRef PostCode As MaskedTextBoxEx, _
                                                 ByRef Pref As ComboBox, _
                                                 ByRef City As TextBox, _
                                                 ByRef Towns As TextBox, _
                                                 ByRef HouseNumber As TextBox, _
                                                 ByRef Telephone As TextBox)

            ' Only the two Federation seasons copy anything here. In the Provider or Limited
            ' seasons handled by the designer routine above, clicking an Ira address button
            ' changes no control.
            Select Case _root.MainWindow.Season

                ' Both Federation seasons share one source: the _C_A1 control set.
                Case ZALRETRAConstants.Season.Federation_Contract, _
                     ZALRETRAConstants.Season.Federation_Construction
                    ' Worked example: with Season = Federation_Construction, clicking
                    ' btnIraAddCopy3 writes txtZip_C_A1.Text into txtIraZip_3 and
                    ' cmbAdd_C_A1_1.Text into cmbIraAdd_3_1, then the three txtAdd_C_A1 parts and
                    ' txtTel_C_A1 into the row-3 address and telephone boxes.
                    PostCode.Text = txtZip_C_A1.Text
                    Pref.Text = cmbAdd_C_A1_1.Text
                    City.Text = txtAdd_C_A1_2.Text
                    Towns.Text = txtAdd_C_A1_3.Text
                    HouseNumber.Text = txtAdd_C_A1_4.Text
                    ' As in the designer routine, the telephone is overwritten along with the
                    ' address, even when the source box is empty.
                    Telephone.Text = txtTel_C_A1.Text

            End Select

        End Sub ' ClientAddressCopyFromTypical

        ''' =====================================================================
        ''' <summary>
        ''' カスタムメソッド：申請先をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnIraAddCopy1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIraAddCopy1.Click
            ' Row 1 of the Ira section passes its zip, prefecture, three address parts and
            ' telephone in the parameter order ClientAddressCopyFromTypical expects. These are the
            ' same controls btnAllCopyIra_Click fills from the summary.
            ClientAddressCopyFromTypical(txtIraZip_1, cmbIraAdd_1_1, txtIraAdd_1_2, txtIraAdd_1_3, txtIraAdd_1_4, txtIraTel_1)
        End Sub ' btnIraAddCopy1_Click

        ''' =====================================================================
        ''' <summary>
        ''' カスタムメソッド：申請先をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnIraAddCopy2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIraAddCopy2.Click
            ' Row 2 has the same argument order, using the _2 Ira controls.
            ClientAddressCopyFromTypical(txtIraZip_2, cmbIraAdd_2_1, txtIraAdd_2_2, txtIraAdd_2_3, txtIraAdd_2_4, txtIraTel_2)
        End Sub ' btnIraAddCopy2_Click

        ''' =====================================================================
        ''' <summary>
        ''' カスタムメソッド：申請先をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnIraAddCopy3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIraAddCopy3.Click
            ' Row 3 has the same argument order, using the _3 Ira controls.
            ClientAddressCopyFromTypical(txtIraZip_3, cmbIraAdd_3_1, txtIraAdd_3_2, txtIraAdd_3_3, txtIraAdd_3_4, txtIraTel_3)
        End Sub ' btnIraAddCopy3_Click

        ''' =====================================================================
        ''' <summary>
        ''' カスタムメソッド：申請先をコピー
        ''' </summary>
        ''' =====================================================================
        Private Sub btnIraAddCopy4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIraAddCopy4.Click
            ' Row 4 has the same argument order, using the _4 Ira controls. Its result depends on
            ' Season in the same way as rows 1 to 3.
            ClientAddressCopyFromTypical(txtIraZip_4, cmbIraAdd_4_1, txtIraAdd_4_2, txtIraAdd_4_3, txtIraAdd_4_4, txtIraTel_4)
        End Sub ' btnIraAddCopy4_Click

    End Class ' AboutPersonsWorkPage

End Namespace ' ZALRETRA

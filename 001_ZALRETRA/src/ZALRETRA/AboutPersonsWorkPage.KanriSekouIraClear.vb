' Clears one applicant row at a time on the persons page. Each clear button's handler picks a
' RegisteredCompany.ReferenceTypes value for its section and passes it, with that row's own
' controls, to a shared clear routine: ApplicantClear_Designer for Setsubi and Kanri rows,
' ApplicantClear_Builder for Sekou rows, and ApplicantClear for Ira rows. The handlers share no
' state, and the row suffix in each control name is the only link between a button and the fields
' it empties. Ira handlers also reset that row's _iraSel check state afterwards. A separate
' handler keeps the five _select check boxes mutually exclusive.
Option Compare Text

Imports CommonDataObjects
Imports CommonDataObjects.SystemManagements
Imports ZALRETRA.Controllers.EventControl
Imports Microsoft.Win32

Namespace ZALRETRA
    Partial Public Class AboutPersonsWorkPage
        Inherits ZALRETRA.WorkPageFormBase


#Region "以降申請者申請者[過去IRA]の消去用ロジック"
        'クリアのロジックはコピペでOK


#Region "設備 書-1"
        ''' <summary>
        ''' Setsubi row 4. Arguments are matched by position, so the fourteen controls must stay in
        ''' the order ApplicantClear_Designer declares; swapping two of them hands the routine the
        ''' wrong control for that slot.
        ''' </summary>
        Private Sub btnSekClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekClear4.Click
            ' kubun is the only argument that separates a Setsubi clear from a Kanri clear, since
            ' both sections call the same routine with the same control layout.
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Setsubi
            ' The layout is: qualification combo, qualification registration combo, qualification
            ' number, company, name, office combo, office registration combo, office number, zip,
            ' address combo, address text parts 2 to 4, then telephone.
            ApplicantClear_Designer(kubun, Me.cmbSekShikaku_4,
                    Me.cmbSekShikakuTouroku_4,
                    Me.txtSekShikakuNo_4,
                    Me.txtSekComp_4,
                    Me.txtSekName_4,
                    Me.cmbSekJimu_4,
                    Me.cmbSekJimuTouroku_4,
                    Me.txtSekJimuNo_4,
                    Me.txtSekZip_4,
                    Me.cmbSekAdd_4_1,
                    Me.txtSekAdd_4_2,
                    Me.txtSekAdd_4_3,
                    Me.txtSekAdd_4_4,
                    Me.txtSekTel_4)
        End Sub
#End Region

#Region "設備 書-2"
        ''' <summary>
        ''' Setsubi row 5, built exactly like row 4 with every control name ending in _5.
        ''' </summary>
        Private Sub btnSekClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekClear5.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Setsubi
            ApplicantClear_Designer(kubun,
                    Me.cmbSekShikaku_5,
                    Me.cmbSekShikakuTouroku_5,
                    Me.txtSekShikakuNo_5,
                    Me.txtSekComp_5,
                    Me.txtSekName_5,
                    Me.cmbSekJimu_5,
                    Me.cmbSekJimuTouroku_5,
                    Me.txtSekJimuNo_5,
                    Me.txtSekZip_5,
                    Me.cmbSekAdd_5_1,
                    Me.txtSekAdd_5_2,
                    Me.txtSekAdd_5_3,
                    Me.txtSekAdd_5_4,
                    Me.txtSekTel_5)
        End Sub
#End Region

#Region "管理 建1-1"
        ''' <summary>
        ''' Kanri row 1 uses the same fourteen-slot layout as the Setsubi rows; only the Kanri
        ''' ReferenceTypes value differs.
        ''' </summary>
        Private Sub btnKanriClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriClear1.Click
            ' Passing Setsubi here instead would make the shared routine treat this Kanri row as a
            ' Setsubi row.
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Kanri
            ApplicantClear_Designer(kubun, Me.cmbKanriShikaku_1,
                    Me.cmbKanriShikakuTouroku_1,
                    Me.txtKanriShikakuNo_1,
                    Me.txtKanriComp_1,
                    Me.txtKanriName_1,
                    Me.cmbKanriJimu_1,
                    Me.cmbKanriJimuTouroku_1,
                    Me.txtKanriJimuNo_1,
                    Me.txtKanriZip_1,
                    Me.cmbKanriAdd_1_1,
                    Me.txtKanriAdd_1_2,
                    Me.txtKanriAdd_1_3,
                    Me.txtKanriAdd_1_4,
                    Me.txtKanriTel_1)
        End Sub
#End Region

#Region "管理 建1-2"
        ''' <summary>
        ''' Kanri row 2, same layout with the _2 controls.
        ''' </summary>
        Private Sub btnKanriClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriClear2.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Kanri
            ApplicantClear_Designer(kubun, Me.cmbKanriShikaku_2,
                    Me.cmbKanriShikakuTouroku_2,
                    Me.txtKanriShikakuNo_2,
                    Me.txtKanriComp_2,
                    Me.txtKanriName_2,
                    Me.cmbKanriJimu_2,
                    Me.cmbKanriJimuTouroku_2,
                    Me.txtKanriJimuNo_2,
                    Me.txtKanriZip_2,
                    Me.cmbKanriAdd_2_1,
                    Me.txtKanriAdd_2_2,
                    Me.txtKanriAdd_2_3,
                    Me.txtKanriAdd_2_4,
                    Me.txtKanriTel_2)
        End Sub
#End Region

#Region "管理 建1-3"
        ''' <summary>
        ''' Kanri row 3, same layout with the _3 controls.
        ''' </summary>
        Private Sub btnKanriClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriClear3.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Kanri
            ApplicantClear_Designer(kubun, Me.cmbKanriShikaku_3,
                    Me.cmbKanriShikakuTouroku_3,
                    Me.txtKanriShikakuNo_3,
                    Me.txtKanriComp_3,
                    Me.txtKanriName_3,
                    Me.cmbKanriJimu_3,
                    Me.cmbKanriJimuTouroku_3,
                    Me.txtKanriJimuNo_3,
                    Me.txtKanriZip_3,
                    Me.cmbKanriAdd_3_1,
                    Me.txtKanriAdd_3_2,
                    Me.txtKanriAdd_3_3,
                    Me.txtKanriAdd_3_4,
                    Me.txtKanriTel_3)
        End Sub
#End Region

#Region "管理 建1-4"
        ''' <summary>
        ''' Kanri row 4, same layout with the _4 controls.
        ''' </summary>
        Private Sub btnKanriClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriClear4.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Kanri
            ApplicantClear_Designer(kubun, Me.cmbKanriShikaku_4,
                    Me.cmbKanriShikakuTouroku_4,
                    Me.txtKanriShikakuNo_4,
                    Me.txtKanriComp_4,
                    Me.txtKanriName_4,
                    Me.cmbKanriJimu_4,
                    Me.cmbKanriJimuTouroku_4,
                    Me.txtKanriJimuNo_4,
                    Me.txtKanriZip_4,
                    Me.cmbKanriAdd_4_1,
                    Me.txtKanriAdd_4_2,
                    Me.txtKanriAdd_4_3,
                    Me.txtKanriAdd_4_4,
                    Me.txtKanriTel_4)
        End Sub
#End Region

#Region "管理 建1-5"
        ''' <summary>
        ''' Kanri row 5, same layout with the _5 controls.
        ''' </summary>
        Private Sub btnKanriClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanriClear5.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Kanri
            ApplicantClear_Designer(kubun, Me.cmbKanriShikaku_5,
                    Me.cmbKanriShikakuTouroku_5,
                    Me.txtKanriShikakuNo_5,
                    Me.txtKanriComp_5,
                    Me.txtKanriName_5,
                    Me.cmbKanriJimu_5,
                    Me.cmbKanriJimuTouroku_5,
                    Me.txtKanriJimuNo_5,
                    Me.txtKanriZip_5,
                    Me.cmbKanriAdd_5_1,
                    Me.txtKanriAdd_5_2,
                    Me.txtKanriAdd_5_3,
                    Me.txtKanriAdd_5_4,
                    Me.txtKanriTel_5)
        End Sub
#End Region

#Region "施工 施-1"
        ''' <summary>
        ''' Sekou rows go through ApplicantClear_Builder, which takes ten controls. It has no
        ''' qualification or office slots; a permit combo and permit number take their place.
        ''' </summary>
        Private Sub btnSekouClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouClear1.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Sekou
            ' Order: company, name, permit combo, permit number, zip, address combo, address text
            ' parts 2 to 4, telephone.
            ApplicantClear_Builder(kubun, Me.txtSekouComp_1,
                    Me.txtSekouName_1,
                    Me.cmbSekouKyoka_1,
                    Me.txtSekouKyokaNo_1,
                    Me.txtSekouZip_1,
                    Me.cmbSekouAdd_1_1,
                    Me.txtSekouAdd_1_2,
                    Me.txtSekouAdd_1_3,
                    Me.txtSekouAdd_1_4,
                    Me.txtSekouTel_1)
        End Sub
#End Region

#Region "施工 施-２"
        ''' <summary>
        ''' Sekou row 2, same ten-slot layout with the _2 controls.
        ''' </summary>
        Private Sub btnSekouClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouClear2.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Sekou
            ApplicantClear_Builder(kubun, Me.txtSekouComp_2,
                    Me.txtSekouName_2,
                    Me.cmbSekouKyoka_2,
                    Me.txtSekouKyokaNo_2,
                    Me.txtSekouZip_2,
                    Me.cmbSekouAdd_2_1,
                    Me.txtSekouAdd_2_2,
                    Me.txtSekouAdd_2_3,
                    Me.txtSekouAdd_2_4,
                    Me.txtSekouTel_2)
        End Sub
#End Region

#Region "施工 施-3"
        ''' <summary>
        ''' Sekou row 3, same layout with the _3 controls.
        ''' </summary>
        Private Sub btnSekouClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouClear3.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Sekou
            ApplicantClear_Builder(kubun, Me.txtSekouComp_3,
                    Me.txtSekouName_3,
                    Me.cmbSekouKyoka_3,
                    Me.txtSekouKyokaNo_3,
                    Me.txtSekouZip_3,
                    Me.cmbSekouAdd_3_1,
                    Me.txtSekouAdd_3_2,
                    Me.txtSekouAdd_3_3,
                    Me.txtSekouAdd_3_4,
                    Me.txtSekouTel_3)
        End Sub
#End Region

#Region "施工 施-4"
        ''' <summary>
        ''' Sekou row 4, same layout with the _4 controls.
        ''' </summary>
        Private Sub btnSekouClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouClear4.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Sekou
            ApplicantClear_Builder(kubun, Me.txtSekouComp_4,
                    Me.txtSekouName_4,
                    Me.cmbSekouKyoka_4,
                    Me.txtSekouKyokaNo_4,
                    Me.txtSekouZip_4,
                    Me.cmbSekouAdd_4_1,
                    Me.txtSekouAdd_4_2,
                    Me.txtSekouAdd_4_3,
                    Me.txtSekouAdd_4_4,
                    Me.txtSekouTel_4)
        End Sub
#End Region

#Region "施工 施-5"
        ''' <summary>
        ''' Sekou row 5, same layout with the _5 controls.
        ''' </summary>
        Private Sub btnSekouClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSekouClear5.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Sekou
            ApplicantClear_Builder(kubun, Me.txtSekouComp_5,
                    Me.txtSekouName_5,
                    Me.cmbSekouKyoka_5,
                    Me.txtSekouKyokaNo_5,
                    Me.txtSekouZip_5,
                    Me.cmbSekouAdd_5_1,
                    Me.txtSekouAdd_5_2,
                    Me.txtSekouAdd_5_3,
                    Me.txtSekouAdd_5_4,
                    Me.txtSekouTel_5)
        End Sub
#End Region

#Region "IRA 1"
        ''' <summary>
        ''' Ira rows go through ApplicantClear. Its ten slots take each company and name text box in
        ''' pairs, with the _K box first and then the plain one, followed by zip, address and
        ''' telephone.
        ''' </summary>
        Private Sub btnIraClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraClear1.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Ira
            ApplicantClear(kubun, Me.txtIraComp_K_1,
                    Me.txtIraComp_1,
                    Me.txtIraName_K_1,
                    Me.txtIraName_1,
                    Me.txtIraZip_1,
                    Me.cmbIraAdd_1_1,
                    Me.txtIraAdd_1_2,
                    Me.txtIraAdd_1_3,
                    Me.txtIraAdd_1_4,
                    Me.txtIraTel_1)
            ' Runs after the shared clear so the row's _iraSel1 check state is also reset; without
            ' it the row would stay checked while its fields are empty.
            _iraSel1.Checked = False
        End Sub
#End Region

#Region "IRA 2"
        ''' <summary>
        ''' Ira row 2, same as row 1 with the _2 controls.
        ''' </summary>
        Private Sub btnIraClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraClear2.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Ira
            ApplicantClear(kubun, Me.txtIraComp_K_2,
                    Me.txtIraComp_2,
                    Me.txtIraName_K_2,
                    Me.txtIraName_2,
                    Me.txtIraZip_2,
                    Me.cmbIraAdd_2_1,
                    Me.txtIraAdd_2_2,
                    Me.txtIraAdd_2_3,
                    Me.txtIraAdd_2_4,
                    Me.txtIraTel_2)
            ' Resets row 2's own check state; each Ira handler touches only the _iraSel of its own
            ' row.
            _iraSel2.Checked = False
        End Sub
#End Region

#Region "IRA 3"
        ''' <summary>
        ''' Ira row 3, same as row 1 with the _3 controls.
        ''' </summary>
        Private Sub btnIraClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraClear3.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Ira
            ApplicantClear(kubun, Me.txtIraComp_K_3,
                    Me.txtIraComp_3,
                    Me.txtIraName_K_3,
                    Me.txtIraName_3,
                    Me.txtIraZip_3,
                    Me.cmbIraAdd_3_1,
                    Me.txtIraAdd_3_2,
                    Me.txtIraAdd_3_3,
                    Me.txtIraAdd_3_4,
                    Me.txtIraTel_3)
            ' Resets row 3's check state after its fields are cleared.
            _iraSel3.Checked = False
        End Sub
#End Region

#Region "IRA 4"
        ''' <summary>
        ''' Ira row 4, same as row 1 with the _4 controls.
        ''' </summary>
        Private Sub btnIraClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraClear4.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Ira
            ApplicantClear(kubun, Me.txtIraComp_K_4,
                    Me.txtIraComp_4,
                    Me.txtIraName_K_4,
                    Me.txtIraName_4,
                    Me.txtIraZip_4,
                    Me.cmbIraAdd_4_1,
                    Me.txtIraAdd_4_2,
                    Me.txtIraAdd_4_3,
                    Me.txtIraAdd_4_4,
                    Me.txtIraTel_4)
            ' Resets row 4's check state after its fields are cleared.
            _iraSel4.Checked = False
        End Sub
#End Region

#Region "IRA 5"
        ''' <summary>
        ''' Ira row 5, same as row 1 with the _5 controls.
        ''' </summary>
        Private Sub btnIraClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIraClear5.Click
            Dim kubun = CommonDataObjects.RegisteredCompany.ReferenceTypes.Ira
            ApplicantClear(kubun, Me.txtIraComp_K_5,
                    Me.txtIraComp_5,
                    Me.txtIraName_K_5,
                    Me.txtIraName_5,
                    Me.txtIraZip_5,
                    Me.cmbIraAdd_5_1,
                    Me.txtIraAdd_5_2,
                    Me.txtIraAdd_5_3,
                    Me.txtIraAdd_5_4,
                    Me.txtIraTel_5)
            ' Resets row 5's check state after its fields are cleared.
            _iraSel5.Checked = False
        End Sub
#End Region

#Region "選択用チェックボックスイベント"
        ''' <summary>
        ''' One handler serves all five _select boxes and lets at most one stay checked. Unchecking
        ''' the checked box leaves none checked, because nothing happens when the sender ends up
        ''' unchecked.
        ''' </summary>
        Private Sub SelectChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _select_2.CheckedChanged,
            _select_4.CheckedChanged, _select_3.CheckedChanged, _select_5.CheckedChanged, _select_1.CheckedChanged
            ' DirectCast throws on a non-CheckBox sender; only the five check boxes listed in
            ' Handles raise this event.
            Dim chk As CheckBox = DirectCast(sender, CheckBox)
            ' Acting only on a check stops the assignments below from looping. When the box that
            ' was on is set to False, the handler runs again for it, sees Checked False and
            ' returns. Reassigning True to chk leaves its value unchanged, so that raises no
            ' event.
            If chk.Checked Then
                '選択されたチェックボックス以外をOFFにする
                _select_1.Checked = (_select_1.Name = chk.Name)
                ' Example: _select_1 is checked and the user checks _select_3. Line by line,
                ' _select_1 becomes False (one nested call, which exits), _select_2 stays False,
                ' _select_3 stays True, and _select_4 and _select_5 stay False.
                _select_2.Checked = (_select_2.Name = chk.Name)
                _select_3.Checked = (_select_3.Name = chk.Name)
                _select_4.Checked = (_select_4.Name = chk.Name)
                ' Boxes are matched by Name, and Option Compare Text makes the comparison ignore
                ' case, so the five names must differ by more than case or two boxes could stay
                ' checked.
                _select_5.Checked = (_select_5.Name = chk.Name)
            End If
        End Sub
#End Region
#End Region

    End Class
End Namespace

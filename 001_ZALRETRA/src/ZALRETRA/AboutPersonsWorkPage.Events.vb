' Event handlers for the persons page keep its controls consistent while the user edits. Five
' check boxes act as a single-choice group, switching the person tab moves focus to that tab's
' first input, and each qualification combo box sets its paired registration combo to 大臣 when its
' text becomes 一級. The handlers share no state beyond the controls themselves and need no call
' order. Option Compare Text makes every string equality here, both control names and combo text,
' ignore case.
Option Compare Text
Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

#Region "イベント"
    ''' <summary>
    ''' Makes _iraSel1 to _iraSel5 behave like radio buttons that can also all be cleared. Only a
    ''' box turning on does anything: each of the five is set to whether its Name matches the
    ''' sender's, so checking _iraSel3 clears the other four. Those assignments raise this handler
    ''' again, but each re-entry sees Checked False and does nothing. The sender is already True, so
    ''' setting it raises no event.
    ''' </summary>
    Private Sub IraSelectCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _iraSel1.CheckedChanged, _iraSel2.CheckedChanged, _iraSel3.CheckedChanged, _iraSel4.CheckedChanged, _iraSel5.CheckedChanged
        Dim cmb As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        If cmb.Checked Then
            Me._iraSel1.Checked = (Me._iraSel1.Name = cmb.Name)
            Me._iraSel2.Checked = (Me._iraSel2.Name = cmb.Name)
            Me._iraSel3.Checked = (Me._iraSel3.Name = cmb.Name)
            Me._iraSel4.Checked = (Me._iraSel4.Name = cmb.Name)
            Me._iraSel5.Checked = (Me._iraSel5.Name = cmb.Name)
        End If
    End Sub
    Private Sub _personTabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _personTabs.SelectedIndexChanged
        ' SelectedTab is Nothing when no tab is selected, and reading its Name would then throw,
        ' so the handler returns first.
        If IsNothing(Me._personTabs.SelectedTab) Then Exit Sub

        ' Tabs are matched against the Name of each tab field rather than a literal, so a renamed
        ' tab page still matches. A tab not listed here gets no focus change.
        Select Case Me._personTabs.SelectedTab.Name
            Case Me.TabDaihyou.Name
                Me.txtComp_kana_A1.Focus()
            Case Me.TabDaihyouKen.Name
                Me.txtComp_kana_K_A1.Focus()
            Case Me.TabDaihyouCho.Name
                Me.txtComp_kana_C_A1.Focus()
            Case Me.TabFukuShin.Name
                Me.txtShinComp_K_1.Focus()
            Case Me.TabFukuKen.Name
                Me.txtKenComp_K_1.Focus()
            Case Me.TabFukuSek.Name
                Me.cmbSekShikaku_1.Focus()
            Case Me.TabFukuKanri.Name
                Me.cmbKanriShikaku_1.Focus()
            Case Me.TabFukuSekou.Name
                Me.txtSekouComp_1.Focus()
            Case Me.TabFukuIra.Name
                Me.txtIraComp_K_1.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Only the exact value 一級 (case aside) triggers the copy. Any other text leaves
    ''' cmbShikakuTouroku_B1 as it is, so a 大臣 set earlier stays after the qualification changes.
    ''' The handlers below repeat this pattern for each qualification and registration pair.
    ''' </summary>
    Private Sub cmbShikaku_B1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShikaku_B1.TextChanged
        If Me.cmbShikaku_B1.Text = "一級" Then
            Me.cmbShikakuTouroku_B1.Text = "大臣"
        End If
    End Sub
    Private Sub cmbShikaku_K_B1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShikaku_K_B1.TextChanged
        If Me.cmbShikaku_K_B1.Text = "一級" Then
            Me.cmbShikakuTouroku_K_B1.Text = "大臣"
        End If
    End Sub
    Private Sub cmbShikaku_K_B2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShikaku_K_B2.TextChanged
        If Me.cmbShikaku_K_B2.Text = "一級" Then
            Me.cmbShikakuTouroku_K_B2.Text = "大臣"
        End If
    End Sub
    ''' <summary>
    ''' TextChanged also fires when code sets Text. Loading 一級 into this combo therefore overwrites
    ''' the paired registration combo if that combo was filled first.
    ''' </summary>
    Private Sub cmbSekShikaku_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSekShikaku_1.TextChanged
        If Me.cmbSekShikaku_1.Text = "一級" Then
            Me.cmbSekShikakuTouroku_1.Text = "大臣"
        End If
    End Sub
    Private Sub cmbSekShikaku_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSekShikaku_2.TextChanged
        If Me.cmbSekShikaku_2.Text = "一級" Then
            Me.cmbSekShikakuTouroku_2.Text = "大臣"
        End If
    End Sub
    Private Sub cmbSekShikaku_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSekShikaku_3.TextChanged
        If Me.cmbSekShikaku_3.Text = "一級" Then
            Me.cmbSekShikakuTouroku_3.Text = "大臣"
        End If
    End Sub
    Private Sub cmbSekShikaku_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSekShikaku_4.TextChanged
        If Me.cmbSekShikaku_4.Text = "一級" Then
            Me.cmbSekShikakuTouroku_4.Text = "大臣"
        End If
    End Sub
    Private Sub cmbSekShikaku_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSekShikaku_5.TextChanged
        If Me.cmbSekShikaku_5.Text = "一級" Then
            Me.cmbSekShikakuTouroku_5.Text = "大臣"
        End If
    End Sub
    ''' <summary>
    ''' The five cmbKanriShikaku rows mirror the cmbSekShikaku rows above, each pairing
    ''' cmbKanriShikaku_n with cmbKanriShikakuTouroku_n.
    ''' </summary>
    Private Sub cmbKanriShikaku_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKanriShikaku_1.TextChanged
        If Me.cmbKanriShikaku_1.Text = "一級" Then
            Me.cmbKanriShikakuTouroku_1.Text = "大臣"
        End If
    End Sub
    Private Sub cmbKanriShikaku_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKanriShikaku_2.TextChanged
        If Me.cmbKanriShikaku_2.Text = "一級" Then
            Me.cmbKanriShikakuTouroku_2.Text = "大臣"
        End If
    End Sub
    Private Sub cmbKanriShikaku_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKanriShikaku_3.TextChanged
        If Me.cmbKanriShikaku_3.Text = "一級" Then
            Me.cmbKanriShikakuTouroku_3.Text = "大臣"
        End If
    End Sub
    Private Sub cmbKanriShikaku_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKanriShikaku_4.TextChanged
        If Me.cmbKanriShikaku_4.Text = "一級" Then
            Me.cmbKanriShikakuTouroku_4.Text = "大臣"
        End If
    End Sub
    Private Sub cmbKanriShikaku_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKanriShikaku_5.TextChanged
        If Me.cmbKanriShikaku_5.Text = "一級" Then
            Me.cmbKanriShikakuTouroku_5.Text = "大臣"
        End If
    End Sub
#End Region

End Class
End Namespace

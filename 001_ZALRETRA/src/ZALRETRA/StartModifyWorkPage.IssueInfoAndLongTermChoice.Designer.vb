Namespace ZALRETRA
Partial Class StartModifyWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        '_longTermPerson
        '
        Me._longTermPerson.FormattingEnabled = True
        Me._longTermPerson.Items.AddRange(New Object() {"サンプル株式会社　代表取締役　山田太郎"})
        Me._longTermPerson.Location = New System.Drawing.Point(332, 510)
        Me._longTermPerson.Name = "_longTermPerson"
        Me._longTermPerson.Size = New System.Drawing.Size(325, 20)
        Me._longTermPerson.TabIndex = 36
        Me._longTermPerson.Text = "サンプル株式会社　代表取締役　山田太郎"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(30, 459)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 12)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "１．適合証交付番号"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(30, 486)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 12)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "２．適合証交付年月日"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(30, 513)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 12)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "３．適合証交付者"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(30, 540)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 12)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "４．変更の概要"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(330, 459)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(19, 12)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "第"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(537, 459)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "号"
        '
        '_longTermNumber
        '
        Me._longTermNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._longTermNumber.Location = New System.Drawing.Point(353, 456)
        Me._longTermNumber.Name = "_longTermNumber"
        Me._longTermNumber.Size = New System.Drawing.Size(178, 19)
        Me._longTermNumber.TabIndex = 31
        Me._longTermNumber.Text = "1234567890123456789012345678"
        '
        '_longTermDate
        '
        Me._longTermDate.Location = New System.Drawing.Point(332, 481)
        Me._longTermDate.Name = "_longTermDate"
        Me._longTermDate.ShowCheckBox = True
        Me._longTermDate.Size = New System.Drawing.Size(144, 19)
        Me._longTermDate.TabIndex = 34
        '
        '_longTermOutline1
        '
        Me._longTermOutline1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._longTermOutline1.Location = New System.Drawing.Point(38, 560)
        Me._longTermOutline1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._longTermOutline1.Name = "_longTermOutline1"
        Me._longTermOutline1.Size = New System.Drawing.Size(619, 19)
        Me._longTermOutline1.TabIndex = 38
        '
        '_longTermOutline2
        '
        Me._longTermOutline2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._longTermOutline2.Location = New System.Drawing.Point(38, 581)
        Me._longTermOutline2.Name = "_longTermOutline2"
        Me._longTermOutline2.Size = New System.Drawing.Size(619, 19)
        Me._longTermOutline2.TabIndex = 39
        '
        '_longTermOutline3
        '
        Me._longTermOutline3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._longTermOutline3.Location = New System.Drawing.Point(38, 602)
        Me._longTermOutline3.Name = "_longTermOutline3"
        Me._longTermOutline3.Size = New System.Drawing.Size(619, 19)
        Me._longTermOutline3.TabIndex = 40
        '
        '_longTermOutline4
        '
        Me._longTermOutline4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._longTermOutline4.Location = New System.Drawing.Point(38, 623)
        Me._longTermOutline4.Name = "_longTermOutline4"
        Me._longTermOutline4.Size = New System.Drawing.Size(619, 19)
        Me._longTermOutline4.TabIndex = 41
        '
        '_designPerson
        '
        Me._designPerson.FormattingEnabled = True
        Me._designPerson.Items.AddRange(New Object() {"代表取締役　山田太郎"})
        Me._designPerson.Location = New System.Drawing.Point(332, 92)
        Me._designPerson.Name = "_designPerson"
        Me._designPerson.Size = New System.Drawing.Size(224, 20)
        Me._designPerson.TabIndex = 23
        Me._designPerson.Text = "代表取締役　山田太郎"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "１．設計住宅性能評価書交付番号"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(189, 12)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "２．設計住宅性能評価書交付年月日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 12)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "３．設計住宅性能評価書交付者"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "４．変更の概要"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(330, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(19, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "第"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(537, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "号"
        '
        '_designNumber
        '
        Me._designNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._designNumber.Location = New System.Drawing.Point(353, 16)
        Me._designNumber.Name = "_designNumber"
        Me._designNumber.Size = New System.Drawing.Size(178, 19)
        Me._designNumber.TabIndex = 17
        Me._designNumber.Text = "1234567890123456789012345678"
        '
        '_designDate
        '
        Me._designDate.Location = New System.Drawing.Point(332, 41)
        Me._designDate.Name = "_designDate"
        Me._designDate.ShowCheckBox = True
        Me._designDate.Size = New System.Drawing.Size(144, 19)
        Me._designDate.TabIndex = 20
        '
        '_designCompany
        '
        Me._designCompany.FormattingEnabled = True
        Me._designCompany.Items.AddRange(New Object() {"サンプル株式会社"})
        Me._designCompany.Location = New System.Drawing.Point(332, 70)
        Me._designCompany.Name = "_designCompany"
        Me._designCompany.Size = New System.Drawing.Size(224, 20)
        Me._designCompany.TabIndex = 22
        Me._designCompany.Text = "サンプル株式会社"
        '
        '_designOutline1
        '
        Me._designOutline1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._designOutline1.Location = New System.Drawing.Point(38, 144)
        Me._designOutline1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._designOutline1.Name = "_designOutline1"
        Me._designOutline1.Size = New System.Drawing.Size(619, 19)
        Me._designOutline1.TabIndex = 25
        '
        '_designOutline2
        '
        Me._designOutline2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._designOutline2.Location = New System.Drawing.Point(38, 165)
        Me._designOutline2.Name = "_designOutline2"
        Me._designOutline2.Size = New System.Drawing.Size(619, 19)
        Me._designOutline2.TabIndex = 26
        '
        '_designOutline3
        '
        Me._designOutline3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._designOutline3.Location = New System.Drawing.Point(38, 186)
        Me._designOutline3.Name = "_designOutline3"
        Me._designOutline3.Size = New System.Drawing.Size(619, 19)
        Me._designOutline3.TabIndex = 27
        '
        '_designOutline4
        '
        Me._designOutline4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._designOutline4.Location = New System.Drawing.Point(38, 208)
        Me._designOutline4.Name = "_designOutline4"
        Me._designOutline4.Size = New System.Drawing.Size(619, 19)
        Me._designOutline4.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._lngSek)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label237)
        Me.Panel1.Controls.Add(Me.Label259)
        Me.Panel1.Location = New System.Drawing.Point(472, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(805, 168)
        Me.Panel1.TabIndex = 313
        '
        '_lngSek
        '
        Me._lngSek.AutoSize = True
        Me._lngSek.Location = New System.Drawing.Point(0, 0)
        Me._lngSek.Name = "_lngSek"
        Me._lngSek.Size = New System.Drawing.Size(134, 16)
        Me._lngSek.TabIndex = 22
        Me._lngSek.Text = "長期の変更も作成する"
        Me._lngSek.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(45, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(748, 104)
        Me.Panel2.TabIndex = 17
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me._longSek6)
        Me.Panel3.Controls.Add(Me._longSek5)
        Me.Panel3.Controls.Add(Me._longSek3)
        Me.Panel3.Controls.Add(Me._longSek4)
        Me.Panel3.Location = New System.Drawing.Point(371, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(371, 98)
        Me.Panel3.TabIndex = 19
        Me.Panel3.Visible = False
        '
        '_longSek6
        '
        Me._longSek6.AutoSize = True
        Me._longSek6.Location = New System.Drawing.Point(3, 75)
        Me._longSek6.Name = "_longSek6"
        Me._longSek6.Size = New System.Drawing.Size(212, 16)
        Me._longSek6.TabIndex = 25
        Me._longSek6.Text = "6.省エネルギー対策、7.その他認定基準"
        Me._longSek6.UseVisualStyleBackColor = True
        '
        '_longSek5
        '
        Me._longSek5.AutoSize = True
        Me._longSek5.Location = New System.Drawing.Point(3, 51)
        Me._longSek5.Name = "_longSek5"
        Me._longSek5.Size = New System.Drawing.Size(328, 16)
        Me._longSek5.TabIndex = 24
        Me._longSek5.Text = "3.可変性、4.維持管理・更新の容易性(専用)、5.高齢者等対策"
        Me._longSek5.UseVisualStyleBackColor = True
        '
        '_longSek3
        '
        Me._longSek3.AutoSize = True
        Me._longSek3.Location = New System.Drawing.Point(3, 3)
        Me._longSek3.Name = "_longSek3"
        Me._longSek3.Size = New System.Drawing.Size(202, 16)
        Me._longSek3.TabIndex = 22
        Me._longSek3.Text = "1.構造躯体等の劣化対策、2.耐震性"
        Me._longSek3.UseVisualStyleBackColor = True
        '
        '_longSek4
        '
        Me._longSek4.AutoSize = True
        Me._longSek4.Location = New System.Drawing.Point(3, 27)
        Me._longSek4.Name = "_longSek4"
        Me._longSek4.Size = New System.Drawing.Size(188, 16)
        Me._longSek4.TabIndex = 23
        Me._longSek4.Text = "4.維持管理・更新の容易性(共用)"
        Me._longSek4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me._longSek1)
        Me.Panel4.Controls.Add(Me._longSek2)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(363, 50)
        Me.Panel4.TabIndex = 18
        Me.Panel4.Visible = False
        '
        '_longSek1
        '
        Me._longSek1.AutoSize = True
        Me._longSek1.Location = New System.Drawing.Point(3, 3)
        Me._longSek1.Name = "_longSek1"
        Me._longSek1.Size = New System.Drawing.Size(202, 16)
        Me._longSek1.TabIndex = 20
        Me._longSek1.Text = "1.構造躯体等の劣化対策、2.耐震性"
        Me._longSek1.UseVisualStyleBackColor = True
        '
        '_longSek2
        '
        Me._longSek2.AutoSize = True
        Me._longSek2.Location = New System.Drawing.Point(3, 27)
        Me._longSek2.Name = "_longSek2"
        Me._longSek2.Size = New System.Drawing.Size(352, 16)
        Me._longSek2.TabIndex = 21
        Me._longSek2.Text = "4.維持管理・更新の容易性、6.省エネルギー対策、7.その他認定基準"
        Me._longSek2.UseVisualStyleBackColor = True
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(17, 22)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(117, 12)
        Me.Label237.TabIndex = 0
        Me.Label237.Text = "【計画を変更する住宅】"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label259.ForeColor = System.Drawing.Color.Red
        Me.Label259.Location = New System.Drawing.Point(44, 40)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(141, 12)
        Me.Label259.TabIndex = 16
        Me.Label259.Text = "変更する評価事項の選択"
        '
        'StartModifyWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1007, 1045)
        Me.Controls.Add(Me._stackTabControl)
        Me.Controls.Add(Me._commandPanel)
        Me.Controls.Add(Me._bodyPanel)
        Me.Controls.Add(Me._fileNamePanel)
        Me.Name = "StartModifyWorkPage"
        Me.Text = "StartModifyWorkPage"
        Me._fileNameGroupBox.ResumeLayout(False)
        Me._fileNameGroupBox.PerformLayout()
        Me._fileNamePanel.ResumeLayout(False)
        Me._fileNamePanel.PerformLayout()
        Me._commandPanel.ResumeLayout(False)
        Me._stackTabControl.ResumeLayout(False)
        Me._designTabPage.ResumeLayout(False)
        Me._designPanel.ResumeLayout(False)
        Me._designPanel.PerformLayout()
        Me._paletteTabControl.ResumeLayout(False)
        Me._standAlonePage.ResumeLayout(False)
        Me._separateContainer.ResumeLayout(False)
        Me._separateContainer.PerformLayout()
        Me._dwellingPage.ResumeLayout(False)
        Me._dwellingContainer.ResumeLayout(False)
        Me._dwellingContainer.PerformLayout()
        Me._liquefactionGroupBox.ResumeLayout(False)
        Me._liquefactionGroupBox.PerformLayout()
        Me._offerYesPanel.ResumeLayout(False)
        Me._offerYesPanel.PerformLayout()
        Me._baseContainer.ResumeLayout(False)
        Me._hasModifyPanel.ResumeLayout(False)
        Me._hasModifyPanel.PerformLayout()
        Me._constructionTabPage.ResumeLayout(False)
        Me._constructionPanel.ResumeLayout(False)
        Me._constructionPanel.PerformLayout()
        Me._liquefactionConstructionGroupBox.ResumeLayout(False)
        Me._liquefactionConstructionGroupBox.PerformLayout()
        Me._offerYesConstructionPanel.ResumeLayout(False)
        Me._offerYesConstructionPanel.PerformLayout()
        Me._longTermTabPage.ResumeLayout(False)
        Me._longTermPanel.ResumeLayout(False)
        Me._longTermPanel.PerformLayout()
        Me._selectPanel.ResumeLayout(False)
        Me._panelH.ResumeLayout(False)
        Me._panelH.PerformLayout()
        Me._panelK.ResumeLayout(False)
        Me._panelK.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

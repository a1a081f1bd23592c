Namespace ZALRETRA
Partial Public Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(2, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(90, 19)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "会社名"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Location = New System.Drawing.Point(2, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(128, 19)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "会社名のフリガナ(半角)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Location = New System.Drawing.Point(241, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 19)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "市区郡"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_A2_4
        '
        Me.txtAdd_A2_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_A2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A2_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_A2_4.Name = "txtAdd_A2_4"
        Me.txtAdd_A2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_A2_4.TabIndex = 24
        '
        'txtAdd_A2_3
        '
        Me.txtAdd_A2_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_A2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A2_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_A2_3.Name = "txtAdd_A2_3"
        Me.txtAdd_A2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_A2_3.TabIndex = 23
        '
        'txtAdd_A2_2
        '
        Me.txtAdd_A2_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_A2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_A2_2.Name = "txtAdd_A2_2"
        Me.txtAdd_A2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_A2_2.TabIndex = 22
        '
        'btnClear2
        '
        Me.btnClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnClear2.TabIndex = 30
        Me.btnClear2.Text = "クリア"
        Me.btnClear2.UseVisualStyleBackColor = True
        '
        'btnSave2
        '
        Me.btnSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnSave2.Name = "btnSave2"
        Me.btnSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnSave2.TabIndex = 29
        Me.btnSave2.Text = "登録"
        Me.btnSave2.UseVisualStyleBackColor = True
        '
        'txtName_A2
        '
        Me.txtName_A2.BackColor = System.Drawing.Color.White
        Me.txtName_A2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_A2.Location = New System.Drawing.Point(123, 63)
        Me.txtName_A2.Name = "txtName_A2"
        Me.txtName_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_A2.TabIndex = 19
        '
        'btnCopyCho2
        '
        Me.btnCopyCho2.Location = New System.Drawing.Point(314, 164)
        Me.btnCopyCho2.Name = "btnCopyCho2"
        Me.btnCopyCho2.Size = New System.Drawing.Size(156, 22)
        Me.btnCopyCho2.TabIndex = 26
        Me.btnCopyCho2.Text = "長期優良の代理者からコピー"
        Me.btnCopyCho2.UseVisualStyleBackColor = True
        '
        'btnRefer2
        '
        Me.btnRefer2.Location = New System.Drawing.Point(622, 3)
        Me.btnRefer2.Name = "btnRefer2"
        Me.btnRefer2.Size = New System.Drawing.Size(75, 23)
        Me.btnRefer2.TabIndex = 28
        Me.btnRefer2.Text = "参照"
        Me.btnRefer2.UseVisualStyleBackColor = True
        '
        'btnCopy2
        '
        Me.btnCopy2.Location = New System.Drawing.Point(472, 164)
        Me.btnCopy2.Name = "btnCopy2"
        Me.btnCopy2.Size = New System.Drawing.Size(140, 22)
        Me.btnCopy2.TabIndex = 27
        Me.btnCopy2.Text = "代理者を設計者にコピー"
        Me.btnCopy2.UseVisualStyleBackColor = True
        '
        'txtName_Kana_A2
        '
        Me.txtName_Kana_A2.BackColor = System.Drawing.Color.White
        Me.txtName_Kana_A2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_Kana_A2.Location = New System.Drawing.Point(123, 43)
        Me.txtName_Kana_A2.Name = "txtName_Kana_A2"
        Me.txtName_Kana_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_Kana_A2.TabIndex = 18
        '
        'txtComp_A2
        '
        Me.txtComp_A2.BackColor = System.Drawing.Color.White
        Me.txtComp_A2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_A2.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_A2.Name = "txtComp_A2"
        Me.txtComp_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_A2.TabIndex = 17
        '
        'lblShin2
        '
        Me.lblShin2.BackColor = System.Drawing.Color.Green
        Me.lblShin2.ForeColor = System.Drawing.Color.White
        Me.lblShin2.Location = New System.Drawing.Point(14, 33)
        Me.lblShin2.Name = "lblShin2"
        Me.lblShin2.Size = New System.Drawing.Size(720, 2)
        Me.lblShin2.TabIndex = 219
        Me.lblShin2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGaiDaiSek5
        '
        Me.lblGaiDaiSek5.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiSek5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiSek5.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiSek5.Location = New System.Drawing.Point(140, 961)
        Me.lblGaiDaiSek5.Name = "lblGaiDaiSek5"
        Me.lblGaiDaiSek5.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiSek5.TabIndex = 121
        Me.lblGaiDaiSek5.Text = "外字あり"
        Me.lblGaiDaiSek5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiSek5.Visible = False
        '
        'lblGaiDaiSek4
        '
        Me.lblGaiDaiSek4.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiSek4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiSek4.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiSek4.Location = New System.Drawing.Point(140, 730)
        Me.lblGaiDaiSek4.Name = "lblGaiDaiSek4"
        Me.lblGaiDaiSek4.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiSek4.TabIndex = 85
        Me.lblGaiDaiSek4.Text = "外字あり"
        Me.lblGaiDaiSek4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiSek4.Visible = False
        '
        'lblGaiDaiSek3
        '
        Me.lblGaiDaiSek3.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiSek3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiSek3.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiSek3.Location = New System.Drawing.Point(140, 493)
        Me.lblGaiDaiSek3.Name = "lblGaiDaiSek3"
        Me.lblGaiDaiSek3.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiSek3.TabIndex = 58
        Me.lblGaiDaiSek3.Text = "外字あり"
        Me.lblGaiDaiSek3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiSek3.Visible = False
        '
        'lblGaiDaiSek2
        '
        Me.lblGaiDaiSek2.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiSek2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiSek2.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiSek2.Location = New System.Drawing.Point(140, 256)
        Me.lblGaiDaiSek2.Name = "lblGaiDaiSek2"
        Me.lblGaiDaiSek2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiSek2.TabIndex = 30
        Me.lblGaiDaiSek2.Text = "外字あり"
        Me.lblGaiDaiSek2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiSek2.Visible = False
        '
        'lblGaiDaiSek1
        '
        Me.lblGaiDaiSek1.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiSek1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiSek1.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiSek1.Location = New System.Drawing.Point(140, 17)
        Me.lblGaiDaiSek1.Name = "lblGaiDaiSek1"
        Me.lblGaiDaiSek1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiSek1.TabIndex = 2
        Me.lblGaiDaiSek1.Text = "外字あり"
        Me.lblGaiDaiSek1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiSek1.Visible = False
        '
        'lblShin1
        '
        Me.lblShin1.BackColor = System.Drawing.SystemColors.Control
        Me.lblShin1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShin1.ForeColor = System.Drawing.Color.Green
        Me.lblShin1.Location = New System.Drawing.Point(14, 13)
        Me.lblShin1.Name = "lblShin1"
        Me.lblShin1.Size = New System.Drawing.Size(68, 20)
        Me.lblShin1.TabIndex = 1
        Me.lblShin1.Text = "1.申請者"
        Me.lblShin1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShin
        '
        Me.pnlShin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlShin.Controls.Add(Me.btnClear1)
        Me.pnlShin.Controls.Add(Me.btnSave1)
        Me.pnlShin.Controls.Add(Me.btnRefer1)
        Me.pnlShin.Controls.Add(Me.txtTel_A1)
        Me.pnlShin.Controls.Add(Me.cmbAdd_A1_1)
        Me.pnlShin.Controls.Add(Me.txtZip_A1)
        Me.pnlShin.Controls.Add(Me.txtComp_kana_A1)
        Me.pnlShin.Controls.Add(Me.txtAdd_A1_2)
        Me.pnlShin.Controls.Add(Me.Label21)
        Me.pnlShin.Controls.Add(Me.Label20)
        Me.pnlShin.Controls.Add(Me.Label18)
        Me.pnlShin.Controls.Add(Me.txtAdd_A1_4)
        Me.pnlShin.Controls.Add(Me.Label19)
        Me.pnlShin.Controls.Add(Me.txtAdd_A1_3)
        Me.pnlShin.Controls.Add(Me.Label16)
        Me.pnlShin.Controls.Add(Me.Label17)
        Me.pnlShin.Controls.Add(Me.Label14)
        Me.pnlShin.Controls.Add(Me.txtName_A1)
        Me.pnlShin.Controls.Add(Me.Label15)
        Me.pnlShin.Controls.Add(Me.txtName_kana_A1)
        Me.pnlShin.Controls.Add(Me.Label12)
        Me.pnlShin.Controls.Add(Me.txtComp_A1)
        Me.pnlShin.Controls.Add(Me.Label13)
        Me.pnlShin.Controls.Add(Me.btnCopyCho1)
        Me.pnlShin.Controls.Add(Me.btnCopy1)
        Me.pnlShin.Location = New System.Drawing.Point(16, 43)
        Me.pnlShin.Name = "pnlShin"
        Me.pnlShin.Size = New System.Drawing.Size(707, 190)
        Me.pnlShin.TabIndex = 3
        '
        'btnClear1
        '
        Me.btnClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnClear1.TabIndex = 15
        Me.btnClear1.Text = "クリア"
        Me.btnClear1.UseVisualStyleBackColor = True
        '
        'btnSave1
        '
        Me.btnSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnSave1.Name = "btnSave1"
        Me.btnSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnSave1.TabIndex = 14
        Me.btnSave1.Text = "登録"
        Me.btnSave1.UseVisualStyleBackColor = True
        '
        'btnRefer1
        '
        Me.btnRefer1.Location = New System.Drawing.Point(622, 3)
        Me.btnRefer1.Name = "btnRefer1"
        Me.btnRefer1.Size = New System.Drawing.Size(75, 23)
        Me.btnRefer1.TabIndex = 13
        Me.btnRefer1.Text = "参照"
        Me.btnRefer1.UseVisualStyleBackColor = True
        '
        'txtTel_A1
        '
        Me.txtTel_A1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_A1.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_A1.Name = "txtTel_A1"
        Me.txtTel_A1.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_A1.TabIndex = 10
        '
        'cmbAdd_A1_1
        '
        Me.cmbAdd_A1_1.FormattingEnabled = True
        Me.cmbAdd_A1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_A1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_A1_1.Name = "cmbAdd_A1_1"
        Me.cmbAdd_A1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_A1_1.TabIndex = 6
        '
        'txtZip_A1
        '
        Me.txtZip_A1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_A1.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_A1.Mask = "000-0000"
        Me.txtZip_A1.Name = "txtZip_A1"
        Me.txtZip_A1.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_A1.TabIndex = 5
        '
        'txtComp_kana_A1
        '
        Me.txtComp_kana_A1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_kana_A1.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_kana_A1.Name = "txtComp_kana_A1"
        Me.txtComp_kana_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_kana_A1.TabIndex = 1
        '
        'txtAdd_A1_2
        '
        Me.txtAdd_A1_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_A1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_A1_2.Name = "txtAdd_A1_2"
        Me.txtAdd_A1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_A1_2.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Location = New System.Drawing.Point(241, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 19)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "市区郡"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Location = New System.Drawing.Point(2, 164)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 19)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "電話番号"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Location = New System.Drawing.Point(2, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 19)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "番地"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_A1_4
        '
        Me.txtAdd_A1_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_A1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_A1_4.Name = "txtAdd_A1_4"
        Me.txtAdd_A1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_A1_4.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Location = New System.Drawing.Point(2, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 19)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "区町村"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_A1_3
        '
        Me.txtAdd_A1_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_A1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_A1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_A1_3.Name = "txtAdd_A1_3"
        Me.txtAdd_A1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_A1_3.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Location = New System.Drawing.Point(2, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 19)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "都道府県"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Location = New System.Drawing.Point(2, 84)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 19)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "郵便番号"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Location = New System.Drawing.Point(2, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 19)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "氏名"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_A1
        '
        Me.txtName_A1.BackColor = System.Drawing.Color.White
        Me.txtName_A1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_A1.Location = New System.Drawing.Point(123, 63)
        Me.txtName_A1.Name = "txtName_A1"
        Me.txtName_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_A1.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Location = New System.Drawing.Point(2, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 19)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "氏名のフリガナ(半角)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_kana_A1
        '
        Me.txtName_kana_A1.BackColor = System.Drawing.Color.White
        Me.txtName_kana_A1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_kana_A1.Location = New System.Drawing.Point(123, 43)
        Me.txtName_kana_A1.Name = "txtName_kana_A1"
        Me.txtName_kana_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_kana_A1.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Location = New System.Drawing.Point(2, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 19)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "会社名"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComp_A1
        '
        Me.txtComp_A1.BackColor = System.Drawing.Color.White
        Me.txtComp_A1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_A1.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_A1.Name = "txtComp_A1"
        Me.txtComp_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_A1.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Location = New System.Drawing.Point(2, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 19)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "会社名のフリガナ(半角)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCopyCho1
        '
        Me.btnCopyCho1.Location = New System.Drawing.Point(314, 164)
        Me.btnCopyCho1.Name = "btnCopyCho1"
        Me.btnCopyCho1.Size = New System.Drawing.Size(156, 22)
        Me.btnCopyCho1.TabIndex = 11
        Me.btnCopyCho1.Text = "長期優良の依頼者からコピー"
        Me.btnCopyCho1.UseVisualStyleBackColor = True
        '
        'btnCopy1
        '
        Me.btnCopy1.Location = New System.Drawing.Point(472, 164)
        Me.btnCopy1.Name = "btnCopy1"
        Me.btnCopy1.Size = New System.Drawing.Size(140, 22)
        Me.btnCopy1.TabIndex = 12
        Me.btnCopy1.Text = "申請者を建築主にコピー"
        Me.btnCopy1.UseVisualStyleBackColor = True
        '
        'TabDaihyouKen
        '
        Me.TabDaihyouKen.AutoScroll = True
        Me.TabDaihyouKen.Controls.Add(Me.Panel3)
        Me.TabDaihyouKen.Location = New System.Drawing.Point(4, 22)
        Me.TabDaihyouKen.Name = "TabDaihyouKen"
        Me.TabDaihyouKen.Size = New System.Drawing.Size(895, 725)
        Me.TabDaihyouKen.TabIndex = 8
        Me.TabDaihyouKen.Text = "代表（建設）"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen7)
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen6)
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen5)
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen4)
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen3)
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen2)
        Me.Panel3.Controls.Add(Me.lblGaiDaiKen1)
        Me.Panel3.Controls.Add(Me.Label578)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.Label75)
        Me.Panel3.Controls.Add(Me.Label94)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Label523)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Label534)
        Me.Panel3.Controls.Add(Me.Label577)
        Me.Panel3.Controls.Add(Me.Label535)
        Me.Panel3.Controls.Add(Me.Label536)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Label553)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.Label564)
        Me.Panel3.Controls.Add(Me.Label565)
        Me.Panel3.Controls.Add(Me.Label566)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Location = New System.Drawing.Point(12, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(748, 1532)
        Me.Panel3.TabIndex = 200
        '
        'lblGaiDaiKen7
        '
        Me.lblGaiDaiKen7.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen7.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen7.Location = New System.Drawing.Point(140, 1424)
        Me.lblGaiDaiKen7.Name = "lblGaiDaiKen7"
        Me.lblGaiDaiKen7.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen7.TabIndex = 245
        Me.lblGaiDaiKen7.Text = "外字あり"
        Me.lblGaiDaiKen7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen7.Visible = False
        '
        'lblGaiDaiKen6
        '
        Me.lblGaiDaiKen6.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen6.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen6.Location = New System.Drawing.Point(140, 1208)
        Me.lblGaiDaiKen6.Name = "lblGaiDaiKen6"
        Me.lblGaiDaiKen6.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen6.TabIndex = 245
        Me.lblGaiDaiKen6.Text = "外字あり"
        Me.lblGaiDaiKen6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen6.Visible = False
        '
        'lblGaiDaiKen5
        '
        Me.lblGaiDaiKen5.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen5.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen5.Location = New System.Drawing.Point(140, 967)
        Me.lblGaiDaiKen5.Name = "lblGaiDaiKen5"
        Me.lblGaiDaiKen5.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen5.TabIndex = 245
        Me.lblGaiDaiKen5.Text = "外字あり"
        Me.lblGaiDaiKen5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen5.Visible = False
        '
        'lblGaiDaiKen4
        '
        Me.lblGaiDaiKen4.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen4.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen4.Location = New System.Drawing.Point(140, 730)
        Me.lblGaiDaiKen4.Name = "lblGaiDaiKen4"
        Me.lblGaiDaiKen4.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen4.TabIndex = 245
        Me.lblGaiDaiKen4.Text = "外字あり"
        Me.lblGaiDaiKen4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen4.Visible = False
        '
        'lblGaiDaiKen3
        '
        Me.lblGaiDaiKen3.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen3.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen3.Location = New System.Drawing.Point(140, 493)
        Me.lblGaiDaiKen3.Name = "lblGaiDaiKen3"
        Me.lblGaiDaiKen3.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen3.TabIndex = 245
        Me.lblGaiDaiKen3.Text = "外字あり"
        Me.lblGaiDaiKen3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen3.Visible = False
        '
        'lblGaiDaiKen2
        '
        Me.lblGaiDaiKen2.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen2.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen2.Location = New System.Drawing.Point(140, 256)
        Me.lblGaiDaiKen2.Name = "lblGaiDaiKen2"
        Me.lblGaiDaiKen2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen2.TabIndex = 245
        Me.lblGaiDaiKen2.Text = "外字あり"
        Me.lblGaiDaiKen2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen2.Visible = False
        '
        'lblGaiDaiKen1
        '
        Me.lblGaiDaiKen1.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiKen1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiKen1.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiKen1.Location = New System.Drawing.Point(140, 17)
        Me.lblGaiDaiKen1.Name = "lblGaiDaiKen1"
        Me.lblGaiDaiKen1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiKen1.TabIndex = 245
        Me.lblGaiDaiKen1.Text = "外字あり"
        Me.lblGaiDaiKen1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiKen1.Visible = False
        '
        'Label578
        '
        Me.Label578.BackColor = System.Drawing.Color.Green
        Me.Label578.ForeColor = System.Drawing.Color.White
        Me.Label578.Location = New System.Drawing.Point(14, 1439)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(720, 2)
        Me.Label578.TabIndex = 244
        Me.Label578.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Green
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(14, 1225)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(720, 2)
        Me.Label11.TabIndex = 244
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Green
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(15, 746)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(720, 2)
        Me.Label54.TabIndex = 234
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Green
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(14, 510)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(720, 2)
        Me.Label75.TabIndex = 233
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Green
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(14, 983)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(720, 2)
        Me.Label94.TabIndex = 243
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.cmbShikakuTouroku_K_B1)
        Me.Panel4.Controls.Add(Me.cmbShikaku_K_B1)
        Me.Panel4.Controls.Add(Me.cmbJimuTouroku_K_B1)
        Me.Panel4.Controls.Add(Me.cmbJimu_K_B1)
        Me.Panel4.Controls.Add(Me.txtTel_K_B1)
        Me.Panel4.Controls.Add(Me.cmbAdd_K_B1_1)
        Me.Panel4.Controls.Add(Me.txtZip_K_B1)
        Me.Panel4.Controls.Add(Me.btnDaiKenClear4)
        Me.Panel4.Controls.Add(Me.btnDaiKenSave4)
        Me.Panel4.Controls.Add(Me.Label436)
        Me.Panel4.Controls.Add(Me.Label437)
        Me.Panel4.Controls.Add(Me.btnDaiKenRefer4)
        Me.Panel4.Controls.Add(Me.Label438)
        Me.Panel4.Controls.Add(Me.Label439)
        Me.Panel4.Controls.Add(Me.txtAdd_K_B1_4)
        Me.Panel4.Controls.Add(Me.txtAdd_K_B1_3)
        Me.Panel4.Controls.Add(Me.Label443)
        Me.Panel4.Controls.Add(Me.txtAdd_K_B1_2)
        Me.Panel4.Controls.Add(Me.Label479)
        Me.Panel4.Controls.Add(Me.Label480)
        Me.Panel4.Controls.Add(Me.txtJimuNo_K_B1)
        Me.Panel4.Controls.Add(Me.Label481)
        Me.Panel4.Controls.Add(Me.btnDaiKenCopy4)
        Me.Panel4.Controls.Add(Me.Label482)
        Me.Panel4.Controls.Add(Me.Label483)
        Me.Panel4.Controls.Add(Me.Label486)
        Me.Panel4.Controls.Add(Me.txtName_K_B1)
        Me.Panel4.Controls.Add(Me.Label487)
        Me.Panel4.Controls.Add(Me.txtComp_K_B1)
        Me.Panel4.Controls.Add(Me.Label488)
        Me.Panel4.Controls.Add(Me.txtShikakuNo_K_B1)
        Me.Panel4.Controls.Add(Me.Label509)
        Me.Panel4.Controls.Add(Me.Label510)
        Me.Panel4.Controls.Add(Me.Label511)
        Me.Panel4.Location = New System.Drawing.Point(16, 757)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(707, 190)
        Me.Panel4.TabIndex = 229
        '
        'cmbShikakuTouroku_K_B1
        '
        Me.cmbShikakuTouroku_K_B1.FormattingEnabled = True
        Me.cmbShikakuTouroku_K_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShikakuTouroku_K_B1.Location = New System.Drawing.Point(319, 3)
        Me.cmbShikakuTouroku_K_B1.Name = "cmbShikakuTouroku_K_B1"
        Me.cmbShikakuTouroku_K_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShikakuTouroku_K_B1.TabIndex = 45
        '
        'cmbShikaku_K_B1
        '
        Me.cmbShikaku_K_B1.FormattingEnabled = True
        Me.cmbShikaku_K_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShikaku_K_B1.Location = New System.Drawing.Point(123, 3)
        Me.cmbShikaku_K_B1.Name = "cmbShikaku_K_B1"
        Me.cmbShikaku_K_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShikaku_K_B1.TabIndex = 44
        '
        'cmbJimuTouroku_K_B1
        '
        Me.cmbJimuTouroku_K_B1.FormattingEnabled = True
        Me.cmbJimuTouroku_K_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbJimuTouroku_K_B1.ItemHeight = 12
        Me.cmbJimuTouroku_K_B1.Location = New System.Drawing.Point(319, 62)
        Me.cmbJimuTouroku_K_B1.Name = "cmbJimuTouroku_K_B1"
        Me.cmbJimuTouroku_K_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbJimuTouroku_K_B1.TabIndex = 50
        '
        'cmbJimu_K_B1
        '
        Me.cmbJimu_K_B1.FormattingEnabled = True
        Me.cmbJimu_K_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbJimu_K_B1.ItemHeight = 12
        Me.cmbJimu_K_B1.Location = New System.Drawing.Point(123, 62)
        Me.cmbJimu_K_B1.Name = "cmbJimu_K_B1"
        Me.cmbJimu_K_B1.Size = New System.Drawing.Size(106, 20)
        Me.cmbJimu_K_B1.TabIndex = 49
        '
        'txtTel_K_B1
        '
        Me.txtTel_K_B1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_K_B1.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_K_B1.Name = "txtTel_K_B1"
        Me.txtTel_K_B1.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_K_B1.TabIndex = 57
        '
        'cmbAdd_K_B1_1
        '
        Me.cmbAdd_K_B1_1.FormattingEnabled = True
        Me.cmbAdd_K_B1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_K_B1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_K_B1_1.Name = "cmbAdd_K_B1_1"
        Me.cmbAdd_K_B1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_K_B1_1.TabIndex = 53
        '
        'txtZip_K_B1
        '
        Me.txtZip_K_B1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_K_B1.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_K_B1.Mask = "000-0000"
        Me.txtZip_K_B1.Name = "txtZip_K_B1"
        Me.txtZip_K_B1.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_K_B1.TabIndex = 52
        '
        'btnDaiKenClear4
        '
        Me.btnDaiKenClear4.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiKenClear4.Name = "btnDaiKenClear4"
        Me.btnDaiKenClear4.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenClear4.TabIndex = 60
        Me.btnDaiKenClear4.Text = "クリア"
        Me.btnDaiKenClear4.UseVisualStyleBackColor = True
        '
        'btnDaiKenSave4
        '
        Me.btnDaiKenSave4.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiKenSave4.Name = "btnDaiKenSave4"
        Me.btnDaiKenSave4.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenSave4.TabIndex = 59
        Me.btnDaiKenSave4.Text = "登録"
        Me.btnDaiKenSave4.UseVisualStyleBackColor = True
        '
        'Label436
        '
        Me.Label436.BackColor = System.Drawing.SystemColors.Control
        Me.Label436.Location = New System.Drawing.Point(2, 164)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(90, 19)
        Me.Label436.TabIndex = 159
        Me.Label436.Text = "電話番号"
        Me.Label436.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label437
        '
        Me.Label437.BackColor = System.Drawing.SystemColors.Control
        Me.Label437.Location = New System.Drawing.Point(2, 144)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(90, 19)
        Me.Label437.TabIndex = 126
        Me.Label437.Text = "番地"
        Me.Label437.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiKenRefer4
        '
        Me.btnDaiKenRefer4.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiKenRefer4.Name = "btnDaiKenRefer4"
        Me.btnDaiKenRefer4.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenRefer4.TabIndex = 58
        Me.btnDaiKenRefer4.Text = "参照"
        Me.btnDaiKenRefer4.UseVisualStyleBackColor = True
        '
        'Label438
        '
        Me.Label438.BackColor = System.Drawing.SystemColors.Control
        Me.Label438.Location = New System.Drawing.Point(2, 124)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(90, 19)
        Me.Label438.TabIndex = 125
        Me.Label438.Text = "区町村"
        Me.Label438.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label439
        '
        Me.Label439.BackColor = System.Drawing.SystemColors.Control
        Me.Label439.Location = New System.Drawing.Point(241, 104)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(44, 19)
        Me.Label439.TabIndex = 124
        Me.Label439.Text = "市区郡"
        Me.Label439.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_B1_4
        '
        Me.txtAdd_K_B1_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_B1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_B1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_K_B1_4.Name = "txtAdd_K_B1_4"
        Me.txtAdd_K_B1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_B1_4.TabIndex = 56
        '
        'txtAdd_K_B1_3
        '
        Me.txtAdd_K_B1_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_B1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_B1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_K_B1_3.Name = "txtAdd_K_B1_3"
        Me.txtAdd_K_B1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_B1_3.TabIndex = 55
        '
        'Label443
        '
        Me.Label443.BackColor = System.Drawing.SystemColors.Control
        Me.Label443.Location = New System.Drawing.Point(2, 104)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(90, 19)
        Me.Label443.TabIndex = 120
        Me.Label443.Text = "都道府県"
        Me.Label443.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_B1_2
        '
        Me.txtAdd_K_B1_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_B1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_B1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_K_B1_2.Name = "txtAdd_K_B1_2"
        Me.txtAdd_K_B1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_K_B1_2.TabIndex = 54
        '
        'Label479
        '
        Me.Label479.BackColor = System.Drawing.SystemColors.Control
        Me.Label479.Location = New System.Drawing.Point(2, 84)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(90, 19)
        Me.Label479.TabIndex = 118
        Me.Label479.Text = "郵便番号"
        Me.Label479.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label480
        '
        Me.Label480.BackColor = System.Drawing.SystemColors.Control
        Me.Label480.Location = New System.Drawing.Point(601, 65)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(25, 19)
        Me.Label480.TabIndex = 116
        Me.Label480.Text = "号"
        Me.Label480.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJimuNo_K_B1
        '
        Me.txtJimuNo_K_B1.BackColor = System.Drawing.Color.White
        Me.txtJimuNo_K_B1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtJimuNo_K_B1.Location = New System.Drawing.Point(491, 63)
        Me.txtJimuNo_K_B1.Name = "txtJimuNo_K_B1"
        Me.txtJimuNo_K_B1.Size = New System.Drawing.Size(106, 19)
        Me.txtJimuNo_K_B1.TabIndex = 51
        '
        'Label481
        '
        Me.Label481.AutoSize = True
        Me.Label481.BackColor = System.Drawing.SystemColors.Control
        Me.Label481.Location = New System.Drawing.Point(425, 65)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(65, 12)
        Me.Label481.TabIndex = 114
        Me.Label481.Text = "知事登録第"
        Me.Label481.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiKenCopy4
        '
        Me.btnDaiKenCopy4.Location = New System.Drawing.Point(614, 164)
        Me.btnDaiKenCopy4.Name = "btnDaiKenCopy4"
        Me.btnDaiKenCopy4.Size = New System.Drawing.Size(88, 22)
        Me.btnDaiKenCopy4.TabIndex = 61
        Me.btnDaiKenCopy4.Text = "設計からコピー"
        Me.btnDaiKenCopy4.UseVisualStyleBackColor = True
        '
        'Label482
        '
        Me.Label482.BackColor = System.Drawing.SystemColors.Control
        Me.Label482.Location = New System.Drawing.Point(241, 65)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(81, 19)
        Me.Label482.TabIndex = 112
        Me.Label482.Text = "建築士事務所"
        Me.Label482.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label483
        '
        Me.Label483.BackColor = System.Drawing.SystemColors.Control
        Me.Label483.Location = New System.Drawing.Point(2, 64)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(90, 19)
        Me.Label483.TabIndex = 110
        Me.Label483.Text = "建築士事務所名"
        Me.Label483.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label486
        '
        Me.Label486.BackColor = System.Drawing.SystemColors.Control
        Me.Label486.Location = New System.Drawing.Point(2, 44)
        Me.Label486.Name = "Label486"
        Me.Label486.Size = New System.Drawing.Size(90, 19)
        Me.Label486.TabIndex = 109
        Me.Label486.Text = "氏名"
        Me.Label486.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_K_B1
        '
        Me.txtName_K_B1.BackColor = System.Drawing.Color.White
        Me.txtName_K_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_K_B1.Location = New System.Drawing.Point(123, 43)
        Me.txtName_K_B1.Name = "txtName_K_B1"
        Me.txtName_K_B1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_K_B1.TabIndex = 48
        '
        'Label487
        '
        Me.Label487.BackColor = System.Drawing.SystemColors.Control
        Me.Label487.Location = New System.Drawing.Point(2, 24)
        Me.Label487.Name = "Label487"
        Me.Label487.Size = New System.Drawing.Size(90, 19)
        Me.Label487.TabIndex = 107
        Me.Label487.Text = "会社名"
        Me.Label487.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComp_K_B1
        '
        Me.txtComp_K_B1.BackColor = System.Drawing.Color.White
        Me.txtComp_K_B1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_K_B1.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_K_B1.Name = "txtComp_K_B1"
        Me.txtComp_K_B1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_K_B1.TabIndex = 47
        '
        'Label488
        '
        Me.Label488.BackColor = System.Drawing.SystemColors.Control
        Me.Label488.Location = New System.Drawing.Point(601, 5)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(25, 19)
        Me.Label488.TabIndex = 105
        Me.Label488.Text = "号"
        Me.Label488.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShikakuNo_K_B1
        '
        Me.txtShikakuNo_K_B1.BackColor = System.Drawing.Color.White
        Me.txtShikakuNo_K_B1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtShikakuNo_K_B1.Location = New System.Drawing.Point(491, 3)
        Me.txtShikakuNo_K_B1.Name = "txtShikakuNo_K_B1"
        Me.txtShikakuNo_K_B1.Size = New System.Drawing.Size(106, 19)
        Me.txtShikakuNo_K_B1.TabIndex = 46
        '
        'Label509
        '
        Me.Label509.AutoSize = True
        Me.Label509.BackColor = System.Drawing.SystemColors.Control
        Me.Label509.Location = New System.Drawing.Point(445, 5)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(45, 12)
        Me.Label509.TabIndex = 103
        Me.Label509.Text = "登録 第"
        Me.Label509.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label510
        '
        Me.Label510.BackColor = System.Drawing.SystemColors.Control
        Me.Label510.Location = New System.Drawing.Point(276, 5)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(47, 19)
        Me.Label510.TabIndex = 101
        Me.Label510.Text = "建築士"
        Me.Label510.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label511
        '
        Me.Label511.BackColor = System.Drawing.SystemColors.Control
        Me.Label511.Location = New System.Drawing.Point(2, 4)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(90, 19)
        Me.Label511.TabIndex = 81
        Me.Label511.Text = "資格"
        Me.Label511.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.txtBikouKen3)
        Me.Panel10.Controls.Add(Me.txtBikouKen2)
        Me.Panel10.Controls.Add(Me.Label589)
        Me.Panel10.Controls.Add(Me.txtBikouKen1)
        Me.Panel10.Location = New System.Drawing.Point(16, 1449)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(623, 70)
        Me.Panel10.TabIndex = 239
        '
        'txtBikouKen3
        '
        Me.txtBikouKen3.BackColor = System.Drawing.Color.White
        Me.txtBikouKen3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBikouKen3.Location = New System.Drawing.Point(123, 43)
        Me.txtBikouKen3.Name = "txtBikouKen3"
        Me.txtBikouKen3.Size = New System.Drawing.Size(495, 19)
        Me.txtBikouKen3.TabIndex = 95
        '
        'txtBikouKen2
        '
        Me.txtBikouKen2.BackColor = System.Drawing.Color.White
        Me.txtBikouKen2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBikouKen2.Location = New System.Drawing.Point(123, 23)
        Me.txtBikouKen2.Name = "txtBikouKen2"
        Me.txtBikouKen2.Size = New System.Drawing.Size(495, 19)
        Me.txtBikouKen2.TabIndex = 94
        '
        'Label589
        '
        Me.Label589.BackColor = System.Drawing.SystemColors.Control
        Me.Label589.Location = New System.Drawing.Point(3, 4)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(90, 15)
        Me.Label589.TabIndex = 107
        Me.Label589.Text = "備考"
        Me.Label589.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBikouKen1
        '
        Me.txtBikouKen1.BackColor = System.Drawing.Color.White
        Me.txtBikouKen1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBikouKen1.Location = New System.Drawing.Point(123, 3)
        Me.txtBikouKen1.Name = "txtBikouKen1"
        Me.txtBikouKen1.Size = New System.Drawing.Size(495, 19)
        Me.txtBikouKen1.TabIndex = 93
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.cmbKyoka_K_C1)
        Me.Panel5.Controls.Add(Me.txtTel_K_C1)
        Me.Panel5.Controls.Add(Me.cmbAdd_K_C1_1)
        Me.Panel5.Controls.Add(Me.txtZip_K_C1)
        Me.Panel5.Controls.Add(Me.Label512)
        Me.Panel5.Controls.Add(Me.Label513)
        Me.Panel5.Controls.Add(Me.Label514)
        Me.Panel5.Controls.Add(Me.Label515)
        Me.Panel5.Controls.Add(Me.txtAdd_K_C1_4)
        Me.Panel5.Controls.Add(Me.btnDaiKenClear6)
        Me.Panel5.Controls.Add(Me.btnDaiKenSave6)
        Me.Panel5.Controls.Add(Me.txtAdd_K_C1_3)
        Me.Panel5.Controls.Add(Me.Label516)
        Me.Panel5.Controls.Add(Me.btnDaiKenRefer6)
        Me.Panel5.Controls.Add(Me.txtAdd_K_C1_2)
        Me.Panel5.Controls.Add(Me.Label517)
        Me.Panel5.Controls.Add(Me.Label518)
        Me.Panel5.Controls.Add(Me.txtKyokaNo_K_C1)
        Me.Panel5.Controls.Add(Me.Label519)
        Me.Panel5.Controls.Add(Me.Label520)
        Me.Panel5.Controls.Add(Me.Label521)
        Me.Panel5.Controls.Add(Me.txtName_K_C1)
        Me.Panel5.Controls.Add(Me.Label522)
        Me.Panel5.Controls.Add(Me.txtComp_K_C1)
        Me.Panel5.Location = New System.Drawing.Point(16, 1236)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(707, 170)
        Me.Panel5.TabIndex = 238
        '
        'cmbKyoka_K_C1
        '
        Me.cmbKyoka_K_C1.FormattingEnabled = True
        Me.cmbKyoka_K_C1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKyoka_K_C1.Location = New System.Drawing.Point(123, 42)
        Me.cmbKyoka_K_C1.Name = "cmbKyoka_K_C1"
        Me.cmbKyoka_K_C1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKyoka_K_C1.TabIndex = 82
        '
        'txtTel_K_C1
        '
        Me.txtTel_K_C1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_K_C1.Location = New System.Drawing.Point(123, 143)
        Me.txtTel_K_C1.Name = "txtTel_K_C1"
        Me.txtTel_K_C1.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_K_C1.TabIndex = 89
        '
        'cmbAdd_K_C1_1
        '
        Me.cmbAdd_K_C1_1.FormattingEnabled = True
        Me.cmbAdd_K_C1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_K_C1_1.Location = New System.Drawing.Point(123, 82)
        Me.cmbAdd_K_C1_1.Name = "cmbAdd_K_C1_1"
        Me.cmbAdd_K_C1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_K_C1_1.TabIndex = 85
        '
        'txtZip_K_C1
        '
        Me.txtZip_K_C1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_K_C1.Location = New System.Drawing.Point(123, 62)
        Me.txtZip_K_C1.Mask = "000-0000"
        Me.txtZip_K_C1.Name = "txtZip_K_C1"
        Me.txtZip_K_C1.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_K_C1.TabIndex = 84
        '
        'Label512
        '
        Me.Label512.BackColor = System.Drawing.SystemColors.Control
        Me.Label512.Location = New System.Drawing.Point(2, 144)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(90, 19)
        Me.Label512.TabIndex = 159
        Me.Label512.Text = "電話番号"
        Me.Label512.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label513
        '
        Me.Label513.BackColor = System.Drawing.SystemColors.Control
        Me.Label513.Location = New System.Drawing.Point(2, 124)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(90, 19)
        Me.Label513.TabIndex = 126
        Me.Label513.Text = "番地"
        Me.Label513.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label514
        '
        Me.Label514.BackColor = System.Drawing.SystemColors.Control
        Me.Label514.Location = New System.Drawing.Point(2, 104)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(90, 19)
        Me.Label514.TabIndex = 125
        Me.Label514.Text = "区町村"
        Me.Label514.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label515
        '
        Me.Label515.BackColor = System.Drawing.SystemColors.Control
        Me.Label515.Location = New System.Drawing.Point(241, 84)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(41, 19)
        Me.Label515.TabIndex = 124
        Me.Label515.Text = "市区郡"
        Me.Label515.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_C1_4
        '
        Me.txtAdd_K_C1_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_C1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_C1_4.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_K_C1_4.Name = "txtAdd_K_C1_4"
        Me.txtAdd_K_C1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_C1_4.TabIndex = 88
        '
        'btnDaiKenClear6
        '
        Me.btnDaiKenClear6.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiKenClear6.Name = "btnDaiKenClear6"
        Me.btnDaiKenClear6.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenClear6.TabIndex = 92
        Me.btnDaiKenClear6.Text = "クリア"
        Me.btnDaiKenClear6.UseVisualStyleBackColor = True
        '
        'btnDaiKenSave6
        '
        Me.btnDaiKenSave6.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiKenSave6.Name = "btnDaiKenSave6"
        Me.btnDaiKenSave6.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenSave6.TabIndex = 91
        Me.btnDaiKenSave6.Text = "登録"
        Me.btnDaiKenSave6.UseVisualStyleBackColor = True
        '
        'txtAdd_K_C1_3
        '
        Me.txtAdd_K_C1_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_C1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_C1_3.Location = New System.Drawing.Point(123, 103)
        Me.txtAdd_K_C1_3.Name = "txtAdd_K_C1_3"
        Me.txtAdd_K_C1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_C1_3.TabIndex = 87
        '
        'Label516
        '
        Me.Label516.BackColor = System.Drawing.SystemColors.Control
        Me.Label516.Location = New System.Drawing.Point(2, 84)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(90, 19)
        Me.Label516.TabIndex = 120
        Me.Label516.Text = "都道府県"
        Me.Label516.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiKenRefer6
        '
        Me.btnDaiKenRefer6.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiKenRefer6.Name = "btnDaiKenRefer6"
        Me.btnDaiKenRefer6.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenRefer6.TabIndex = 90
        Me.btnDaiKenRefer6.Text = "参照"
        Me.btnDaiKenRefer6.UseVisualStyleBackColor = True
        '
        'txtAdd_K_C1_2
        '
        Me.txtAdd_K_C1_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_C1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_C1_2.Location = New System.Drawing.Point(285, 83)
        Me.txtAdd_K_C1_2.Name = "txtAdd_K_C1_2"
        Me.txtAdd_K_C1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_K_C1_2.TabIndex = 86
        '
        'Label517
        '
        Me.Label517.BackColor = System.Drawing.SystemColors.Control
        Me.Label517.Location = New System.Drawing.Point(2, 64)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(90, 19)
        Me.Label517.TabIndex = 118
        Me.Label517.Text = "郵便番号"
        Me.Label517.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label518
        '
        Me.Label518.BackColor = System.Drawing.SystemColors.Control
        Me.Label518.Location = New System.Drawing.Point(395, 45)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(25, 19)
        Me.Label518.TabIndex = 116
        Me.Label518.Text = "号"
        Me.Label518.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKyokaNo_K_C1
        '
        Me.txtKyokaNo_K_C1.BackColor = System.Drawing.Color.White
        Me.txtKyokaNo_K_C1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKyokaNo_K_C1.Location = New System.Drawing.Point(285, 43)
        Me.txtKyokaNo_K_C1.Name = "txtKyokaNo_K_C1"
        Me.txtKyokaNo_K_C1.Size = New System.Drawing.Size(106, 19)
        Me.txtKyokaNo_K_C1.TabIndex = 83
        '
        'Label519
        '
        Me.Label519.BackColor = System.Drawing.SystemColors.Control
        Me.Label519.Location = New System.Drawing.Point(265, 45)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(25, 19)
        Me.Label519.TabIndex = 114
        Me.Label519.Text = "第"
        Me.Label519.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label520
        '
        Me.Label520.BackColor = System.Drawing.SystemColors.Control
        Me.Label520.Location = New System.Drawing.Point(2, 44)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(90, 19)
        Me.Label520.TabIndex = 110
        Me.Label520.Text = "建設業の許可"
        Me.Label520.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label521
        '
        Me.Label521.BackColor = System.Drawing.SystemColors.Control
        Me.Label521.Location = New System.Drawing.Point(2, 24)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(90, 19)
        Me.Label521.TabIndex = 109
        Me.Label521.Text = "氏名"
        Me.Label521.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_K_C1
        '
        Me.txtName_K_C1.BackColor = System.Drawing.Color.White
        Me.txtName_K_C1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_K_C1.Location = New System.Drawing.Point(123, 23)
        Me.txtName_K_C1.Name = "txtName_K_C1"
        Me.txtName_K_C1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_K_C1.TabIndex = 81
        '
        'Label522
        '
        Me.Label522.BackColor = System.Drawing.SystemColors.Control
        Me.Label522.Location = New System.Drawing.Point(2, 4)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(90, 19)
        Me.Label522.TabIndex = 107
        Me.Label522.Text = "会社名"
        Me.Label522.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComp_K_C1
        '
        Me.txtComp_K_C1.BackColor = System.Drawing.Color.White
        Me.txtComp_K_C1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_K_C1.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_K_C1.Name = "txtComp_K_C1"
        Me.txtComp_K_C1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_K_C1.TabIndex = 80
        '
        'Label523
        '
        Me.Label523.BackColor = System.Drawing.SystemColors.Control
        Me.Label523.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label523.ForeColor = System.Drawing.Color.Green
        Me.Label523.Location = New System.Drawing.Point(14, 726)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(64, 20)
        Me.Label523.TabIndex = 232
        Me.Label523.Text = "4.設計者"
        Me.Label523.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.txtTel_K_A3)
        Me.Panel6.Controls.Add(Me.cmbAdd_K_A3_1)
        Me.Panel6.Controls.Add(Me.txtZip_K_A3)
        Me.Panel6.Controls.Add(Me.txtComp_Kana_K_A3)
        Me.Panel6.Controls.Add(Me.Label524)
        Me.Panel6.Controls.Add(Me.Label525)
        Me.Panel6.Controls.Add(Me.Label526)
        Me.Panel6.Controls.Add(Me.Label527)
        Me.Panel6.Controls.Add(Me.Label528)
        Me.Panel6.Controls.Add(Me.Label529)
        Me.Panel6.Controls.Add(Me.Label530)
        Me.Panel6.Controls.Add(Me.Label531)
        Me.Panel6.Controls.Add(Me.Label532)
        Me.Panel6.Controls.Add(Me.Label533)
        Me.Panel6.Controls.Add(Me.txtAdd_K_A3_4)
        Me.Panel6.Controls.Add(Me.txtAdd_K_A3_3)
        Me.Panel6.Controls.Add(Me.btnDaiKenClear3)
        Me.Panel6.Controls.Add(Me.txtAdd_K_A3_2)
        Me.Panel6.Controls.Add(Me.btnDaiKenSave3)
        Me.Panel6.Controls.Add(Me.txtName_K_A3)
        Me.Panel6.Controls.Add(Me.txtName_Kana_K_A3)
        Me.Panel6.Controls.Add(Me.btnDaiKenRefer3)
        Me.Panel6.Controls.Add(Me.txtComp_K_A3)
        Me.Panel6.Controls.Add(Me.btnDaiKenCopy3)
        Me.Panel6.Location = New System.Drawing.Point(16, 519)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(707, 190)
        Me.Panel6.TabIndex = 2
        '
        'txtTel_K_A3
        '
        Me.txtTel_K_A3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_K_A3.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_K_A3.Name = "txtTel_K_A3"
        Me.txtTel_K_A3.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_K_A3.TabIndex = 39
        '
        'cmbAdd_K_A3_1
        '
        Me.cmbAdd_K_A3_1.FormattingEnabled = True
        Me.cmbAdd_K_A3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_K_A3_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_K_A3_1.Name = "cmbAdd_K_A3_1"
        Me.cmbAdd_K_A3_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_K_A3_1.TabIndex = 35
        '
        'txtZip_K_A3
        '
        Me.txtZip_K_A3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_K_A3.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_K_A3.Mask = "000-0000"
        Me.txtZip_K_A3.Name = "txtZip_K_A3"
        Me.txtZip_K_A3.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_K_A3.TabIndex = 34
    End Sub

End Class
End Namespace

Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.txtKenTel_3.Location = New System.Drawing.Point(123, 163)
        Me.txtKenTel_3.Name = "txtKenTel_3"
        Me.txtKenTel_3.Size = New System.Drawing.Size(120, 19)
        Me.txtKenTel_3.TabIndex = 9
        Me.cmbKenAdd_3_1.FormattingEnabled = True
        Me.cmbKenAdd_3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKenAdd_3_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbKenAdd_3_1.Name = "cmbKenAdd_3_1"
        Me.cmbKenAdd_3_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKenAdd_3_1.TabIndex = 5
        Me.txtKenZip_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKenZip_3.Location = New System.Drawing.Point(123, 82)
        Me.txtKenZip_3.Mask = "000-0000"
        Me.txtKenZip_3.Name = "txtKenZip_3"
        Me.txtKenZip_3.Size = New System.Drawing.Size(85, 19)
        Me.txtKenZip_3.TabIndex = 4
        Me.btnDaiKenAddCopy3.Location = New System.Drawing.Point(529, 164)
        Me.btnDaiKenAddCopy3.Name = "btnDaiKenAddCopy3"
        Me.btnDaiKenAddCopy3.Size = New System.Drawing.Size(168, 22)
        Me.btnDaiKenAddCopy3.TabIndex = 13
        Me.btnDaiKenAddCopy3.Text = "代表の建築主の住所をコピー"
        Me.btnDaiKenAddCopy3.UseVisualStyleBackColor = True
        Me.txtKenComp_K_3.BackColor = System.Drawing.Color.White
        Me.txtKenComp_K_3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKenComp_K_3.Location = New System.Drawing.Point(123, 3)
        Me.txtKenComp_K_3.Name = "txtKenComp_K_3"
        Me.txtKenComp_K_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenComp_K_3.TabIndex = 0
        Me.btnKenClear3.Location = New System.Drawing.Point(622, 47)
        Me.btnKenClear3.Name = "btnKenClear3"
        Me.btnKenClear3.Size = New System.Drawing.Size(75, 23)
        Me.btnKenClear3.TabIndex = 12
        Me.btnKenClear3.Text = "クリア"
        Me.btnKenClear3.UseVisualStyleBackColor = True
        Me.btnKenSave3.Location = New System.Drawing.Point(622, 25)
        Me.btnKenSave3.Name = "btnKenSave3"
        Me.btnKenSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnKenSave3.TabIndex = 11
        Me.btnKenSave3.Text = "登録"
        Me.btnKenSave3.UseVisualStyleBackColor = True
        Me.btnKenRef3.Location = New System.Drawing.Point(622, 3)
        Me.btnKenRef3.Name = "btnKenRef3"
        Me.btnKenRef3.Size = New System.Drawing.Size(75, 23)
        Me.btnKenRef3.TabIndex = 10
        Me.btnKenRef3.Text = "参照"
        Me.btnKenRef3.UseVisualStyleBackColor = True
        Me.Label167.BackColor = System.Drawing.SystemColors.Control
        Me.Label167.Location = New System.Drawing.Point(241, 104)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(43, 19)
        Me.Label167.TabIndex = 88
        Me.Label167.Text = "市区郡"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label168.BackColor = System.Drawing.SystemColors.Control
        Me.Label168.Location = New System.Drawing.Point(2, 164)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(90, 15)
        Me.Label168.TabIndex = 87
        Me.Label168.Text = "電話番号"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label169.BackColor = System.Drawing.SystemColors.Control
        Me.Label169.Location = New System.Drawing.Point(2, 144)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(90, 16)
        Me.Label169.TabIndex = 86
        Me.Label169.Text = "番地"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label170.BackColor = System.Drawing.SystemColors.Control
        Me.Label170.Location = New System.Drawing.Point(2, 124)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(90, 19)
        Me.Label170.TabIndex = 85
        Me.Label170.Text = "区町村"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label171.BackColor = System.Drawing.SystemColors.Control
        Me.Label171.Location = New System.Drawing.Point(2, 104)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(90, 19)
        Me.Label171.TabIndex = 84
        Me.Label171.Text = "都道府県"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label172.BackColor = System.Drawing.SystemColors.Control
        Me.Label172.Location = New System.Drawing.Point(2, 84)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(90, 19)
        Me.Label172.TabIndex = 83
        Me.Label172.Text = "郵便番号"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label173.BackColor = System.Drawing.SystemColors.Control
        Me.Label173.Location = New System.Drawing.Point(2, 64)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(90, 19)
        Me.Label173.TabIndex = 82
        Me.Label173.Text = "氏名"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label174.BackColor = System.Drawing.SystemColors.Control
        Me.Label174.Location = New System.Drawing.Point(2, 44)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(117, 19)
        Me.Label174.TabIndex = 81
        Me.Label174.Text = "氏名のフリガナ(半角)"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label175.BackColor = System.Drawing.SystemColors.Control
        Me.Label175.Location = New System.Drawing.Point(2, 24)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(90, 19)
        Me.Label175.TabIndex = 80
        Me.Label175.Text = "会社名"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label176.BackColor = System.Drawing.SystemColors.Control
        Me.Label176.Location = New System.Drawing.Point(2, 4)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(123, 19)
        Me.Label176.TabIndex = 79
        Me.Label176.Text = "会社名のフリガナ(半角)"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtKenAdd_3_4.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_3_4.Location = New System.Drawing.Point(123, 143)
        Me.txtKenAdd_3_4.Name = "txtKenAdd_3_4"
        Me.txtKenAdd_3_4.Size = New System.Drawing.Size(495, 19)
        Me.txtKenAdd_3_4.TabIndex = 8
        Me.txtKenAdd_3_3.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_3_3.Location = New System.Drawing.Point(123, 123)
        Me.txtKenAdd_3_3.Name = "txtKenAdd_3_3"
        Me.txtKenAdd_3_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenAdd_3_3.TabIndex = 7
        Me.txtKenAdd_3_2.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_3_2.Location = New System.Drawing.Point(285, 103)
        Me.txtKenAdd_3_2.Name = "txtKenAdd_3_2"
        Me.txtKenAdd_3_2.Size = New System.Drawing.Size(333, 19)
        Me.txtKenAdd_3_2.TabIndex = 6
        Me.txtKenName_3.BackColor = System.Drawing.Color.White
        Me.txtKenName_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenName_3.Location = New System.Drawing.Point(123, 63)
        Me.txtKenName_3.Name = "txtKenName_3"
        Me.txtKenName_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenName_3.TabIndex = 3
        Me.txtKenName_K_3.BackColor = System.Drawing.Color.White
        Me.txtKenName_K_3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKenName_K_3.Location = New System.Drawing.Point(123, 43)
        Me.txtKenName_K_3.Name = "txtKenName_K_3"
        Me.txtKenName_K_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenName_K_3.TabIndex = 2
        Me.txtKenComp_3.BackColor = System.Drawing.Color.White
        Me.txtKenComp_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenComp_3.Location = New System.Drawing.Point(123, 23)
        Me.txtKenComp_3.Name = "txtKenComp_3"
        Me.txtKenComp_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenComp_3.TabIndex = 1
        Me.Label177.BackColor = System.Drawing.SystemColors.Control
        Me.Label177.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Green
        Me.Label177.Location = New System.Drawing.Point(14, 487)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(142, 20)
        Me.Label177.TabIndex = 212
        Me.Label177.Text = "代表者以外の建築主３"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label490.BackColor = System.Drawing.Color.Green
        Me.Label490.ForeColor = System.Drawing.Color.White
        Me.Label490.Location = New System.Drawing.Point(14, 272)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(720, 2)
        Me.Label490.TabIndex = 205
        Me.Label490.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlKen2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKen2.Controls.Add(Me.txtKenTel_2)
        Me.pnlKen2.Controls.Add(Me.cmbKenAdd_2_1)
        Me.pnlKen2.Controls.Add(Me.txtKenZip_2)
        Me.pnlKen2.Controls.Add(Me.btnDaiKenAddCopy2)
        Me.pnlKen2.Controls.Add(Me.txtKenAdd_2_2)
        Me.pnlKen2.Controls.Add(Me.btnKenClear2)
        Me.pnlKen2.Controls.Add(Me.btnKenSave2)
        Me.pnlKen2.Controls.Add(Me.btnKenRef2)
        Me.pnlKen2.Controls.Add(Me.Label156)
        Me.pnlKen2.Controls.Add(Me.Label157)
        Me.pnlKen2.Controls.Add(Me.Label158)
        Me.pnlKen2.Controls.Add(Me.Label159)
        Me.pnlKen2.Controls.Add(Me.Label160)
        Me.pnlKen2.Controls.Add(Me.Label161)
        Me.pnlKen2.Controls.Add(Me.Label162)
        Me.pnlKen2.Controls.Add(Me.Label163)
        Me.pnlKen2.Controls.Add(Me.Label164)
        Me.pnlKen2.Controls.Add(Me.Label165)
        Me.pnlKen2.Controls.Add(Me.txtKenAdd_2_4)
        Me.pnlKen2.Controls.Add(Me.txtKenAdd_2_3)
        Me.pnlKen2.Controls.Add(Me.txtKenName_2)
        Me.pnlKen2.Controls.Add(Me.txtKenName_K_2)
        Me.pnlKen2.Controls.Add(Me.txtKenComp_2)
        Me.pnlKen2.Controls.Add(Me.txtKenComp_K_2)
        Me.pnlKen2.Location = New System.Drawing.Point(16, 282)
        Me.pnlKen2.Name = "pnlKen2"
        Me.pnlKen2.Size = New System.Drawing.Size(707, 190)
        Me.pnlKen2.TabIndex = 1
        Me.txtKenTel_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKenTel_2.Location = New System.Drawing.Point(123, 163)
        Me.txtKenTel_2.Name = "txtKenTel_2"
        Me.txtKenTel_2.Size = New System.Drawing.Size(120, 19)
        Me.txtKenTel_2.TabIndex = 9
        Me.cmbKenAdd_2_1.FormattingEnabled = True
        Me.cmbKenAdd_2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKenAdd_2_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbKenAdd_2_1.Name = "cmbKenAdd_2_1"
        Me.cmbKenAdd_2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKenAdd_2_1.TabIndex = 5
        Me.txtKenZip_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKenZip_2.Location = New System.Drawing.Point(123, 82)
        Me.txtKenZip_2.Mask = "000-0000"
        Me.txtKenZip_2.Name = "txtKenZip_2"
        Me.txtKenZip_2.Size = New System.Drawing.Size(85, 19)
        Me.txtKenZip_2.TabIndex = 4
        Me.btnDaiKenAddCopy2.Location = New System.Drawing.Point(529, 164)
        Me.btnDaiKenAddCopy2.Name = "btnDaiKenAddCopy2"
        Me.btnDaiKenAddCopy2.Size = New System.Drawing.Size(168, 22)
        Me.btnDaiKenAddCopy2.TabIndex = 13
        Me.btnDaiKenAddCopy2.Text = "代表の建築主の住所をコピー"
        Me.btnDaiKenAddCopy2.UseVisualStyleBackColor = True
        Me.txtKenAdd_2_2.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtKenAdd_2_2.Name = "txtKenAdd_2_2"
        Me.txtKenAdd_2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtKenAdd_2_2.TabIndex = 6
        Me.btnKenClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnKenClear2.Name = "btnKenClear2"
        Me.btnKenClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnKenClear2.TabIndex = 12
        Me.btnKenClear2.Text = "クリア"
        Me.btnKenClear2.UseVisualStyleBackColor = True
        Me.btnKenSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnKenSave2.Name = "btnKenSave2"
        Me.btnKenSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnKenSave2.TabIndex = 11
        Me.btnKenSave2.Text = "登録"
        Me.btnKenSave2.UseVisualStyleBackColor = True
        Me.btnKenRef2.Location = New System.Drawing.Point(622, 3)
        Me.btnKenRef2.Name = "btnKenRef2"
        Me.btnKenRef2.Size = New System.Drawing.Size(75, 23)
        Me.btnKenRef2.TabIndex = 10
        Me.btnKenRef2.Text = "参照"
        Me.btnKenRef2.UseVisualStyleBackColor = True
        Me.Label156.BackColor = System.Drawing.SystemColors.Control
        Me.Label156.Location = New System.Drawing.Point(241, 104)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(50, 19)
        Me.Label156.TabIndex = 88
        Me.Label156.Text = "市区郡"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label157.BackColor = System.Drawing.SystemColors.Control
        Me.Label157.Location = New System.Drawing.Point(2, 164)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(90, 19)
        Me.Label157.TabIndex = 87
        Me.Label157.Text = "電話番号"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label158.BackColor = System.Drawing.SystemColors.Control
        Me.Label158.Location = New System.Drawing.Point(2, 144)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(90, 19)
        Me.Label158.TabIndex = 86
        Me.Label158.Text = "番地"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label159.BackColor = System.Drawing.SystemColors.Control
        Me.Label159.Location = New System.Drawing.Point(2, 124)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(90, 19)
        Me.Label159.TabIndex = 85
        Me.Label159.Text = "区町村"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label160.BackColor = System.Drawing.SystemColors.Control
        Me.Label160.Location = New System.Drawing.Point(2, 104)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(90, 19)
        Me.Label160.TabIndex = 84
        Me.Label160.Text = "都道府県"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label161.BackColor = System.Drawing.SystemColors.Control
        Me.Label161.Location = New System.Drawing.Point(2, 84)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(90, 19)
        Me.Label161.TabIndex = 83
        Me.Label161.Text = "郵便番号"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label162.BackColor = System.Drawing.SystemColors.Control
        Me.Label162.Location = New System.Drawing.Point(2, 64)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(90, 19)
        Me.Label162.TabIndex = 82
        Me.Label162.Text = "氏名"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label163.BackColor = System.Drawing.SystemColors.Control
        Me.Label163.Location = New System.Drawing.Point(2, 44)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(111, 19)
        Me.Label163.TabIndex = 81
        Me.Label163.Text = "氏名のフリガナ(半角)"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label164.BackColor = System.Drawing.SystemColors.Control
        Me.Label164.Location = New System.Drawing.Point(2, 24)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(90, 19)
        Me.Label164.TabIndex = 80
        Me.Label164.Text = "会社名"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label165.BackColor = System.Drawing.SystemColors.Control
        Me.Label165.Location = New System.Drawing.Point(2, 4)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(118, 19)
        Me.Label165.TabIndex = 79
        Me.Label165.Text = "会社名のフリガナ(半角)"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtKenAdd_2_4.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_2_4.Location = New System.Drawing.Point(123, 143)
        Me.txtKenAdd_2_4.Name = "txtKenAdd_2_4"
        Me.txtKenAdd_2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtKenAdd_2_4.TabIndex = 8
        Me.txtKenAdd_2_3.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_2_3.Location = New System.Drawing.Point(123, 123)
        Me.txtKenAdd_2_3.Name = "txtKenAdd_2_3"
        Me.txtKenAdd_2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenAdd_2_3.TabIndex = 7
        Me.txtKenName_2.BackColor = System.Drawing.Color.White
        Me.txtKenName_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenName_2.Location = New System.Drawing.Point(123, 63)
        Me.txtKenName_2.Name = "txtKenName_2"
        Me.txtKenName_2.Size = New System.Drawing.Size(495, 19)
        Me.txtKenName_2.TabIndex = 3
        Me.txtKenName_K_2.BackColor = System.Drawing.Color.White
        Me.txtKenName_K_2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKenName_K_2.Location = New System.Drawing.Point(123, 43)
        Me.txtKenName_K_2.Name = "txtKenName_K_2"
        Me.txtKenName_K_2.Size = New System.Drawing.Size(495, 19)
        Me.txtKenName_K_2.TabIndex = 2
        Me.txtKenComp_2.BackColor = System.Drawing.Color.White
        Me.txtKenComp_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenComp_2.Location = New System.Drawing.Point(123, 23)
        Me.txtKenComp_2.Name = "txtKenComp_2"
        Me.txtKenComp_2.Size = New System.Drawing.Size(495, 19)
        Me.txtKenComp_2.TabIndex = 1
        Me.txtKenComp_K_2.BackColor = System.Drawing.Color.White
        Me.txtKenComp_K_2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKenComp_K_2.Location = New System.Drawing.Point(123, 3)
        Me.txtKenComp_K_2.Name = "txtKenComp_K_2"
        Me.txtKenComp_K_2.Size = New System.Drawing.Size(495, 19)
        Me.txtKenComp_K_2.TabIndex = 0
        Me.Label166.BackColor = System.Drawing.SystemColors.Control
        Me.Label166.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Green
        Me.Label166.Location = New System.Drawing.Point(14, 252)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(142, 20)
        Me.Label166.TabIndex = 204
        Me.Label166.Text = "代表者以外の建築主２"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label489.BackColor = System.Drawing.Color.Green
        Me.Label489.ForeColor = System.Drawing.Color.White
        Me.Label489.Location = New System.Drawing.Point(14, 33)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(720, 2)
        Me.Label489.TabIndex = 200
        Me.Label489.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlKen1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKen1.Controls.Add(Me.txtKenComp_K_1)
        Me.pnlKen1.Controls.Add(Me.txtKenTel_1)
        Me.pnlKen1.Controls.Add(Me.cmbKenAdd_1_1)
        Me.pnlKen1.Controls.Add(Me.txtKenZip_1)
        Me.pnlKen1.Controls.Add(Me.btnDaiKenAddCopy1)
        Me.pnlKen1.Controls.Add(Me.txtKenAdd_1_2)
        Me.pnlKen1.Controls.Add(Me.btnKenClear1)
        Me.pnlKen1.Controls.Add(Me.btnKenSave1)
        Me.pnlKen1.Controls.Add(Me.btnKenRef1)
        Me.pnlKen1.Controls.Add(Me.Label145)
        Me.pnlKen1.Controls.Add(Me.Label146)
        Me.pnlKen1.Controls.Add(Me.Label147)
        Me.pnlKen1.Controls.Add(Me.Label148)
        Me.pnlKen1.Controls.Add(Me.Label149)
        Me.pnlKen1.Controls.Add(Me.Label150)
        Me.pnlKen1.Controls.Add(Me.Label151)
        Me.pnlKen1.Controls.Add(Me.Label152)
        Me.pnlKen1.Controls.Add(Me.Label153)
        Me.pnlKen1.Controls.Add(Me.Label154)
        Me.pnlKen1.Controls.Add(Me.txtKenAdd_1_4)
        Me.pnlKen1.Controls.Add(Me.txtKenAdd_1_3)
        Me.pnlKen1.Controls.Add(Me.txtKenName_1)
        Me.pnlKen1.Controls.Add(Me.txtKenName_K_1)
        Me.pnlKen1.Controls.Add(Me.txtKenComp_1)
        Me.pnlKen1.Location = New System.Drawing.Point(16, 43)
        Me.pnlKen1.Name = "pnlKen1"
        Me.pnlKen1.Size = New System.Drawing.Size(707, 190)
        Me.pnlKen1.TabIndex = 0
        Me.txtKenComp_K_1.BackColor = System.Drawing.Color.White
        Me.txtKenComp_K_1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKenComp_K_1.Location = New System.Drawing.Point(123, 3)
        Me.txtKenComp_K_1.Name = "txtKenComp_K_1"
        Me.txtKenComp_K_1.Size = New System.Drawing.Size(495, 19)
        Me.txtKenComp_K_1.TabIndex = 0
        Me.txtKenTel_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKenTel_1.Location = New System.Drawing.Point(123, 163)
        Me.txtKenTel_1.Name = "txtKenTel_1"
        Me.txtKenTel_1.Size = New System.Drawing.Size(120, 19)
        Me.txtKenTel_1.TabIndex = 9
        Me.cmbKenAdd_1_1.FormattingEnabled = True
        Me.cmbKenAdd_1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKenAdd_1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbKenAdd_1_1.Name = "cmbKenAdd_1_1"
        Me.cmbKenAdd_1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKenAdd_1_1.TabIndex = 5
        Me.txtKenZip_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKenZip_1.Location = New System.Drawing.Point(123, 82)
        Me.txtKenZip_1.Mask = "000-0000"
        Me.txtKenZip_1.Name = "txtKenZip_1"
        Me.txtKenZip_1.Size = New System.Drawing.Size(85, 19)
        Me.txtKenZip_1.TabIndex = 4
        Me.btnDaiKenAddCopy1.Location = New System.Drawing.Point(529, 164)
        Me.btnDaiKenAddCopy1.Name = "btnDaiKenAddCopy1"
        Me.btnDaiKenAddCopy1.Size = New System.Drawing.Size(168, 22)
        Me.btnDaiKenAddCopy1.TabIndex = 13
        Me.btnDaiKenAddCopy1.Text = "代表の建築主の住所をコピー"
        Me.btnDaiKenAddCopy1.UseVisualStyleBackColor = True
        Me.txtKenAdd_1_2.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtKenAdd_1_2.Name = "txtKenAdd_1_2"
        Me.txtKenAdd_1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtKenAdd_1_2.TabIndex = 6
        Me.btnKenClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnKenClear1.Name = "btnKenClear1"
        Me.btnKenClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnKenClear1.TabIndex = 12
        Me.btnKenClear1.Text = "クリア"
        Me.btnKenClear1.UseVisualStyleBackColor = True
        Me.btnKenSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnKenSave1.Name = "btnKenSave1"
        Me.btnKenSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnKenSave1.TabIndex = 11
        Me.btnKenSave1.Text = "登録"
        Me.btnKenSave1.UseVisualStyleBackColor = True
        Me.btnKenRef1.Location = New System.Drawing.Point(622, 3)
        Me.btnKenRef1.Name = "btnKenRef1"
        Me.btnKenRef1.Size = New System.Drawing.Size(75, 23)
        Me.btnKenRef1.TabIndex = 10
        Me.btnKenRef1.Text = "参照"
        Me.btnKenRef1.UseVisualStyleBackColor = True
        Me.Label145.BackColor = System.Drawing.SystemColors.Control
        Me.Label145.Location = New System.Drawing.Point(241, 104)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(50, 19)
        Me.Label145.TabIndex = 88
        Me.Label145.Text = "市区郡"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label146.BackColor = System.Drawing.SystemColors.Control
        Me.Label146.Location = New System.Drawing.Point(2, 164)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(90, 19)
        Me.Label146.TabIndex = 87
        Me.Label146.Text = "電話番号"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label147.BackColor = System.Drawing.SystemColors.Control
        Me.Label147.Location = New System.Drawing.Point(2, 144)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(90, 19)
        Me.Label147.TabIndex = 86
        Me.Label147.Text = "番地"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label148.BackColor = System.Drawing.SystemColors.Control
        Me.Label148.Location = New System.Drawing.Point(2, 124)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(90, 19)
        Me.Label148.TabIndex = 85
        Me.Label148.Text = "区町村"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label149.BackColor = System.Drawing.SystemColors.Control
        Me.Label149.Location = New System.Drawing.Point(2, 104)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(90, 19)
        Me.Label149.TabIndex = 84
        Me.Label149.Text = "都道府県"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label150.BackColor = System.Drawing.SystemColors.Control
        Me.Label150.Location = New System.Drawing.Point(2, 84)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(90, 19)
        Me.Label150.TabIndex = 83
        Me.Label150.Text = "郵便番号"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label151.BackColor = System.Drawing.SystemColors.Control
        Me.Label151.Location = New System.Drawing.Point(2, 64)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(90, 19)
        Me.Label151.TabIndex = 82
        Me.Label151.Text = "氏名"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label152.BackColor = System.Drawing.SystemColors.Control
        Me.Label152.Location = New System.Drawing.Point(2, 44)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(117, 19)
        Me.Label152.TabIndex = 81
        Me.Label152.Text = "氏名のフリガナ(半角)"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label153.BackColor = System.Drawing.SystemColors.Control
        Me.Label153.Location = New System.Drawing.Point(2, 24)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(90, 19)
        Me.Label153.TabIndex = 80
        Me.Label153.Text = "会社名"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label154.BackColor = System.Drawing.SystemColors.Control
        Me.Label154.Location = New System.Drawing.Point(2, 4)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(121, 19)
        Me.Label154.TabIndex = 79
        Me.Label154.Text = "会社名のフリガナ(半角)"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtKenAdd_1_4.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtKenAdd_1_4.Name = "txtKenAdd_1_4"
        Me.txtKenAdd_1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtKenAdd_1_4.TabIndex = 8
        Me.txtKenAdd_1_3.BackColor = System.Drawing.Color.White
        Me.txtKenAdd_1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenAdd_1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtKenAdd_1_3.Name = "txtKenAdd_1_3"
        Me.txtKenAdd_1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKenAdd_1_3.TabIndex = 7
        Me.txtKenName_1.BackColor = System.Drawing.Color.White
        Me.txtKenName_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenName_1.Location = New System.Drawing.Point(123, 63)
        Me.txtKenName_1.Name = "txtKenName_1"
        Me.txtKenName_1.Size = New System.Drawing.Size(495, 19)
        Me.txtKenName_1.TabIndex = 3
        Me.txtKenName_K_1.BackColor = System.Drawing.Color.White
        Me.txtKenName_K_1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKenName_K_1.Location = New System.Drawing.Point(123, 43)
        Me.txtKenName_K_1.Name = "txtKenName_K_1"
        Me.txtKenName_K_1.Size = New System.Drawing.Size(495, 19)
        Me.txtKenName_K_1.TabIndex = 2
        Me.txtKenComp_1.BackColor = System.Drawing.Color.White
        Me.txtKenComp_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenComp_1.Location = New System.Drawing.Point(123, 23)
        Me.txtKenComp_1.Name = "txtKenComp_1"
        Me.txtKenComp_1.Size = New System.Drawing.Size(495, 19)
        Me.txtKenComp_1.TabIndex = 1
        Me.Label155.BackColor = System.Drawing.SystemColors.Control
        Me.Label155.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.Green
        Me.Label155.Location = New System.Drawing.Point(14, 13)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(142, 20)
        Me.Label155.TabIndex = 199
        Me.Label155.Text = "代表者以外の建築主１"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabFukuSek
        '
        Me.TabFukuSek.AutoScroll = True
        Me.TabFukuSek.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabFukuSek.AutoScrollMinSize = New System.Drawing.Size(700, 1250)
        Me.TabFukuSek.BackColor = System.Drawing.SystemColors.Control
        Me.TabFukuSek.Controls.Add(Me.pnlFukuSek)
        Me.TabFukuSek.Location = New System.Drawing.Point(4, 22)
        Me.TabFukuSek.Name = "TabFukuSek"
        Me.TabFukuSek.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFukuSek.Size = New System.Drawing.Size(895, 725)
        Me.TabFukuSek.TabIndex = 4
        Me.TabFukuSek.Text = "代表以外の設計者"
        '
        'pnlFukuSek
        '
        Me.pnlFukuSek.BackColor = System.Drawing.SystemColors.Control
        Me.pnlFukuSek.Controls.Add(Me.Panel15)
        Me.pnlFukuSek.Controls.Add(Me.lblGaiSekEtc)
        Me.pnlFukuSek.Controls.Add(Me.lblGaiSek5)
        Me.pnlFukuSek.Controls.Add(Me.btnAllCopySek)
        Me.pnlFukuSek.Controls.Add(Me.lblGaiSek4)
        Me.pnlFukuSek.Controls.Add(Me.lblGaiSek3)
        Me.pnlFukuSek.Controls.Add(Me.lblGaiSek2)
        Me.pnlFukuSek.Controls.Add(Me.lblGaiSek1)
        Me.pnlFukuSek.Controls.Add(Me.Label68)
        Me.pnlFukuSek.Controls.Add(Me.Label498)
        Me.pnlFukuSek.Controls.Add(Me.pnlSek5)
        Me.pnlFukuSek.Controls.Add(Me.Label3)
        Me.pnlFukuSek.Controls.Add(Me.Label284)
        Me.pnlFukuSek.Controls.Add(Me.Label497)
        Me.pnlFukuSek.Controls.Add(Me.Label496)
        Me.pnlFukuSek.Controls.Add(Me.pnlSek4)
        Me.pnlFukuSek.Controls.Add(Me.Label267)
        Me.pnlFukuSek.Controls.Add(Me.pnlSek3)
        Me.pnlFukuSek.Controls.Add(Me.Label250)
        Me.pnlFukuSek.Controls.Add(Me.Label495)
        Me.pnlFukuSek.Controls.Add(Me.Label494)
        Me.pnlFukuSek.Controls.Add(Me.pnlSek2)
        Me.pnlFukuSek.Controls.Add(Me.Label233)
        Me.pnlFukuSek.Controls.Add(Me.pnlSek1)
        Me.pnlFukuSek.Controls.Add(Me.Label216)
        Me.pnlFukuSek.Location = New System.Drawing.Point(12, 3)
        Me.pnlFukuSek.Name = "pnlFukuSek"
        Me.pnlFukuSek.Size = New System.Drawing.Size(748, 1315)
        Me.pnlFukuSek.TabIndex = 200
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.txtSekEtc3)
        Me.Panel15.Controls.Add(Me.txtSekEtc2)
        Me.Panel15.Controls.Add(Me.txtSekEtc1)
        Me.Panel15.Location = New System.Drawing.Point(16, 1236)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(623, 70)
        Me.Panel15.TabIndex = 5
        '
        'txtSekEtc3
        '
        Me.txtSekEtc3.BackColor = System.Drawing.Color.White
        Me.txtSekEtc3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekEtc3.Location = New System.Drawing.Point(123, 43)
        Me.txtSekEtc3.Name = "txtSekEtc3"
        Me.txtSekEtc3.Size = New System.Drawing.Size(496, 19)
        Me.txtSekEtc3.TabIndex = 2
        '
        'txtSekEtc2
        '
        Me.txtSekEtc2.BackColor = System.Drawing.Color.White
        Me.txtSekEtc2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekEtc2.Location = New System.Drawing.Point(123, 23)
        Me.txtSekEtc2.Name = "txtSekEtc2"
        Me.txtSekEtc2.Size = New System.Drawing.Size(496, 19)
        Me.txtSekEtc2.TabIndex = 1
        '
        'txtSekEtc1
        '
        Me.txtSekEtc1.BackColor = System.Drawing.Color.White
        Me.txtSekEtc1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekEtc1.Location = New System.Drawing.Point(123, 3)
        Me.txtSekEtc1.Name = "txtSekEtc1"
        Me.txtSekEtc1.Size = New System.Drawing.Size(495, 19)
        Me.txtSekEtc1.TabIndex = 0
        '
        'lblGaiSekEtc
        '
        Me.lblGaiSekEtc.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekEtc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekEtc.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekEtc.Location = New System.Drawing.Point(170, 1208)
        Me.lblGaiSekEtc.Name = "lblGaiSekEtc"
        Me.lblGaiSekEtc.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekEtc.TabIndex = 249
        Me.lblGaiSekEtc.Text = "外字あり"
        Me.lblGaiSekEtc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekEtc.Visible = False
        '
        'lblGaiSek5
        '
        Me.lblGaiSek5.BackColor = System.Drawing.Color.Red
        Me.lblGaiSek5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSek5.ForeColor = System.Drawing.Color.White
        Me.lblGaiSek5.Location = New System.Drawing.Point(170, 967)
        Me.lblGaiSek5.Name = "lblGaiSek5"
        Me.lblGaiSek5.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSek5.TabIndex = 249
        Me.lblGaiSek5.Text = "外字あり"
        Me.lblGaiSek5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSek5.Visible = False
        '
        'btnAllCopySek
        '
        Me.btnAllCopySek.Location = New System.Drawing.Point(593, 5)
        Me.btnAllCopySek.Name = "btnAllCopySek"
        Me.btnAllCopySek.Size = New System.Drawing.Size(120, 23)
        Me.btnAllCopySek.TabIndex = 0
        Me.btnAllCopySek.TabStop = False
        Me.btnAllCopySek.Text = "設計から一括コピー"
        Me.btnAllCopySek.UseVisualStyleBackColor = True
        '
        'lblGaiSek4
        '
        Me.lblGaiSek4.BackColor = System.Drawing.Color.Red
        Me.lblGaiSek4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSek4.ForeColor = System.Drawing.Color.White
        Me.lblGaiSek4.Location = New System.Drawing.Point(170, 730)
        Me.lblGaiSek4.Name = "lblGaiSek4"
        Me.lblGaiSek4.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSek4.TabIndex = 249
        Me.lblGaiSek4.Text = "外字あり"
        Me.lblGaiSek4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSek4.Visible = False
        '
        'lblGaiSek3
        '
        Me.lblGaiSek3.BackColor = System.Drawing.Color.Red
        Me.lblGaiSek3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSek3.ForeColor = System.Drawing.Color.White
        Me.lblGaiSek3.Location = New System.Drawing.Point(170, 493)
        Me.lblGaiSek3.Name = "lblGaiSek3"
        Me.lblGaiSek3.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSek3.TabIndex = 249
        Me.lblGaiSek3.Text = "外字あり"
        Me.lblGaiSek3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSek3.Visible = False
        '
        'lblGaiSek2
        '
        Me.lblGaiSek2.BackColor = System.Drawing.Color.Red
        Me.lblGaiSek2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSek2.ForeColor = System.Drawing.Color.White
        Me.lblGaiSek2.Location = New System.Drawing.Point(170, 256)
        Me.lblGaiSek2.Name = "lblGaiSek2"
        Me.lblGaiSek2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSek2.TabIndex = 249
        Me.lblGaiSek2.Text = "外字あり"
        Me.lblGaiSek2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSek2.Visible = False
        '
        'lblGaiSek1
        '
        Me.lblGaiSek1.BackColor = System.Drawing.Color.Red
        Me.lblGaiSek1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSek1.ForeColor = System.Drawing.Color.White
        Me.lblGaiSek1.Location = New System.Drawing.Point(170, 17)
        Me.lblGaiSek1.Name = "lblGaiSek1"
        Me.lblGaiSek1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSek1.TabIndex = 249
        Me.lblGaiSek1.Text = "外字あり"
        Me.lblGaiSek1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSek1.Visible = False
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Green
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(14, 1225)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(720, 2)
        Me.Label68.TabIndex = 221
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label498
        '
        Me.Label498.BackColor = System.Drawing.Color.Green
        Me.Label498.ForeColor = System.Drawing.Color.White
        Me.Label498.Location = New System.Drawing.Point(14, 983)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(720, 2)
        Me.Label498.TabIndex = 221
        Me.Label498.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSek5
        '
        Me.pnlSek5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSek5.Controls.Add(Me.cmbSekShikakuTouroku_5)
        Me.pnlSek5.Controls.Add(Me.cmbSekShikaku_5)
        Me.pnlSek5.Controls.Add(Me.cmbSekJimuTouroku_5)
        Me.pnlSek5.Controls.Add(Me.cmbSekJimu_5)
        Me.pnlSek5.Controls.Add(Me.txtSekTel_5)
        Me.pnlSek5.Controls.Add(Me.cmbSekAdd_5_1)
        Me.pnlSek5.Controls.Add(Me.txtSekZip_5)
        Me.pnlSek5.Controls.Add(Me.btnSekClear5)
        Me.pnlSek5.Controls.Add(Me.btnSekSave5)
        Me.pnlSek5.Controls.Add(Me.btnSekRef5)
        Me.pnlSek5.Controls.Add(Me.Label268)
        Me.pnlSek5.Controls.Add(Me.Label269)
        Me.pnlSek5.Controls.Add(Me.Label270)
        Me.pnlSek5.Controls.Add(Me.Label271)
        Me.pnlSek5.Controls.Add(Me.txtSekAdd_5_4)
        Me.pnlSek5.Controls.Add(Me.txtSekAdd_5_3)
        Me.pnlSek5.Controls.Add(Me.Label272)
        Me.pnlSek5.Controls.Add(Me.txtSekAdd_5_2)
        Me.pnlSek5.Controls.Add(Me.Label273)
        Me.pnlSek5.Controls.Add(Me.Label274)
        Me.pnlSek5.Controls.Add(Me.txtSekJimuNo_5)
        Me.pnlSek5.Controls.Add(Me.Label275)
        Me.pnlSek5.Controls.Add(Me.Label276)
        Me.pnlSek5.Controls.Add(Me.Label277)
        Me.pnlSek5.Controls.Add(Me.Label278)
        Me.pnlSek5.Controls.Add(Me.txtSekName_5)
        Me.pnlSek5.Controls.Add(Me.Label279)
        Me.pnlSek5.Controls.Add(Me.txtSekComp_5)
        Me.pnlSek5.Controls.Add(Me.Label280)
        Me.pnlSek5.Controls.Add(Me.txtSekShikakuNo_5)
        Me.pnlSek5.Controls.Add(Me.Label281)
        Me.pnlSek5.Controls.Add(Me.Label282)
        Me.pnlSek5.Controls.Add(Me.Label283)
        Me.pnlSek5.Location = New System.Drawing.Point(16, 994)
        Me.pnlSek5.Name = "pnlSek5"
        Me.pnlSek5.Size = New System.Drawing.Size(708, 190)
        Me.pnlSek5.TabIndex = 4
        '
        'cmbSekShikakuTouroku_5
        '
        Me.cmbSekShikakuTouroku_5.FormattingEnabled = True
        Me.cmbSekShikakuTouroku_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekShikakuTouroku_5.Location = New System.Drawing.Point(319, 2)
        Me.cmbSekShikakuTouroku_5.Name = "cmbSekShikakuTouroku_5"
        Me.cmbSekShikakuTouroku_5.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekShikakuTouroku_5.TabIndex = 1
        '
        'cmbSekShikaku_5
        '
        Me.cmbSekShikaku_5.FormattingEnabled = True
        Me.cmbSekShikaku_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbSekShikaku_5.Location = New System.Drawing.Point(123, 2)
        Me.cmbSekShikaku_5.Name = "cmbSekShikaku_5"
        Me.cmbSekShikaku_5.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekShikaku_5.TabIndex = 0
        '
        'cmbSekJimuTouroku_5
        '
        Me.cmbSekJimuTouroku_5.FormattingEnabled = True
        Me.cmbSekJimuTouroku_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekJimuTouroku_5.Location = New System.Drawing.Point(319, 63)
        Me.cmbSekJimuTouroku_5.Name = "cmbSekJimuTouroku_5"
        Me.cmbSekJimuTouroku_5.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekJimuTouroku_5.TabIndex = 6
        '
        'cmbSekJimu_5
        '
        Me.cmbSekJimu_5.FormattingEnabled = True
        Me.cmbSekJimu_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbSekJimu_5.Location = New System.Drawing.Point(123, 63)
        Me.cmbSekJimu_5.Name = "cmbSekJimu_5"
        Me.cmbSekJimu_5.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekJimu_5.TabIndex = 5
        '
        'txtSekTel_5
        '
        Me.txtSekTel_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekTel_5.Location = New System.Drawing.Point(123, 164)
        Me.txtSekTel_5.Name = "txtSekTel_5"
        Me.txtSekTel_5.Size = New System.Drawing.Size(120, 19)
        Me.txtSekTel_5.TabIndex = 13
        '
        'cmbSekAdd_5_1
        '
        Me.cmbSekAdd_5_1.FormattingEnabled = True
        Me.cmbSekAdd_5_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekAdd_5_1.Location = New System.Drawing.Point(123, 103)
        Me.cmbSekAdd_5_1.Name = "cmbSekAdd_5_1"
        Me.cmbSekAdd_5_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekAdd_5_1.TabIndex = 9
        '
        'txtSekZip_5
        '
        Me.txtSekZip_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekZip_5.Location = New System.Drawing.Point(123, 83)
        Me.txtSekZip_5.Mask = "000-0000"
        Me.txtSekZip_5.Name = "txtSekZip_5"
        Me.txtSekZip_5.Size = New System.Drawing.Size(85, 19)
        Me.txtSekZip_5.TabIndex = 8
        '
        'btnSekClear5
        '
        Me.btnSekClear5.Location = New System.Drawing.Point(622, 47)
        Me.btnSekClear5.Name = "btnSekClear5"
        Me.btnSekClear5.Size = New System.Drawing.Size(75, 23)
        Me.btnSekClear5.TabIndex = 16
        Me.btnSekClear5.Text = "クリア"
        Me.btnSekClear5.UseVisualStyleBackColor = True
        '
        'btnSekSave5
        '
        Me.btnSekSave5.Location = New System.Drawing.Point(622, 25)
        Me.btnSekSave5.Name = "btnSekSave5"
        Me.btnSekSave5.Size = New System.Drawing.Size(75, 23)
        Me.btnSekSave5.TabIndex = 15
        Me.btnSekSave5.Text = "登録"
        Me.btnSekSave5.UseVisualStyleBackColor = True
        '
        'btnSekRef5
        '
        Me.btnSekRef5.Location = New System.Drawing.Point(622, 3)
        Me.btnSekRef5.Name = "btnSekRef5"
        Me.btnSekRef5.Size = New System.Drawing.Size(75, 23)
        Me.btnSekRef5.TabIndex = 14
        Me.btnSekRef5.Text = "参照"
        Me.btnSekRef5.UseVisualStyleBackColor = True
        '
        'Label268
        '
        Me.Label268.BackColor = System.Drawing.SystemColors.Control
        Me.Label268.Location = New System.Drawing.Point(2, 164)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(90, 19)
        Me.Label268.TabIndex = 159
        Me.Label268.Text = "電話番号"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label269
        '
        Me.Label269.BackColor = System.Drawing.SystemColors.Control
        Me.Label269.Location = New System.Drawing.Point(2, 144)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(90, 19)
        Me.Label269.TabIndex = 126
        Me.Label269.Text = "番地"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label270
        '
        Me.Label270.BackColor = System.Drawing.SystemColors.Control
        Me.Label270.Location = New System.Drawing.Point(2, 124)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(90, 19)
        Me.Label270.TabIndex = 125
        Me.Label270.Text = "区町村"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label271
        '
        Me.Label271.BackColor = System.Drawing.SystemColors.Control
        Me.Label271.Location = New System.Drawing.Point(241, 104)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(43, 19)
        Me.Label271.TabIndex = 124
        Me.Label271.Text = "市区郡"
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekAdd_5_4
        '
        Me.txtSekAdd_5_4.BackColor = System.Drawing.Color.White
        Me.txtSekAdd_5_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekAdd_5_4.Location = New System.Drawing.Point(123, 144)
        Me.txtSekAdd_5_4.Name = "txtSekAdd_5_4"
        Me.txtSekAdd_5_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekAdd_5_4.TabIndex = 12
        '
        'txtSekAdd_5_3
        '
        Me.txtSekAdd_5_3.BackColor = System.Drawing.Color.White
        Me.txtSekAdd_5_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekAdd_5_3.Location = New System.Drawing.Point(123, 124)
        Me.txtSekAdd_5_3.Name = "txtSekAdd_5_3"
        Me.txtSekAdd_5_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekAdd_5_3.TabIndex = 11
        '
        'Label272
        '
        Me.Label272.BackColor = System.Drawing.SystemColors.Control
        Me.Label272.Location = New System.Drawing.Point(2, 104)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(90, 19)
        Me.Label272.TabIndex = 120
        Me.Label272.Text = "都道府県"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekAdd_5_2
        '
        Me.txtSekAdd_5_2.BackColor = System.Drawing.Color.White
        Me.txtSekAdd_5_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekAdd_5_2.Location = New System.Drawing.Point(285, 103)
        Me.txtSekAdd_5_2.Name = "txtSekAdd_5_2"
        Me.txtSekAdd_5_2.Size = New System.Drawing.Size(333, 19)
        Me.txtSekAdd_5_2.TabIndex = 10
        '
        'Label273
        '
        Me.Label273.BackColor = System.Drawing.SystemColors.Control
        Me.Label273.Location = New System.Drawing.Point(2, 84)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(90, 19)
        Me.Label273.TabIndex = 118
        Me.Label273.Text = "郵便番号"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label274
        '
        Me.Label274.BackColor = System.Drawing.SystemColors.Control
        Me.Label274.Location = New System.Drawing.Point(601, 65)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(25, 19)
        Me.Label274.TabIndex = 116
        Me.Label274.Text = "号"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekJimuNo_5
        '
        Me.txtSekJimuNo_5.BackColor = System.Drawing.Color.White
        Me.txtSekJimuNo_5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSekJimuNo_5.Location = New System.Drawing.Point(491, 63)
        Me.txtSekJimuNo_5.Name = "txtSekJimuNo_5"
        Me.txtSekJimuNo_5.Size = New System.Drawing.Size(106, 19)
        Me.txtSekJimuNo_5.TabIndex = 7
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.BackColor = System.Drawing.SystemColors.Control
        Me.Label275.Location = New System.Drawing.Point(425, 65)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(65, 12)
        Me.Label275.TabIndex = 114
        Me.Label275.Text = "知事登録第"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label276
        '
        Me.Label276.BackColor = System.Drawing.SystemColors.Control
        Me.Label276.Location = New System.Drawing.Point(241, 65)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(81, 19)
        Me.Label276.TabIndex = 112
        Me.Label276.Text = "建築士事務所"
        Me.Label276.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label277
        '
        Me.Label277.BackColor = System.Drawing.SystemColors.Control
        Me.Label277.Location = New System.Drawing.Point(2, 64)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(90, 19)
        Me.Label277.TabIndex = 110
        Me.Label277.Text = "建築士事務所名"
        Me.Label277.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label278
        '
        Me.Label278.BackColor = System.Drawing.SystemColors.Control
        Me.Label278.Location = New System.Drawing.Point(2, 44)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(90, 19)
        Me.Label278.TabIndex = 109
        Me.Label278.Text = "氏名"
        Me.Label278.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekName_5
        '
        Me.txtSekName_5.BackColor = System.Drawing.Color.White
        Me.txtSekName_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekName_5.Location = New System.Drawing.Point(123, 43)
        Me.txtSekName_5.Name = "txtSekName_5"
        Me.txtSekName_5.Size = New System.Drawing.Size(495, 19)
        Me.txtSekName_5.TabIndex = 4
        '
        'Label279
        '
        Me.Label279.BackColor = System.Drawing.SystemColors.Control
        Me.Label279.Location = New System.Drawing.Point(2, 24)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(90, 19)
        Me.Label279.TabIndex = 107
        Me.Label279.Text = "会社名"
        Me.Label279.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekComp_5
        '
        Me.txtSekComp_5.BackColor = System.Drawing.Color.White
        Me.txtSekComp_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekComp_5.Location = New System.Drawing.Point(123, 23)
        Me.txtSekComp_5.Name = "txtSekComp_5"
        Me.txtSekComp_5.Size = New System.Drawing.Size(495, 19)
        Me.txtSekComp_5.TabIndex = 3
        '
        'Label280
        '
        Me.Label280.BackColor = System.Drawing.SystemColors.Control
        Me.Label280.Location = New System.Drawing.Point(601, 5)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(25, 19)
        Me.Label280.TabIndex = 105
        Me.Label280.Text = "号"
        Me.Label280.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekShikakuNo_5
        '
        Me.txtSekShikakuNo_5.BackColor = System.Drawing.Color.White
        Me.txtSekShikakuNo_5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSekShikakuNo_5.Location = New System.Drawing.Point(491, 3)
        Me.txtSekShikakuNo_5.Name = "txtSekShikakuNo_5"
        Me.txtSekShikakuNo_5.Size = New System.Drawing.Size(106, 19)
        Me.txtSekShikakuNo_5.TabIndex = 2
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.BackColor = System.Drawing.SystemColors.Control
        Me.Label281.Location = New System.Drawing.Point(445, 5)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(45, 12)
        Me.Label281.TabIndex = 103
        Me.Label281.Text = "登録 第"
        Me.Label281.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label282
        '
        Me.Label282.BackColor = System.Drawing.SystemColors.Control
        Me.Label282.Location = New System.Drawing.Point(235, 5)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(81, 19)
        Me.Label282.TabIndex = 101
        Me.Label282.Text = "建築士"
        Me.Label282.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label283
        '
        Me.Label283.BackColor = System.Drawing.SystemColors.Control
        Me.Label283.Location = New System.Drawing.Point(2, 4)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(90, 19)
        Me.Label283.TabIndex = 81
        Me.Label283.Text = "資格"
        Me.Label283.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(14, 1203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 20)
        Me.Label3.TabIndex = 220
        Me.Label3.Text = "その他必要な事項等"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label284
        '
        Me.Label284.BackColor = System.Drawing.SystemColors.Control
        Me.Label284.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label284.ForeColor = System.Drawing.Color.Green
        Me.Label284.Location = New System.Drawing.Point(14, 963)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(140, 20)
        Me.Label284.TabIndex = 220
        Me.Label284.Text = "代表者以外の設計者５"
        Me.Label284.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label497
        '
        Me.Label497.BackColor = System.Drawing.Color.Green
        Me.Label497.ForeColor = System.Drawing.Color.White
        Me.Label497.Location = New System.Drawing.Point(14, 746)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(720, 2)
        Me.Label497.TabIndex = 216
        Me.Label497.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label496
        '
        Me.Label496.BackColor = System.Drawing.Color.Green
        Me.Label496.ForeColor = System.Drawing.Color.White
        Me.Label496.Location = New System.Drawing.Point(14, 510)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(720, 2)
        Me.Label496.TabIndex = 215
        Me.Label496.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSek4
        '
        Me.pnlSek4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSek4.Controls.Add(Me.cmbSekShikakuTouroku_4)
        Me.pnlSek4.Controls.Add(Me.cmbSekShikaku_4)
        Me.pnlSek4.Controls.Add(Me.cmbSekJimuTouroku_4)
        Me.pnlSek4.Controls.Add(Me.cmbSekJimu_4)
        Me.pnlSek4.Controls.Add(Me.txtSekTel_4)
        Me.pnlSek4.Controls.Add(Me.cmbSekAdd_4_1)
        Me.pnlSek4.Controls.Add(Me.txtSekZip_4)
        Me.pnlSek4.Controls.Add(Me.btnSekClear4)
        Me.pnlSek4.Controls.Add(Me.btnSekSave4)
        Me.pnlSek4.Controls.Add(Me.btnSekRef4)
        Me.pnlSek4.Controls.Add(Me.Label251)
        Me.pnlSek4.Controls.Add(Me.Label252)
        Me.pnlSek4.Controls.Add(Me.Label253)
        Me.pnlSek4.Controls.Add(Me.Label254)
        Me.pnlSek4.Controls.Add(Me.txtSekAdd_4_4)
        Me.pnlSek4.Controls.Add(Me.txtSekAdd_4_3)
        Me.pnlSek4.Controls.Add(Me.Label255)
        Me.pnlSek4.Controls.Add(Me.txtSekAdd_4_2)
        Me.pnlSek4.Controls.Add(Me.Label256)
        Me.pnlSek4.Controls.Add(Me.Label257)
        Me.pnlSek4.Controls.Add(Me.txtSekJimuNo_4)
        Me.pnlSek4.Controls.Add(Me.Label258)
        Me.pnlSek4.Controls.Add(Me.Label259)
        Me.pnlSek4.Controls.Add(Me.Label260)
        Me.pnlSek4.Controls.Add(Me.Label261)
        Me.pnlSek4.Controls.Add(Me.txtSekName_4)
    End Sub

End Class
End Namespace

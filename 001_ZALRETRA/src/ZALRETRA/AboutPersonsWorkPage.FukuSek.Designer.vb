Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase


	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart8()
		Me.pnlSek4.Controls.Add(Me.Label262)
		Me.pnlSek4.Controls.Add(Me.txtSekComp_4)
		Me.pnlSek4.Controls.Add(Me.Label263)
		Me.pnlSek4.Controls.Add(Me.txtSekShikakuNo_4)
		Me.pnlSek4.Controls.Add(Me.Label264)
		Me.pnlSek4.Controls.Add(Me.Label265)
		Me.pnlSek4.Controls.Add(Me.Label266)
		Me.pnlSek4.Location = New System.Drawing.Point(16, 757)
		Me.pnlSek4.Name = "pnlSek4"
		Me.pnlSek4.Size = New System.Drawing.Size(707, 190)
		Me.pnlSek4.TabIndex = 3
		'
		'cmbSekShikakuTouroku_4
		'
		Me.cmbSekShikakuTouroku_4.FormattingEnabled = True
		Me.cmbSekShikakuTouroku_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekShikakuTouroku_4.Location = New System.Drawing.Point(319, 2)
		Me.cmbSekShikakuTouroku_4.Name = "cmbSekShikakuTouroku_4"
		Me.cmbSekShikakuTouroku_4.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikakuTouroku_4.TabIndex = 1
		'
		'cmbSekShikaku_4
		'
		Me.cmbSekShikaku_4.FormattingEnabled = True
		Me.cmbSekShikaku_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekShikaku_4.Location = New System.Drawing.Point(123, 2)
		Me.cmbSekShikaku_4.Name = "cmbSekShikaku_4"
		Me.cmbSekShikaku_4.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikaku_4.TabIndex = 0
		'
		'cmbSekJimuTouroku_4
		'
		Me.cmbSekJimuTouroku_4.FormattingEnabled = True
		Me.cmbSekJimuTouroku_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekJimuTouroku_4.Location = New System.Drawing.Point(319, 63)
		Me.cmbSekJimuTouroku_4.Name = "cmbSekJimuTouroku_4"
		Me.cmbSekJimuTouroku_4.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimuTouroku_4.TabIndex = 6
		'
		'cmbSekJimu_4
		'
		Me.cmbSekJimu_4.FormattingEnabled = True
		Me.cmbSekJimu_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekJimu_4.Location = New System.Drawing.Point(123, 63)
		Me.cmbSekJimu_4.Name = "cmbSekJimu_4"
		Me.cmbSekJimu_4.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimu_4.TabIndex = 5
		'
		'txtSekTel_4
		'
		Me.txtSekTel_4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekTel_4.Location = New System.Drawing.Point(123, 164)
		Me.txtSekTel_4.Name = "txtSekTel_4"
		Me.txtSekTel_4.Size = New System.Drawing.Size(120, 19)
		Me.txtSekTel_4.TabIndex = 13
		'
		'cmbSekAdd_4_1
		'
		Me.cmbSekAdd_4_1.FormattingEnabled = True
		Me.cmbSekAdd_4_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekAdd_4_1.Location = New System.Drawing.Point(123, 103)
		Me.cmbSekAdd_4_1.Name = "cmbSekAdd_4_1"
		Me.cmbSekAdd_4_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekAdd_4_1.TabIndex = 9
		'
		'txtSekZip_4
		'
		Me.txtSekZip_4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekZip_4.Location = New System.Drawing.Point(123, 83)
		Me.txtSekZip_4.Mask = "000-0000"
		Me.txtSekZip_4.Name = "txtSekZip_4"
		Me.txtSekZip_4.Size = New System.Drawing.Size(85, 19)
		Me.txtSekZip_4.TabIndex = 8
		'
		'btnSekClear4
		'
		Me.btnSekClear4.Location = New System.Drawing.Point(622, 47)
		Me.btnSekClear4.Name = "btnSekClear4"
		Me.btnSekClear4.Size = New System.Drawing.Size(75, 23)
		Me.btnSekClear4.TabIndex = 16
		Me.btnSekClear4.Text = "クリア"
		Me.btnSekClear4.UseVisualStyleBackColor = True
		'
		'btnSekSave4
		'
		Me.btnSekSave4.Location = New System.Drawing.Point(622, 25)
		Me.btnSekSave4.Name = "btnSekSave4"
		Me.btnSekSave4.Size = New System.Drawing.Size(75, 23)
		Me.btnSekSave4.TabIndex = 15
		Me.btnSekSave4.Text = "登録"
		Me.btnSekSave4.UseVisualStyleBackColor = True
		'
		'btnSekRef4
		'
		Me.btnSekRef4.Location = New System.Drawing.Point(622, 3)
		Me.btnSekRef4.Name = "btnSekRef4"
		Me.btnSekRef4.Size = New System.Drawing.Size(75, 23)
		Me.btnSekRef4.TabIndex = 14
		Me.btnSekRef4.Text = "参照"
		Me.btnSekRef4.UseVisualStyleBackColor = True
		'
		'Label251
		'
		Me.Label251.BackColor = System.Drawing.SystemColors.Control
		Me.Label251.Location = New System.Drawing.Point(2, 164)
		Me.Label251.Name = "Label251"
		Me.Label251.Size = New System.Drawing.Size(90, 19)
		Me.Label251.TabIndex = 159
		Me.Label251.Text = "電話番号"
		Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label252
		'
		Me.Label252.BackColor = System.Drawing.SystemColors.Control
		Me.Label252.Location = New System.Drawing.Point(2, 144)
		Me.Label252.Name = "Label252"
		Me.Label252.Size = New System.Drawing.Size(90, 19)
		Me.Label252.TabIndex = 126
		Me.Label252.Text = "番地"
		Me.Label252.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label253
		'
		Me.Label253.BackColor = System.Drawing.SystemColors.Control
		Me.Label253.Location = New System.Drawing.Point(2, 124)
		Me.Label253.Name = "Label253"
		Me.Label253.Size = New System.Drawing.Size(90, 19)
		Me.Label253.TabIndex = 125
		Me.Label253.Text = "区町村"
		Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label254
		'
		Me.Label254.BackColor = System.Drawing.SystemColors.Control
		Me.Label254.Location = New System.Drawing.Point(241, 104)
		Me.Label254.Name = "Label254"
		Me.Label254.Size = New System.Drawing.Size(44, 19)
		Me.Label254.TabIndex = 124
		Me.Label254.Text = "市区郡"
		Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_4_4
		'
		Me.txtSekAdd_4_4.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_4_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_4_4.Location = New System.Drawing.Point(123, 144)
		Me.txtSekAdd_4_4.Name = "txtSekAdd_4_4"
		Me.txtSekAdd_4_4.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_4_4.TabIndex = 12
		'
		'txtSekAdd_4_3
		'
		Me.txtSekAdd_4_3.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_4_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_4_3.Location = New System.Drawing.Point(123, 124)
		Me.txtSekAdd_4_3.Name = "txtSekAdd_4_3"
		Me.txtSekAdd_4_3.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_4_3.TabIndex = 11
		'
		'Label255
		'
		Me.Label255.BackColor = System.Drawing.SystemColors.Control
		Me.Label255.Location = New System.Drawing.Point(2, 104)
		Me.Label255.Name = "Label255"
		Me.Label255.Size = New System.Drawing.Size(90, 19)
		Me.Label255.TabIndex = 120
		Me.Label255.Text = "都道府県"
		Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_4_2
		'
		Me.txtSekAdd_4_2.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_4_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_4_2.Location = New System.Drawing.Point(285, 103)
		Me.txtSekAdd_4_2.Name = "txtSekAdd_4_2"
		Me.txtSekAdd_4_2.Size = New System.Drawing.Size(333, 19)
		Me.txtSekAdd_4_2.TabIndex = 10
		'
		'Label256
		'
		Me.Label256.BackColor = System.Drawing.SystemColors.Control
		Me.Label256.Location = New System.Drawing.Point(2, 84)
		Me.Label256.Name = "Label256"
		Me.Label256.Size = New System.Drawing.Size(90, 19)
		Me.Label256.TabIndex = 118
		Me.Label256.Text = "郵便番号"
		Me.Label256.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label257
		'
		Me.Label257.BackColor = System.Drawing.SystemColors.Control
		Me.Label257.Location = New System.Drawing.Point(601, 65)
		Me.Label257.Name = "Label257"
		Me.Label257.Size = New System.Drawing.Size(25, 19)
		Me.Label257.TabIndex = 116
		Me.Label257.Text = "号"
		Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekJimuNo_4
		'
		Me.txtSekJimuNo_4.BackColor = System.Drawing.Color.White
		Me.txtSekJimuNo_4.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekJimuNo_4.Location = New System.Drawing.Point(491, 63)
		Me.txtSekJimuNo_4.Name = "txtSekJimuNo_4"
		Me.txtSekJimuNo_4.Size = New System.Drawing.Size(106, 19)
		Me.txtSekJimuNo_4.TabIndex = 7
		'
		'Label258
		'
		Me.Label258.AutoSize = True
		Me.Label258.BackColor = System.Drawing.SystemColors.Control
		Me.Label258.Location = New System.Drawing.Point(425, 65)
		Me.Label258.Name = "Label258"
		Me.Label258.Size = New System.Drawing.Size(65, 12)
		Me.Label258.TabIndex = 114
		Me.Label258.Text = "知事登録第"
		Me.Label258.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label259
		'
		Me.Label259.BackColor = System.Drawing.SystemColors.Control
		Me.Label259.Location = New System.Drawing.Point(241, 65)
		Me.Label259.Name = "Label259"
		Me.Label259.Size = New System.Drawing.Size(81, 19)
		Me.Label259.TabIndex = 112
		Me.Label259.Text = "建築士事務所"
		Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label260
		'
		Me.Label260.BackColor = System.Drawing.SystemColors.Control
		Me.Label260.Location = New System.Drawing.Point(2, 64)
		Me.Label260.Name = "Label260"
		Me.Label260.Size = New System.Drawing.Size(90, 19)
		Me.Label260.TabIndex = 110
		Me.Label260.Text = "建築士事務所名"
		Me.Label260.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label261
		'
		Me.Label261.BackColor = System.Drawing.SystemColors.Control
		Me.Label261.Location = New System.Drawing.Point(2, 44)
		Me.Label261.Name = "Label261"
		Me.Label261.Size = New System.Drawing.Size(90, 19)
		Me.Label261.TabIndex = 109
		Me.Label261.Text = "氏名"
		Me.Label261.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekName_4
		'
		Me.txtSekName_4.BackColor = System.Drawing.Color.White
		Me.txtSekName_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekName_4.Location = New System.Drawing.Point(123, 43)
		Me.txtSekName_4.Name = "txtSekName_4"
		Me.txtSekName_4.Size = New System.Drawing.Size(495, 19)
		Me.txtSekName_4.TabIndex = 4
		'
		'Label262
		'
		Me.Label262.BackColor = System.Drawing.SystemColors.Control
		Me.Label262.Location = New System.Drawing.Point(2, 24)
		Me.Label262.Name = "Label262"
		Me.Label262.Size = New System.Drawing.Size(90, 19)
		Me.Label262.TabIndex = 107
		Me.Label262.Text = "会社名"
		Me.Label262.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekComp_4
		'
		Me.txtSekComp_4.BackColor = System.Drawing.Color.White
		Me.txtSekComp_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekComp_4.Location = New System.Drawing.Point(123, 23)
		Me.txtSekComp_4.Name = "txtSekComp_4"
		Me.txtSekComp_4.Size = New System.Drawing.Size(495, 19)
		Me.txtSekComp_4.TabIndex = 3
		'
		'Label263
		'
		Me.Label263.BackColor = System.Drawing.SystemColors.Control
		Me.Label263.Location = New System.Drawing.Point(601, 5)
		Me.Label263.Name = "Label263"
		Me.Label263.Size = New System.Drawing.Size(25, 19)
		Me.Label263.TabIndex = 105
		Me.Label263.Text = "号"
		Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekShikakuNo_4
		'
		Me.txtSekShikakuNo_4.BackColor = System.Drawing.Color.White
		Me.txtSekShikakuNo_4.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekShikakuNo_4.Location = New System.Drawing.Point(491, 3)
		Me.txtSekShikakuNo_4.Name = "txtSekShikakuNo_4"
		Me.txtSekShikakuNo_4.Size = New System.Drawing.Size(106, 19)
		Me.txtSekShikakuNo_4.TabIndex = 2
		'
		'Label264
		'
		Me.Label264.AutoSize = True
		Me.Label264.BackColor = System.Drawing.SystemColors.Control
		Me.Label264.Location = New System.Drawing.Point(445, 5)
		Me.Label264.Name = "Label264"
		Me.Label264.Size = New System.Drawing.Size(45, 12)
		Me.Label264.TabIndex = 103
		Me.Label264.Text = "登録 第"
		Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label265
		'
		Me.Label265.BackColor = System.Drawing.SystemColors.Control
		Me.Label265.Location = New System.Drawing.Point(235, 5)
		Me.Label265.Name = "Label265"
		Me.Label265.Size = New System.Drawing.Size(81, 19)
		Me.Label265.TabIndex = 101
		Me.Label265.Text = "建築士"
		Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label266
		'
		Me.Label266.BackColor = System.Drawing.SystemColors.Control
		Me.Label266.Location = New System.Drawing.Point(2, 4)
		Me.Label266.Name = "Label266"
		Me.Label266.Size = New System.Drawing.Size(90, 19)
		Me.Label266.TabIndex = 81
		Me.Label266.Text = "資格"
		Me.Label266.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label267
		'
		Me.Label267.BackColor = System.Drawing.SystemColors.Control
		Me.Label267.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label267.ForeColor = System.Drawing.Color.Green
		Me.Label267.Location = New System.Drawing.Point(14, 726)
		Me.Label267.Name = "Label267"
		Me.Label267.Size = New System.Drawing.Size(152, 20)
		Me.Label267.TabIndex = 214
		Me.Label267.Text = "代表者以外の設計者４"
		Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlSek3
		'
		Me.pnlSek3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnlSek3.Controls.Add(Me.cmbSekShikakuTouroku_3)
		Me.pnlSek3.Controls.Add(Me.cmbSekShikaku_3)
		Me.pnlSek3.Controls.Add(Me.cmbSekJimuTouroku_3)
		Me.pnlSek3.Controls.Add(Me.cmbSekJimu_3)
		Me.pnlSek3.Controls.Add(Me.txtSekTel_3)
		Me.pnlSek3.Controls.Add(Me.cmbSekAdd_3_1)
		Me.pnlSek3.Controls.Add(Me.txtSekZip_3)
		Me.pnlSek3.Controls.Add(Me.btnSekClear3)
		Me.pnlSek3.Controls.Add(Me.btnSekSave3)
		Me.pnlSek3.Controls.Add(Me.btnSekRef3)
		Me.pnlSek3.Controls.Add(Me.Label234)
		Me.pnlSek3.Controls.Add(Me.Label235)
		Me.pnlSek3.Controls.Add(Me.Label236)
		Me.pnlSek3.Controls.Add(Me.Label237)
		Me.pnlSek3.Controls.Add(Me.txtSekAdd_3_4)
		Me.pnlSek3.Controls.Add(Me.txtSekAdd_3_3)
		Me.pnlSek3.Controls.Add(Me.Label238)
		Me.pnlSek3.Controls.Add(Me.txtSekAdd_3_2)
		Me.pnlSek3.Controls.Add(Me.Label239)
		Me.pnlSek3.Controls.Add(Me.Label240)
		Me.pnlSek3.Controls.Add(Me.txtSekJimuNo_3)
		Me.pnlSek3.Controls.Add(Me.Label241)
		Me.pnlSek3.Controls.Add(Me.Label242)
		Me.pnlSek3.Controls.Add(Me.Label243)
		Me.pnlSek3.Controls.Add(Me.Label244)
		Me.pnlSek3.Controls.Add(Me.txtSekName_3)
		Me.pnlSek3.Controls.Add(Me.Label245)
		Me.pnlSek3.Controls.Add(Me.txtSekComp_3)
		Me.pnlSek3.Controls.Add(Me.Label246)
		Me.pnlSek3.Controls.Add(Me.txtSekShikakuNo_3)
		Me.pnlSek3.Controls.Add(Me.Label247)
		Me.pnlSek3.Controls.Add(Me.Label248)
		Me.pnlSek3.Controls.Add(Me.Label249)
		Me.pnlSek3.Location = New System.Drawing.Point(16, 519)
		Me.pnlSek3.Name = "pnlSek3"
		Me.pnlSek3.Size = New System.Drawing.Size(707, 190)
		Me.pnlSek3.TabIndex = 2
		'
		'cmbSekShikakuTouroku_3
		'
		Me.cmbSekShikakuTouroku_3.FormattingEnabled = True
		Me.cmbSekShikakuTouroku_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekShikakuTouroku_3.Location = New System.Drawing.Point(319, 2)
		Me.cmbSekShikakuTouroku_3.Name = "cmbSekShikakuTouroku_3"
		Me.cmbSekShikakuTouroku_3.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikakuTouroku_3.TabIndex = 1
		'
		'cmbSekShikaku_3
		'
		Me.cmbSekShikaku_3.FormattingEnabled = True
		Me.cmbSekShikaku_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekShikaku_3.Location = New System.Drawing.Point(123, 2)
		Me.cmbSekShikaku_3.Name = "cmbSekShikaku_3"
		Me.cmbSekShikaku_3.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikaku_3.TabIndex = 0
		'
		'cmbSekJimuTouroku_3
		'
		Me.cmbSekJimuTouroku_3.FormattingEnabled = True
		Me.cmbSekJimuTouroku_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekJimuTouroku_3.Location = New System.Drawing.Point(319, 63)
		Me.cmbSekJimuTouroku_3.Name = "cmbSekJimuTouroku_3"
		Me.cmbSekJimuTouroku_3.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimuTouroku_3.TabIndex = 6
		'
		'cmbSekJimu_3
		'
		Me.cmbSekJimu_3.FormattingEnabled = True
		Me.cmbSekJimu_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekJimu_3.Location = New System.Drawing.Point(123, 63)
		Me.cmbSekJimu_3.Name = "cmbSekJimu_3"
		Me.cmbSekJimu_3.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimu_3.TabIndex = 5
		'
		'txtSekTel_3
		'
		Me.txtSekTel_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekTel_3.Location = New System.Drawing.Point(123, 164)
		Me.txtSekTel_3.Name = "txtSekTel_3"
		Me.txtSekTel_3.Size = New System.Drawing.Size(120, 19)
		Me.txtSekTel_3.TabIndex = 13
		'
		'cmbSekAdd_3_1
		'
		Me.cmbSekAdd_3_1.FormattingEnabled = True
		Me.cmbSekAdd_3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekAdd_3_1.Location = New System.Drawing.Point(123, 103)
		Me.cmbSekAdd_3_1.Name = "cmbSekAdd_3_1"
		Me.cmbSekAdd_3_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekAdd_3_1.TabIndex = 9
		'
		'txtSekZip_3
		'
		Me.txtSekZip_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekZip_3.Location = New System.Drawing.Point(123, 83)
		Me.txtSekZip_3.Mask = "000-0000"
		Me.txtSekZip_3.Name = "txtSekZip_3"
		Me.txtSekZip_3.Size = New System.Drawing.Size(85, 19)
		Me.txtSekZip_3.TabIndex = 8
		'
		'btnSekClear3
		'
		Me.btnSekClear3.Location = New System.Drawing.Point(622, 47)
		Me.btnSekClear3.Name = "btnSekClear3"
		Me.btnSekClear3.Size = New System.Drawing.Size(75, 23)
		Me.btnSekClear3.TabIndex = 16
		Me.btnSekClear3.Text = "クリア"
		Me.btnSekClear3.UseVisualStyleBackColor = True
		'
		'btnSekSave3
		'
		Me.btnSekSave3.Location = New System.Drawing.Point(622, 25)
		Me.btnSekSave3.Name = "btnSekSave3"
		Me.btnSekSave3.Size = New System.Drawing.Size(75, 23)
		Me.btnSekSave3.TabIndex = 15
		Me.btnSekSave3.Text = "登録"
		Me.btnSekSave3.UseVisualStyleBackColor = True
		'
		'btnSekRef3
		'
		Me.btnSekRef3.Location = New System.Drawing.Point(622, 3)
		Me.btnSekRef3.Name = "btnSekRef3"
		Me.btnSekRef3.Size = New System.Drawing.Size(75, 23)
		Me.btnSekRef3.TabIndex = 14
		Me.btnSekRef3.Text = "参照"
		Me.btnSekRef3.UseVisualStyleBackColor = True
		'
		'Label234
		'
		Me.Label234.BackColor = System.Drawing.SystemColors.Control
		Me.Label234.Location = New System.Drawing.Point(2, 164)
		Me.Label234.Name = "Label234"
		Me.Label234.Size = New System.Drawing.Size(90, 19)
		Me.Label234.TabIndex = 159
		Me.Label234.Text = "電話番号"
		Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label235
		'
		Me.Label235.BackColor = System.Drawing.SystemColors.Control
		Me.Label235.Location = New System.Drawing.Point(2, 144)
		Me.Label235.Name = "Label235"
		Me.Label235.Size = New System.Drawing.Size(90, 19)
		Me.Label235.TabIndex = 126
		Me.Label235.Text = "番地"
		Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label236
		'
		Me.Label236.BackColor = System.Drawing.SystemColors.Control
		Me.Label236.Location = New System.Drawing.Point(2, 124)
		Me.Label236.Name = "Label236"
		Me.Label236.Size = New System.Drawing.Size(90, 19)
		Me.Label236.TabIndex = 125
		Me.Label236.Text = "区町村"
		Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label237
		'
		Me.Label237.BackColor = System.Drawing.SystemColors.Control
		Me.Label237.Location = New System.Drawing.Point(241, 104)
		Me.Label237.Name = "Label237"
		Me.Label237.Size = New System.Drawing.Size(42, 19)
		Me.Label237.TabIndex = 124
		Me.Label237.Text = "市区郡"
		Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_3_4
		'
		Me.txtSekAdd_3_4.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_3_4.Location = New System.Drawing.Point(123, 144)
		Me.txtSekAdd_3_4.Name = "txtSekAdd_3_4"
		Me.txtSekAdd_3_4.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_3_4.TabIndex = 12
		'
		'txtSekAdd_3_3
		'
		Me.txtSekAdd_3_3.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_3_3.Location = New System.Drawing.Point(123, 124)
		Me.txtSekAdd_3_3.Name = "txtSekAdd_3_3"
		Me.txtSekAdd_3_3.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_3_3.TabIndex = 11
		'
		'Label238
		'
		Me.Label238.BackColor = System.Drawing.SystemColors.Control
		Me.Label238.Location = New System.Drawing.Point(2, 104)
		Me.Label238.Name = "Label238"
		Me.Label238.Size = New System.Drawing.Size(90, 19)
		Me.Label238.TabIndex = 120
		Me.Label238.Text = "都道府県"
		Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_3_2
		'
		Me.txtSekAdd_3_2.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_3_2.Location = New System.Drawing.Point(285, 103)
		Me.txtSekAdd_3_2.Name = "txtSekAdd_3_2"
		Me.txtSekAdd_3_2.Size = New System.Drawing.Size(333, 19)
		Me.txtSekAdd_3_2.TabIndex = 10
		'
		'Label239
		'
		Me.Label239.BackColor = System.Drawing.SystemColors.Control
		Me.Label239.Location = New System.Drawing.Point(2, 84)
		Me.Label239.Name = "Label239"
		Me.Label239.Size = New System.Drawing.Size(90, 19)
		Me.Label239.TabIndex = 118
		Me.Label239.Text = "郵便番号"
		Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label240
		'
		Me.Label240.BackColor = System.Drawing.SystemColors.Control
		Me.Label240.Location = New System.Drawing.Point(601, 65)
		Me.Label240.Name = "Label240"
		Me.Label240.Size = New System.Drawing.Size(25, 19)
		Me.Label240.TabIndex = 116
		Me.Label240.Text = "号"
		Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekJimuNo_3
		'
		Me.txtSekJimuNo_3.BackColor = System.Drawing.Color.White
		Me.txtSekJimuNo_3.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekJimuNo_3.Location = New System.Drawing.Point(491, 63)
		Me.txtSekJimuNo_3.Name = "txtSekJimuNo_3"
		Me.txtSekJimuNo_3.Size = New System.Drawing.Size(106, 19)
		Me.txtSekJimuNo_3.TabIndex = 7
		'
		'Label241
		'
		Me.Label241.AutoSize = True
		Me.Label241.BackColor = System.Drawing.SystemColors.Control
		Me.Label241.Location = New System.Drawing.Point(425, 65)
		Me.Label241.Name = "Label241"
		Me.Label241.Size = New System.Drawing.Size(65, 12)
		Me.Label241.TabIndex = 114
		Me.Label241.Text = "知事登録第"
		Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label242
		'
		Me.Label242.BackColor = System.Drawing.SystemColors.Control
		Me.Label242.Location = New System.Drawing.Point(241, 65)
		Me.Label242.Name = "Label242"
		Me.Label242.Size = New System.Drawing.Size(81, 19)
		Me.Label242.TabIndex = 112
		Me.Label242.Text = "建築士事務所"
		Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label243
		'
		Me.Label243.BackColor = System.Drawing.SystemColors.Control
		Me.Label243.Location = New System.Drawing.Point(2, 64)
		Me.Label243.Name = "Label243"
		Me.Label243.Size = New System.Drawing.Size(90, 19)
		Me.Label243.TabIndex = 110
		Me.Label243.Text = "建築士事務所名"
		Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label244
		'
		Me.Label244.BackColor = System.Drawing.SystemColors.Control
		Me.Label244.Location = New System.Drawing.Point(2, 44)
		Me.Label244.Name = "Label244"
		Me.Label244.Size = New System.Drawing.Size(90, 19)
		Me.Label244.TabIndex = 109
		Me.Label244.Text = "氏名"
		Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekName_3
		'
		Me.txtSekName_3.BackColor = System.Drawing.Color.White
		Me.txtSekName_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekName_3.Location = New System.Drawing.Point(123, 43)
		Me.txtSekName_3.Name = "txtSekName_3"
		Me.txtSekName_3.Size = New System.Drawing.Size(495, 19)
		Me.txtSekName_3.TabIndex = 4
		'
		'Label245
		'
		Me.Label245.BackColor = System.Drawing.SystemColors.Control
		Me.Label245.Location = New System.Drawing.Point(2, 24)
		Me.Label245.Name = "Label245"
		Me.Label245.Size = New System.Drawing.Size(90, 19)
		Me.Label245.TabIndex = 107
		Me.Label245.Text = "会社名"
		Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekComp_3
		'
		Me.txtSekComp_3.BackColor = System.Drawing.Color.White
		Me.txtSekComp_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekComp_3.Location = New System.Drawing.Point(123, 23)
		Me.txtSekComp_3.Name = "txtSekComp_3"
		Me.txtSekComp_3.Size = New System.Drawing.Size(495, 19)
		Me.txtSekComp_3.TabIndex = 3
		'
		'Label246
		'
		Me.Label246.BackColor = System.Drawing.SystemColors.Control
		Me.Label246.Location = New System.Drawing.Point(601, 5)
		Me.Label246.Name = "Label246"
		Me.Label246.Size = New System.Drawing.Size(25, 19)
		Me.Label246.TabIndex = 105
		Me.Label246.Text = "号"
		Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekShikakuNo_3
		'
		Me.txtSekShikakuNo_3.BackColor = System.Drawing.Color.White
		Me.txtSekShikakuNo_3.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekShikakuNo_3.Location = New System.Drawing.Point(491, 3)
		Me.txtSekShikakuNo_3.Name = "txtSekShikakuNo_3"
		Me.txtSekShikakuNo_3.Size = New System.Drawing.Size(106, 19)
		Me.txtSekShikakuNo_3.TabIndex = 2
		'
		'Label247
		'
		Me.Label247.AutoSize = True
		Me.Label247.BackColor = System.Drawing.SystemColors.Control
		Me.Label247.Location = New System.Drawing.Point(445, 5)
		Me.Label247.Name = "Label247"
		Me.Label247.Size = New System.Drawing.Size(45, 12)
		Me.Label247.TabIndex = 103
		Me.Label247.Text = "登録 第"
		Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label248
		'
		Me.Label248.BackColor = System.Drawing.SystemColors.Control
		Me.Label248.Location = New System.Drawing.Point(235, 5)
		Me.Label248.Name = "Label248"
		Me.Label248.Size = New System.Drawing.Size(81, 19)
		Me.Label248.TabIndex = 101
		Me.Label248.Text = "建築士"
		Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label249
		'
		Me.Label249.BackColor = System.Drawing.SystemColors.Control
		Me.Label249.Location = New System.Drawing.Point(2, 4)
		Me.Label249.Name = "Label249"
		Me.Label249.Size = New System.Drawing.Size(90, 19)
		Me.Label249.TabIndex = 81
		Me.Label249.Text = "資格"
		Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label250
		'
		Me.Label250.BackColor = System.Drawing.SystemColors.Control
		Me.Label250.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label250.ForeColor = System.Drawing.Color.Green
		Me.Label250.Location = New System.Drawing.Point(14, 487)
		Me.Label250.Name = "Label250"
		Me.Label250.Size = New System.Drawing.Size(152, 20)
		Me.Label250.TabIndex = 213
		Me.Label250.Text = "代表者以外の設計者３"
		Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label495
		'
		Me.Label495.BackColor = System.Drawing.Color.Green
		Me.Label495.ForeColor = System.Drawing.Color.White
		Me.Label495.Location = New System.Drawing.Point(14, 272)
		Me.Label495.Name = "Label495"
		Me.Label495.Size = New System.Drawing.Size(720, 2)
		Me.Label495.TabIndex = 206
		Me.Label495.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label494
		'
		Me.Label494.BackColor = System.Drawing.Color.Green
		Me.Label494.ForeColor = System.Drawing.Color.White
		Me.Label494.Location = New System.Drawing.Point(14, 33)
		Me.Label494.Name = "Label494"
		Me.Label494.Size = New System.Drawing.Size(720, 2)
		Me.Label494.TabIndex = 205
		Me.Label494.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlSek2
		'
		Me.pnlSek2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnlSek2.Controls.Add(Me.cmbSekShikakuTouroku_2)
		Me.pnlSek2.Controls.Add(Me.cmbSekShikaku_2)
		Me.pnlSek2.Controls.Add(Me.cmbSekJimuTouroku_2)
		Me.pnlSek2.Controls.Add(Me.cmbSekJimu_2)
		Me.pnlSek2.Controls.Add(Me.txtSekTel_2)
		Me.pnlSek2.Controls.Add(Me.cmbSekAdd_2_1)
		Me.pnlSek2.Controls.Add(Me.txtSekZip_2)
		Me.pnlSek2.Controls.Add(Me.btnSekClear2)
		Me.pnlSek2.Controls.Add(Me.btnSekSave2)
		Me.pnlSek2.Controls.Add(Me.btnSekRef2)
		Me.pnlSek2.Controls.Add(Me.Label217)
		Me.pnlSek2.Controls.Add(Me.Label218)
		Me.pnlSek2.Controls.Add(Me.Label219)
		Me.pnlSek2.Controls.Add(Me.Label220)
		Me.pnlSek2.Controls.Add(Me.txtSekAdd_2_4)
		Me.pnlSek2.Controls.Add(Me.txtSekAdd_2_3)
		Me.pnlSek2.Controls.Add(Me.Label221)
		Me.pnlSek2.Controls.Add(Me.txtSekAdd_2_2)
		Me.pnlSek2.Controls.Add(Me.Label222)
		Me.pnlSek2.Controls.Add(Me.Label223)
		Me.pnlSek2.Controls.Add(Me.txtSekJimuNo_2)
		Me.pnlSek2.Controls.Add(Me.Label224)
		Me.pnlSek2.Controls.Add(Me.Label225)
		Me.pnlSek2.Controls.Add(Me.Label226)
		Me.pnlSek2.Controls.Add(Me.Label227)
		Me.pnlSek2.Controls.Add(Me.txtSekName_2)
		Me.pnlSek2.Controls.Add(Me.Label228)
		Me.pnlSek2.Controls.Add(Me.txtSekComp_2)
		Me.pnlSek2.Controls.Add(Me.Label229)
		Me.pnlSek2.Controls.Add(Me.txtSekShikakuNo_2)
		Me.pnlSek2.Controls.Add(Me.Label230)
		Me.pnlSek2.Controls.Add(Me.Label231)
		Me.pnlSek2.Controls.Add(Me.Label232)
		Me.pnlSek2.Location = New System.Drawing.Point(16, 282)
		Me.pnlSek2.Name = "pnlSek2"
		Me.pnlSek2.Size = New System.Drawing.Size(707, 190)
		Me.pnlSek2.TabIndex = 1
		'
		'cmbSekShikakuTouroku_2
		'
		Me.cmbSekShikakuTouroku_2.FormattingEnabled = True
		Me.cmbSekShikakuTouroku_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekShikakuTouroku_2.Location = New System.Drawing.Point(319, 2)
		Me.cmbSekShikakuTouroku_2.Name = "cmbSekShikakuTouroku_2"
		Me.cmbSekShikakuTouroku_2.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikakuTouroku_2.TabIndex = 1
		'
		'cmbSekShikaku_2
		'
		Me.cmbSekShikaku_2.FormattingEnabled = True
		Me.cmbSekShikaku_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekShikaku_2.Location = New System.Drawing.Point(123, 2)
		Me.cmbSekShikaku_2.Name = "cmbSekShikaku_2"
		Me.cmbSekShikaku_2.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikaku_2.TabIndex = 0
		'
		'cmbSekJimuTouroku_2
		'
		Me.cmbSekJimuTouroku_2.FormattingEnabled = True
		Me.cmbSekJimuTouroku_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekJimuTouroku_2.Location = New System.Drawing.Point(319, 63)
		Me.cmbSekJimuTouroku_2.Name = "cmbSekJimuTouroku_2"
		Me.cmbSekJimuTouroku_2.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimuTouroku_2.TabIndex = 6
		'
		'cmbSekJimu_2
		'
		Me.cmbSekJimu_2.FormattingEnabled = True
		Me.cmbSekJimu_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekJimu_2.Location = New System.Drawing.Point(123, 63)
		Me.cmbSekJimu_2.Name = "cmbSekJimu_2"
		Me.cmbSekJimu_2.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimu_2.TabIndex = 5
		'
		'txtSekTel_2
		'
		Me.txtSekTel_2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekTel_2.Location = New System.Drawing.Point(123, 164)
		Me.txtSekTel_2.Name = "txtSekTel_2"
		Me.txtSekTel_2.Size = New System.Drawing.Size(120, 19)
		Me.txtSekTel_2.TabIndex = 13
		'
		'cmbSekAdd_2_1
		'
		Me.cmbSekAdd_2_1.FormattingEnabled = True
		Me.cmbSekAdd_2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekAdd_2_1.Location = New System.Drawing.Point(123, 103)
		Me.cmbSekAdd_2_1.Name = "cmbSekAdd_2_1"
		Me.cmbSekAdd_2_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekAdd_2_1.TabIndex = 9
		'
		'txtSekZip_2
		'
		Me.txtSekZip_2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekZip_2.Location = New System.Drawing.Point(123, 83)
		Me.txtSekZip_2.Mask = "000-0000"
		Me.txtSekZip_2.Name = "txtSekZip_2"
		Me.txtSekZip_2.Size = New System.Drawing.Size(85, 19)
		Me.txtSekZip_2.TabIndex = 8
		'
		'btnSekClear2
		'
		Me.btnSekClear2.Location = New System.Drawing.Point(622, 47)
		Me.btnSekClear2.Name = "btnSekClear2"
		Me.btnSekClear2.Size = New System.Drawing.Size(75, 23)
		Me.btnSekClear2.TabIndex = 16
		Me.btnSekClear2.Text = "クリア"
		Me.btnSekClear2.UseVisualStyleBackColor = True
		'
		'btnSekSave2
		'
		Me.btnSekSave2.Location = New System.Drawing.Point(622, 25)
		Me.btnSekSave2.Name = "btnSekSave2"
		Me.btnSekSave2.Size = New System.Drawing.Size(75, 23)
		Me.btnSekSave2.TabIndex = 15
		Me.btnSekSave2.Text = "登録"
		Me.btnSekSave2.UseVisualStyleBackColor = True
		'
		'btnSekRef2
		'
		Me.btnSekRef2.Location = New System.Drawing.Point(622, 3)
		Me.btnSekRef2.Name = "btnSekRef2"
		Me.btnSekRef2.Size = New System.Drawing.Size(75, 23)
		Me.btnSekRef2.TabIndex = 14
		Me.btnSekRef2.Text = "参照"
		Me.btnSekRef2.UseVisualStyleBackColor = True
		'
		'Label217
		'
		Me.Label217.BackColor = System.Drawing.SystemColors.Control
		Me.Label217.Location = New System.Drawing.Point(2, 164)
		Me.Label217.Name = "Label217"
		Me.Label217.Size = New System.Drawing.Size(90, 19)
		Me.Label217.TabIndex = 159
		Me.Label217.Text = "電話番号"
		Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label218
		'
		Me.Label218.BackColor = System.Drawing.SystemColors.Control
		Me.Label218.Location = New System.Drawing.Point(2, 144)
		Me.Label218.Name = "Label218"
		Me.Label218.Size = New System.Drawing.Size(90, 19)
		Me.Label218.TabIndex = 126
		Me.Label218.Text = "番地"
		Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label219
		'
		Me.Label219.BackColor = System.Drawing.SystemColors.Control
		Me.Label219.Location = New System.Drawing.Point(2, 124)
		Me.Label219.Name = "Label219"
		Me.Label219.Size = New System.Drawing.Size(90, 19)
		Me.Label219.TabIndex = 125
		Me.Label219.Text = "区町村"
		Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label220
		'
		Me.Label220.BackColor = System.Drawing.SystemColors.Control
		Me.Label220.Location = New System.Drawing.Point(241, 104)
		Me.Label220.Name = "Label220"
		Me.Label220.Size = New System.Drawing.Size(43, 19)
		Me.Label220.TabIndex = 124
		Me.Label220.Text = "市区郡"
		Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_2_4
		'
		Me.txtSekAdd_2_4.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_2_4.Location = New System.Drawing.Point(123, 144)
		Me.txtSekAdd_2_4.Name = "txtSekAdd_2_4"
		Me.txtSekAdd_2_4.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_2_4.TabIndex = 12
		'
		'txtSekAdd_2_3
		'
		Me.txtSekAdd_2_3.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_2_3.Location = New System.Drawing.Point(123, 124)
		Me.txtSekAdd_2_3.Name = "txtSekAdd_2_3"
		Me.txtSekAdd_2_3.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_2_3.TabIndex = 11
		'
		'Label221
		'
		Me.Label221.BackColor = System.Drawing.SystemColors.Control
		Me.Label221.Location = New System.Drawing.Point(2, 104)
		Me.Label221.Name = "Label221"
		Me.Label221.Size = New System.Drawing.Size(90, 19)
		Me.Label221.TabIndex = 120
		Me.Label221.Text = "都道府県"
		Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_2_2
		'
		Me.txtSekAdd_2_2.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_2_2.Location = New System.Drawing.Point(285, 103)
		Me.txtSekAdd_2_2.Name = "txtSekAdd_2_2"
		Me.txtSekAdd_2_2.Size = New System.Drawing.Size(333, 19)
		Me.txtSekAdd_2_2.TabIndex = 10
		'
		'Label222
		'
		Me.Label222.BackColor = System.Drawing.SystemColors.Control
		Me.Label222.Location = New System.Drawing.Point(2, 84)
		Me.Label222.Name = "Label222"
		Me.Label222.Size = New System.Drawing.Size(90, 19)
		Me.Label222.TabIndex = 118
		Me.Label222.Text = "郵便番号"
		Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label223
		'
		Me.Label223.BackColor = System.Drawing.SystemColors.Control
		Me.Label223.Location = New System.Drawing.Point(601, 65)
		Me.Label223.Name = "Label223"
		Me.Label223.Size = New System.Drawing.Size(25, 19)
		Me.Label223.TabIndex = 116
		Me.Label223.Text = "号"
		Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekJimuNo_2
		'
		Me.txtSekJimuNo_2.BackColor = System.Drawing.Color.White
		Me.txtSekJimuNo_2.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekJimuNo_2.Location = New System.Drawing.Point(491, 63)
		Me.txtSekJimuNo_2.Name = "txtSekJimuNo_2"
		Me.txtSekJimuNo_2.Size = New System.Drawing.Size(106, 19)
		Me.txtSekJimuNo_2.TabIndex = 7
		'
		'Label224
		'
		Me.Label224.AutoSize = True
		Me.Label224.BackColor = System.Drawing.SystemColors.Control
		Me.Label224.Location = New System.Drawing.Point(425, 65)
		Me.Label224.Name = "Label224"
		Me.Label224.Size = New System.Drawing.Size(65, 12)
		Me.Label224.TabIndex = 114
		Me.Label224.Text = "知事登録第"
		Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label225
		'
		Me.Label225.BackColor = System.Drawing.SystemColors.Control
		Me.Label225.Location = New System.Drawing.Point(241, 65)
		Me.Label225.Name = "Label225"
		Me.Label225.Size = New System.Drawing.Size(81, 19)
		Me.Label225.TabIndex = 112
		Me.Label225.Text = "建築士事務所"
		Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label226
		'
		Me.Label226.BackColor = System.Drawing.SystemColors.Control
		Me.Label226.Location = New System.Drawing.Point(2, 64)
		Me.Label226.Name = "Label226"
		Me.Label226.Size = New System.Drawing.Size(90, 19)
		Me.Label226.TabIndex = 110
		Me.Label226.Text = "建築士事務所名"
		Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label227
		'
		Me.Label227.BackColor = System.Drawing.SystemColors.Control
		Me.Label227.Location = New System.Drawing.Point(2, 44)
		Me.Label227.Name = "Label227"
		Me.Label227.Size = New System.Drawing.Size(90, 19)
		Me.Label227.TabIndex = 109
		Me.Label227.Text = "氏名"
		Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekName_2
		'
		Me.txtSekName_2.BackColor = System.Drawing.Color.White
		Me.txtSekName_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekName_2.Location = New System.Drawing.Point(123, 43)
		Me.txtSekName_2.Name = "txtSekName_2"
		Me.txtSekName_2.Size = New System.Drawing.Size(495, 19)
		Me.txtSekName_2.TabIndex = 4
		'
		'Label228
		'
		Me.Label228.BackColor = System.Drawing.SystemColors.Control
		Me.Label228.Location = New System.Drawing.Point(2, 24)
		Me.Label228.Name = "Label228"
		Me.Label228.Size = New System.Drawing.Size(90, 19)
		Me.Label228.TabIndex = 107
		Me.Label228.Text = "会社名"
		Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekComp_2
		'
		Me.txtSekComp_2.BackColor = System.Drawing.Color.White
		Me.txtSekComp_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekComp_2.Location = New System.Drawing.Point(123, 23)
		Me.txtSekComp_2.Name = "txtSekComp_2"
		Me.txtSekComp_2.Size = New System.Drawing.Size(495, 19)
		Me.txtSekComp_2.TabIndex = 3
		'
		'Label229
		'
		Me.Label229.BackColor = System.Drawing.SystemColors.Control
		Me.Label229.Location = New System.Drawing.Point(601, 5)
		Me.Label229.Name = "Label229"
		Me.Label229.Size = New System.Drawing.Size(25, 19)
		Me.Label229.TabIndex = 105
		Me.Label229.Text = "号"
		Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekShikakuNo_2
		'
		Me.txtSekShikakuNo_2.BackColor = System.Drawing.Color.White
		Me.txtSekShikakuNo_2.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekShikakuNo_2.Location = New System.Drawing.Point(491, 3)
		Me.txtSekShikakuNo_2.Name = "txtSekShikakuNo_2"
		Me.txtSekShikakuNo_2.Size = New System.Drawing.Size(106, 19)
		Me.txtSekShikakuNo_2.TabIndex = 2
		'
		'Label230
		'
		Me.Label230.AutoSize = True
		Me.Label230.BackColor = System.Drawing.SystemColors.Control
		Me.Label230.Location = New System.Drawing.Point(445, 5)
		Me.Label230.Name = "Label230"
		Me.Label230.Size = New System.Drawing.Size(45, 12)
		Me.Label230.TabIndex = 103
		Me.Label230.Text = "登録 第"
		Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label231
		'
		Me.Label231.BackColor = System.Drawing.SystemColors.Control
		Me.Label231.Location = New System.Drawing.Point(235, 5)
		Me.Label231.Name = "Label231"
		Me.Label231.Size = New System.Drawing.Size(81, 19)
		Me.Label231.TabIndex = 101
		Me.Label231.Text = "建築士"
		Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label232
		'
		Me.Label232.BackColor = System.Drawing.SystemColors.Control
		Me.Label232.Location = New System.Drawing.Point(2, 4)
		Me.Label232.Name = "Label232"
		Me.Label232.Size = New System.Drawing.Size(90, 19)
		Me.Label232.TabIndex = 81
		Me.Label232.Text = "資格"
		Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label233
		'
		Me.Label233.BackColor = System.Drawing.SystemColors.Control
		Me.Label233.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label233.ForeColor = System.Drawing.Color.Green
		Me.Label233.Location = New System.Drawing.Point(14, 252)
		Me.Label233.Name = "Label233"
		Me.Label233.Size = New System.Drawing.Size(152, 20)
		Me.Label233.TabIndex = 204
		Me.Label233.Text = "代表者以外の設計者２"
		Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlSek1
		'
		Me.pnlSek1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnlSek1.Controls.Add(Me.cmbSekShikakuTouroku_1)
		Me.pnlSek1.Controls.Add(Me.cmbSekShikaku_1)
		Me.pnlSek1.Controls.Add(Me.cmbSekJimuTouroku_1)
		Me.pnlSek1.Controls.Add(Me.cmbSekJimu_1)
		Me.pnlSek1.Controls.Add(Me.txtSekTel_1)
		Me.pnlSek1.Controls.Add(Me.cmbSekAdd_1_1)
		Me.pnlSek1.Controls.Add(Me.txtSekZip_1)
		Me.pnlSek1.Controls.Add(Me.btnSekClear1)
		Me.pnlSek1.Controls.Add(Me.btnSekSave1)
		Me.pnlSek1.Controls.Add(Me.btnSekRef1)
		Me.pnlSek1.Controls.Add(Me.Label200)
		Me.pnlSek1.Controls.Add(Me.Label201)
		Me.pnlSek1.Controls.Add(Me.Label202)
		Me.pnlSek1.Controls.Add(Me.Label203)
		Me.pnlSek1.Controls.Add(Me.txtSekAdd_1_4)
		Me.pnlSek1.Controls.Add(Me.txtSekAdd_1_3)
		Me.pnlSek1.Controls.Add(Me.Label204)
		Me.pnlSek1.Controls.Add(Me.txtSekAdd_1_2)
		Me.pnlSek1.Controls.Add(Me.Label205)
		Me.pnlSek1.Controls.Add(Me.Label206)
		Me.pnlSek1.Controls.Add(Me.txtSekJimuNo_1)
		Me.pnlSek1.Controls.Add(Me.Label207)
		Me.pnlSek1.Controls.Add(Me.Label208)
		Me.pnlSek1.Controls.Add(Me.Label209)
		Me.pnlSek1.Controls.Add(Me.Label210)
		Me.pnlSek1.Controls.Add(Me.txtSekName_1)
		Me.pnlSek1.Controls.Add(Me.Label211)
		Me.pnlSek1.Controls.Add(Me.txtSekComp_1)
		Me.pnlSek1.Controls.Add(Me.Label212)
		Me.pnlSek1.Controls.Add(Me.txtSekShikakuNo_1)
		Me.pnlSek1.Controls.Add(Me.Label213)
		Me.pnlSek1.Controls.Add(Me.Label214)
		Me.pnlSek1.Controls.Add(Me.Label215)
		Me.pnlSek1.Location = New System.Drawing.Point(16, 43)
		Me.pnlSek1.Name = "pnlSek1"
		Me.pnlSek1.Size = New System.Drawing.Size(707, 190)
		Me.pnlSek1.TabIndex = 0
		'
		'cmbSekShikakuTouroku_1
		'
		Me.cmbSekShikakuTouroku_1.FormattingEnabled = True
		Me.cmbSekShikakuTouroku_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekShikakuTouroku_1.Location = New System.Drawing.Point(319, 2)
		Me.cmbSekShikakuTouroku_1.Name = "cmbSekShikakuTouroku_1"
		Me.cmbSekShikakuTouroku_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikakuTouroku_1.TabIndex = 1
		'
		'cmbSekShikaku_1
		'
		Me.cmbSekShikaku_1.FormattingEnabled = True
		Me.cmbSekShikaku_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekShikaku_1.Location = New System.Drawing.Point(123, 2)
		Me.cmbSekShikaku_1.Name = "cmbSekShikaku_1"
		Me.cmbSekShikaku_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekShikaku_1.TabIndex = 0
		'
		'cmbSekJimuTouroku_1
		'
		Me.cmbSekJimuTouroku_1.FormattingEnabled = True
		Me.cmbSekJimuTouroku_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekJimuTouroku_1.Location = New System.Drawing.Point(319, 63)
		Me.cmbSekJimuTouroku_1.Name = "cmbSekJimuTouroku_1"
		Me.cmbSekJimuTouroku_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimuTouroku_1.TabIndex = 6
		'
		'cmbSekJimu_1
		'
		Me.cmbSekJimu_1.FormattingEnabled = True
		Me.cmbSekJimu_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.cmbSekJimu_1.Location = New System.Drawing.Point(123, 63)
		Me.cmbSekJimu_1.Name = "cmbSekJimu_1"
		Me.cmbSekJimu_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekJimu_1.TabIndex = 5
		'
		'txtSekTel_1
		'
		Me.txtSekTel_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekTel_1.Location = New System.Drawing.Point(123, 164)
		Me.txtSekTel_1.Name = "txtSekTel_1"
		Me.txtSekTel_1.Size = New System.Drawing.Size(120, 19)
		Me.txtSekTel_1.TabIndex = 13
		'
		'cmbSekAdd_1_1
		'
		Me.cmbSekAdd_1_1.FormattingEnabled = True
		Me.cmbSekAdd_1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cmbSekAdd_1_1.Location = New System.Drawing.Point(123, 103)
		Me.cmbSekAdd_1_1.Name = "cmbSekAdd_1_1"
		Me.cmbSekAdd_1_1.Size = New System.Drawing.Size(106, 20)
		Me.cmbSekAdd_1_1.TabIndex = 9
		'
		'txtSekZip_1
		'
		Me.txtSekZip_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSekZip_1.Location = New System.Drawing.Point(123, 83)
		Me.txtSekZip_1.Mask = "000-0000"
		Me.txtSekZip_1.Name = "txtSekZip_1"
		Me.txtSekZip_1.Size = New System.Drawing.Size(85, 19)
		Me.txtSekZip_1.TabIndex = 8
		'
		'btnSekClear1
		'
		Me.btnSekClear1.Location = New System.Drawing.Point(622, 47)
		Me.btnSekClear1.Name = "btnSekClear1"
		Me.btnSekClear1.Size = New System.Drawing.Size(75, 23)
		Me.btnSekClear1.TabIndex = 16
		Me.btnSekClear1.Text = "クリア"
		Me.btnSekClear1.UseVisualStyleBackColor = True
		'
		'btnSekSave1
		'
		Me.btnSekSave1.Location = New System.Drawing.Point(622, 25)
		Me.btnSekSave1.Name = "btnSekSave1"
		Me.btnSekSave1.Size = New System.Drawing.Size(75, 23)
		Me.btnSekSave1.TabIndex = 15
		Me.btnSekSave1.Text = "登録"
		Me.btnSekSave1.UseVisualStyleBackColor = True
		'
		'btnSekRef1
		'
		Me.btnSekRef1.Location = New System.Drawing.Point(622, 3)
		Me.btnSekRef1.Name = "btnSekRef1"
		Me.btnSekRef1.Size = New System.Drawing.Size(75, 23)
		Me.btnSekRef1.TabIndex = 14
		Me.btnSekRef1.Text = "参照"
		Me.btnSekRef1.UseVisualStyleBackColor = True
		'
		'Label200
		'
		Me.Label200.BackColor = System.Drawing.SystemColors.Control
		Me.Label200.Location = New System.Drawing.Point(2, 164)
		Me.Label200.Name = "Label200"
		Me.Label200.Size = New System.Drawing.Size(90, 19)
		Me.Label200.TabIndex = 159
		Me.Label200.Text = "電話番号"
		Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label201
		'
		Me.Label201.BackColor = System.Drawing.SystemColors.Control
		Me.Label201.Location = New System.Drawing.Point(2, 144)
		Me.Label201.Name = "Label201"
		Me.Label201.Size = New System.Drawing.Size(90, 19)
		Me.Label201.TabIndex = 126
		Me.Label201.Text = "番地"
		Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label202
		'
		Me.Label202.BackColor = System.Drawing.SystemColors.Control
		Me.Label202.Location = New System.Drawing.Point(2, 124)
		Me.Label202.Name = "Label202"
		Me.Label202.Size = New System.Drawing.Size(90, 19)
		Me.Label202.TabIndex = 125
		Me.Label202.Text = "区町村"
		Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label203
		'
		Me.Label203.BackColor = System.Drawing.SystemColors.Control
		Me.Label203.Location = New System.Drawing.Point(241, 104)
		Me.Label203.Name = "Label203"
		Me.Label203.Size = New System.Drawing.Size(43, 19)
		Me.Label203.TabIndex = 124
		Me.Label203.Text = "市区郡"
		Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_1_4
		'
		Me.txtSekAdd_1_4.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_1_4.Location = New System.Drawing.Point(123, 144)
		Me.txtSekAdd_1_4.Name = "txtSekAdd_1_4"
		Me.txtSekAdd_1_4.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_1_4.TabIndex = 12
		'
		'txtSekAdd_1_3
		'
		Me.txtSekAdd_1_3.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_1_3.Location = New System.Drawing.Point(123, 124)
		Me.txtSekAdd_1_3.Name = "txtSekAdd_1_3"
		Me.txtSekAdd_1_3.Size = New System.Drawing.Size(495, 19)
		Me.txtSekAdd_1_3.TabIndex = 11
		'
		'Label204
		'
		Me.Label204.BackColor = System.Drawing.SystemColors.Control
		Me.Label204.Location = New System.Drawing.Point(2, 104)
		Me.Label204.Name = "Label204"
		Me.Label204.Size = New System.Drawing.Size(90, 19)
		Me.Label204.TabIndex = 120
		Me.Label204.Text = "都道府県"
		Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekAdd_1_2
		'
		Me.txtSekAdd_1_2.BackColor = System.Drawing.Color.White
		Me.txtSekAdd_1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekAdd_1_2.Location = New System.Drawing.Point(285, 103)
		Me.txtSekAdd_1_2.Name = "txtSekAdd_1_2"
		Me.txtSekAdd_1_2.Size = New System.Drawing.Size(333, 19)
		Me.txtSekAdd_1_2.TabIndex = 10
		'
		'Label205
		'
		Me.Label205.BackColor = System.Drawing.SystemColors.Control
		Me.Label205.Location = New System.Drawing.Point(2, 84)
		Me.Label205.Name = "Label205"
		Me.Label205.Size = New System.Drawing.Size(90, 19)
		Me.Label205.TabIndex = 118
		Me.Label205.Text = "郵便番号"
		Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label206
		'
		Me.Label206.BackColor = System.Drawing.SystemColors.Control
		Me.Label206.Location = New System.Drawing.Point(601, 65)
		Me.Label206.Name = "Label206"
		Me.Label206.Size = New System.Drawing.Size(25, 19)
		Me.Label206.TabIndex = 116
		Me.Label206.Text = "号"
		Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekJimuNo_1
		'
		Me.txtSekJimuNo_1.BackColor = System.Drawing.Color.White
		Me.txtSekJimuNo_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekJimuNo_1.Location = New System.Drawing.Point(491, 63)
		Me.txtSekJimuNo_1.Name = "txtSekJimuNo_1"
		Me.txtSekJimuNo_1.Size = New System.Drawing.Size(106, 19)
		Me.txtSekJimuNo_1.TabIndex = 7
		'
		'Label207
		'
		Me.Label207.AutoSize = True
		Me.Label207.BackColor = System.Drawing.SystemColors.Control
		Me.Label207.Location = New System.Drawing.Point(425, 65)
		Me.Label207.Name = "Label207"
		Me.Label207.Size = New System.Drawing.Size(65, 12)
		Me.Label207.TabIndex = 114
		Me.Label207.Text = "知事登録第"
		Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label208
		'
		Me.Label208.BackColor = System.Drawing.SystemColors.Control
		Me.Label208.Location = New System.Drawing.Point(241, 65)
		Me.Label208.Name = "Label208"
		Me.Label208.Size = New System.Drawing.Size(81, 19)
		Me.Label208.TabIndex = 112
		Me.Label208.Text = "建築士事務所"
		Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label209
		'
		Me.Label209.BackColor = System.Drawing.SystemColors.Control
		Me.Label209.Location = New System.Drawing.Point(2, 64)
		Me.Label209.Name = "Label209"
		Me.Label209.Size = New System.Drawing.Size(90, 19)
		Me.Label209.TabIndex = 110
		Me.Label209.Text = "建築士事務所名"
		Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label210
		'
		Me.Label210.BackColor = System.Drawing.SystemColors.Control
		Me.Label210.Location = New System.Drawing.Point(2, 44)
		Me.Label210.Name = "Label210"
		Me.Label210.Size = New System.Drawing.Size(90, 19)
		Me.Label210.TabIndex = 109
		Me.Label210.Text = "氏名"
		Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekName_1
		'
		Me.txtSekName_1.BackColor = System.Drawing.Color.White
		Me.txtSekName_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekName_1.Location = New System.Drawing.Point(123, 43)
		Me.txtSekName_1.Name = "txtSekName_1"
		Me.txtSekName_1.Size = New System.Drawing.Size(495, 19)
		Me.txtSekName_1.TabIndex = 4
		'
		'Label211
		'
		Me.Label211.BackColor = System.Drawing.SystemColors.Control
		Me.Label211.Location = New System.Drawing.Point(2, 24)
		Me.Label211.Name = "Label211"
		Me.Label211.Size = New System.Drawing.Size(90, 19)
		Me.Label211.TabIndex = 107
		Me.Label211.Text = "会社名"
		Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekComp_1
		'
		Me.txtSekComp_1.BackColor = System.Drawing.Color.White
		Me.txtSekComp_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtSekComp_1.Location = New System.Drawing.Point(123, 23)
		Me.txtSekComp_1.Name = "txtSekComp_1"
		Me.txtSekComp_1.Size = New System.Drawing.Size(495, 19)
		Me.txtSekComp_1.TabIndex = 3
		'
		'Label212
		'
		Me.Label212.BackColor = System.Drawing.SystemColors.Control
		Me.Label212.Location = New System.Drawing.Point(601, 5)
		Me.Label212.Name = "Label212"
		Me.Label212.Size = New System.Drawing.Size(25, 19)
		Me.Label212.TabIndex = 105
		Me.Label212.Text = "号"
		Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSekShikakuNo_1
		'
		Me.txtSekShikakuNo_1.BackColor = System.Drawing.Color.White
		Me.txtSekShikakuNo_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtSekShikakuNo_1.Location = New System.Drawing.Point(491, 3)
		Me.txtSekShikakuNo_1.Name = "txtSekShikakuNo_1"
		Me.txtSekShikakuNo_1.Size = New System.Drawing.Size(106, 19)
		Me.txtSekShikakuNo_1.TabIndex = 2
		'
		'Label213
		'
		Me.Label213.AutoSize = True
		Me.Label213.BackColor = System.Drawing.SystemColors.Control
		Me.Label213.Location = New System.Drawing.Point(445, 5)
		Me.Label213.Name = "Label213"
		Me.Label213.Size = New System.Drawing.Size(45, 12)
		Me.Label213.TabIndex = 103
		Me.Label213.Text = "登録 第"
		Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label214
		'
		Me.Label214.BackColor = System.Drawing.SystemColors.Control
		Me.Label214.Location = New System.Drawing.Point(235, 5)
		Me.Label214.Name = "Label214"
		Me.Label214.Size = New System.Drawing.Size(81, 19)
		Me.Label214.TabIndex = 101
		Me.Label214.Text = "建築士"
		Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label215
		'
		Me.Label215.BackColor = System.Drawing.SystemColors.Control
		Me.Label215.Location = New System.Drawing.Point(2, 4)
		Me.Label215.Name = "Label215"
		Me.Label215.Size = New System.Drawing.Size(90, 19)
		Me.Label215.TabIndex = 81
		Me.Label215.Text = "資格"
		Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label216
		'
		Me.Label216.BackColor = System.Drawing.SystemColors.Control
		Me.Label216.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label216.ForeColor = System.Drawing.Color.Green
		Me.Label216.Location = New System.Drawing.Point(14, 13)
		Me.Label216.Name = "Label216"
		Me.Label216.Size = New System.Drawing.Size(152, 20)
		Me.Label216.TabIndex = 203
		Me.Label216.Text = "代表者以外の設計者１"
		Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TabFukuKanri
		'
		Me.TabFukuKanri.AutoScroll = True
		Me.TabFukuKanri.AutoScrollMargin = New System.Drawing.Size(10, 10)
	End Sub

End Class
End Namespace

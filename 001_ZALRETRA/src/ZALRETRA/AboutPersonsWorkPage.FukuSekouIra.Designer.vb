Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '変更するには、Windows フォーム デザイナーを使用してください。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Me.Label414.Size = New System.Drawing.Size(90, 19)
        Me.Label414.TabIndex = 110
        Me.Label414.Text = "建設業の許可"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label415
        '
        Me.Label415.BackColor = System.Drawing.SystemColors.Control
        Me.Label415.Location = New System.Drawing.Point(2, 24)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(90, 19)
        Me.Label415.TabIndex = 109
        Me.Label415.Text = "氏名"
        Me.Label415.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouName_4
        '
        Me.txtSekouName_4.BackColor = System.Drawing.Color.White
        Me.txtSekouName_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouName_4.Location = New System.Drawing.Point(123, 23)
        Me.txtSekouName_4.Name = "txtSekouName_4"
        Me.txtSekouName_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouName_4.TabIndex = 1
        '
        'Label416
        '
        Me.Label416.BackColor = System.Drawing.SystemColors.Control
        Me.Label416.Location = New System.Drawing.Point(2, 4)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(90, 19)
        Me.Label416.TabIndex = 107
        Me.Label416.Text = "会社名"
        Me.Label416.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouComp_4
        '
        Me.txtSekouComp_4.BackColor = System.Drawing.Color.White
        Me.txtSekouComp_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouComp_4.Location = New System.Drawing.Point(123, 3)
        Me.txtSekouComp_4.Name = "txtSekouComp_4"
        Me.txtSekouComp_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouComp_4.TabIndex = 0
        '
        'Label417
        '
        Me.Label417.BackColor = System.Drawing.SystemColors.Control
        Me.Label417.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label417.ForeColor = System.Drawing.Color.Green
        Me.Label417.Location = New System.Drawing.Point(14, 666)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(161, 20)
        Me.Label417.TabIndex = 214
        Me.Label417.Text = "代表者以外の工事施工者４"
        Me.Label417.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSekou3
        '
        Me.pnlSekou3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSekou3.Controls.Add(Me.cmbSekouKyoka_3)
        Me.pnlSekou3.Controls.Add(Me.txtSekouTel_3)
        Me.pnlSekou3.Controls.Add(Me.cmbSekouAdd_3_1)
        Me.pnlSekou3.Controls.Add(Me.txtSekouZip_3)
        Me.pnlSekou3.Controls.Add(Me.btnSekouClear3)
        Me.pnlSekou3.Controls.Add(Me.btnSekouSave3)
        Me.pnlSekou3.Controls.Add(Me.Label394)
        Me.pnlSekou3.Controls.Add(Me.btnSekouRef3)
        Me.pnlSekou3.Controls.Add(Me.Label395)
        Me.pnlSekou3.Controls.Add(Me.Label396)
        Me.pnlSekou3.Controls.Add(Me.Label397)
        Me.pnlSekou3.Controls.Add(Me.txtSekouAdd_3_4)
        Me.pnlSekou3.Controls.Add(Me.txtSekouAdd_3_3)
        Me.pnlSekou3.Controls.Add(Me.Label398)
        Me.pnlSekou3.Controls.Add(Me.txtSekouAdd_3_2)
        Me.pnlSekou3.Controls.Add(Me.Label399)
        Me.pnlSekou3.Controls.Add(Me.Label400)
        Me.pnlSekou3.Controls.Add(Me.txtSekouKyokaNo_3)
        Me.pnlSekou3.Controls.Add(Me.Label401)
        Me.pnlSekou3.Controls.Add(Me.Label402)
        Me.pnlSekou3.Controls.Add(Me.Label403)
        Me.pnlSekou3.Controls.Add(Me.txtSekouName_3)
        Me.pnlSekou3.Controls.Add(Me.Label404)
        Me.pnlSekou3.Controls.Add(Me.txtSekouComp_3)
        Me.pnlSekou3.Location = New System.Drawing.Point(16, 479)
        Me.pnlSekou3.Name = "pnlSekou3"
        Me.pnlSekou3.Size = New System.Drawing.Size(707, 170)
        Me.pnlSekou3.TabIndex = 207
        '
        'cmbSekouKyoka_3
        '
        Me.cmbSekouKyoka_3.FormattingEnabled = True
        Me.cmbSekouKyoka_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouKyoka_3.Location = New System.Drawing.Point(123, 42)
        Me.cmbSekouKyoka_3.Name = "cmbSekouKyoka_3"
        Me.cmbSekouKyoka_3.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouKyoka_3.TabIndex = 2
        '
        'txtSekouTel_3
        '
        Me.txtSekouTel_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouTel_3.Location = New System.Drawing.Point(123, 143)
        Me.txtSekouTel_3.Name = "txtSekouTel_3"
        Me.txtSekouTel_3.Size = New System.Drawing.Size(120, 19)
        Me.txtSekouTel_3.TabIndex = 9
        '
        'cmbSekouAdd_3_1
        '
        Me.cmbSekouAdd_3_1.FormattingEnabled = True
        Me.cmbSekouAdd_3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouAdd_3_1.Location = New System.Drawing.Point(123, 83)
        Me.cmbSekouAdd_3_1.Name = "cmbSekouAdd_3_1"
        Me.cmbSekouAdd_3_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouAdd_3_1.TabIndex = 5
        '
        'txtSekouZip_3
        '
        Me.txtSekouZip_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouZip_3.Location = New System.Drawing.Point(123, 63)
        Me.txtSekouZip_3.Mask = "000-0000"
        Me.txtSekouZip_3.Name = "txtSekouZip_3"
        Me.txtSekouZip_3.Size = New System.Drawing.Size(85, 19)
        Me.txtSekouZip_3.TabIndex = 4
        '
        'btnSekouClear3
        '
        Me.btnSekouClear3.Location = New System.Drawing.Point(622, 47)
        Me.btnSekouClear3.Name = "btnSekouClear3"
        Me.btnSekouClear3.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouClear3.TabIndex = 12
        Me.btnSekouClear3.Text = "クリア"
        Me.btnSekouClear3.UseVisualStyleBackColor = True
        '
        'btnSekouSave3
        '
        Me.btnSekouSave3.Location = New System.Drawing.Point(622, 25)
        Me.btnSekouSave3.Name = "btnSekouSave3"
        Me.btnSekouSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouSave3.TabIndex = 11
        Me.btnSekouSave3.Text = "登録"
        Me.btnSekouSave3.UseVisualStyleBackColor = True
        '
        'Label394
        '
        Me.Label394.BackColor = System.Drawing.SystemColors.Control
        Me.Label394.Location = New System.Drawing.Point(2, 144)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(90, 19)
        Me.Label394.TabIndex = 159
        Me.Label394.Text = "電話番号"
        Me.Label394.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSekouRef3
        '
        Me.btnSekouRef3.Location = New System.Drawing.Point(622, 3)
        Me.btnSekouRef3.Name = "btnSekouRef3"
        Me.btnSekouRef3.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouRef3.TabIndex = 10
        Me.btnSekouRef3.Text = "参照"
        Me.btnSekouRef3.UseVisualStyleBackColor = True
        '
        'Label395
        '
        Me.Label395.BackColor = System.Drawing.SystemColors.Control
        Me.Label395.Location = New System.Drawing.Point(2, 124)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(90, 19)
        Me.Label395.TabIndex = 126
        Me.Label395.Text = "番地"
        Me.Label395.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label396
        '
        Me.Label396.BackColor = System.Drawing.SystemColors.Control
        Me.Label396.Location = New System.Drawing.Point(2, 104)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(90, 19)
        Me.Label396.TabIndex = 125
        Me.Label396.Text = "区町村"
        Me.Label396.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label397
        '
        Me.Label397.BackColor = System.Drawing.SystemColors.Control
        Me.Label397.Location = New System.Drawing.Point(241, 84)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(44, 19)
        Me.Label397.TabIndex = 124
        Me.Label397.Text = "市区郡"
        Me.Label397.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_3_4
        '
        Me.txtSekouAdd_3_4.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_3_4.Location = New System.Drawing.Point(123, 124)
        Me.txtSekouAdd_3_4.Name = "txtSekouAdd_3_4"
        Me.txtSekouAdd_3_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_3_4.TabIndex = 8
        '
        'txtSekouAdd_3_3
        '
        Me.txtSekouAdd_3_3.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_3_3.Location = New System.Drawing.Point(123, 104)
        Me.txtSekouAdd_3_3.Name = "txtSekouAdd_3_3"
        Me.txtSekouAdd_3_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_3_3.TabIndex = 7
        '
        'Label398
        '
        Me.Label398.BackColor = System.Drawing.SystemColors.Control
        Me.Label398.Location = New System.Drawing.Point(2, 84)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(90, 19)
        Me.Label398.TabIndex = 120
        Me.Label398.Text = "都道府県"
        Me.Label398.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_3_2
        '
        Me.txtSekouAdd_3_2.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_3_2.Location = New System.Drawing.Point(285, 83)
        Me.txtSekouAdd_3_2.Name = "txtSekouAdd_3_2"
        Me.txtSekouAdd_3_2.Size = New System.Drawing.Size(333, 19)
        Me.txtSekouAdd_3_2.TabIndex = 6
        '
        'Label399
        '
        Me.Label399.BackColor = System.Drawing.SystemColors.Control
        Me.Label399.Location = New System.Drawing.Point(2, 64)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(90, 19)
        Me.Label399.TabIndex = 118
        Me.Label399.Text = "郵便番号"
        Me.Label399.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label400
        '
        Me.Label400.BackColor = System.Drawing.SystemColors.Control
        Me.Label400.Location = New System.Drawing.Point(395, 45)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(25, 19)
        Me.Label400.TabIndex = 116
        Me.Label400.Text = "号"
        Me.Label400.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouKyokaNo_3
        '
        Me.txtSekouKyokaNo_3.BackColor = System.Drawing.Color.White
        Me.txtSekouKyokaNo_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouKyokaNo_3.Location = New System.Drawing.Point(285, 43)
        Me.txtSekouKyokaNo_3.Name = "txtSekouKyokaNo_3"
        Me.txtSekouKyokaNo_3.Size = New System.Drawing.Size(106, 19)
        Me.txtSekouKyokaNo_3.TabIndex = 3
        '
        'Label401
        '
        Me.Label401.BackColor = System.Drawing.SystemColors.Control
        Me.Label401.Location = New System.Drawing.Point(265, 45)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(25, 19)
        Me.Label401.TabIndex = 114
        Me.Label401.Text = "第"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label402
        '
        Me.Label402.BackColor = System.Drawing.SystemColors.Control
        Me.Label402.Location = New System.Drawing.Point(2, 44)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(90, 19)
        Me.Label402.TabIndex = 110
        Me.Label402.Text = "建設業の許可"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label403
        '
        Me.Label403.BackColor = System.Drawing.SystemColors.Control
        Me.Label403.Location = New System.Drawing.Point(2, 24)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(90, 19)
        Me.Label403.TabIndex = 109
        Me.Label403.Text = "氏名"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouName_3
        '
        Me.txtSekouName_3.BackColor = System.Drawing.Color.White
        Me.txtSekouName_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouName_3.Location = New System.Drawing.Point(123, 23)
        Me.txtSekouName_3.Name = "txtSekouName_3"
        Me.txtSekouName_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouName_3.TabIndex = 1
        '
        'Label404
        '
        Me.Label404.BackColor = System.Drawing.SystemColors.Control
        Me.Label404.Location = New System.Drawing.Point(2, 4)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(90, 19)
        Me.Label404.TabIndex = 107
        Me.Label404.Text = "会社名"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouComp_3
        '
        Me.txtSekouComp_3.BackColor = System.Drawing.Color.White
        Me.txtSekouComp_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouComp_3.Location = New System.Drawing.Point(123, 3)
        Me.txtSekouComp_3.Name = "txtSekouComp_3"
        Me.txtSekouComp_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouComp_3.TabIndex = 0
        '
        'Label405
        '
        Me.Label405.BackColor = System.Drawing.SystemColors.Control
        Me.Label405.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label405.ForeColor = System.Drawing.Color.Green
        Me.Label405.Location = New System.Drawing.Point(14, 447)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(161, 20)
        Me.Label405.TabIndex = 210
        Me.Label405.Text = "代表者以外の工事施工者３"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label505
        '
        Me.Label505.BackColor = System.Drawing.Color.Green
        Me.Label505.ForeColor = System.Drawing.Color.White
        Me.Label505.Location = New System.Drawing.Point(14, 252)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(720, 2)
        Me.Label505.TabIndex = 206
        Me.Label505.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label504
        '
        Me.Label504.BackColor = System.Drawing.Color.Green
        Me.Label504.ForeColor = System.Drawing.Color.White
        Me.Label504.Location = New System.Drawing.Point(14, 33)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(720, 2)
        Me.Label504.TabIndex = 205
        Me.Label504.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSekou2
        '
        Me.pnlSekou2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSekou2.Controls.Add(Me.cmbSekouKyoka_2)
        Me.pnlSekou2.Controls.Add(Me.txtSekouTel_2)
        Me.pnlSekou2.Controls.Add(Me.cmbSekouAdd_2_1)
        Me.pnlSekou2.Controls.Add(Me.txtSekouZip_2)
        Me.pnlSekou2.Controls.Add(Me.btnSekouClear2)
        Me.pnlSekou2.Controls.Add(Me.btnSekouSave2)
        Me.pnlSekou2.Controls.Add(Me.btnSekouRef2)
        Me.pnlSekou2.Controls.Add(Me.Label382)
        Me.pnlSekou2.Controls.Add(Me.Label383)
        Me.pnlSekou2.Controls.Add(Me.Label384)
        Me.pnlSekou2.Controls.Add(Me.Label385)
        Me.pnlSekou2.Controls.Add(Me.txtSekouAdd_2_4)
        Me.pnlSekou2.Controls.Add(Me.txtSekouAdd_2_3)
        Me.pnlSekou2.Controls.Add(Me.Label386)
        Me.pnlSekou2.Controls.Add(Me.txtSekouAdd_2_2)
        Me.pnlSekou2.Controls.Add(Me.Label387)
        Me.pnlSekou2.Controls.Add(Me.Label388)
        Me.pnlSekou2.Controls.Add(Me.txtSekouKyokaNo_2)
        Me.pnlSekou2.Controls.Add(Me.Label389)
        Me.pnlSekou2.Controls.Add(Me.Label390)
        Me.pnlSekou2.Controls.Add(Me.Label391)
        Me.pnlSekou2.Controls.Add(Me.txtSekouName_2)
        Me.pnlSekou2.Controls.Add(Me.Label392)
        Me.pnlSekou2.Controls.Add(Me.txtSekouComp_2)
        Me.pnlSekou2.Location = New System.Drawing.Point(16, 262)
        Me.pnlSekou2.Name = "pnlSekou2"
        Me.pnlSekou2.Size = New System.Drawing.Size(707, 170)
        Me.pnlSekou2.TabIndex = 201
        '
        'cmbSekouKyoka_2
        '
        Me.cmbSekouKyoka_2.FormattingEnabled = True
        Me.cmbSekouKyoka_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouKyoka_2.Location = New System.Drawing.Point(123, 43)
        Me.cmbSekouKyoka_2.Name = "cmbSekouKyoka_2"
        Me.cmbSekouKyoka_2.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouKyoka_2.TabIndex = 2
        '
        'txtSekouTel_2
        '
        Me.txtSekouTel_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouTel_2.Location = New System.Drawing.Point(123, 143)
        Me.txtSekouTel_2.Name = "txtSekouTel_2"
        Me.txtSekouTel_2.Size = New System.Drawing.Size(120, 19)
        Me.txtSekouTel_2.TabIndex = 9
        '
        'cmbSekouAdd_2_1
        '
        Me.cmbSekouAdd_2_1.FormattingEnabled = True
        Me.cmbSekouAdd_2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouAdd_2_1.Location = New System.Drawing.Point(123, 83)
        Me.cmbSekouAdd_2_1.Name = "cmbSekouAdd_2_1"
        Me.cmbSekouAdd_2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouAdd_2_1.TabIndex = 5
        '
        'txtSekouZip_2
        '
        Me.txtSekouZip_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouZip_2.Location = New System.Drawing.Point(123, 63)
        Me.txtSekouZip_2.Mask = "000-0000"
        Me.txtSekouZip_2.Name = "txtSekouZip_2"
        Me.txtSekouZip_2.Size = New System.Drawing.Size(85, 19)
        Me.txtSekouZip_2.TabIndex = 4
        '
        'btnSekouClear2
        '
        Me.btnSekouClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnSekouClear2.Name = "btnSekouClear2"
        Me.btnSekouClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouClear2.TabIndex = 12
        Me.btnSekouClear2.Text = "クリア"
        Me.btnSekouClear2.UseVisualStyleBackColor = True
        '
        'btnSekouSave2
        '
        Me.btnSekouSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnSekouSave2.Name = "btnSekouSave2"
        Me.btnSekouSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouSave2.TabIndex = 11
        Me.btnSekouSave2.Text = "登録"
        Me.btnSekouSave2.UseVisualStyleBackColor = True
        '
        'btnSekouRef2
        '
        Me.btnSekouRef2.Location = New System.Drawing.Point(622, 3)
        Me.btnSekouRef2.Name = "btnSekouRef2"
        Me.btnSekouRef2.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouRef2.TabIndex = 10
        Me.btnSekouRef2.Text = "参照"
        Me.btnSekouRef2.UseVisualStyleBackColor = True
        '
        'Label382
        '
        Me.Label382.BackColor = System.Drawing.SystemColors.Control
        Me.Label382.Location = New System.Drawing.Point(2, 143)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(90, 19)
        Me.Label382.TabIndex = 159
        Me.Label382.Text = "電話番号"
        Me.Label382.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label383
        '
        Me.Label383.BackColor = System.Drawing.SystemColors.Control
        Me.Label383.Location = New System.Drawing.Point(2, 123)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(90, 19)
        Me.Label383.TabIndex = 126
        Me.Label383.Text = "番地"
        Me.Label383.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label384
        '
        Me.Label384.BackColor = System.Drawing.SystemColors.Control
        Me.Label384.Location = New System.Drawing.Point(2, 103)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(90, 19)
        Me.Label384.TabIndex = 125
        Me.Label384.Text = "区町村"
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label385
        '
        Me.Label385.BackColor = System.Drawing.SystemColors.Control
        Me.Label385.Location = New System.Drawing.Point(241, 84)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(45, 19)
        Me.Label385.TabIndex = 124
        Me.Label385.Text = "市区郡"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_2_4
        '
        Me.txtSekouAdd_2_4.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_2_4.Location = New System.Drawing.Point(123, 124)
        Me.txtSekouAdd_2_4.Name = "txtSekouAdd_2_4"
        Me.txtSekouAdd_2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_2_4.TabIndex = 8
        '
        'txtSekouAdd_2_3
        '
        Me.txtSekouAdd_2_3.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_2_3.Location = New System.Drawing.Point(123, 104)
        Me.txtSekouAdd_2_3.Name = "txtSekouAdd_2_3"
        Me.txtSekouAdd_2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_2_3.TabIndex = 7
        '
        'Label386
        '
        Me.Label386.BackColor = System.Drawing.SystemColors.Control
        Me.Label386.Location = New System.Drawing.Point(2, 83)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(90, 19)
        Me.Label386.TabIndex = 120
        Me.Label386.Text = "都道府県"
        Me.Label386.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_2_2
        '
        Me.txtSekouAdd_2_2.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_2_2.Location = New System.Drawing.Point(285, 83)
        Me.txtSekouAdd_2_2.Name = "txtSekouAdd_2_2"
        Me.txtSekouAdd_2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtSekouAdd_2_2.TabIndex = 6
        '
        'Label387
        '
        Me.Label387.BackColor = System.Drawing.SystemColors.Control
        Me.Label387.Location = New System.Drawing.Point(2, 63)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(90, 19)
        Me.Label387.TabIndex = 118
        Me.Label387.Text = "郵便番号"
        Me.Label387.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label388
        '
        Me.Label388.BackColor = System.Drawing.SystemColors.Control
        Me.Label388.Location = New System.Drawing.Point(395, 45)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(25, 19)
        Me.Label388.TabIndex = 116
        Me.Label388.Text = "号"
        Me.Label388.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouKyokaNo_2
        '
        Me.txtSekouKyokaNo_2.BackColor = System.Drawing.Color.White
        Me.txtSekouKyokaNo_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouKyokaNo_2.Location = New System.Drawing.Point(285, 43)
        Me.txtSekouKyokaNo_2.Name = "txtSekouKyokaNo_2"
        Me.txtSekouKyokaNo_2.Size = New System.Drawing.Size(106, 19)
        Me.txtSekouKyokaNo_2.TabIndex = 3
        '
        'Label389
        '
        Me.Label389.BackColor = System.Drawing.SystemColors.Control
        Me.Label389.Location = New System.Drawing.Point(265, 45)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(25, 19)
        Me.Label389.TabIndex = 114
        Me.Label389.Text = "第"
        Me.Label389.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label390
        '
        Me.Label390.BackColor = System.Drawing.SystemColors.Control
        Me.Label390.Location = New System.Drawing.Point(2, 44)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(90, 19)
        Me.Label390.TabIndex = 110
        Me.Label390.Text = "建設業の許可"
        Me.Label390.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label391
        '
        Me.Label391.BackColor = System.Drawing.SystemColors.Control
        Me.Label391.Location = New System.Drawing.Point(2, 24)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(90, 19)
        Me.Label391.TabIndex = 109
        Me.Label391.Text = "氏名"
        Me.Label391.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouName_2
        '
        Me.txtSekouName_2.BackColor = System.Drawing.Color.White
        Me.txtSekouName_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouName_2.Location = New System.Drawing.Point(123, 23)
        Me.txtSekouName_2.Name = "txtSekouName_2"
        Me.txtSekouName_2.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouName_2.TabIndex = 1
        '
        'Label392
        '
        Me.Label392.BackColor = System.Drawing.SystemColors.Control
        Me.Label392.Location = New System.Drawing.Point(2, 4)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(90, 19)
        Me.Label392.TabIndex = 107
        Me.Label392.Text = "会社名"
        Me.Label392.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouComp_2
        '
        Me.txtSekouComp_2.BackColor = System.Drawing.Color.White
        Me.txtSekouComp_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouComp_2.Location = New System.Drawing.Point(123, 3)
        Me.txtSekouComp_2.Name = "txtSekouComp_2"
        Me.txtSekouComp_2.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouComp_2.TabIndex = 0
        '
        'Label393
        '
        Me.Label393.BackColor = System.Drawing.SystemColors.Control
        Me.Label393.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label393.ForeColor = System.Drawing.Color.Green
        Me.Label393.Location = New System.Drawing.Point(14, 232)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(161, 20)
        Me.Label393.TabIndex = 204
        Me.Label393.Text = "代表者以外の工事施工者２"
        Me.Label393.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSekou1
        '
        Me.pnlSekou1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSekou1.Controls.Add(Me.cmbSekouKyoka_1)
        Me.pnlSekou1.Controls.Add(Me.txtSekouTel_1)
        Me.pnlSekou1.Controls.Add(Me.cmbSekouAdd_1_1)
        Me.pnlSekou1.Controls.Add(Me.txtSekouZip_1)
        Me.pnlSekou1.Controls.Add(Me.btnSekouClear1)
        Me.pnlSekou1.Controls.Add(Me.btnSekouSave1)
        Me.pnlSekou1.Controls.Add(Me.Label370)
        Me.pnlSekou1.Controls.Add(Me.btnSekouRef1)
        Me.pnlSekou1.Controls.Add(Me.Label371)
        Me.pnlSekou1.Controls.Add(Me.Label372)
        Me.pnlSekou1.Controls.Add(Me.Label373)
        Me.pnlSekou1.Controls.Add(Me.txtSekouAdd_1_4)
        Me.pnlSekou1.Controls.Add(Me.txtSekouAdd_1_3)
        Me.pnlSekou1.Controls.Add(Me.Label374)
        Me.pnlSekou1.Controls.Add(Me.txtSekouAdd_1_2)
        Me.pnlSekou1.Controls.Add(Me.Label375)
        Me.pnlSekou1.Controls.Add(Me.Label376)
        Me.pnlSekou1.Controls.Add(Me.txtSekouKyokaNo_1)
        Me.pnlSekou1.Controls.Add(Me.Label377)
        Me.pnlSekou1.Controls.Add(Me.Label378)
        Me.pnlSekou1.Controls.Add(Me.Label379)
        Me.pnlSekou1.Controls.Add(Me.txtSekouName_1)
        Me.pnlSekou1.Controls.Add(Me.Label380)
        Me.pnlSekou1.Controls.Add(Me.txtSekouComp_1)
        Me.pnlSekou1.Location = New System.Drawing.Point(16, 43)
        Me.pnlSekou1.Name = "pnlSekou1"
        Me.pnlSekou1.Size = New System.Drawing.Size(707, 170)
        Me.pnlSekou1.TabIndex = 197
        '
        'cmbSekouKyoka_1
        '
        Me.cmbSekouKyoka_1.FormattingEnabled = True
        Me.cmbSekouKyoka_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouKyoka_1.Location = New System.Drawing.Point(123, 43)
        Me.cmbSekouKyoka_1.Name = "cmbSekouKyoka_1"
        Me.cmbSekouKyoka_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouKyoka_1.TabIndex = 2
        '
        'txtSekouTel_1
        '
        Me.txtSekouTel_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouTel_1.Location = New System.Drawing.Point(123, 144)
        Me.txtSekouTel_1.Name = "txtSekouTel_1"
        Me.txtSekouTel_1.Size = New System.Drawing.Size(120, 19)
        Me.txtSekouTel_1.TabIndex = 9
        '
        'cmbSekouAdd_1_1
        '
        Me.cmbSekouAdd_1_1.FormattingEnabled = True
        Me.cmbSekouAdd_1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouAdd_1_1.Location = New System.Drawing.Point(123, 83)
        Me.cmbSekouAdd_1_1.Name = "cmbSekouAdd_1_1"
        Me.cmbSekouAdd_1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouAdd_1_1.TabIndex = 5
        '
        'txtSekouZip_1
        '
        Me.txtSekouZip_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouZip_1.Location = New System.Drawing.Point(123, 63)
        Me.txtSekouZip_1.Mask = "000-0000"
        Me.txtSekouZip_1.Name = "txtSekouZip_1"
        Me.txtSekouZip_1.Size = New System.Drawing.Size(85, 19)
        Me.txtSekouZip_1.TabIndex = 4
        '
        'btnSekouClear1
        '
        Me.btnSekouClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnSekouClear1.Name = "btnSekouClear1"
        Me.btnSekouClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouClear1.TabIndex = 12
        Me.btnSekouClear1.Text = "クリア"
        Me.btnSekouClear1.UseVisualStyleBackColor = True
        '
        'btnSekouSave1
        '
        Me.btnSekouSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnSekouSave1.Name = "btnSekouSave1"
        Me.btnSekouSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouSave1.TabIndex = 11
        Me.btnSekouSave1.Text = "登録"
        Me.btnSekouSave1.UseVisualStyleBackColor = True
        '
        'Label370
        '
        Me.Label370.BackColor = System.Drawing.SystemColors.Control
        Me.Label370.Location = New System.Drawing.Point(2, 144)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(90, 19)
        Me.Label370.TabIndex = 159
        Me.Label370.Text = "電話番号"
        Me.Label370.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSekouRef1
        '
        Me.btnSekouRef1.Location = New System.Drawing.Point(622, 3)
        Me.btnSekouRef1.Name = "btnSekouRef1"
        Me.btnSekouRef1.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouRef1.TabIndex = 10
        Me.btnSekouRef1.Text = "参照"
        Me.btnSekouRef1.UseVisualStyleBackColor = True
        '
        'Label371
        '
        Me.Label371.BackColor = System.Drawing.SystemColors.Control
        Me.Label371.Location = New System.Drawing.Point(2, 124)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(90, 19)
        Me.Label371.TabIndex = 126
        Me.Label371.Text = "番地"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label372
        '
        Me.Label372.BackColor = System.Drawing.SystemColors.Control
        Me.Label372.Location = New System.Drawing.Point(2, 104)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(90, 19)
        Me.Label372.TabIndex = 125
        Me.Label372.Text = "区町村"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label373
        '
        Me.Label373.BackColor = System.Drawing.SystemColors.Control
        Me.Label373.Location = New System.Drawing.Point(241, 84)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(44, 19)
        Me.Label373.TabIndex = 124
        Me.Label373.Text = "市区郡"
        Me.Label373.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_1_4
        '
        Me.txtSekouAdd_1_4.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_1_4.Location = New System.Drawing.Point(123, 124)
        Me.txtSekouAdd_1_4.Name = "txtSekouAdd_1_4"
        Me.txtSekouAdd_1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_1_4.TabIndex = 8
        '
        'txtSekouAdd_1_3
        '
        Me.txtSekouAdd_1_3.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_1_3.Location = New System.Drawing.Point(123, 104)
        Me.txtSekouAdd_1_3.Name = "txtSekouAdd_1_3"
        Me.txtSekouAdd_1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_1_3.TabIndex = 7
        '
        'Label374
        '
        Me.Label374.BackColor = System.Drawing.SystemColors.Control
        Me.Label374.Location = New System.Drawing.Point(2, 84)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(90, 19)
        Me.Label374.TabIndex = 120
        Me.Label374.Text = "都道府県"
        Me.Label374.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_1_2
        '
        Me.txtSekouAdd_1_2.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_1_2.Location = New System.Drawing.Point(285, 83)
        Me.txtSekouAdd_1_2.Name = "txtSekouAdd_1_2"
        Me.txtSekouAdd_1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtSekouAdd_1_2.TabIndex = 6
        '
        'Label375
        '
        Me.Label375.BackColor = System.Drawing.SystemColors.Control
        Me.Label375.Location = New System.Drawing.Point(2, 64)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(90, 19)
        Me.Label375.TabIndex = 118
        Me.Label375.Text = "郵便番号"
        Me.Label375.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label376
        '
        Me.Label376.BackColor = System.Drawing.SystemColors.Control
        Me.Label376.Location = New System.Drawing.Point(395, 45)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(25, 19)
        Me.Label376.TabIndex = 116
        Me.Label376.Text = "号"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouKyokaNo_1
        '
        Me.txtSekouKyokaNo_1.BackColor = System.Drawing.Color.White
        Me.txtSekouKyokaNo_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouKyokaNo_1.Location = New System.Drawing.Point(285, 43)
        Me.txtSekouKyokaNo_1.Name = "txtSekouKyokaNo_1"
        Me.txtSekouKyokaNo_1.Size = New System.Drawing.Size(106, 19)
        Me.txtSekouKyokaNo_1.TabIndex = 3
        '
        'Label377
        '
        Me.Label377.BackColor = System.Drawing.SystemColors.Control
        Me.Label377.Location = New System.Drawing.Point(265, 45)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(28, 19)
        Me.Label377.TabIndex = 114
        Me.Label377.Text = "第"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label378
        '
        Me.Label378.BackColor = System.Drawing.SystemColors.Control
        Me.Label378.Location = New System.Drawing.Point(2, 44)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(90, 19)
        Me.Label378.TabIndex = 110
        Me.Label378.Text = "建設業の許可"
        Me.Label378.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label379
        '
        Me.Label379.BackColor = System.Drawing.SystemColors.Control
        Me.Label379.Location = New System.Drawing.Point(2, 24)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(90, 19)
        Me.Label379.TabIndex = 109
        Me.Label379.Text = "氏名"
        Me.Label379.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouName_1
        '
        Me.txtSekouName_1.BackColor = System.Drawing.Color.White
        Me.txtSekouName_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouName_1.Location = New System.Drawing.Point(123, 23)
        Me.txtSekouName_1.Name = "txtSekouName_1"
        Me.txtSekouName_1.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouName_1.TabIndex = 1
        '
        'Label380
        '
        Me.Label380.BackColor = System.Drawing.SystemColors.Control
        Me.Label380.Location = New System.Drawing.Point(2, 4)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(90, 19)
        Me.Label380.TabIndex = 107
        Me.Label380.Text = "会社名"
        Me.Label380.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouComp_1
        '
        Me.txtSekouComp_1.BackColor = System.Drawing.Color.White
        Me.txtSekouComp_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouComp_1.Location = New System.Drawing.Point(123, 3)
        Me.txtSekouComp_1.Name = "txtSekouComp_1"
        Me.txtSekouComp_1.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouComp_1.TabIndex = 0
        '
        'Label381
        '
        Me.Label381.BackColor = System.Drawing.SystemColors.Control
        Me.Label381.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label381.ForeColor = System.Drawing.Color.Green
        Me.Label381.Location = New System.Drawing.Point(14, 13)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(161, 20)
        Me.Label381.TabIndex = 200
        Me.Label381.Text = "代表者以外の工事施工者１"
        Me.Label381.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabFukuIra
        '
        Me.TabFukuIra.AutoScroll = True
        Me.TabFukuIra.Controls.Add(Me.Panel20)
        Me.TabFukuIra.Location = New System.Drawing.Point(4, 22)
        Me.TabFukuIra.Name = "TabFukuIra"
        Me.TabFukuIra.Size = New System.Drawing.Size(895, 725)
        Me.TabFukuIra.TabIndex = 10
        Me.TabFukuIra.Text = "代表以外の依頼者"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.btnAllCopyIra)
        Me.Panel20.Controls.Add(Me.lblGaiIra5)
        Me.Panel20.Controls.Add(Me.lblGaiIra4)
        Me.Panel20.Controls.Add(Me.lblGaiIra3)
        Me.Panel20.Controls.Add(Me.lblGaiIra2)
        Me.Panel20.Controls.Add(Me.lblGaiIra1)
        Me.Panel20.Controls.Add(Me.Label644)
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Controls.Add(Me.Label655)
        Me.Panel20.Controls.Add(Me.Label656)
        Me.Panel20.Controls.Add(Me.Label657)
        Me.Panel20.Controls.Add(Me.Panel22)
        Me.Panel20.Controls.Add(Me.Label668)
        Me.Panel20.Controls.Add(Me.Panel23)
        Me.Panel20.Controls.Add(Me.Label679)
        Me.Panel20.Controls.Add(Me.Label680)
        Me.Panel20.Controls.Add(Me.Panel24)
        Me.Panel20.Controls.Add(Me.Label691)
        Me.Panel20.Controls.Add(Me.Label692)
        Me.Panel20.Controls.Add(Me.Panel25)
        Me.Panel20.Controls.Add(Me.Label703)
        Me.Panel20.Location = New System.Drawing.Point(12, 3)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(748, 1200)
        Me.Panel20.TabIndex = 201
        '
        'btnAllCopyIra
        '
        Me.btnAllCopyIra.Location = New System.Drawing.Point(536, 5)
        Me.btnAllCopyIra.Name = "btnAllCopyIra"
        Me.btnAllCopyIra.Size = New System.Drawing.Size(180, 23)
        Me.btnAllCopyIra.TabIndex = 253
        Me.btnAllCopyIra.TabStop = False
        Me.btnAllCopyIra.Text = "設計評価の建築主から一括コピー"
        Me.btnAllCopyIra.UseVisualStyleBackColor = True
        '
        'lblGaiIra5
        '
        Me.lblGaiIra5.BackColor = System.Drawing.Color.Red
        Me.lblGaiIra5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiIra5.ForeColor = System.Drawing.Color.White
        Me.lblGaiIra5.Location = New System.Drawing.Point(140, 967)
        Me.lblGaiIra5.Name = "lblGaiIra5"
        Me.lblGaiIra5.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiIra5.TabIndex = 252
        Me.lblGaiIra5.Text = "外字あり"
        Me.lblGaiIra5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiIra5.Visible = False
        '
        'lblGaiIra4
        '
        Me.lblGaiIra4.BackColor = System.Drawing.Color.Red
        Me.lblGaiIra4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiIra4.ForeColor = System.Drawing.Color.White
        Me.lblGaiIra4.Location = New System.Drawing.Point(140, 730)
        Me.lblGaiIra4.Name = "lblGaiIra4"
        Me.lblGaiIra4.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiIra4.TabIndex = 252
        Me.lblGaiIra4.Text = "外字あり"
        Me.lblGaiIra4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiIra4.Visible = False
        '
        'lblGaiIra3
        '
        Me.lblGaiIra3.BackColor = System.Drawing.Color.Red
        Me.lblGaiIra3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiIra3.ForeColor = System.Drawing.Color.White
        Me.lblGaiIra3.Location = New System.Drawing.Point(140, 493)
        Me.lblGaiIra3.Name = "lblGaiIra3"
        Me.lblGaiIra3.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiIra3.TabIndex = 252
        Me.lblGaiIra3.Text = "外字あり"
        Me.lblGaiIra3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiIra3.Visible = False
        '
        'lblGaiIra2
        '
        Me.lblGaiIra2.BackColor = System.Drawing.Color.Red
        Me.lblGaiIra2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiIra2.ForeColor = System.Drawing.Color.White
        Me.lblGaiIra2.Location = New System.Drawing.Point(140, 256)
        Me.lblGaiIra2.Name = "lblGaiIra2"
        Me.lblGaiIra2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiIra2.TabIndex = 252
        Me.lblGaiIra2.Text = "外字あり"
        Me.lblGaiIra2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiIra2.Visible = False
        '
        'lblGaiIra1
        '
        Me.lblGaiIra1.BackColor = System.Drawing.Color.Red
        Me.lblGaiIra1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiIra1.ForeColor = System.Drawing.Color.White
        Me.lblGaiIra1.Location = New System.Drawing.Point(140, 17)
        Me.lblGaiIra1.Name = "lblGaiIra1"
        Me.lblGaiIra1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiIra1.TabIndex = 252
        Me.lblGaiIra1.Text = "外字あり"
        Me.lblGaiIra1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiIra1.Visible = False
        '
        'Label644
        '
        Me.Label644.BackColor = System.Drawing.Color.Green
        Me.Label644.ForeColor = System.Drawing.Color.White
        Me.Label644.Location = New System.Drawing.Point(14, 983)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(720, 2)
        Me.Label644.TabIndex = 220
        Me.Label644.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.btnIraAddCopy5)
        Me.Panel21.Controls.Add(Me._iraSel5)
        Me.Panel21.Controls.Add(Me.txtIraTel_5)
        Me.Panel21.Controls.Add(Me.cmbIraAdd_5_1)
        Me.Panel21.Controls.Add(Me.txtIraZip_5)
        Me.Panel21.Controls.Add(Me.btnIraClear5)
        Me.Panel21.Controls.Add(Me.btnIraSave5)
        Me.Panel21.Controls.Add(Me.btnIraRef5)
        Me.Panel21.Controls.Add(Me.Label645)
        Me.Panel21.Controls.Add(Me.Label646)
        Me.Panel21.Controls.Add(Me.Label647)
        Me.Panel21.Controls.Add(Me.Label648)
        Me.Panel21.Controls.Add(Me.Label649)
        Me.Panel21.Controls.Add(Me.Label650)
        Me.Panel21.Controls.Add(Me.Label651)
        Me.Panel21.Controls.Add(Me.Label652)
        Me.Panel21.Controls.Add(Me.Label653)
        Me.Panel21.Controls.Add(Me.Label654)
        Me.Panel21.Controls.Add(Me.txtIraAdd_5_4)
        Me.Panel21.Controls.Add(Me.txtIraAdd_5_3)
        Me.Panel21.Controls.Add(Me.txtIraAdd_5_2)
        Me.Panel21.Controls.Add(Me.txtIraName_5)
        Me.Panel21.Controls.Add(Me.txtIraName_K_5)
        Me.Panel21.Controls.Add(Me.txtIraComp_5)
        Me.Panel21.Controls.Add(Me.txtIraComp_K_5)
        Me.Panel21.Location = New System.Drawing.Point(16, 994)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(718, 190)
        Me.Panel21.TabIndex = 216
        '
        'btnIraAddCopy5
        '
        Me.btnIraAddCopy5.Location = New System.Drawing.Point(529, 164)
        Me.btnIraAddCopy5.Name = "btnIraAddCopy5"
        Me.btnIraAddCopy5.Size = New System.Drawing.Size(168, 22)
        Me.btnIraAddCopy5.TabIndex = 14
        Me.btnIraAddCopy5.Text = "代表の依頼者の住所をコピー"
        Me.btnIraAddCopy5.UseVisualStyleBackColor = True
        '
        '_iraSel5
        '
        Me._iraSel5.AutoSize = True
        Me._iraSel5.Location = New System.Drawing.Point(622, 72)
        Me._iraSel5.Name = "_iraSel5"
        Me._iraSel5.Size = New System.Drawing.Size(96, 40)
        Me._iraSel5.TabIndex = 13
        Me._iraSel5.Text = "依頼書表紙、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._iraSel5.UseVisualStyleBackColor = True
        '
        'txtIraTel_5
        '
        Me.txtIraTel_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraTel_5.Location = New System.Drawing.Point(123, 163)
        Me.txtIraTel_5.Name = "txtIraTel_5"
        Me.txtIraTel_5.Size = New System.Drawing.Size(120, 19)
        Me.txtIraTel_5.TabIndex = 9
        '
        'cmbIraAdd_5_1
        '
        Me.cmbIraAdd_5_1.FormattingEnabled = True
        Me.cmbIraAdd_5_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbIraAdd_5_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbIraAdd_5_1.Name = "cmbIraAdd_5_1"
        Me.cmbIraAdd_5_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbIraAdd_5_1.TabIndex = 5
        '
        'txtIraZip_5
        '
        Me.txtIraZip_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraZip_5.Location = New System.Drawing.Point(123, 82)
        Me.txtIraZip_5.Mask = "000-0000"
        Me.txtIraZip_5.Name = "txtIraZip_5"
        Me.txtIraZip_5.Size = New System.Drawing.Size(85, 19)
        Me.txtIraZip_5.TabIndex = 4
        '
        'btnIraClear5
        '
        Me.btnIraClear5.Location = New System.Drawing.Point(622, 47)
        Me.btnIraClear5.Name = "btnIraClear5"
        Me.btnIraClear5.Size = New System.Drawing.Size(75, 23)
        Me.btnIraClear5.TabIndex = 12
        Me.btnIraClear5.Text = "クリア"
        Me.btnIraClear5.UseVisualStyleBackColor = True
        '
        'btnIraSave5
        '
        Me.btnIraSave5.Location = New System.Drawing.Point(622, 25)
        Me.btnIraSave5.Name = "btnIraSave5"
        Me.btnIraSave5.Size = New System.Drawing.Size(75, 23)
        Me.btnIraSave5.TabIndex = 11
        Me.btnIraSave5.Text = "登録"
        Me.btnIraSave5.UseVisualStyleBackColor = True
        '
        'btnIraRef5
        '
        Me.btnIraRef5.Location = New System.Drawing.Point(622, 3)
        Me.btnIraRef5.Name = "btnIraRef5"
        Me.btnIraRef5.Size = New System.Drawing.Size(75, 23)
        Me.btnIraRef5.TabIndex = 10
        Me.btnIraRef5.Text = "参照"
        Me.btnIraRef5.UseVisualStyleBackColor = True
        '
        'Label645
        '
        Me.Label645.BackColor = System.Drawing.SystemColors.Control
        Me.Label645.Location = New System.Drawing.Point(241, 104)
        Me.Label645.Name = "Label645"
        Me.Label645.Size = New System.Drawing.Size(44, 19)
        Me.Label645.TabIndex = 88
        Me.Label645.Text = "市区郡"
        Me.Label645.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label646
        '
        Me.Label646.BackColor = System.Drawing.SystemColors.Control
        Me.Label646.Location = New System.Drawing.Point(2, 164)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(90, 19)
        Me.Label646.TabIndex = 87
        Me.Label646.Text = "電話番号"
        Me.Label646.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label647
        '
        Me.Label647.BackColor = System.Drawing.SystemColors.Control
        Me.Label647.Location = New System.Drawing.Point(2, 144)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(90, 19)
        Me.Label647.TabIndex = 86
        Me.Label647.Text = "番地"
        Me.Label647.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label648
        '
        Me.Label648.BackColor = System.Drawing.SystemColors.Control
        Me.Label648.Location = New System.Drawing.Point(2, 124)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(90, 19)
        Me.Label648.TabIndex = 85
        Me.Label648.Text = "区町村"
        Me.Label648.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label649
        '
        Me.Label649.BackColor = System.Drawing.SystemColors.Control
        Me.Label649.Location = New System.Drawing.Point(2, 104)
        Me.Label649.Name = "Label649"
        Me.Label649.Size = New System.Drawing.Size(90, 19)
        Me.Label649.TabIndex = 84
        Me.Label649.Text = "都道府県"
        Me.Label649.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label650
        '
        Me.Label650.BackColor = System.Drawing.SystemColors.Control
        Me.Label650.Location = New System.Drawing.Point(2, 84)
        Me.Label650.Name = "Label650"
        Me.Label650.Size = New System.Drawing.Size(90, 19)
        Me.Label650.TabIndex = 83
        Me.Label650.Text = "郵便番号"
        Me.Label650.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label651
        '
        Me.Label651.BackColor = System.Drawing.SystemColors.Control
        Me.Label651.Location = New System.Drawing.Point(2, 64)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(90, 19)
        Me.Label651.TabIndex = 82
        Me.Label651.Text = "氏名"
        Me.Label651.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label652
        '
        Me.Label652.BackColor = System.Drawing.SystemColors.Control
        Me.Label652.Location = New System.Drawing.Point(2, 44)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(107, 19)
        Me.Label652.TabIndex = 81
        Me.Label652.Text = "氏名のフリガナ(半角)"
        Me.Label652.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label653
        '
        Me.Label653.BackColor = System.Drawing.SystemColors.Control
        Me.Label653.Location = New System.Drawing.Point(2, 24)
        Me.Label653.Name = "Label653"
        Me.Label653.Size = New System.Drawing.Size(90, 19)
        Me.Label653.TabIndex = 80
        Me.Label653.Text = "会社名"
        Me.Label653.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label654
        '
        Me.Label654.BackColor = System.Drawing.SystemColors.Control
        Me.Label654.Location = New System.Drawing.Point(2, 4)
        Me.Label654.Name = "Label654"
        Me.Label654.Size = New System.Drawing.Size(121, 19)
        Me.Label654.TabIndex = 79
        Me.Label654.Text = "会社名のフリガナ(半角)"
        Me.Label654.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIraAdd_5_4
        '
        Me.txtIraAdd_5_4.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_5_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_5_4.Location = New System.Drawing.Point(123, 143)
        Me.txtIraAdd_5_4.Name = "txtIraAdd_5_4"
        Me.txtIraAdd_5_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_5_4.TabIndex = 8
        '
        'txtIraAdd_5_3
        '
        Me.txtIraAdd_5_3.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_5_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_5_3.Location = New System.Drawing.Point(123, 123)
        Me.txtIraAdd_5_3.Name = "txtIraAdd_5_3"
        Me.txtIraAdd_5_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_5_3.TabIndex = 7
        '
        'txtIraAdd_5_2
        '
        Me.txtIraAdd_5_2.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_5_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_5_2.Location = New System.Drawing.Point(284, 103)
        Me.txtIraAdd_5_2.Name = "txtIraAdd_5_2"
        Me.txtIraAdd_5_2.Size = New System.Drawing.Size(333, 19)
        Me.txtIraAdd_5_2.TabIndex = 6
        '
        'txtIraName_5
        '
        Me.txtIraName_5.BackColor = System.Drawing.Color.White
        Me.txtIraName_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraName_5.Location = New System.Drawing.Point(123, 63)
        Me.txtIraName_5.Name = "txtIraName_5"
        Me.txtIraName_5.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_5.TabIndex = 3
        '
        'txtIraName_K_5
        '
        Me.txtIraName_K_5.BackColor = System.Drawing.Color.White
        Me.txtIraName_K_5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraName_K_5.Location = New System.Drawing.Point(123, 43)
        Me.txtIraName_K_5.Name = "txtIraName_K_5"
        Me.txtIraName_K_5.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_K_5.TabIndex = 2
        '
        'txtIraComp_5
        '
        Me.txtIraComp_5.BackColor = System.Drawing.Color.White
        Me.txtIraComp_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraComp_5.Location = New System.Drawing.Point(123, 23)
        Me.txtIraComp_5.Name = "txtIraComp_5"
        Me.txtIraComp_5.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_5.TabIndex = 1
        '
        'txtIraComp_K_5
        '
        Me.txtIraComp_K_5.BackColor = System.Drawing.Color.White
        Me.txtIraComp_K_5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraComp_K_5.Location = New System.Drawing.Point(123, 3)
        Me.txtIraComp_K_5.Name = "txtIraComp_K_5"
        Me.txtIraComp_K_5.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_K_5.TabIndex = 0
        '
        'Label655
        '
        Me.Label655.BackColor = System.Drawing.SystemColors.Control
        Me.Label655.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label655.ForeColor = System.Drawing.Color.Green
        Me.Label655.Location = New System.Drawing.Point(14, 963)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(74, 20)
        Me.Label655.TabIndex = 219
        Me.Label655.Text = "5.依頼者"
        Me.Label655.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label656
        '
        Me.Label656.BackColor = System.Drawing.Color.Green
        Me.Label656.ForeColor = System.Drawing.Color.White
        Me.Label656.Location = New System.Drawing.Point(15, 746)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(720, 2)
        Me.Label656.TabIndex = 215
        Me.Label656.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label657
        '
        Me.Label657.BackColor = System.Drawing.Color.Green
        Me.Label657.ForeColor = System.Drawing.Color.White
        Me.Label657.Location = New System.Drawing.Point(14, 510)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(720, 2)
        Me.Label657.TabIndex = 214
        Me.Label657.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.btnIraAddCopy4)
        Me.Panel22.Controls.Add(Me._iraSel4)
        Me.Panel22.Controls.Add(Me.txtIraTel_4)
        Me.Panel22.Controls.Add(Me.cmbIraAdd_4_1)
        Me.Panel22.Controls.Add(Me.txtIraZip_4)
        Me.Panel22.Controls.Add(Me.btnIraClear4)
        Me.Panel22.Controls.Add(Me.btnIraSave4)
        Me.Panel22.Controls.Add(Me.btnIraRef4)
        Me.Panel22.Controls.Add(Me.Label658)
        Me.Panel22.Controls.Add(Me.Label659)
        Me.Panel22.Controls.Add(Me.Label660)
        Me.Panel22.Controls.Add(Me.Label661)
        Me.Panel22.Controls.Add(Me.Label662)
        Me.Panel22.Controls.Add(Me.Label663)
        Me.Panel22.Controls.Add(Me.Label664)
        Me.Panel22.Controls.Add(Me.Label665)
        Me.Panel22.Controls.Add(Me.Label666)
        Me.Panel22.Controls.Add(Me.Label667)
        Me.Panel22.Controls.Add(Me.txtIraAdd_4_4)
        Me.Panel22.Controls.Add(Me.txtIraAdd_4_3)
        Me.Panel22.Controls.Add(Me.txtIraAdd_4_2)
        Me.Panel22.Controls.Add(Me.txtIraName_4)
        Me.Panel22.Controls.Add(Me.txtIraName_K_4)
        Me.Panel22.Controls.Add(Me.txtIraComp_4)
        Me.Panel22.Controls.Add(Me.txtIraComp_K_4)
        Me.Panel22.Location = New System.Drawing.Point(16, 757)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(718, 190)
        Me.Panel22.TabIndex = 209
        '
        'btnIraAddCopy4
        '
        Me.btnIraAddCopy4.Location = New System.Drawing.Point(529, 164)
        Me.btnIraAddCopy4.Name = "btnIraAddCopy4"
        Me.btnIraAddCopy4.Size = New System.Drawing.Size(168, 22)
        Me.btnIraAddCopy4.TabIndex = 14
        Me.btnIraAddCopy4.Text = "代表の依頼者の住所をコピー"
        Me.btnIraAddCopy4.UseVisualStyleBackColor = True
        '
        '_iraSel4
        '
        Me._iraSel4.AutoSize = True
        Me._iraSel4.Location = New System.Drawing.Point(622, 72)
        Me._iraSel4.Name = "_iraSel4"
        Me._iraSel4.Size = New System.Drawing.Size(96, 40)
        Me._iraSel4.TabIndex = 13
        Me._iraSel4.Text = "依頼書表紙、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._iraSel4.UseVisualStyleBackColor = True
        '
        'txtIraTel_4
        '
        Me.txtIraTel_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraTel_4.Location = New System.Drawing.Point(123, 163)
        Me.txtIraTel_4.Name = "txtIraTel_4"
        Me.txtIraTel_4.Size = New System.Drawing.Size(120, 19)
        Me.txtIraTel_4.TabIndex = 9
        '
        'cmbIraAdd_4_1
        '
        Me.cmbIraAdd_4_1.FormattingEnabled = True
        Me.cmbIraAdd_4_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbIraAdd_4_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbIraAdd_4_1.Name = "cmbIraAdd_4_1"
        Me.cmbIraAdd_4_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbIraAdd_4_1.TabIndex = 5
        '
        'txtIraZip_4
        '
        Me.txtIraZip_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraZip_4.Location = New System.Drawing.Point(123, 82)
        Me.txtIraZip_4.Mask = "000-0000"
        Me.txtIraZip_4.Name = "txtIraZip_4"
        Me.txtIraZip_4.Size = New System.Drawing.Size(85, 19)
        Me.txtIraZip_4.TabIndex = 4
        '
        'btnIraClear4
        '
        Me.btnIraClear4.Location = New System.Drawing.Point(622, 47)
        Me.btnIraClear4.Name = "btnIraClear4"
        Me.btnIraClear4.Size = New System.Drawing.Size(75, 23)
        Me.btnIraClear4.TabIndex = 12
        Me.btnIraClear4.Text = "クリア"
        Me.btnIraClear4.UseVisualStyleBackColor = True
        '
        'btnIraSave4
        '
        Me.btnIraSave4.Location = New System.Drawing.Point(622, 25)
        Me.btnIraSave4.Name = "btnIraSave4"
        Me.btnIraSave4.Size = New System.Drawing.Size(75, 23)
        Me.btnIraSave4.TabIndex = 11
        Me.btnIraSave4.Text = "登録"
        Me.btnIraSave4.UseVisualStyleBackColor = True
        '
        'btnIraRef4
        '
        Me.btnIraRef4.Location = New System.Drawing.Point(622, 3)
        Me.btnIraRef4.Name = "btnIraRef4"
        Me.btnIraRef4.Size = New System.Drawing.Size(75, 23)
    End Sub

End Class
End Namespace

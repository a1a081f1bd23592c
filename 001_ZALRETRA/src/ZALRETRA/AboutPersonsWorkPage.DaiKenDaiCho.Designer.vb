Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtComp_Kana_K_A3.BackColor = System.Drawing.Color.White
        Me.txtComp_Kana_K_A3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_Kana_K_A3.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_Kana_K_A3.Name = "txtComp_Kana_K_A3"
        Me.txtComp_Kana_K_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_Kana_K_A3.TabIndex = 30
        '
        'Label524
        '
        Me.Label524.BackColor = System.Drawing.SystemColors.Control
        Me.Label524.Location = New System.Drawing.Point(241, 104)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(44, 19)
        Me.Label524.TabIndex = 88
        Me.Label524.Text = "市区郡"
        Me.Label524.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label525
        '
        Me.Label525.BackColor = System.Drawing.SystemColors.Control
        Me.Label525.Location = New System.Drawing.Point(2, 164)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(90, 19)
        Me.Label525.TabIndex = 87
        Me.Label525.Text = "電話番号"
        Me.Label525.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label526
        '
        Me.Label526.BackColor = System.Drawing.SystemColors.Control
        Me.Label526.Location = New System.Drawing.Point(2, 144)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(90, 19)
        Me.Label526.TabIndex = 86
        Me.Label526.Text = "番地"
        Me.Label526.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label527
        '
        Me.Label527.BackColor = System.Drawing.SystemColors.Control
        Me.Label527.Location = New System.Drawing.Point(2, 124)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(90, 19)
        Me.Label527.TabIndex = 85
        Me.Label527.Text = "区町村"
        Me.Label527.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label528
        '
        Me.Label528.BackColor = System.Drawing.SystemColors.Control
        Me.Label528.Location = New System.Drawing.Point(2, 104)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(90, 19)
        Me.Label528.TabIndex = 84
        Me.Label528.Text = "都道府県"
        Me.Label528.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label529
        '
        Me.Label529.BackColor = System.Drawing.SystemColors.Control
        Me.Label529.Location = New System.Drawing.Point(2, 84)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(90, 19)
        Me.Label529.TabIndex = 83
        Me.Label529.Text = "郵便番号"
        Me.Label529.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label530
        '
        Me.Label530.BackColor = System.Drawing.SystemColors.Control
        Me.Label530.Location = New System.Drawing.Point(2, 64)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(90, 19)
        Me.Label530.TabIndex = 82
        Me.Label530.Text = "氏名"
        Me.Label530.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label531
        '
        Me.Label531.BackColor = System.Drawing.SystemColors.Control
        Me.Label531.Location = New System.Drawing.Point(2, 44)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(112, 19)
        Me.Label531.TabIndex = 81
        Me.Label531.Text = "氏名のフリガナ(半角)"
        Me.Label531.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label532
        '
        Me.Label532.BackColor = System.Drawing.SystemColors.Control
        Me.Label532.Location = New System.Drawing.Point(2, 24)
        Me.Label532.Name = "Label532"
        Me.Label532.Size = New System.Drawing.Size(90, 19)
        Me.Label532.TabIndex = 80
        Me.Label532.Text = "会社名"
        Me.Label532.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label533
        '
        Me.Label533.BackColor = System.Drawing.SystemColors.Control
        Me.Label533.Location = New System.Drawing.Point(2, 4)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(128, 19)
        Me.Label533.TabIndex = 79
        Me.Label533.Text = "会社名のフリガナ(半角)"
        Me.Label533.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_A3_4
        '
        Me.txtAdd_K_A3_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A3_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_K_A3_4.Name = "txtAdd_K_A3_4"
        Me.txtAdd_K_A3_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_A3_4.TabIndex = 38
        '
        'txtAdd_K_A3_3
        '
        Me.txtAdd_K_A3_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A3_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_K_A3_3.Name = "txtAdd_K_A3_3"
        Me.txtAdd_K_A3_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_A3_3.TabIndex = 37
        '
        'btnDaiKenClear3
        '
        Me.btnDaiKenClear3.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiKenClear3.Name = "btnDaiKenClear3"
        Me.btnDaiKenClear3.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenClear3.TabIndex = 42
        Me.btnDaiKenClear3.Text = "クリア"
        Me.btnDaiKenClear3.UseVisualStyleBackColor = True
        '
        'txtAdd_K_A3_2
        '
        Me.txtAdd_K_A3_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A3_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_K_A3_2.Name = "txtAdd_K_A3_2"
        Me.txtAdd_K_A3_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_K_A3_2.TabIndex = 36
        '
        'btnDaiKenSave3
        '
        Me.btnDaiKenSave3.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiKenSave3.Name = "btnDaiKenSave3"
        Me.btnDaiKenSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenSave3.TabIndex = 41
        Me.btnDaiKenSave3.Text = "登録"
        Me.btnDaiKenSave3.UseVisualStyleBackColor = True
        '
        'txtName_K_A3
        '
        Me.txtName_K_A3.BackColor = System.Drawing.Color.White
        Me.txtName_K_A3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_K_A3.Location = New System.Drawing.Point(123, 63)
        Me.txtName_K_A3.Name = "txtName_K_A3"
        Me.txtName_K_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtName_K_A3.TabIndex = 33
        '
        'txtName_Kana_K_A3
        '
        Me.txtName_Kana_K_A3.BackColor = System.Drawing.Color.White
        Me.txtName_Kana_K_A3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_Kana_K_A3.Location = New System.Drawing.Point(123, 43)
        Me.txtName_Kana_K_A3.Name = "txtName_Kana_K_A3"
        Me.txtName_Kana_K_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtName_Kana_K_A3.TabIndex = 32
        '
        'btnDaiKenRefer3
        '
        Me.btnDaiKenRefer3.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiKenRefer3.Name = "btnDaiKenRefer3"
        Me.btnDaiKenRefer3.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenRefer3.TabIndex = 40
        Me.btnDaiKenRefer3.Text = "参照"
        Me.btnDaiKenRefer3.UseVisualStyleBackColor = True
        '
        'txtComp_K_A3
        '
        Me.txtComp_K_A3.BackColor = System.Drawing.Color.White
        Me.txtComp_K_A3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_K_A3.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_K_A3.Name = "txtComp_K_A3"
        Me.txtComp_K_A3.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_K_A3.TabIndex = 31
        '
        'btnDaiKenCopy3
        '
        Me.btnDaiKenCopy3.Location = New System.Drawing.Point(614, 164)
        Me.btnDaiKenCopy3.Name = "btnDaiKenCopy3"
        Me.btnDaiKenCopy3.Size = New System.Drawing.Size(88, 22)
        Me.btnDaiKenCopy3.TabIndex = 43
        Me.btnDaiKenCopy3.Text = "設計からコピー"
        Me.btnDaiKenCopy3.UseVisualStyleBackColor = True
        '
        'Label534
        '
        Me.Label534.BackColor = System.Drawing.SystemColors.Control
        Me.Label534.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label534.ForeColor = System.Drawing.Color.Green
        Me.Label534.Location = New System.Drawing.Point(14, 487)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(74, 20)
        Me.Label534.TabIndex = 228
        Me.Label534.Text = "3.建築主"
        Me.Label534.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label577
        '
        Me.Label577.BackColor = System.Drawing.SystemColors.Control
        Me.Label577.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label577.ForeColor = System.Drawing.Color.Green
        Me.Label577.Location = New System.Drawing.Point(14, 1420)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(86, 20)
        Me.Label577.TabIndex = 242
        Me.Label577.Text = "7.備考"
        Me.Label577.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label535
        '
        Me.Label535.BackColor = System.Drawing.SystemColors.Control
        Me.Label535.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label535.ForeColor = System.Drawing.Color.Green
        Me.Label535.Location = New System.Drawing.Point(14, 1203)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(86, 20)
        Me.Label535.TabIndex = 242
        Me.Label535.Text = "6.工事施工者"
        Me.Label535.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label536
        '
        Me.Label536.BackColor = System.Drawing.Color.Green
        Me.Label536.ForeColor = System.Drawing.Color.White
        Me.Label536.Location = New System.Drawing.Point(14, 272)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(720, 2)
        Me.Label536.TabIndex = 224
        Me.Label536.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.btnDaiKenClear5)
        Me.Panel7.Controls.Add(Me.cmbShikakuTouroku_K_B2)
        Me.Panel7.Controls.Add(Me.cmbShikaku_K_B2)
        Me.Panel7.Controls.Add(Me.cmbJimuTouroku_K_B2)
        Me.Panel7.Controls.Add(Me.cmbJimu_K_B2)
        Me.Panel7.Controls.Add(Me.txtTel_K_B2)
        Me.Panel7.Controls.Add(Me.cmbAdd_K_B2_1)
        Me.Panel7.Controls.Add(Me.txtZip_K_B2)
        Me.Panel7.Controls.Add(Me.btnDaiKenCopy5)
        Me.Panel7.Controls.Add(Me.Label537)
        Me.Panel7.Controls.Add(Me.Label538)
        Me.Panel7.Controls.Add(Me.Label539)
        Me.Panel7.Controls.Add(Me.Label540)
        Me.Panel7.Controls.Add(Me.txtAdd_K_B2_4)
        Me.Panel7.Controls.Add(Me.txtAdd_K_B2_3)
        Me.Panel7.Controls.Add(Me.Label541)
        Me.Panel7.Controls.Add(Me.txtAdd_K_B2_2)
        Me.Panel7.Controls.Add(Me.Label542)
        Me.Panel7.Controls.Add(Me.Label543)
        Me.Panel7.Controls.Add(Me.txtJimuNo_K_B2)
        Me.Panel7.Controls.Add(Me.Label544)
        Me.Panel7.Controls.Add(Me.Label545)
        Me.Panel7.Controls.Add(Me.Label546)
        Me.Panel7.Controls.Add(Me.Label547)
        Me.Panel7.Controls.Add(Me.txtName_K_B2)
        Me.Panel7.Controls.Add(Me.Label548)
        Me.Panel7.Controls.Add(Me.txtComp_K_B2)
        Me.Panel7.Controls.Add(Me.Label549)
        Me.Panel7.Controls.Add(Me.btnDaiKenSave5)
        Me.Panel7.Controls.Add(Me.txtShikakuNo_K_B2)
        Me.Panel7.Controls.Add(Me.Label550)
        Me.Panel7.Controls.Add(Me.btnDaiKenRefer5)
        Me.Panel7.Controls.Add(Me.Label551)
        Me.Panel7.Controls.Add(Me.Label552)
        Me.Panel7.Location = New System.Drawing.Point(16, 994)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(707, 190)
        Me.Panel7.TabIndex = 235
        '
        'btnDaiKenClear5
        '
        Me.btnDaiKenClear5.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiKenClear5.Name = "btnDaiKenClear5"
        Me.btnDaiKenClear5.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenClear5.TabIndex = 78
        Me.btnDaiKenClear5.Text = "クリア"
        Me.btnDaiKenClear5.UseVisualStyleBackColor = True
        '
        'cmbShikakuTouroku_K_B2
        '
        Me.cmbShikakuTouroku_K_B2.FormattingEnabled = True
        Me.cmbShikakuTouroku_K_B2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShikakuTouroku_K_B2.Location = New System.Drawing.Point(319, 2)
        Me.cmbShikakuTouroku_K_B2.Name = "cmbShikakuTouroku_K_B2"
        Me.cmbShikakuTouroku_K_B2.Size = New System.Drawing.Size(106, 20)
        Me.cmbShikakuTouroku_K_B2.TabIndex = 63
        '
        'cmbShikaku_K_B2
        '
        Me.cmbShikaku_K_B2.FormattingEnabled = True
        Me.cmbShikaku_K_B2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShikaku_K_B2.Location = New System.Drawing.Point(123, 2)
        Me.cmbShikaku_K_B2.Name = "cmbShikaku_K_B2"
        Me.cmbShikaku_K_B2.Size = New System.Drawing.Size(106, 20)
        Me.cmbShikaku_K_B2.TabIndex = 62
        '
        'cmbJimuTouroku_K_B2
        '
        Me.cmbJimuTouroku_K_B2.FormattingEnabled = True
        Me.cmbJimuTouroku_K_B2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbJimuTouroku_K_B2.Location = New System.Drawing.Point(319, 61)
        Me.cmbJimuTouroku_K_B2.Name = "cmbJimuTouroku_K_B2"
        Me.cmbJimuTouroku_K_B2.Size = New System.Drawing.Size(106, 20)
        Me.cmbJimuTouroku_K_B2.TabIndex = 68
        '
        'cmbJimu_K_B2
        '
        Me.cmbJimu_K_B2.FormattingEnabled = True
        Me.cmbJimu_K_B2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbJimu_K_B2.Location = New System.Drawing.Point(123, 61)
        Me.cmbJimu_K_B2.Name = "cmbJimu_K_B2"
        Me.cmbJimu_K_B2.Size = New System.Drawing.Size(106, 20)
        Me.cmbJimu_K_B2.TabIndex = 67
        '
        'txtTel_K_B2
        '
        Me.txtTel_K_B2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_K_B2.Location = New System.Drawing.Point(123, 162)
        Me.txtTel_K_B2.Name = "txtTel_K_B2"
        Me.txtTel_K_B2.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_K_B2.TabIndex = 75
        '
        'cmbAdd_K_B2_1
        '
        Me.cmbAdd_K_B2_1.FormattingEnabled = True
        Me.cmbAdd_K_B2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_K_B2_1.Location = New System.Drawing.Point(123, 101)
        Me.cmbAdd_K_B2_1.Name = "cmbAdd_K_B2_1"
        Me.cmbAdd_K_B2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_K_B2_1.TabIndex = 71
        '
        'txtZip_K_B2
        '
        Me.txtZip_K_B2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_K_B2.Location = New System.Drawing.Point(123, 81)
        Me.txtZip_K_B2.Mask = "000-0000"
        Me.txtZip_K_B2.Name = "txtZip_K_B2"
        Me.txtZip_K_B2.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_K_B2.TabIndex = 70
        '
        'btnDaiKenCopy5
        '
        Me.btnDaiKenCopy5.Location = New System.Drawing.Point(608, 164)
        Me.btnDaiKenCopy5.Name = "btnDaiKenCopy5"
        Me.btnDaiKenCopy5.Size = New System.Drawing.Size(94, 22)
        Me.btnDaiKenCopy5.TabIndex = 79
        Me.btnDaiKenCopy5.Text = "設計者からコピー"
        Me.btnDaiKenCopy5.UseVisualStyleBackColor = True
        '
        'Label537
        '
        Me.Label537.BackColor = System.Drawing.SystemColors.Control
        Me.Label537.Location = New System.Drawing.Point(2, 164)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(90, 19)
        Me.Label537.TabIndex = 159
        Me.Label537.Text = "電話番号"
        Me.Label537.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label538
        '
        Me.Label538.BackColor = System.Drawing.SystemColors.Control
        Me.Label538.Location = New System.Drawing.Point(2, 144)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(90, 19)
        Me.Label538.TabIndex = 126
        Me.Label538.Text = "番地"
        Me.Label538.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label539
        '
        Me.Label539.BackColor = System.Drawing.SystemColors.Control
        Me.Label539.Location = New System.Drawing.Point(2, 124)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(90, 19)
        Me.Label539.TabIndex = 125
        Me.Label539.Text = "区町村"
        Me.Label539.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label540
        '
        Me.Label540.BackColor = System.Drawing.SystemColors.Control
        Me.Label540.Location = New System.Drawing.Point(241, 104)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(42, 19)
        Me.Label540.TabIndex = 124
        Me.Label540.Text = "市区郡"
        Me.Label540.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_B2_4
        '
        Me.txtAdd_K_B2_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_B2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_B2_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_K_B2_4.Name = "txtAdd_K_B2_4"
        Me.txtAdd_K_B2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_B2_4.TabIndex = 74
        '
        'txtAdd_K_B2_3
        '
        Me.txtAdd_K_B2_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_B2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_B2_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_K_B2_3.Name = "txtAdd_K_B2_3"
        Me.txtAdd_K_B2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_B2_3.TabIndex = 73
        '
        'Label541
        '
        Me.Label541.BackColor = System.Drawing.SystemColors.Control
        Me.Label541.Location = New System.Drawing.Point(2, 104)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(90, 19)
        Me.Label541.TabIndex = 120
        Me.Label541.Text = "都道府県"
        Me.Label541.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_B2_2
        '
        Me.txtAdd_K_B2_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_B2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_B2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_K_B2_2.Name = "txtAdd_K_B2_2"
        Me.txtAdd_K_B2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_K_B2_2.TabIndex = 72
        '
        'Label542
        '
        Me.Label542.BackColor = System.Drawing.SystemColors.Control
        Me.Label542.Location = New System.Drawing.Point(2, 84)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(90, 19)
        Me.Label542.TabIndex = 118
        Me.Label542.Text = "郵便番号"
        Me.Label542.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label543
        '
        Me.Label543.BackColor = System.Drawing.SystemColors.Control
        Me.Label543.Location = New System.Drawing.Point(601, 65)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(25, 19)
        Me.Label543.TabIndex = 116
        Me.Label543.Text = "号"
        Me.Label543.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJimuNo_K_B2
        '
        Me.txtJimuNo_K_B2.BackColor = System.Drawing.Color.White
        Me.txtJimuNo_K_B2.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtJimuNo_K_B2.Location = New System.Drawing.Point(491, 63)
        Me.txtJimuNo_K_B2.Name = "txtJimuNo_K_B2"
        Me.txtJimuNo_K_B2.Size = New System.Drawing.Size(106, 19)
        Me.txtJimuNo_K_B2.TabIndex = 69
        '
        'Label544
        '
        Me.Label544.AutoSize = True
        Me.Label544.BackColor = System.Drawing.SystemColors.Control
        Me.Label544.Location = New System.Drawing.Point(425, 65)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(65, 12)
        Me.Label544.TabIndex = 114
        Me.Label544.Text = "知事登録第"
        Me.Label544.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label545
        '
        Me.Label545.BackColor = System.Drawing.SystemColors.Control
        Me.Label545.Location = New System.Drawing.Point(241, 65)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(81, 19)
        Me.Label545.TabIndex = 112
        Me.Label545.Text = "建築士事務所"
        Me.Label545.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label546
        '
        Me.Label546.BackColor = System.Drawing.SystemColors.Control
        Me.Label546.Location = New System.Drawing.Point(2, 64)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(90, 19)
        Me.Label546.TabIndex = 110
        Me.Label546.Text = "建築士事務所名"
        Me.Label546.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label547
        '
        Me.Label547.BackColor = System.Drawing.SystemColors.Control
        Me.Label547.Location = New System.Drawing.Point(2, 44)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(90, 19)
        Me.Label547.TabIndex = 109
        Me.Label547.Text = "氏名"
        Me.Label547.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_K_B2
        '
        Me.txtName_K_B2.BackColor = System.Drawing.Color.White
        Me.txtName_K_B2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_K_B2.Location = New System.Drawing.Point(123, 43)
        Me.txtName_K_B2.Name = "txtName_K_B2"
        Me.txtName_K_B2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_K_B2.TabIndex = 66
        '
        'Label548
        '
        Me.Label548.BackColor = System.Drawing.SystemColors.Control
        Me.Label548.Location = New System.Drawing.Point(2, 24)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(90, 19)
        Me.Label548.TabIndex = 107
        Me.Label548.Text = "会社名"
        Me.Label548.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComp_K_B2
        '
        Me.txtComp_K_B2.BackColor = System.Drawing.Color.White
        Me.txtComp_K_B2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_K_B2.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_K_B2.Name = "txtComp_K_B2"
        Me.txtComp_K_B2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_K_B2.TabIndex = 65
        '
        'Label549
        '
        Me.Label549.BackColor = System.Drawing.SystemColors.Control
        Me.Label549.Location = New System.Drawing.Point(601, 5)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(17, 19)
        Me.Label549.TabIndex = 105
        Me.Label549.Text = "号"
        Me.Label549.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiKenSave5
        '
        Me.btnDaiKenSave5.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiKenSave5.Name = "btnDaiKenSave5"
        Me.btnDaiKenSave5.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenSave5.TabIndex = 77
        Me.btnDaiKenSave5.Text = "登録"
        Me.btnDaiKenSave5.UseVisualStyleBackColor = True
        '
        'txtShikakuNo_K_B2
        '
        Me.txtShikakuNo_K_B2.BackColor = System.Drawing.Color.White
        Me.txtShikakuNo_K_B2.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtShikakuNo_K_B2.Location = New System.Drawing.Point(491, 3)
        Me.txtShikakuNo_K_B2.Name = "txtShikakuNo_K_B2"
        Me.txtShikakuNo_K_B2.Size = New System.Drawing.Size(106, 19)
        Me.txtShikakuNo_K_B2.TabIndex = 64
        '
        'Label550
        '
        Me.Label550.AutoSize = True
        Me.Label550.BackColor = System.Drawing.SystemColors.Control
        Me.Label550.Location = New System.Drawing.Point(445, 5)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(45, 12)
        Me.Label550.TabIndex = 103
        Me.Label550.Text = "登録 第"
        Me.Label550.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiKenRefer5
        '
        Me.btnDaiKenRefer5.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiKenRefer5.Name = "btnDaiKenRefer5"
        Me.btnDaiKenRefer5.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenRefer5.TabIndex = 76
        Me.btnDaiKenRefer5.Text = "参照"
        Me.btnDaiKenRefer5.UseVisualStyleBackColor = True
        '
        'Label551
        '
        Me.Label551.BackColor = System.Drawing.SystemColors.Control
        Me.Label551.Location = New System.Drawing.Point(235, 5)
        Me.Label551.Name = "Label551"
        Me.Label551.Size = New System.Drawing.Size(48, 19)
        Me.Label551.TabIndex = 101
        Me.Label551.Text = "建築士"
        Me.Label551.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label552
        '
        Me.Label552.BackColor = System.Drawing.SystemColors.Control
        Me.Label552.Location = New System.Drawing.Point(2, 4)
        Me.Label552.Name = "Label552"
        Me.Label552.Size = New System.Drawing.Size(90, 19)
        Me.Label552.TabIndex = 81
        Me.Label552.Text = "資格"
        Me.Label552.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label553
        '
        Me.Label553.BackColor = System.Drawing.SystemColors.Control
        Me.Label553.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label553.ForeColor = System.Drawing.Color.Green
        Me.Label553.Location = New System.Drawing.Point(14, 252)
        Me.Label553.Name = "Label553"
        Me.Label553.Size = New System.Drawing.Size(59, 20)
        Me.Label553.TabIndex = 223
        Me.Label553.Text = "2.代理者"
        Me.Label553.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.txtTel_K_A2)
        Me.Panel8.Controls.Add(Me.cmbAdd_K_A2_1)
        Me.Panel8.Controls.Add(Me.txtZip_K_A2)
        Me.Panel8.Controls.Add(Me.btnDaiKenClear2)
        Me.Panel8.Controls.Add(Me.btnDaiKenSave2)
        Me.Panel8.Controls.Add(Me.txtAdd_K_A2_2)
        Me.Panel8.Controls.Add(Me.txtComp_Kana_K_A2)
        Me.Panel8.Controls.Add(Me.btnDaiKenSekCopy2)
        Me.Panel8.Controls.Add(Me.Label554)
        Me.Panel8.Controls.Add(Me.Label555)
        Me.Panel8.Controls.Add(Me.Label556)
        Me.Panel8.Controls.Add(Me.Label557)
        Me.Panel8.Controls.Add(Me.Label558)
        Me.Panel8.Controls.Add(Me.Label559)
        Me.Panel8.Controls.Add(Me.Label560)
        Me.Panel8.Controls.Add(Me.Label561)
        Me.Panel8.Controls.Add(Me.Label562)
        Me.Panel8.Controls.Add(Me.Label563)
        Me.Panel8.Controls.Add(Me.txtAdd_K_A2_4)
        Me.Panel8.Controls.Add(Me.txtAdd_K_A2_3)
        Me.Panel8.Controls.Add(Me.txtName_K_A2)
        Me.Panel8.Controls.Add(Me.txtName_Kana_K_A2)
        Me.Panel8.Controls.Add(Me.txtComp_K_A2)
        Me.Panel8.Controls.Add(Me.btnDaiKenRefer2)
        Me.Panel8.Controls.Add(Me.btnDaiKenCopy2)
        Me.Panel8.Location = New System.Drawing.Point(16, 282)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(707, 190)
        Me.Panel8.TabIndex = 1
        '
        'txtTel_K_A2
        '
        Me.txtTel_K_A2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_K_A2.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_K_A2.Name = "txtTel_K_A2"
        Me.txtTel_K_A2.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_K_A2.TabIndex = 24
        '
        'cmbAdd_K_A2_1
        '
        Me.cmbAdd_K_A2_1.FormattingEnabled = True
        Me.cmbAdd_K_A2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_K_A2_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_K_A2_1.Name = "cmbAdd_K_A2_1"
        Me.cmbAdd_K_A2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_K_A2_1.TabIndex = 20
        '
        'txtZip_K_A2
        '
        Me.txtZip_K_A2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_K_A2.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_K_A2.Mask = "000-0000"
        Me.txtZip_K_A2.Name = "txtZip_K_A2"
        Me.txtZip_K_A2.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_K_A2.TabIndex = 19
        '
        'btnDaiKenClear2
        '
        Me.btnDaiKenClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiKenClear2.Name = "btnDaiKenClear2"
        Me.btnDaiKenClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenClear2.TabIndex = 28
        Me.btnDaiKenClear2.Text = "クリア"
        Me.btnDaiKenClear2.UseVisualStyleBackColor = True
        '
        'btnDaiKenSave2
        '
        Me.btnDaiKenSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiKenSave2.Name = "btnDaiKenSave2"
        Me.btnDaiKenSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenSave2.TabIndex = 27
        Me.btnDaiKenSave2.Text = "登録"
        Me.btnDaiKenSave2.UseVisualStyleBackColor = True
        '
        'txtAdd_K_A2_2
        '
        Me.txtAdd_K_A2_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_K_A2_2.Name = "txtAdd_K_A2_2"
        Me.txtAdd_K_A2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_K_A2_2.TabIndex = 21
        '
        'txtComp_Kana_K_A2
        '
        Me.txtComp_Kana_K_A2.BackColor = System.Drawing.Color.White
        Me.txtComp_Kana_K_A2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_Kana_K_A2.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_Kana_K_A2.Name = "txtComp_Kana_K_A2"
        Me.txtComp_Kana_K_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_Kana_K_A2.TabIndex = 15
        '
        'btnDaiKenSekCopy2
        '
        Me.btnDaiKenSekCopy2.Location = New System.Drawing.Point(472, 164)
        Me.btnDaiKenSekCopy2.Name = "btnDaiKenSekCopy2"
        Me.btnDaiKenSekCopy2.Size = New System.Drawing.Size(140, 22)
        Me.btnDaiKenSekCopy2.TabIndex = 25
        Me.btnDaiKenSekCopy2.Text = "代理者を設計者にコピー"
        Me.btnDaiKenSekCopy2.UseVisualStyleBackColor = True
        '
        'Label554
        '
        Me.Label554.BackColor = System.Drawing.SystemColors.Control
        Me.Label554.Location = New System.Drawing.Point(2, 164)
        Me.Label554.Name = "Label554"
        Me.Label554.Size = New System.Drawing.Size(90, 19)
        Me.Label554.TabIndex = 64
        Me.Label554.Text = "電話番号"
        Me.Label554.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label555
        '
        Me.Label555.BackColor = System.Drawing.SystemColors.Control
        Me.Label555.Location = New System.Drawing.Point(2, 144)
        Me.Label555.Name = "Label555"
        Me.Label555.Size = New System.Drawing.Size(90, 19)
        Me.Label555.TabIndex = 63
        Me.Label555.Text = "番地"
        Me.Label555.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label556
        '
        Me.Label556.BackColor = System.Drawing.SystemColors.Control
        Me.Label556.Location = New System.Drawing.Point(2, 124)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(90, 19)
        Me.Label556.TabIndex = 62
        Me.Label556.Text = "区町村"
        Me.Label556.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label557
        '
        Me.Label557.BackColor = System.Drawing.SystemColors.Control
        Me.Label557.Location = New System.Drawing.Point(2, 104)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(90, 19)
        Me.Label557.TabIndex = 61
        Me.Label557.Text = "都道府県"
        Me.Label557.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label558
        '
        Me.Label558.BackColor = System.Drawing.SystemColors.Control
        Me.Label558.Location = New System.Drawing.Point(2, 84)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(90, 19)
        Me.Label558.TabIndex = 60
        Me.Label558.Text = "郵便番号"
        Me.Label558.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label559
        '
        Me.Label559.BackColor = System.Drawing.SystemColors.Control
        Me.Label559.Location = New System.Drawing.Point(2, 64)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(90, 19)
        Me.Label559.TabIndex = 59
        Me.Label559.Text = "氏名"
        Me.Label559.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label560
        '
        Me.Label560.BackColor = System.Drawing.SystemColors.Control
        Me.Label560.Location = New System.Drawing.Point(2, 44)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(112, 19)
        Me.Label560.TabIndex = 58
        Me.Label560.Text = "氏名のフリガナ(半角)"
        Me.Label560.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label561
        '
        Me.Label561.BackColor = System.Drawing.SystemColors.Control
        Me.Label561.Location = New System.Drawing.Point(2, 24)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(90, 19)
        Me.Label561.TabIndex = 57
        Me.Label561.Text = "会社名"
        Me.Label561.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label562
        '
        Me.Label562.BackColor = System.Drawing.SystemColors.Control
        Me.Label562.Location = New System.Drawing.Point(2, 4)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(128, 19)
        Me.Label562.TabIndex = 56
        Me.Label562.Text = "会社名のフリガナ(半角)"
        Me.Label562.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label563
        '
        Me.Label563.BackColor = System.Drawing.SystemColors.Control
        Me.Label563.Location = New System.Drawing.Point(241, 104)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(46, 19)
        Me.Label563.TabIndex = 55
        Me.Label563.Text = "市区郡"
        Me.Label563.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_A2_4
        '
        Me.txtAdd_K_A2_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A2_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_K_A2_4.Name = "txtAdd_K_A2_4"
        Me.txtAdd_K_A2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_A2_4.TabIndex = 23
        '
        'txtAdd_K_A2_3
        '
        Me.txtAdd_K_A2_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A2_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_K_A2_3.Name = "txtAdd_K_A2_3"
        Me.txtAdd_K_A2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_A2_3.TabIndex = 22
        '
        'txtName_K_A2
        '
        Me.txtName_K_A2.BackColor = System.Drawing.Color.White
        Me.txtName_K_A2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_K_A2.Location = New System.Drawing.Point(123, 63)
        Me.txtName_K_A2.Name = "txtName_K_A2"
        Me.txtName_K_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_K_A2.TabIndex = 18
        '
        'txtName_Kana_K_A2
        '
        Me.txtName_Kana_K_A2.BackColor = System.Drawing.Color.White
        Me.txtName_Kana_K_A2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_Kana_K_A2.Location = New System.Drawing.Point(123, 43)
        Me.txtName_Kana_K_A2.Name = "txtName_Kana_K_A2"
        Me.txtName_Kana_K_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_Kana_K_A2.TabIndex = 17
        '
        'txtComp_K_A2
        '
        Me.txtComp_K_A2.BackColor = System.Drawing.Color.White
        Me.txtComp_K_A2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_K_A2.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_K_A2.Name = "txtComp_K_A2"
        Me.txtComp_K_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_K_A2.TabIndex = 16
        '
        'btnDaiKenRefer2
        '
        Me.btnDaiKenRefer2.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiKenRefer2.Name = "btnDaiKenRefer2"
        Me.btnDaiKenRefer2.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenRefer2.TabIndex = 26
        Me.btnDaiKenRefer2.Text = "参照"
        Me.btnDaiKenRefer2.UseVisualStyleBackColor = True
        '
        'btnDaiKenCopy2
        '
        Me.btnDaiKenCopy2.Location = New System.Drawing.Point(614, 164)
        Me.btnDaiKenCopy2.Name = "btnDaiKenCopy2"
        Me.btnDaiKenCopy2.Size = New System.Drawing.Size(88, 22)
        Me.btnDaiKenCopy2.TabIndex = 29
        Me.btnDaiKenCopy2.Text = "設計からコピー"
        Me.btnDaiKenCopy2.UseVisualStyleBackColor = True
        '
        'Label564
        '
        Me.Label564.BackColor = System.Drawing.Color.Green
        Me.Label564.ForeColor = System.Drawing.Color.White
        Me.Label564.Location = New System.Drawing.Point(14, 33)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(720, 2)
        Me.Label564.TabIndex = 219
        Me.Label564.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label565
        '
        Me.Label565.BackColor = System.Drawing.SystemColors.Control
        Me.Label565.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label565.ForeColor = System.Drawing.Color.Green
        Me.Label565.Location = New System.Drawing.Point(14, 13)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(134, 20)
        Me.Label565.TabIndex = 218
        Me.Label565.Text = "1.申請者"
        Me.Label565.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label566
        '
        Me.Label566.BackColor = System.Drawing.SystemColors.Control
        Me.Label566.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label566.ForeColor = System.Drawing.Color.Green
        Me.Label566.Location = New System.Drawing.Point(14, 963)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(86, 20)
        Me.Label566.TabIndex = 241
        Me.Label566.Text = "5.工事監理者"
        Me.Label566.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.txtTel_K_A1)
        Me.Panel9.Controls.Add(Me.cmbAdd_K_A1_1)
        Me.Panel9.Controls.Add(Me.txtZip_K_A1)
        Me.Panel9.Controls.Add(Me.btnDaiKenClear1)
        Me.Panel9.Controls.Add(Me.btnDaiKenSave1)
        Me.Panel9.Controls.Add(Me.btnDaiKenSekCopy1)
        Me.Panel9.Controls.Add(Me.txtComp_kana_K_A1)
        Me.Panel9.Controls.Add(Me.txtAdd_K_A1_2)
        Me.Panel9.Controls.Add(Me.Label567)
        Me.Panel9.Controls.Add(Me.Label568)
        Me.Panel9.Controls.Add(Me.Label569)
        Me.Panel9.Controls.Add(Me.txtAdd_K_A1_4)
        Me.Panel9.Controls.Add(Me.Label570)
        Me.Panel9.Controls.Add(Me.txtAdd_K_A1_3)
        Me.Panel9.Controls.Add(Me.Label571)
        Me.Panel9.Controls.Add(Me.Label572)
        Me.Panel9.Controls.Add(Me.Label573)
        Me.Panel9.Controls.Add(Me.txtName_K_A1)
        Me.Panel9.Controls.Add(Me.Label574)
        Me.Panel9.Controls.Add(Me.txtName_kana_K_A1)
        Me.Panel9.Controls.Add(Me.Label575)
        Me.Panel9.Controls.Add(Me.txtComp_K_A1)
        Me.Panel9.Controls.Add(Me.Label576)
        Me.Panel9.Controls.Add(Me.btnDaiKenCopy1)
        Me.Panel9.Controls.Add(Me.btnDaiKenRefer1)
        Me.Panel9.Location = New System.Drawing.Point(16, 43)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(707, 190)
        Me.Panel9.TabIndex = 0
        '
        'txtTel_K_A1
        '
        Me.txtTel_K_A1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_K_A1.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_K_A1.Name = "txtTel_K_A1"
        Me.txtTel_K_A1.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_K_A1.TabIndex = 9
        '
        'cmbAdd_K_A1_1
        '
        Me.cmbAdd_K_A1_1.FormattingEnabled = True
        Me.cmbAdd_K_A1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_K_A1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_K_A1_1.Name = "cmbAdd_K_A1_1"
        Me.cmbAdd_K_A1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_K_A1_1.TabIndex = 5
        '
        'txtZip_K_A1
        '
        Me.txtZip_K_A1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_K_A1.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_K_A1.Mask = "000-0000"
        Me.txtZip_K_A1.Name = "txtZip_K_A1"
        Me.txtZip_K_A1.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_K_A1.TabIndex = 4
        '
        'btnDaiKenClear1
        '
        Me.btnDaiKenClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiKenClear1.Name = "btnDaiKenClear1"
        Me.btnDaiKenClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenClear1.TabIndex = 13
        Me.btnDaiKenClear1.Text = "クリア"
        Me.btnDaiKenClear1.UseVisualStyleBackColor = True
        '
        'btnDaiKenSave1
        '
        Me.btnDaiKenSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiKenSave1.Name = "btnDaiKenSave1"
        Me.btnDaiKenSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenSave1.TabIndex = 12
        Me.btnDaiKenSave1.Text = "登録"
        Me.btnDaiKenSave1.UseVisualStyleBackColor = True
        '
        'btnDaiKenSekCopy1
        '
        Me.btnDaiKenSekCopy1.Location = New System.Drawing.Point(472, 164)
        Me.btnDaiKenSekCopy1.Name = "btnDaiKenSekCopy1"
        Me.btnDaiKenSekCopy1.Size = New System.Drawing.Size(140, 22)
        Me.btnDaiKenSekCopy1.TabIndex = 10
        Me.btnDaiKenSekCopy1.Text = "申請者を建築主にコピー"
        Me.btnDaiKenSekCopy1.UseVisualStyleBackColor = True
        '
        'txtComp_kana_K_A1
        '
        Me.txtComp_kana_K_A1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_kana_K_A1.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_kana_K_A1.Name = "txtComp_kana_K_A1"
        Me.txtComp_kana_K_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_kana_K_A1.TabIndex = 0
        '
        'txtAdd_K_A1_2
        '
        Me.txtAdd_K_A1_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_K_A1_2.Name = "txtAdd_K_A1_2"
        Me.txtAdd_K_A1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_K_A1_2.TabIndex = 6
        '
        'Label567
        '
        Me.Label567.BackColor = System.Drawing.SystemColors.Control
        Me.Label567.Location = New System.Drawing.Point(241, 104)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(43, 19)
        Me.Label567.TabIndex = 55
        Me.Label567.Text = "市区郡"
        Me.Label567.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label568
        '
        Me.Label568.BackColor = System.Drawing.SystemColors.Control
        Me.Label568.Location = New System.Drawing.Point(2, 164)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(90, 19)
        Me.Label568.TabIndex = 51
        Me.Label568.Text = "電話番号"
        Me.Label568.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label569
        '
        Me.Label569.BackColor = System.Drawing.SystemColors.Control
        Me.Label569.Location = New System.Drawing.Point(2, 144)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(90, 19)
        Me.Label569.TabIndex = 49
        Me.Label569.Text = "番地"
        Me.Label569.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_A1_4
        '
        Me.txtAdd_K_A1_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_K_A1_4.Name = "txtAdd_K_A1_4"
        Me.txtAdd_K_A1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_A1_4.TabIndex = 8
        '
        'Label570
        '
        Me.Label570.BackColor = System.Drawing.SystemColors.Control
        Me.Label570.Location = New System.Drawing.Point(2, 124)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(90, 19)
        Me.Label570.TabIndex = 47
        Me.Label570.Text = "区町村"
        Me.Label570.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_K_A1_3
        '
        Me.txtAdd_K_A1_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_K_A1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_K_A1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_K_A1_3.Name = "txtAdd_K_A1_3"
        Me.txtAdd_K_A1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_K_A1_3.TabIndex = 7
        '
        'Label571
        '
        Me.Label571.BackColor = System.Drawing.SystemColors.Control
        Me.Label571.Location = New System.Drawing.Point(2, 104)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(90, 19)
        Me.Label571.TabIndex = 45
        Me.Label571.Text = "都道府県"
        Me.Label571.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label572
        '
        Me.Label572.BackColor = System.Drawing.SystemColors.Control
        Me.Label572.Location = New System.Drawing.Point(2, 84)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(90, 19)
        Me.Label572.TabIndex = 43
        Me.Label572.Text = "郵便番号"
        Me.Label572.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label573
        '
        Me.Label573.BackColor = System.Drawing.SystemColors.Control
        Me.Label573.Location = New System.Drawing.Point(2, 64)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(90, 19)
        Me.Label573.TabIndex = 41
        Me.Label573.Text = "氏名"
        Me.Label573.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_K_A1
        '
        Me.txtName_K_A1.BackColor = System.Drawing.Color.White
        Me.txtName_K_A1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_K_A1.Location = New System.Drawing.Point(123, 63)
        Me.txtName_K_A1.Name = "txtName_K_A1"
        Me.txtName_K_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_K_A1.TabIndex = 3
        '
        'Label574
        '
        Me.Label574.BackColor = System.Drawing.SystemColors.Control
        Me.Label574.Location = New System.Drawing.Point(2, 44)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(112, 19)
        Me.Label574.TabIndex = 39
        Me.Label574.Text = "氏名のフリガナ(半角)"
        Me.Label574.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName_kana_K_A1
        '
        Me.txtName_kana_K_A1.BackColor = System.Drawing.Color.White
        Me.txtName_kana_K_A1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_kana_K_A1.Location = New System.Drawing.Point(123, 43)
        Me.txtName_kana_K_A1.Name = "txtName_kana_K_A1"
        Me.txtName_kana_K_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_kana_K_A1.TabIndex = 2
        '
        'Label575
        '
        Me.Label575.BackColor = System.Drawing.SystemColors.Control
        Me.Label575.Location = New System.Drawing.Point(2, 24)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(90, 19)
        Me.Label575.TabIndex = 37
        Me.Label575.Text = "会社名"
        Me.Label575.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComp_K_A1
        '
        Me.txtComp_K_A1.BackColor = System.Drawing.Color.White
        Me.txtComp_K_A1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_K_A1.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_K_A1.Name = "txtComp_K_A1"
        Me.txtComp_K_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_K_A1.TabIndex = 1
        '
        'Label576
        '
        Me.Label576.BackColor = System.Drawing.SystemColors.Control
        Me.Label576.Location = New System.Drawing.Point(2, 4)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(128, 19)
        Me.Label576.TabIndex = 35
        Me.Label576.Text = "会社名のフリガナ(半角)"
        Me.Label576.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiKenCopy1
        '
        Me.btnDaiKenCopy1.Location = New System.Drawing.Point(613, 164)
        Me.btnDaiKenCopy1.Name = "btnDaiKenCopy1"
        Me.btnDaiKenCopy1.Size = New System.Drawing.Size(88, 22)
        Me.btnDaiKenCopy1.TabIndex = 14
        Me.btnDaiKenCopy1.Text = "設計からコピー"
        Me.btnDaiKenCopy1.UseVisualStyleBackColor = True
        '
        'btnDaiKenRefer1
        '
        Me.btnDaiKenRefer1.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiKenRefer1.Name = "btnDaiKenRefer1"
        Me.btnDaiKenRefer1.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiKenRefer1.TabIndex = 11
        Me.btnDaiKenRefer1.Text = "参照"
        Me.btnDaiKenRefer1.UseVisualStyleBackColor = True
        '
        'TabDaihyouCho
        '
        Me.TabDaihyouCho.Controls.Add(Me.Panel12)
        Me.TabDaihyouCho.Location = New System.Drawing.Point(4, 22)
        Me.TabDaihyouCho.Name = "TabDaihyouCho"
        Me.TabDaihyouCho.Size = New System.Drawing.Size(895, 725)
        Me.TabDaihyouCho.TabIndex = 9
        Me.TabDaihyouCho.Text = "代表（長期）"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lblGaiDaiCho2)
        Me.Panel12.Controls.Add(Me.lblGaiDaiCho1)
        Me.Panel12.Controls.Add(Me.Label66)
        Me.Panel12.Controls.Add(Me.Panel16)
        Me.Panel12.Controls.Add(Me.Label600)
        Me.Panel12.Controls.Add(Me.Label603)
        Me.Panel12.Controls.Add(Me.Label620)
        Me.Panel12.Controls.Add(Me.Panel18)
        Me.Panel12.Location = New System.Drawing.Point(12, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(748, 1582)
        Me.Panel12.TabIndex = 222
        '
        'lblGaiDaiCho2
        '
        Me.lblGaiDaiCho2.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiCho2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiCho2.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiCho2.Location = New System.Drawing.Point(140, 256)
        Me.lblGaiDaiCho2.Name = "lblGaiDaiCho2"
        Me.lblGaiDaiCho2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiCho2.TabIndex = 246
        Me.lblGaiDaiCho2.Text = "外字あり"
        Me.lblGaiDaiCho2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiCho2.Visible = False
        '
        'lblGaiDaiCho1
        '
        Me.lblGaiDaiCho1.BackColor = System.Drawing.Color.Red
        Me.lblGaiDaiCho1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiDaiCho1.ForeColor = System.Drawing.Color.White
        Me.lblGaiDaiCho1.Location = New System.Drawing.Point(140, 17)
        Me.lblGaiDaiCho1.Name = "lblGaiDaiCho1"
        Me.lblGaiDaiCho1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiDaiCho1.TabIndex = 246
        Me.lblGaiDaiCho1.Text = "外字あり"
        Me.lblGaiDaiCho1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiDaiCho1.Visible = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Green
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(14, 33)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(720, 2)
        Me.Label66.TabIndex = 233
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.txtTel_C_A1)
        Me.Panel16.Controls.Add(Me.cmbAdd_C_A1_1)
        Me.Panel16.Controls.Add(Me.txtZip_C_A1)
        Me.Panel16.Controls.Add(Me.txtName_kana_C_A1)
        Me.Panel16.Controls.Add(Me.btnDaiChoCopy1)
        Me.Panel16.Controls.Add(Me.btnDaiChoClear1)
        Me.Panel16.Controls.Add(Me.btnDaiChoSave1)
        Me.Panel16.Controls.Add(Me.btnDaiChoRefer1)
        Me.Panel16.Controls.Add(Me.Label590)
        Me.Panel16.Controls.Add(Me.Label591)
        Me.Panel16.Controls.Add(Me.Label592)
        Me.Panel16.Controls.Add(Me.Label593)
        Me.Panel16.Controls.Add(Me.Label594)
        Me.Panel16.Controls.Add(Me.Label595)
        Me.Panel16.Controls.Add(Me.Label596)
        Me.Panel16.Controls.Add(Me.Label597)
        Me.Panel16.Controls.Add(Me.Label598)
        Me.Panel16.Controls.Add(Me.Label599)
        Me.Panel16.Controls.Add(Me.txtAdd_C_A1_4)
        Me.Panel16.Controls.Add(Me.txtAdd_C_A1_3)
        Me.Panel16.Controls.Add(Me.txtAdd_C_A1_2)
        Me.Panel16.Controls.Add(Me.txtName_C_A1)
        Me.Panel16.Controls.Add(Me.txtComp_C_A1)
        Me.Panel16.Controls.Add(Me.txtComp_kana_C_A1)
        Me.Panel16.Location = New System.Drawing.Point(16, 43)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(707, 190)
        Me.Panel16.TabIndex = 0
        '
        'txtTel_C_A1
        '
        Me.txtTel_C_A1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_C_A1.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_C_A1.Name = "txtTel_C_A1"
        Me.txtTel_C_A1.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_C_A1.TabIndex = 9
        '
        'cmbAdd_C_A1_1
        '
        Me.cmbAdd_C_A1_1.FormattingEnabled = True
        Me.cmbAdd_C_A1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_C_A1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_C_A1_1.Name = "cmbAdd_C_A1_1"
        Me.cmbAdd_C_A1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_C_A1_1.TabIndex = 5
        '
        'txtZip_C_A1
        '
        Me.txtZip_C_A1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_C_A1.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_C_A1.Mask = "000-0000"
        Me.txtZip_C_A1.Name = "txtZip_C_A1"
        Me.txtZip_C_A1.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_C_A1.TabIndex = 4
        '
        'txtName_kana_C_A1
        '
        Me.txtName_kana_C_A1.BackColor = System.Drawing.Color.White
        Me.txtName_kana_C_A1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_kana_C_A1.Location = New System.Drawing.Point(123, 43)
        Me.txtName_kana_C_A1.Name = "txtName_kana_C_A1"
        Me.txtName_kana_C_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_kana_C_A1.TabIndex = 2
        '
        'btnDaiChoCopy1
        '
        Me.btnDaiChoCopy1.Location = New System.Drawing.Point(548, 164)
        Me.btnDaiChoCopy1.Name = "btnDaiChoCopy1"
        Me.btnDaiChoCopy1.Size = New System.Drawing.Size(154, 22)
        Me.btnDaiChoCopy1.TabIndex = 13
        Me.btnDaiChoCopy1.Text = "設計評価の建築主からコピー"
        Me.btnDaiChoCopy1.UseVisualStyleBackColor = True
        '
        'btnDaiChoClear1
        '
        Me.btnDaiChoClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiChoClear1.Name = "btnDaiChoClear1"
        Me.btnDaiChoClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiChoClear1.TabIndex = 12
        Me.btnDaiChoClear1.Text = "クリア"
        Me.btnDaiChoClear1.UseVisualStyleBackColor = True
        '
        'btnDaiChoSave1
        '
        Me.btnDaiChoSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiChoSave1.Name = "btnDaiChoSave1"
        Me.btnDaiChoSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiChoSave1.TabIndex = 11
        Me.btnDaiChoSave1.Text = "登録"
        Me.btnDaiChoSave1.UseVisualStyleBackColor = True
        '
        'btnDaiChoRefer1
        '
        Me.btnDaiChoRefer1.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiChoRefer1.Name = "btnDaiChoRefer1"
        Me.btnDaiChoRefer1.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiChoRefer1.TabIndex = 10
        Me.btnDaiChoRefer1.Text = "参照"
        Me.btnDaiChoRefer1.UseVisualStyleBackColor = True
        '
        'Label590
        '
        Me.Label590.BackColor = System.Drawing.SystemColors.Control
        Me.Label590.Location = New System.Drawing.Point(241, 104)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(44, 19)
        Me.Label590.TabIndex = 88
        Me.Label590.Text = "市区郡"
        Me.Label590.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label591
        '
        Me.Label591.BackColor = System.Drawing.SystemColors.Control
        Me.Label591.Location = New System.Drawing.Point(2, 164)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(90, 19)
        Me.Label591.TabIndex = 87
        Me.Label591.Text = "電話番号"
        Me.Label591.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label592
        '
        Me.Label592.BackColor = System.Drawing.SystemColors.Control
        Me.Label592.Location = New System.Drawing.Point(2, 144)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(90, 19)
        Me.Label592.TabIndex = 86
        Me.Label592.Text = "番地"
        Me.Label592.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label593
        '
        Me.Label593.BackColor = System.Drawing.SystemColors.Control
        Me.Label593.Location = New System.Drawing.Point(2, 124)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(90, 19)
        Me.Label593.TabIndex = 85
        Me.Label593.Text = "区町村"
        Me.Label593.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label594
        '
        Me.Label594.BackColor = System.Drawing.SystemColors.Control
        Me.Label594.Location = New System.Drawing.Point(2, 104)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(90, 19)
        Me.Label594.TabIndex = 84
        Me.Label594.Text = "都道府県"
        Me.Label594.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label595
        '
        Me.Label595.BackColor = System.Drawing.SystemColors.Control
        Me.Label595.Location = New System.Drawing.Point(2, 84)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(90, 19)
        Me.Label595.TabIndex = 83
        Me.Label595.Text = "郵便番号"
        Me.Label595.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label596
        '
        Me.Label596.BackColor = System.Drawing.SystemColors.Control
        Me.Label596.Location = New System.Drawing.Point(2, 64)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(90, 19)
        Me.Label596.TabIndex = 82
        Me.Label596.Text = "氏名"
        Me.Label596.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label597
        '
        Me.Label597.BackColor = System.Drawing.SystemColors.Control
        Me.Label597.Location = New System.Drawing.Point(2, 44)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(121, 19)
        Me.Label597.TabIndex = 81
        Me.Label597.Text = "氏名のフリガナ(半角)"
        Me.Label597.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label598
        '
        Me.Label598.BackColor = System.Drawing.SystemColors.Control
        Me.Label598.Location = New System.Drawing.Point(2, 24)
        Me.Label598.Name = "Label598"
        Me.Label598.Size = New System.Drawing.Size(90, 19)
        Me.Label598.TabIndex = 80
        Me.Label598.Text = "会社名"
    End Sub
End Class
End Namespace

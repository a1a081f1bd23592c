Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.pnlKanri2.Controls.Add(Me.Label347)
        Me.pnlKanri2.Controls.Add(Me.txtKanriComp_2)
        Me.pnlKanri2.Controls.Add(Me.Label348)
        Me.pnlKanri2.Controls.Add(Me.txtKanriShikakuNo_2)
        Me.pnlKanri2.Controls.Add(Me.Label349)
        Me.pnlKanri2.Controls.Add(Me.Label350)
        Me.pnlKanri2.Controls.Add(Me.Label351)
        Me.pnlKanri2.Location = New System.Drawing.Point(16, 282)
        Me.pnlKanri2.Name = "pnlKanri2"
        Me.pnlKanri2.Size = New System.Drawing.Size(707, 190)
        Me.pnlKanri2.TabIndex = 212
        '
        'cmbKanriShikakuTouroku_2
        '
        Me.cmbKanriShikakuTouroku_2.FormattingEnabled = True
        Me.cmbKanriShikakuTouroku_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriShikakuTouroku_2.Location = New System.Drawing.Point(319, 2)
        Me.cmbKanriShikakuTouroku_2.Name = "cmbKanriShikakuTouroku_2"
        Me.cmbKanriShikakuTouroku_2.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriShikakuTouroku_2.TabIndex = 1
        '
        'cmbKanriShikaku_2
        '
        Me.cmbKanriShikaku_2.FormattingEnabled = True
        Me.cmbKanriShikaku_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriShikaku_2.Location = New System.Drawing.Point(123, 2)
        Me.cmbKanriShikaku_2.Name = "cmbKanriShikaku_2"
        Me.cmbKanriShikaku_2.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriShikaku_2.TabIndex = 0
        '
        'cmbKanriJimuTouroku_2
        '
        Me.cmbKanriJimuTouroku_2.FormattingEnabled = True
        Me.cmbKanriJimuTouroku_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriJimuTouroku_2.Location = New System.Drawing.Point(319, 63)
        Me.cmbKanriJimuTouroku_2.Name = "cmbKanriJimuTouroku_2"
        Me.cmbKanriJimuTouroku_2.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriJimuTouroku_2.TabIndex = 6
        '
        'cmbKanriJimu_2
        '
        Me.cmbKanriJimu_2.FormattingEnabled = True
        Me.cmbKanriJimu_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriJimu_2.Location = New System.Drawing.Point(123, 63)
        Me.cmbKanriJimu_2.Name = "cmbKanriJimu_2"
        Me.cmbKanriJimu_2.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriJimu_2.TabIndex = 5
        '
        'txtKanriTel_2
        '
        Me.txtKanriTel_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKanriTel_2.Location = New System.Drawing.Point(123, 164)
        Me.txtKanriTel_2.Name = "txtKanriTel_2"
        Me.txtKanriTel_2.Size = New System.Drawing.Size(120, 19)
        Me.txtKanriTel_2.TabIndex = 13
        '
        'cmbKanriAdd_2_1
        '
        Me.cmbKanriAdd_2_1.FormattingEnabled = True
        Me.cmbKanriAdd_2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriAdd_2_1.Location = New System.Drawing.Point(123, 103)
        Me.cmbKanriAdd_2_1.Name = "cmbKanriAdd_2_1"
        Me.cmbKanriAdd_2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriAdd_2_1.TabIndex = 9
        '
        'txtKanriZip_2
        '
        Me.txtKanriZip_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKanriZip_2.Location = New System.Drawing.Point(123, 83)
        Me.txtKanriZip_2.Mask = "000-0000"
        Me.txtKanriZip_2.Name = "txtKanriZip_2"
        Me.txtKanriZip_2.Size = New System.Drawing.Size(85, 19)
        Me.txtKanriZip_2.TabIndex = 8
        '
        'btnKanriClear2
        '
        Me.btnKanriClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnKanriClear2.Name = "btnKanriClear2"
        Me.btnKanriClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnKanriClear2.TabIndex = 16
        Me.btnKanriClear2.Text = "クリア"
        Me.btnKanriClear2.UseVisualStyleBackColor = True
        '
        'btnKanriSave2
        '
        Me.btnKanriSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnKanriSave2.Name = "btnKanriSave2"
        Me.btnKanriSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnKanriSave2.TabIndex = 15
        Me.btnKanriSave2.Text = "登録"
        Me.btnKanriSave2.UseVisualStyleBackColor = True
        '
        'btnKanriRef2
        '
        Me.btnKanriRef2.Location = New System.Drawing.Point(622, 3)
        Me.btnKanriRef2.Name = "btnKanriRef2"
        Me.btnKanriRef2.Size = New System.Drawing.Size(75, 23)
        Me.btnKanriRef2.TabIndex = 14
        Me.btnKanriRef2.Text = "参照"
        Me.btnKanriRef2.UseVisualStyleBackColor = True
        '
        'Label336
        '
        Me.Label336.BackColor = System.Drawing.SystemColors.Control
        Me.Label336.Location = New System.Drawing.Point(2, 164)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(90, 19)
        Me.Label336.TabIndex = 159
        Me.Label336.Text = "電話番号"
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label337
        '
        Me.Label337.BackColor = System.Drawing.SystemColors.Control
        Me.Label337.Location = New System.Drawing.Point(2, 144)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(90, 19)
        Me.Label337.TabIndex = 126
        Me.Label337.Text = "番地"
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label338
        '
        Me.Label338.BackColor = System.Drawing.SystemColors.Control
        Me.Label338.Location = New System.Drawing.Point(2, 124)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(90, 19)
        Me.Label338.TabIndex = 125
        Me.Label338.Text = "区町村"
        Me.Label338.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label339
        '
        Me.Label339.BackColor = System.Drawing.SystemColors.Control
        Me.Label339.Location = New System.Drawing.Point(241, 104)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(45, 19)
        Me.Label339.TabIndex = 124
        Me.Label339.Text = "市区郡"
        Me.Label339.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriAdd_2_4
        '
        Me.txtKanriAdd_2_4.BackColor = System.Drawing.Color.White
        Me.txtKanriAdd_2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriAdd_2_4.Location = New System.Drawing.Point(123, 144)
        Me.txtKanriAdd_2_4.Name = "txtKanriAdd_2_4"
        Me.txtKanriAdd_2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriAdd_2_4.TabIndex = 12
        '
        'txtKanriAdd_2_3
        '
        Me.txtKanriAdd_2_3.BackColor = System.Drawing.Color.White
        Me.txtKanriAdd_2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriAdd_2_3.Location = New System.Drawing.Point(123, 124)
        Me.txtKanriAdd_2_3.Name = "txtKanriAdd_2_3"
        Me.txtKanriAdd_2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriAdd_2_3.TabIndex = 11
        '
        'Label340
        '
        Me.Label340.BackColor = System.Drawing.SystemColors.Control
        Me.Label340.Location = New System.Drawing.Point(2, 104)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(90, 19)
        Me.Label340.TabIndex = 120
        Me.Label340.Text = "都道府県"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriAdd_2_2
        '
        Me.txtKanriAdd_2_2.BackColor = System.Drawing.Color.White
        Me.txtKanriAdd_2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriAdd_2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtKanriAdd_2_2.Name = "txtKanriAdd_2_2"
        Me.txtKanriAdd_2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtKanriAdd_2_2.TabIndex = 10
        '
        'Label341
        '
        Me.Label341.BackColor = System.Drawing.SystemColors.Control
        Me.Label341.Location = New System.Drawing.Point(2, 84)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(90, 19)
        Me.Label341.TabIndex = 118
        Me.Label341.Text = "郵便番号"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label342
        '
        Me.Label342.BackColor = System.Drawing.SystemColors.Control
        Me.Label342.Location = New System.Drawing.Point(601, 65)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(25, 19)
        Me.Label342.TabIndex = 116
        Me.Label342.Text = "号"
        Me.Label342.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriJimuNo_2
        '
        Me.txtKanriJimuNo_2.BackColor = System.Drawing.Color.White
        Me.txtKanriJimuNo_2.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtKanriJimuNo_2.Location = New System.Drawing.Point(491, 63)
        Me.txtKanriJimuNo_2.Name = "txtKanriJimuNo_2"
        Me.txtKanriJimuNo_2.Size = New System.Drawing.Size(106, 19)
        Me.txtKanriJimuNo_2.TabIndex = 7
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.BackColor = System.Drawing.SystemColors.Control
        Me.Label343.Location = New System.Drawing.Point(425, 65)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(65, 12)
        Me.Label343.TabIndex = 114
        Me.Label343.Text = "知事登録第"
        Me.Label343.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label344
        '
        Me.Label344.BackColor = System.Drawing.SystemColors.Control
        Me.Label344.Location = New System.Drawing.Point(241, 65)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(81, 19)
        Me.Label344.TabIndex = 112
        Me.Label344.Text = "建築士事務所"
        Me.Label344.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label345
        '
        Me.Label345.BackColor = System.Drawing.SystemColors.Control
        Me.Label345.Location = New System.Drawing.Point(2, 64)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(90, 19)
        Me.Label345.TabIndex = 110
        Me.Label345.Text = "建築士事務所名"
        Me.Label345.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label346
        '
        Me.Label346.BackColor = System.Drawing.SystemColors.Control
        Me.Label346.Location = New System.Drawing.Point(2, 44)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(90, 19)
        Me.Label346.TabIndex = 109
        Me.Label346.Text = "氏名"
        Me.Label346.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriName_2
        '
        Me.txtKanriName_2.BackColor = System.Drawing.Color.White
        Me.txtKanriName_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriName_2.Location = New System.Drawing.Point(123, 43)
        Me.txtKanriName_2.Name = "txtKanriName_2"
        Me.txtKanriName_2.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriName_2.TabIndex = 4
        '
        'Label347
        '
        Me.Label347.BackColor = System.Drawing.SystemColors.Control
        Me.Label347.Location = New System.Drawing.Point(2, 24)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(90, 19)
        Me.Label347.TabIndex = 107
        Me.Label347.Text = "会社名"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriComp_2
        '
        Me.txtKanriComp_2.BackColor = System.Drawing.Color.White
        Me.txtKanriComp_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriComp_2.Location = New System.Drawing.Point(123, 23)
        Me.txtKanriComp_2.Name = "txtKanriComp_2"
        Me.txtKanriComp_2.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriComp_2.TabIndex = 3
        '
        'Label348
        '
        Me.Label348.BackColor = System.Drawing.SystemColors.Control
        Me.Label348.Location = New System.Drawing.Point(601, 5)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(25, 19)
        Me.Label348.TabIndex = 105
        Me.Label348.Text = "号"
        Me.Label348.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriShikakuNo_2
        '
        Me.txtKanriShikakuNo_2.BackColor = System.Drawing.Color.White
        Me.txtKanriShikakuNo_2.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtKanriShikakuNo_2.Location = New System.Drawing.Point(491, 3)
        Me.txtKanriShikakuNo_2.Name = "txtKanriShikakuNo_2"
        Me.txtKanriShikakuNo_2.Size = New System.Drawing.Size(106, 19)
        Me.txtKanriShikakuNo_2.TabIndex = 2
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.BackColor = System.Drawing.SystemColors.Control
        Me.Label349.Location = New System.Drawing.Point(445, 5)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(45, 12)
        Me.Label349.TabIndex = 103
        Me.Label349.Text = "登録 第"
        Me.Label349.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label350
        '
        Me.Label350.BackColor = System.Drawing.SystemColors.Control
        Me.Label350.Location = New System.Drawing.Point(235, 5)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(81, 19)
        Me.Label350.TabIndex = 101
        Me.Label350.Text = "建築士"
        Me.Label350.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label351
        '
        Me.Label351.BackColor = System.Drawing.SystemColors.Control
        Me.Label351.Location = New System.Drawing.Point(2, 4)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(90, 19)
        Me.Label351.TabIndex = 81
        Me.Label351.Text = "資格"
        Me.Label351.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label352
        '
        Me.Label352.BackColor = System.Drawing.SystemColors.Control
        Me.Label352.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label352.ForeColor = System.Drawing.Color.Green
        Me.Label352.Location = New System.Drawing.Point(14, 252)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(161, 20)
        Me.Label352.TabIndex = 216
        Me.Label352.Text = "代表者以外の工事監理者２"
        Me.Label352.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlKanri1
        '
        Me.pnlKanri1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlKanri1.Controls.Add(Me.cmbKanriShikakuTouroku_1)
        Me.pnlKanri1.Controls.Add(Me.cmbKanriShikaku_1)
        Me.pnlKanri1.Controls.Add(Me.cmbKanriJimuTouroku_1)
        Me.pnlKanri1.Controls.Add(Me.cmbKanriJimu_1)
        Me.pnlKanri1.Controls.Add(Me.txtKanriTel_1)
        Me.pnlKanri1.Controls.Add(Me.cmbKanriAdd_1_1)
        Me.pnlKanri1.Controls.Add(Me.txtKanriZip_1)
        Me.pnlKanri1.Controls.Add(Me.btnKanriClear1)
        Me.pnlKanri1.Controls.Add(Me.btnKanriSave1)
        Me.pnlKanri1.Controls.Add(Me.btnKanriRef1)
        Me.pnlKanri1.Controls.Add(Me.Label353)
        Me.pnlKanri1.Controls.Add(Me.Label354)
        Me.pnlKanri1.Controls.Add(Me.Label355)
        Me.pnlKanri1.Controls.Add(Me.Label356)
        Me.pnlKanri1.Controls.Add(Me.txtKanriAdd_1_4)
        Me.pnlKanri1.Controls.Add(Me.txtKanriAdd_1_3)
        Me.pnlKanri1.Controls.Add(Me.Label357)
        Me.pnlKanri1.Controls.Add(Me.txtKanriAdd_1_2)
        Me.pnlKanri1.Controls.Add(Me.Label358)
        Me.pnlKanri1.Controls.Add(Me.Label359)
        Me.pnlKanri1.Controls.Add(Me.txtKanriJimuNo_1)
        Me.pnlKanri1.Controls.Add(Me.Label360)
        Me.pnlKanri1.Controls.Add(Me.Label361)
        Me.pnlKanri1.Controls.Add(Me.Label362)
        Me.pnlKanri1.Controls.Add(Me.Label363)
        Me.pnlKanri1.Controls.Add(Me.txtKanriName_1)
        Me.pnlKanri1.Controls.Add(Me.Label364)
        Me.pnlKanri1.Controls.Add(Me.txtKanriComp_1)
        Me.pnlKanri1.Controls.Add(Me.Label365)
        Me.pnlKanri1.Controls.Add(Me.txtKanriShikakuNo_1)
        Me.pnlKanri1.Controls.Add(Me.Label366)
        Me.pnlKanri1.Controls.Add(Me.Label367)
        Me.pnlKanri1.Controls.Add(Me.Label368)
        Me.pnlKanri1.Location = New System.Drawing.Point(16, 43)
        Me.pnlKanri1.Name = "pnlKanri1"
        Me.pnlKanri1.Size = New System.Drawing.Size(707, 190)
        Me.pnlKanri1.TabIndex = 209
        '
        'cmbKanriShikakuTouroku_1
        '
        Me.cmbKanriShikakuTouroku_1.FormattingEnabled = True
        Me.cmbKanriShikakuTouroku_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriShikakuTouroku_1.Location = New System.Drawing.Point(319, 2)
        Me.cmbKanriShikakuTouroku_1.Name = "cmbKanriShikakuTouroku_1"
        Me.cmbKanriShikakuTouroku_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriShikakuTouroku_1.TabIndex = 1
        '
        'cmbKanriShikaku_1
        '
        Me.cmbKanriShikaku_1.FormattingEnabled = True
        Me.cmbKanriShikaku_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriShikaku_1.Location = New System.Drawing.Point(123, 2)
        Me.cmbKanriShikaku_1.Name = "cmbKanriShikaku_1"
        Me.cmbKanriShikaku_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriShikaku_1.TabIndex = 0
        '
        'cmbKanriJimuTouroku_1
        '
        Me.cmbKanriJimuTouroku_1.FormattingEnabled = True
        Me.cmbKanriJimuTouroku_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriJimuTouroku_1.Location = New System.Drawing.Point(319, 63)
        Me.cmbKanriJimuTouroku_1.Name = "cmbKanriJimuTouroku_1"
        Me.cmbKanriJimuTouroku_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriJimuTouroku_1.TabIndex = 6
        '
        'cmbKanriJimu_1
        '
        Me.cmbKanriJimu_1.FormattingEnabled = True
        Me.cmbKanriJimu_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriJimu_1.Location = New System.Drawing.Point(123, 63)
        Me.cmbKanriJimu_1.Name = "cmbKanriJimu_1"
        Me.cmbKanriJimu_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriJimu_1.TabIndex = 5
        '
        'txtKanriTel_1
        '
        Me.txtKanriTel_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKanriTel_1.Location = New System.Drawing.Point(123, 164)
        Me.txtKanriTel_1.Name = "txtKanriTel_1"
        Me.txtKanriTel_1.Size = New System.Drawing.Size(120, 19)
        Me.txtKanriTel_1.TabIndex = 13
        '
        'cmbKanriAdd_1_1
        '
        Me.cmbKanriAdd_1_1.FormattingEnabled = True
        Me.cmbKanriAdd_1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbKanriAdd_1_1.Location = New System.Drawing.Point(123, 103)
        Me.cmbKanriAdd_1_1.Name = "cmbKanriAdd_1_1"
        Me.cmbKanriAdd_1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbKanriAdd_1_1.TabIndex = 9
        '
        'txtKanriZip_1
        '
        Me.txtKanriZip_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKanriZip_1.Location = New System.Drawing.Point(123, 83)
        Me.txtKanriZip_1.Mask = "000-0000"
        Me.txtKanriZip_1.Name = "txtKanriZip_1"
        Me.txtKanriZip_1.Size = New System.Drawing.Size(85, 19)
        Me.txtKanriZip_1.TabIndex = 8
        '
        'btnKanriClear1
        '
        Me.btnKanriClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnKanriClear1.Name = "btnKanriClear1"
        Me.btnKanriClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnKanriClear1.TabIndex = 16
        Me.btnKanriClear1.Text = "クリア"
        Me.btnKanriClear1.UseVisualStyleBackColor = True
        '
        'btnKanriSave1
        '
        Me.btnKanriSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnKanriSave1.Name = "btnKanriSave1"
        Me.btnKanriSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnKanriSave1.TabIndex = 15
        Me.btnKanriSave1.Text = "登録"
        Me.btnKanriSave1.UseVisualStyleBackColor = True
        '
        'btnKanriRef1
        '
        Me.btnKanriRef1.Location = New System.Drawing.Point(622, 3)
        Me.btnKanriRef1.Name = "btnKanriRef1"
        Me.btnKanriRef1.Size = New System.Drawing.Size(75, 23)
        Me.btnKanriRef1.TabIndex = 14
        Me.btnKanriRef1.Text = "参照"
        Me.btnKanriRef1.UseVisualStyleBackColor = True
        '
        'Label353
        '
        Me.Label353.BackColor = System.Drawing.SystemColors.Control
        Me.Label353.Location = New System.Drawing.Point(2, 164)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(90, 19)
        Me.Label353.TabIndex = 159
        Me.Label353.Text = "電話番号"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label354
        '
        Me.Label354.BackColor = System.Drawing.SystemColors.Control
        Me.Label354.Location = New System.Drawing.Point(2, 144)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(90, 19)
        Me.Label354.TabIndex = 126
        Me.Label354.Text = "番地"
        Me.Label354.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label355
        '
        Me.Label355.BackColor = System.Drawing.SystemColors.Control
        Me.Label355.Location = New System.Drawing.Point(2, 124)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(90, 19)
        Me.Label355.TabIndex = 125
        Me.Label355.Text = "区町村"
        Me.Label355.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label356
        '
        Me.Label356.BackColor = System.Drawing.SystemColors.Control
        Me.Label356.Location = New System.Drawing.Point(241, 104)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(45, 19)
        Me.Label356.TabIndex = 124
        Me.Label356.Text = "市区郡"
        Me.Label356.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriAdd_1_4
        '
        Me.txtKanriAdd_1_4.BackColor = System.Drawing.Color.White
        Me.txtKanriAdd_1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriAdd_1_4.Location = New System.Drawing.Point(123, 144)
        Me.txtKanriAdd_1_4.Name = "txtKanriAdd_1_4"
        Me.txtKanriAdd_1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriAdd_1_4.TabIndex = 12
        '
        'txtKanriAdd_1_3
        '
        Me.txtKanriAdd_1_3.BackColor = System.Drawing.Color.White
        Me.txtKanriAdd_1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriAdd_1_3.Location = New System.Drawing.Point(123, 124)
        Me.txtKanriAdd_1_3.Name = "txtKanriAdd_1_3"
        Me.txtKanriAdd_1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriAdd_1_3.TabIndex = 11
        '
        'Label357
        '
        Me.Label357.BackColor = System.Drawing.SystemColors.Control
        Me.Label357.Location = New System.Drawing.Point(2, 104)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(90, 19)
        Me.Label357.TabIndex = 120
        Me.Label357.Text = "都道府県"
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriAdd_1_2
        '
        Me.txtKanriAdd_1_2.BackColor = System.Drawing.Color.White
        Me.txtKanriAdd_1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriAdd_1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtKanriAdd_1_2.Name = "txtKanriAdd_1_2"
        Me.txtKanriAdd_1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtKanriAdd_1_2.TabIndex = 10
        '
        'Label358
        '
        Me.Label358.BackColor = System.Drawing.SystemColors.Control
        Me.Label358.Location = New System.Drawing.Point(2, 84)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(90, 19)
        Me.Label358.TabIndex = 118
        Me.Label358.Text = "郵便番号"
        Me.Label358.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label359
        '
        Me.Label359.BackColor = System.Drawing.SystemColors.Control
        Me.Label359.Location = New System.Drawing.Point(601, 65)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(25, 19)
        Me.Label359.TabIndex = 116
        Me.Label359.Text = "号"
        Me.Label359.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriJimuNo_1
        '
        Me.txtKanriJimuNo_1.BackColor = System.Drawing.Color.White
        Me.txtKanriJimuNo_1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtKanriJimuNo_1.Location = New System.Drawing.Point(491, 63)
        Me.txtKanriJimuNo_1.Name = "txtKanriJimuNo_1"
        Me.txtKanriJimuNo_1.Size = New System.Drawing.Size(106, 19)
        Me.txtKanriJimuNo_1.TabIndex = 7
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.BackColor = System.Drawing.SystemColors.Control
        Me.Label360.Location = New System.Drawing.Point(425, 65)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(65, 12)
        Me.Label360.TabIndex = 114
        Me.Label360.Text = "知事登録第"
        Me.Label360.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label361
        '
        Me.Label361.BackColor = System.Drawing.SystemColors.Control
        Me.Label361.Location = New System.Drawing.Point(241, 65)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(81, 19)
        Me.Label361.TabIndex = 112
        Me.Label361.Text = "建築士事務所"
        Me.Label361.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label362
        '
        Me.Label362.BackColor = System.Drawing.SystemColors.Control
        Me.Label362.Location = New System.Drawing.Point(2, 64)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(90, 19)
        Me.Label362.TabIndex = 110
        Me.Label362.Text = "建築士事務所名"
        Me.Label362.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label363
        '
        Me.Label363.BackColor = System.Drawing.SystemColors.Control
        Me.Label363.Location = New System.Drawing.Point(2, 44)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(90, 19)
        Me.Label363.TabIndex = 109
        Me.Label363.Text = "氏名"
        Me.Label363.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriName_1
        '
        Me.txtKanriName_1.BackColor = System.Drawing.Color.White
        Me.txtKanriName_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriName_1.Location = New System.Drawing.Point(123, 43)
        Me.txtKanriName_1.Name = "txtKanriName_1"
        Me.txtKanriName_1.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriName_1.TabIndex = 4
        '
        'Label364
        '
        Me.Label364.BackColor = System.Drawing.SystemColors.Control
        Me.Label364.Location = New System.Drawing.Point(2, 24)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(90, 19)
        Me.Label364.TabIndex = 107
        Me.Label364.Text = "会社名"
        Me.Label364.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriComp_1
        '
        Me.txtKanriComp_1.BackColor = System.Drawing.Color.White
        Me.txtKanriComp_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKanriComp_1.Location = New System.Drawing.Point(123, 23)
        Me.txtKanriComp_1.Name = "txtKanriComp_1"
        Me.txtKanriComp_1.Size = New System.Drawing.Size(495, 19)
        Me.txtKanriComp_1.TabIndex = 3
        '
        'Label365
        '
        Me.Label365.BackColor = System.Drawing.SystemColors.Control
        Me.Label365.Location = New System.Drawing.Point(601, 5)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(25, 19)
        Me.Label365.TabIndex = 105
        Me.Label365.Text = "号"
        Me.Label365.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKanriShikakuNo_1
        '
        Me.txtKanriShikakuNo_1.BackColor = System.Drawing.Color.White
        Me.txtKanriShikakuNo_1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtKanriShikakuNo_1.Location = New System.Drawing.Point(491, 3)
        Me.txtKanriShikakuNo_1.Name = "txtKanriShikakuNo_1"
        Me.txtKanriShikakuNo_1.Size = New System.Drawing.Size(106, 19)
        Me.txtKanriShikakuNo_1.TabIndex = 2
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.BackColor = System.Drawing.SystemColors.Control
        Me.Label366.Location = New System.Drawing.Point(445, 5)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(45, 12)
        Me.Label366.TabIndex = 103
        Me.Label366.Text = "登録 第"
        Me.Label366.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label367
        '
        Me.Label367.BackColor = System.Drawing.SystemColors.Control
        Me.Label367.Location = New System.Drawing.Point(235, 5)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(81, 19)
        Me.Label367.TabIndex = 101
        Me.Label367.Text = "建築士"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label368
        '
        Me.Label368.BackColor = System.Drawing.SystemColors.Control
        Me.Label368.Location = New System.Drawing.Point(2, 4)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(90, 19)
        Me.Label368.TabIndex = 81
        Me.Label368.Text = "資格"
        Me.Label368.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label369
        '
        Me.Label369.BackColor = System.Drawing.SystemColors.Control
        Me.Label369.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label369.ForeColor = System.Drawing.Color.Green
        Me.Label369.Location = New System.Drawing.Point(14, 13)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(161, 20)
        Me.Label369.TabIndex = 215
        Me.Label369.Text = "代表者以外の工事監理者１"
        Me.Label369.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabFukuSekou
        '
        Me.TabFukuSekou.AutoScroll = True
        Me.TabFukuSekou.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabFukuSekou.AutoScrollMinSize = New System.Drawing.Size(700, 1250)
        Me.TabFukuSekou.BackColor = System.Drawing.SystemColors.Control
        Me.TabFukuSekou.Controls.Add(Me.pnlFukuSekou)
        Me.TabFukuSekou.Location = New System.Drawing.Point(4, 22)
        Me.TabFukuSekou.Name = "TabFukuSekou"
        Me.TabFukuSekou.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFukuSekou.Size = New System.Drawing.Size(895, 725)
        Me.TabFukuSekou.TabIndex = 6
        Me.TabFukuSekou.Text = "代表以外の工事施工者"
        '
        'pnlFukuSekou
        '
        Me.pnlFukuSekou.Controls.Add(Me.Panel19)
        Me.pnlFukuSekou.Controls.Add(Me.lblGaiSekouEtc)
        Me.pnlFukuSekou.Controls.Add(Me.lblGaiSekou5)
        Me.pnlFukuSekou.Controls.Add(Me.lblGaiSekou4)
        Me.pnlFukuSekou.Controls.Add(Me.lblGaiSekou3)
        Me.pnlFukuSekou.Controls.Add(Me.lblGaiSekou2)
        Me.pnlFukuSekou.Controls.Add(Me.lblGaiSekou1)
        Me.pnlFukuSekou.Controls.Add(Me.Label74)
        Me.pnlFukuSekou.Controls.Add(Me.Label508)
        Me.pnlFukuSekou.Controls.Add(Me.pnlSekou5)
        Me.pnlFukuSekou.Controls.Add(Me.Label73)
        Me.pnlFukuSekou.Controls.Add(Me.Label429)
        Me.pnlFukuSekou.Controls.Add(Me.Label507)
        Me.pnlFukuSekou.Controls.Add(Me.Label506)
        Me.pnlFukuSekou.Controls.Add(Me.pnlSekou4)
        Me.pnlFukuSekou.Controls.Add(Me.Label417)
        Me.pnlFukuSekou.Controls.Add(Me.pnlSekou3)
        Me.pnlFukuSekou.Controls.Add(Me.Label405)
        Me.pnlFukuSekou.Controls.Add(Me.Label505)
        Me.pnlFukuSekou.Controls.Add(Me.Label504)
        Me.pnlFukuSekou.Controls.Add(Me.pnlSekou2)
        Me.pnlFukuSekou.Controls.Add(Me.Label393)
        Me.pnlFukuSekou.Controls.Add(Me.pnlSekou1)
        Me.pnlFukuSekou.Controls.Add(Me.Label381)
        Me.pnlFukuSekou.Location = New System.Drawing.Point(12, 3)
        Me.pnlFukuSekou.Name = "pnlFukuSekou"
        Me.pnlFukuSekou.Size = New System.Drawing.Size(748, 1215)
        Me.pnlFukuSekou.TabIndex = 200
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.txtSekouEtc3)
        Me.Panel19.Controls.Add(Me.txtSekouEtc2)
        Me.Panel19.Controls.Add(Me.txtSekouEtc1)
        Me.Panel19.Location = New System.Drawing.Point(16, 1136)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(623, 70)
        Me.Panel19.TabIndex = 252
        '
        'txtSekouEtc3
        '
        Me.txtSekouEtc3.BackColor = System.Drawing.Color.White
        Me.txtSekouEtc3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouEtc3.Location = New System.Drawing.Point(123, 43)
        Me.txtSekouEtc3.Name = "txtSekouEtc3"
        Me.txtSekouEtc3.Size = New System.Drawing.Size(496, 19)
        Me.txtSekouEtc3.TabIndex = 2
        '
        'txtSekouEtc2
        '
        Me.txtSekouEtc2.BackColor = System.Drawing.Color.White
        Me.txtSekouEtc2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouEtc2.Location = New System.Drawing.Point(123, 23)
        Me.txtSekouEtc2.Name = "txtSekouEtc2"
        Me.txtSekouEtc2.Size = New System.Drawing.Size(496, 19)
        Me.txtSekouEtc2.TabIndex = 1
        '
        'txtSekouEtc1
        '
        Me.txtSekouEtc1.BackColor = System.Drawing.Color.White
        Me.txtSekouEtc1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouEtc1.Location = New System.Drawing.Point(123, 3)
        Me.txtSekouEtc1.Name = "txtSekouEtc1"
        Me.txtSekouEtc1.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouEtc1.TabIndex = 0
        '
        'lblGaiSekouEtc
        '
        Me.lblGaiSekouEtc.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekouEtc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekouEtc.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekouEtc.Location = New System.Drawing.Point(183, 1108)
        Me.lblGaiSekouEtc.Name = "lblGaiSekouEtc"
        Me.lblGaiSekouEtc.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekouEtc.TabIndex = 251
        Me.lblGaiSekouEtc.Text = "外字あり"
        Me.lblGaiSekouEtc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekouEtc.Visible = False
        '
        'lblGaiSekou5
        '
        Me.lblGaiSekou5.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekou5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekou5.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekou5.Location = New System.Drawing.Point(183, 887)
        Me.lblGaiSekou5.Name = "lblGaiSekou5"
        Me.lblGaiSekou5.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekou5.TabIndex = 251
        Me.lblGaiSekou5.Text = "外字あり"
        Me.lblGaiSekou5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekou5.Visible = False
        '
        'lblGaiSekou4
        '
        Me.lblGaiSekou4.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekou4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekou4.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekou4.Location = New System.Drawing.Point(183, 670)
        Me.lblGaiSekou4.Name = "lblGaiSekou4"
        Me.lblGaiSekou4.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekou4.TabIndex = 251
        Me.lblGaiSekou4.Text = "外字あり"
        Me.lblGaiSekou4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekou4.Visible = False
        '
        'lblGaiSekou3
        '
        Me.lblGaiSekou3.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekou3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekou3.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekou3.Location = New System.Drawing.Point(185, 453)
        Me.lblGaiSekou3.Name = "lblGaiSekou3"
        Me.lblGaiSekou3.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekou3.TabIndex = 251
        Me.lblGaiSekou3.Text = "外字あり"
        Me.lblGaiSekou3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekou3.Visible = False
        '
        'lblGaiSekou2
        '
        Me.lblGaiSekou2.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekou2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekou2.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekou2.Location = New System.Drawing.Point(185, 236)
        Me.lblGaiSekou2.Name = "lblGaiSekou2"
        Me.lblGaiSekou2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekou2.TabIndex = 251
        Me.lblGaiSekou2.Text = "外字あり"
        Me.lblGaiSekou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekou2.Visible = False
        '
        'lblGaiSekou1
        '
        Me.lblGaiSekou1.BackColor = System.Drawing.Color.Red
        Me.lblGaiSekou1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiSekou1.ForeColor = System.Drawing.Color.White
        Me.lblGaiSekou1.Location = New System.Drawing.Point(185, 17)
        Me.lblGaiSekou1.Name = "lblGaiSekou1"
        Me.lblGaiSekou1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiSekou1.TabIndex = 251
        Me.lblGaiSekou1.Text = "外字あり"
        Me.lblGaiSekou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiSekou1.Visible = False
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Green
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(14, 1125)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(721, 2)
        Me.Label74.TabIndex = 221
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label508
        '
        Me.Label508.BackColor = System.Drawing.Color.Green
        Me.Label508.ForeColor = System.Drawing.Color.White
        Me.Label508.Location = New System.Drawing.Point(14, 903)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(721, 2)
        Me.Label508.TabIndex = 221
        Me.Label508.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSekou5
        '
        Me.pnlSekou5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSekou5.Controls.Add(Me.cmbSekouKyoka_5)
        Me.pnlSekou5.Controls.Add(Me.txtSekouTel_5)
        Me.pnlSekou5.Controls.Add(Me.cmbSekouAdd_5_1)
        Me.pnlSekou5.Controls.Add(Me.txtSekouZip_5)
        Me.pnlSekou5.Controls.Add(Me.btnSekouClear5)
        Me.pnlSekou5.Controls.Add(Me.btnSekouSave5)
        Me.pnlSekou5.Controls.Add(Me.btnSekouRef5)
        Me.pnlSekou5.Controls.Add(Me.Label418)
        Me.pnlSekou5.Controls.Add(Me.Label419)
        Me.pnlSekou5.Controls.Add(Me.Label420)
        Me.pnlSekou5.Controls.Add(Me.Label421)
        Me.pnlSekou5.Controls.Add(Me.txtSekouAdd_5_4)
        Me.pnlSekou5.Controls.Add(Me.txtSekouAdd_5_3)
        Me.pnlSekou5.Controls.Add(Me.Label422)
        Me.pnlSekou5.Controls.Add(Me.txtSekouAdd_5_2)
        Me.pnlSekou5.Controls.Add(Me.Label423)
        Me.pnlSekou5.Controls.Add(Me.Label424)
        Me.pnlSekou5.Controls.Add(Me.txtSekouKyokaNo_5)
        Me.pnlSekou5.Controls.Add(Me.Label425)
        Me.pnlSekou5.Controls.Add(Me.Label426)
        Me.pnlSekou5.Controls.Add(Me.Label427)
        Me.pnlSekou5.Controls.Add(Me.txtSekouName_5)
        Me.pnlSekou5.Controls.Add(Me.Label428)
        Me.pnlSekou5.Controls.Add(Me.txtSekouComp_5)
        Me.pnlSekou5.Location = New System.Drawing.Point(16, 914)
        Me.pnlSekou5.Name = "pnlSekou5"
        Me.pnlSekou5.Size = New System.Drawing.Size(707, 170)
        Me.pnlSekou5.TabIndex = 217
        '
        'cmbSekouKyoka_5
        '
        Me.cmbSekouKyoka_5.FormattingEnabled = True
        Me.cmbSekouKyoka_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouKyoka_5.Location = New System.Drawing.Point(123, 43)
        Me.cmbSekouKyoka_5.Name = "cmbSekouKyoka_5"
        Me.cmbSekouKyoka_5.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouKyoka_5.TabIndex = 2
        '
        'txtSekouTel_5
        '
        Me.txtSekouTel_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouTel_5.Location = New System.Drawing.Point(123, 144)
        Me.txtSekouTel_5.Name = "txtSekouTel_5"
        Me.txtSekouTel_5.Size = New System.Drawing.Size(120, 19)
        Me.txtSekouTel_5.TabIndex = 9
        '
        'cmbSekouAdd_5_1
        '
        Me.cmbSekouAdd_5_1.FormattingEnabled = True
        Me.cmbSekouAdd_5_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouAdd_5_1.Location = New System.Drawing.Point(123, 84)
        Me.cmbSekouAdd_5_1.Name = "cmbSekouAdd_5_1"
        Me.cmbSekouAdd_5_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouAdd_5_1.TabIndex = 5
        '
        'txtSekouZip_5
        '
        Me.txtSekouZip_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouZip_5.Location = New System.Drawing.Point(123, 64)
        Me.txtSekouZip_5.Mask = "000-0000"
        Me.txtSekouZip_5.Name = "txtSekouZip_5"
        Me.txtSekouZip_5.Size = New System.Drawing.Size(85, 19)
        Me.txtSekouZip_5.TabIndex = 4
        '
        'btnSekouClear5
        '
        Me.btnSekouClear5.Location = New System.Drawing.Point(622, 47)
        Me.btnSekouClear5.Name = "btnSekouClear5"
        Me.btnSekouClear5.Size = New System.Drawing.Size(76, 23)
        Me.btnSekouClear5.TabIndex = 12
        Me.btnSekouClear5.Text = "クリア"
        Me.btnSekouClear5.UseVisualStyleBackColor = True
        '
        'btnSekouSave5
        '
        Me.btnSekouSave5.Location = New System.Drawing.Point(622, 25)
        Me.btnSekouSave5.Name = "btnSekouSave5"
        Me.btnSekouSave5.Size = New System.Drawing.Size(76, 23)
        Me.btnSekouSave5.TabIndex = 11
        Me.btnSekouSave5.Text = "登録"
        Me.btnSekouSave5.UseVisualStyleBackColor = True
        '
        'btnSekouRef5
        '
        Me.btnSekouRef5.Location = New System.Drawing.Point(622, 3)
        Me.btnSekouRef5.Name = "btnSekouRef5"
        Me.btnSekouRef5.Size = New System.Drawing.Size(76, 23)
        Me.btnSekouRef5.TabIndex = 10
        Me.btnSekouRef5.Text = "参照"
        Me.btnSekouRef5.UseVisualStyleBackColor = True
        '
        'Label418
        '
        Me.Label418.BackColor = System.Drawing.SystemColors.Control
        Me.Label418.Location = New System.Drawing.Point(2, 144)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(90, 19)
        Me.Label418.TabIndex = 159
        Me.Label418.Text = "電話番号"
        Me.Label418.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label419
        '
        Me.Label419.BackColor = System.Drawing.SystemColors.Control
        Me.Label419.Location = New System.Drawing.Point(2, 124)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(90, 19)
        Me.Label419.TabIndex = 126
        Me.Label419.Text = "番地"
        Me.Label419.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label420
        '
        Me.Label420.BackColor = System.Drawing.SystemColors.Control
        Me.Label420.Location = New System.Drawing.Point(2, 104)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(90, 19)
        Me.Label420.TabIndex = 125
        Me.Label420.Text = "区町村"
        Me.Label420.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label421
        '
        Me.Label421.BackColor = System.Drawing.SystemColors.Control
        Me.Label421.Location = New System.Drawing.Point(241, 84)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(45, 19)
        Me.Label421.TabIndex = 124
        Me.Label421.Text = "市区郡"
        Me.Label421.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_5_4
        '
        Me.txtSekouAdd_5_4.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_5_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_5_4.Location = New System.Drawing.Point(123, 125)
        Me.txtSekouAdd_5_4.Name = "txtSekouAdd_5_4"
        Me.txtSekouAdd_5_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_5_4.TabIndex = 8
        '
        'txtSekouAdd_5_3
        '
        Me.txtSekouAdd_5_3.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_5_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_5_3.Location = New System.Drawing.Point(123, 105)
        Me.txtSekouAdd_5_3.Name = "txtSekouAdd_5_3"
        Me.txtSekouAdd_5_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_5_3.TabIndex = 7
        '
        'Label422
        '
        Me.Label422.BackColor = System.Drawing.SystemColors.Control
        Me.Label422.Location = New System.Drawing.Point(2, 84)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(90, 19)
        Me.Label422.TabIndex = 120
        Me.Label422.Text = "都道府県"
        Me.Label422.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_5_2
        '
        Me.txtSekouAdd_5_2.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_5_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_5_2.Location = New System.Drawing.Point(285, 83)
        Me.txtSekouAdd_5_2.Name = "txtSekouAdd_5_2"
        Me.txtSekouAdd_5_2.Size = New System.Drawing.Size(333, 19)
        Me.txtSekouAdd_5_2.TabIndex = 6
        '
        'Label423
        '
        Me.Label423.BackColor = System.Drawing.SystemColors.Control
        Me.Label423.Location = New System.Drawing.Point(2, 64)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(90, 19)
        Me.Label423.TabIndex = 118
        Me.Label423.Text = "郵便番号"
        Me.Label423.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label424
        '
        Me.Label424.BackColor = System.Drawing.SystemColors.Control
        Me.Label424.Location = New System.Drawing.Point(395, 45)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(25, 19)
        Me.Label424.TabIndex = 116
        Me.Label424.Text = "号"
        Me.Label424.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouKyokaNo_5
        '
        Me.txtSekouKyokaNo_5.BackColor = System.Drawing.Color.White
        Me.txtSekouKyokaNo_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouKyokaNo_5.Location = New System.Drawing.Point(285, 43)
        Me.txtSekouKyokaNo_5.Name = "txtSekouKyokaNo_5"
        Me.txtSekouKyokaNo_5.Size = New System.Drawing.Size(107, 19)
        Me.txtSekouKyokaNo_5.TabIndex = 3
        '
        'Label425
        '
        Me.Label425.BackColor = System.Drawing.SystemColors.Control
        Me.Label425.Location = New System.Drawing.Point(265, 45)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(19, 19)
        Me.Label425.TabIndex = 114
        Me.Label425.Text = "第"
        Me.Label425.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label426
        '
        Me.Label426.BackColor = System.Drawing.SystemColors.Control
        Me.Label426.Location = New System.Drawing.Point(2, 44)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(90, 19)
        Me.Label426.TabIndex = 110
        Me.Label426.Text = "建設業の許可"
        Me.Label426.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label427
        '
        Me.Label427.BackColor = System.Drawing.SystemColors.Control
        Me.Label427.Location = New System.Drawing.Point(2, 24)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(90, 19)
        Me.Label427.TabIndex = 109
        Me.Label427.Text = "氏名"
        Me.Label427.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouName_5
        '
        Me.txtSekouName_5.BackColor = System.Drawing.Color.White
        Me.txtSekouName_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouName_5.Location = New System.Drawing.Point(123, 23)
        Me.txtSekouName_5.Name = "txtSekouName_5"
        Me.txtSekouName_5.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouName_5.TabIndex = 1
        '
        'Label428
        '
        Me.Label428.BackColor = System.Drawing.SystemColors.Control
        Me.Label428.Location = New System.Drawing.Point(2, 4)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(90, 19)
        Me.Label428.TabIndex = 107
        Me.Label428.Text = "会社名"
        Me.Label428.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouComp_5
        '
        Me.txtSekouComp_5.BackColor = System.Drawing.Color.White
        Me.txtSekouComp_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouComp_5.Location = New System.Drawing.Point(123, 3)
        Me.txtSekouComp_5.Name = "txtSekouComp_5"
        Me.txtSekouComp_5.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouComp_5.TabIndex = 0
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.SystemColors.Control
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Green
        Me.Label73.Location = New System.Drawing.Point(14, 1103)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(161, 20)
        Me.Label73.TabIndex = 220
        Me.Label73.Text = "その他必要な事項等"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label429
        '
        Me.Label429.BackColor = System.Drawing.SystemColors.Control
        Me.Label429.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label429.ForeColor = System.Drawing.Color.Green
        Me.Label429.Location = New System.Drawing.Point(14, 883)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(161, 20)
        Me.Label429.TabIndex = 220
        Me.Label429.Text = "代表者以外の工事施工者５"
        Me.Label429.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label507
        '
        Me.Label507.BackColor = System.Drawing.Color.Green
        Me.Label507.ForeColor = System.Drawing.Color.White
        Me.Label507.Location = New System.Drawing.Point(14, 686)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(720, 2)
        Me.Label507.TabIndex = 216
        Me.Label507.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label506
        '
        Me.Label506.BackColor = System.Drawing.Color.Green
        Me.Label506.ForeColor = System.Drawing.Color.White
        Me.Label506.Location = New System.Drawing.Point(14, 470)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(720, 2)
        Me.Label506.TabIndex = 215
        Me.Label506.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSekou4
        '
        Me.pnlSekou4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSekou4.Controls.Add(Me.cmbSekouKyoka_4)
        Me.pnlSekou4.Controls.Add(Me.txtSekouTel_4)
        Me.pnlSekou4.Controls.Add(Me.cmbSekouAdd_4_1)
        Me.pnlSekou4.Controls.Add(Me.txtSekouZip_4)
        Me.pnlSekou4.Controls.Add(Me.btnSekouClear4)
        Me.pnlSekou4.Controls.Add(Me.btnSekouSave4)
        Me.pnlSekou4.Controls.Add(Me.btnSekouRef4)
        Me.pnlSekou4.Controls.Add(Me.Label406)
        Me.pnlSekou4.Controls.Add(Me.Label407)
        Me.pnlSekou4.Controls.Add(Me.Label408)
        Me.pnlSekou4.Controls.Add(Me.Label409)
        Me.pnlSekou4.Controls.Add(Me.txtSekouAdd_4_4)
        Me.pnlSekou4.Controls.Add(Me.txtSekouAdd_4_3)
        Me.pnlSekou4.Controls.Add(Me.Label410)
        Me.pnlSekou4.Controls.Add(Me.txtSekouAdd_4_2)
        Me.pnlSekou4.Controls.Add(Me.Label411)
        Me.pnlSekou4.Controls.Add(Me.Label412)
        Me.pnlSekou4.Controls.Add(Me.txtSekouKyokaNo_4)
        Me.pnlSekou4.Controls.Add(Me.Label413)
        Me.pnlSekou4.Controls.Add(Me.Label414)
        Me.pnlSekou4.Controls.Add(Me.Label415)
        Me.pnlSekou4.Controls.Add(Me.txtSekouName_4)
        Me.pnlSekou4.Controls.Add(Me.Label416)
        Me.pnlSekou4.Controls.Add(Me.txtSekouComp_4)
        Me.pnlSekou4.Location = New System.Drawing.Point(18, 697)
        Me.pnlSekou4.Name = "pnlSekou4"
        Me.pnlSekou4.Size = New System.Drawing.Size(707, 170)
        Me.pnlSekou4.TabIndex = 211
        '
        'cmbSekouKyoka_4
        '
        Me.cmbSekouKyoka_4.FormattingEnabled = True
        Me.cmbSekouKyoka_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouKyoka_4.Location = New System.Drawing.Point(123, 43)
        Me.cmbSekouKyoka_4.Name = "cmbSekouKyoka_4"
        Me.cmbSekouKyoka_4.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouKyoka_4.TabIndex = 2
        '
        'txtSekouTel_4
        '
        Me.txtSekouTel_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouTel_4.Location = New System.Drawing.Point(123, 144)
        Me.txtSekouTel_4.Name = "txtSekouTel_4"
        Me.txtSekouTel_4.Size = New System.Drawing.Size(120, 19)
        Me.txtSekouTel_4.TabIndex = 9
        '
        'cmbSekouAdd_4_1
        '
        Me.cmbSekouAdd_4_1.FormattingEnabled = True
        Me.cmbSekouAdd_4_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbSekouAdd_4_1.Location = New System.Drawing.Point(123, 84)
        Me.cmbSekouAdd_4_1.Name = "cmbSekouAdd_4_1"
        Me.cmbSekouAdd_4_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbSekouAdd_4_1.TabIndex = 5
        '
        'txtSekouZip_4
        '
        Me.txtSekouZip_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekouZip_4.Location = New System.Drawing.Point(123, 64)
        Me.txtSekouZip_4.Mask = "000-0000"
        Me.txtSekouZip_4.Name = "txtSekouZip_4"
        Me.txtSekouZip_4.Size = New System.Drawing.Size(85, 19)
        Me.txtSekouZip_4.TabIndex = 4
        '
        'btnSekouClear4
        '
        Me.btnSekouClear4.Location = New System.Drawing.Point(622, 47)
        Me.btnSekouClear4.Name = "btnSekouClear4"
        Me.btnSekouClear4.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouClear4.TabIndex = 12
        Me.btnSekouClear4.Text = "クリア"
        Me.btnSekouClear4.UseVisualStyleBackColor = True
        '
        'btnSekouSave4
        '
        Me.btnSekouSave4.Location = New System.Drawing.Point(622, 25)
        Me.btnSekouSave4.Name = "btnSekouSave4"
        Me.btnSekouSave4.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouSave4.TabIndex = 11
        Me.btnSekouSave4.Text = "登録"
        Me.btnSekouSave4.UseVisualStyleBackColor = True
        '
        'btnSekouRef4
        '
        Me.btnSekouRef4.Location = New System.Drawing.Point(622, 3)
        Me.btnSekouRef4.Name = "btnSekouRef4"
        Me.btnSekouRef4.Size = New System.Drawing.Size(75, 23)
        Me.btnSekouRef4.TabIndex = 10
        Me.btnSekouRef4.Text = "参照"
        Me.btnSekouRef4.UseVisualStyleBackColor = True
        '
        'Label406
        '
        Me.Label406.BackColor = System.Drawing.SystemColors.Control
        Me.Label406.Location = New System.Drawing.Point(2, 144)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(90, 19)
        Me.Label406.TabIndex = 159
        Me.Label406.Text = "電話番号"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label407
        '
        Me.Label407.BackColor = System.Drawing.SystemColors.Control
        Me.Label407.Location = New System.Drawing.Point(2, 124)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(90, 19)
        Me.Label407.TabIndex = 126
        Me.Label407.Text = "番地"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label408
        '
        Me.Label408.BackColor = System.Drawing.SystemColors.Control
        Me.Label408.Location = New System.Drawing.Point(2, 104)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(90, 19)
        Me.Label408.TabIndex = 125
        Me.Label408.Text = "区町村"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label409
        '
        Me.Label409.BackColor = System.Drawing.SystemColors.Control
        Me.Label409.Location = New System.Drawing.Point(241, 84)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(45, 19)
        Me.Label409.TabIndex = 124
        Me.Label409.Text = "市区郡"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_4_4
        '
        Me.txtSekouAdd_4_4.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_4_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_4_4.Location = New System.Drawing.Point(123, 125)
        Me.txtSekouAdd_4_4.Name = "txtSekouAdd_4_4"
        Me.txtSekouAdd_4_4.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_4_4.TabIndex = 8
        '
        'txtSekouAdd_4_3
        '
        Me.txtSekouAdd_4_3.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_4_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_4_3.Location = New System.Drawing.Point(123, 105)
        Me.txtSekouAdd_4_3.Name = "txtSekouAdd_4_3"
        Me.txtSekouAdd_4_3.Size = New System.Drawing.Size(495, 19)
        Me.txtSekouAdd_4_3.TabIndex = 7
        '
        'Label410
        '
        Me.Label410.BackColor = System.Drawing.SystemColors.Control
        Me.Label410.Location = New System.Drawing.Point(2, 84)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(90, 19)
        Me.Label410.TabIndex = 120
        Me.Label410.Text = "都道府県"
        Me.Label410.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouAdd_4_2
        '
        Me.txtSekouAdd_4_2.BackColor = System.Drawing.Color.White
        Me.txtSekouAdd_4_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouAdd_4_2.Location = New System.Drawing.Point(285, 83)
        Me.txtSekouAdd_4_2.Name = "txtSekouAdd_4_2"
        Me.txtSekouAdd_4_2.Size = New System.Drawing.Size(333, 19)
        Me.txtSekouAdd_4_2.TabIndex = 6
        '
        'Label411
        '
        Me.Label411.BackColor = System.Drawing.SystemColors.Control
        Me.Label411.Location = New System.Drawing.Point(2, 64)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(90, 19)
        Me.Label411.TabIndex = 118
        Me.Label411.Text = "郵便番号"
        Me.Label411.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label412
        '
        Me.Label412.BackColor = System.Drawing.SystemColors.Control
        Me.Label412.Location = New System.Drawing.Point(395, 45)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(25, 19)
        Me.Label412.TabIndex = 116
        Me.Label412.Text = "号"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSekouKyokaNo_4
        '
        Me.txtSekouKyokaNo_4.BackColor = System.Drawing.Color.White
        Me.txtSekouKyokaNo_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSekouKyokaNo_4.Location = New System.Drawing.Point(285, 43)
        Me.txtSekouKyokaNo_4.Name = "txtSekouKyokaNo_4"
        Me.txtSekouKyokaNo_4.Size = New System.Drawing.Size(106, 19)
        Me.txtSekouKyokaNo_4.TabIndex = 3
        '
        'Label413
        '
        Me.Label413.BackColor = System.Drawing.SystemColors.Control
        Me.Label413.Location = New System.Drawing.Point(265, 45)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(18, 19)
        Me.Label413.TabIndex = 114
        Me.Label413.Text = "第"
        Me.Label413.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label414
        '
        Me.Label414.BackColor = System.Drawing.SystemColors.Control
        Me.Label414.Location = New System.Drawing.Point(2, 44)
        Me.Label414.Name = "Label414"
    End Sub
End Class
End Namespace

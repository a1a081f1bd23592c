Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()

        Me.btnIraRef4.TabIndex = 10
        Me.btnIraRef4.Text = "参照"
        Me.btnIraRef4.UseVisualStyleBackColor = True
        '
        'Label658
        '
        Me.Label658.BackColor = System.Drawing.SystemColors.Control
        Me.Label658.Location = New System.Drawing.Point(241, 104)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(44, 19)
        Me.Label658.TabIndex = 88
        Me.Label658.Text = "市区郡"
        Me.Label658.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label659
        '
        Me.Label659.BackColor = System.Drawing.SystemColors.Control
        Me.Label659.Location = New System.Drawing.Point(2, 164)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(90, 19)
        Me.Label659.TabIndex = 87
        Me.Label659.Text = "電話番号"
        Me.Label659.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label660
        '
        Me.Label660.BackColor = System.Drawing.SystemColors.Control
        Me.Label660.Location = New System.Drawing.Point(2, 144)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(90, 19)
        Me.Label660.TabIndex = 86
        Me.Label660.Text = "番地"
        Me.Label660.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label661
        '
        Me.Label661.BackColor = System.Drawing.SystemColors.Control
        Me.Label661.Location = New System.Drawing.Point(2, 124)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(90, 19)
        Me.Label661.TabIndex = 85
        Me.Label661.Text = "区町村"
        Me.Label661.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label662
        '
        Me.Label662.BackColor = System.Drawing.SystemColors.Control
        Me.Label662.Location = New System.Drawing.Point(2, 104)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(90, 19)
        Me.Label662.TabIndex = 84
        Me.Label662.Text = "都道府県"
        Me.Label662.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label663
        '
        Me.Label663.BackColor = System.Drawing.SystemColors.Control
        Me.Label663.Location = New System.Drawing.Point(2, 84)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(90, 19)
        Me.Label663.TabIndex = 83
        Me.Label663.Text = "郵便番号"
        Me.Label663.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label664
        '
        Me.Label664.BackColor = System.Drawing.SystemColors.Control
        Me.Label664.Location = New System.Drawing.Point(2, 64)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(90, 19)
        Me.Label664.TabIndex = 82
        Me.Label664.Text = "氏名"
        Me.Label664.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label665
        '
        Me.Label665.BackColor = System.Drawing.SystemColors.Control
        Me.Label665.Location = New System.Drawing.Point(2, 44)
        Me.Label665.Name = "Label665"
        Me.Label665.Size = New System.Drawing.Size(109, 19)
        Me.Label665.TabIndex = 81
        Me.Label665.Text = "氏名のフリガナ(半角)"
        Me.Label665.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label666
        '
        Me.Label666.BackColor = System.Drawing.SystemColors.Control
        Me.Label666.Location = New System.Drawing.Point(2, 24)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(90, 19)
        Me.Label666.TabIndex = 80
        Me.Label666.Text = "会社名"
        Me.Label666.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label667
        '
        Me.Label667.BackColor = System.Drawing.SystemColors.Control
        Me.Label667.Location = New System.Drawing.Point(2, 4)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(120, 19)
        Me.Label667.TabIndex = 79
        Me.Label667.Text = "会社名のフリガナ(半角)"
        Me.Label667.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIraAdd_4_4
        '
        Me.txtIraAdd_4_4.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_4_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_4_4.Location = New System.Drawing.Point(123, 143)
        Me.txtIraAdd_4_4.Name = "txtIraAdd_4_4"
        Me.txtIraAdd_4_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_4_4.TabIndex = 8
        '
        'txtIraAdd_4_3
        '
        Me.txtIraAdd_4_3.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_4_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_4_3.Location = New System.Drawing.Point(123, 123)
        Me.txtIraAdd_4_3.Name = "txtIraAdd_4_3"
        Me.txtIraAdd_4_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_4_3.TabIndex = 7
        '
        'txtIraAdd_4_2
        '
        Me.txtIraAdd_4_2.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_4_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_4_2.Location = New System.Drawing.Point(285, 103)
        Me.txtIraAdd_4_2.Name = "txtIraAdd_4_2"
        Me.txtIraAdd_4_2.Size = New System.Drawing.Size(333, 19)
        Me.txtIraAdd_4_2.TabIndex = 6
        '
        'txtIraName_4
        '
        Me.txtIraName_4.BackColor = System.Drawing.Color.White
        Me.txtIraName_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraName_4.Location = New System.Drawing.Point(123, 63)
        Me.txtIraName_4.Name = "txtIraName_4"
        Me.txtIraName_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_4.TabIndex = 3
        '
        'txtIraName_K_4
        '
        Me.txtIraName_K_4.BackColor = System.Drawing.Color.White
        Me.txtIraName_K_4.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraName_K_4.Location = New System.Drawing.Point(123, 43)
        Me.txtIraName_K_4.Name = "txtIraName_K_4"
        Me.txtIraName_K_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_K_4.TabIndex = 2
        '
        'txtIraComp_4
        '
        Me.txtIraComp_4.BackColor = System.Drawing.Color.White
        Me.txtIraComp_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraComp_4.Location = New System.Drawing.Point(123, 23)
        Me.txtIraComp_4.Name = "txtIraComp_4"
        Me.txtIraComp_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_4.TabIndex = 1
        '
        'txtIraComp_K_4
        '
        Me.txtIraComp_K_4.BackColor = System.Drawing.Color.White
        Me.txtIraComp_K_4.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraComp_K_4.Location = New System.Drawing.Point(123, 3)
        Me.txtIraComp_K_4.Name = "txtIraComp_K_4"
        Me.txtIraComp_K_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_K_4.TabIndex = 0
        '
        'Label668
        '
        Me.Label668.BackColor = System.Drawing.SystemColors.Control
        Me.Label668.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label668.ForeColor = System.Drawing.Color.Green
        Me.Label668.Location = New System.Drawing.Point(14, 726)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(74, 20)
        Me.Label668.TabIndex = 213
        Me.Label668.Text = "4.依頼者"
        Me.Label668.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.btnIraAddCopy3)
        Me.Panel23.Controls.Add(Me._iraSel3)
        Me.Panel23.Controls.Add(Me.txtIraTel_3)
        Me.Panel23.Controls.Add(Me.cmbIraAdd_3_1)
        Me.Panel23.Controls.Add(Me.txtIraZip_3)
        Me.Panel23.Controls.Add(Me.btnIraClear3)
        Me.Panel23.Controls.Add(Me.Label669)
        Me.Panel23.Controls.Add(Me.btnIraSave3)
        Me.Panel23.Controls.Add(Me.Label670)
        Me.Panel23.Controls.Add(Me.btnIraRef3)
        Me.Panel23.Controls.Add(Me.Label671)
        Me.Panel23.Controls.Add(Me.Label672)
        Me.Panel23.Controls.Add(Me.Label673)
        Me.Panel23.Controls.Add(Me.Label674)
        Me.Panel23.Controls.Add(Me.Label675)
        Me.Panel23.Controls.Add(Me.Label676)
        Me.Panel23.Controls.Add(Me.Label677)
        Me.Panel23.Controls.Add(Me.Label678)
        Me.Panel23.Controls.Add(Me.txtIraAdd_3_4)
        Me.Panel23.Controls.Add(Me.txtIraAdd_3_3)
        Me.Panel23.Controls.Add(Me.txtIraAdd_3_2)
        Me.Panel23.Controls.Add(Me.txtIraName_3)
        Me.Panel23.Controls.Add(Me.txtIraName_K_3)
        Me.Panel23.Controls.Add(Me.txtIraComp_3)
        Me.Panel23.Controls.Add(Me.txtIraComp_K_3)
        Me.Panel23.Location = New System.Drawing.Point(16, 519)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(718, 190)
        Me.Panel23.TabIndex = 206
        '
        'btnIraAddCopy3
        '
        Me.btnIraAddCopy3.Location = New System.Drawing.Point(529, 164)
        Me.btnIraAddCopy3.Name = "btnIraAddCopy3"
        Me.btnIraAddCopy3.Size = New System.Drawing.Size(168, 22)
        Me.btnIraAddCopy3.TabIndex = 14
        Me.btnIraAddCopy3.Text = "代表の依頼者の住所をコピー"
        Me.btnIraAddCopy3.UseVisualStyleBackColor = True
        '
        '_iraSel3
        '
        Me._iraSel3.AutoSize = True
        Me._iraSel3.Location = New System.Drawing.Point(622, 72)
        Me._iraSel3.Name = "_iraSel3"
        Me._iraSel3.Size = New System.Drawing.Size(96, 40)
        Me._iraSel3.TabIndex = 13
        Me._iraSel3.Text = "依頼書表紙、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._iraSel3.UseVisualStyleBackColor = True
        '
        'txtIraTel_3
        '
        Me.txtIraTel_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraTel_3.Location = New System.Drawing.Point(123, 163)
        Me.txtIraTel_3.Name = "txtIraTel_3"
        Me.txtIraTel_3.Size = New System.Drawing.Size(120, 19)
        Me.txtIraTel_3.TabIndex = 9
        '
        'cmbIraAdd_3_1
        '
        Me.cmbIraAdd_3_1.FormattingEnabled = True
        Me.cmbIraAdd_3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbIraAdd_3_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbIraAdd_3_1.Name = "cmbIraAdd_3_1"
        Me.cmbIraAdd_3_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbIraAdd_3_1.TabIndex = 5
        '
        'txtIraZip_3
        '
        Me.txtIraZip_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraZip_3.Location = New System.Drawing.Point(123, 82)
        Me.txtIraZip_3.Mask = "000-0000"
        Me.txtIraZip_3.Name = "txtIraZip_3"
        Me.txtIraZip_3.Size = New System.Drawing.Size(85, 19)
        Me.txtIraZip_3.TabIndex = 4
        '
        'btnIraClear3
        '
        Me.btnIraClear3.Location = New System.Drawing.Point(622, 47)
        Me.btnIraClear3.Name = "btnIraClear3"
        Me.btnIraClear3.Size = New System.Drawing.Size(75, 23)
        Me.btnIraClear3.TabIndex = 12
        Me.btnIraClear3.Text = "クリア"
        Me.btnIraClear3.UseVisualStyleBackColor = True
        '
        'Label669
        '
        Me.Label669.BackColor = System.Drawing.SystemColors.Control
        Me.Label669.Location = New System.Drawing.Point(241, 104)
        Me.Label669.Name = "Label669"
        Me.Label669.Size = New System.Drawing.Size(43, 19)
        Me.Label669.TabIndex = 88
        Me.Label669.Text = "市区郡"
        Me.Label669.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIraSave3
        '
        Me.btnIraSave3.Location = New System.Drawing.Point(622, 25)
        Me.btnIraSave3.Name = "btnIraSave3"
        Me.btnIraSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnIraSave3.TabIndex = 11
        Me.btnIraSave3.Text = "登録"
        Me.btnIraSave3.UseVisualStyleBackColor = True
        '
        'Label670
        '
        Me.Label670.BackColor = System.Drawing.SystemColors.Control
        Me.Label670.Location = New System.Drawing.Point(2, 164)
        Me.Label670.Name = "Label670"
        Me.Label670.Size = New System.Drawing.Size(90, 19)
        Me.Label670.TabIndex = 87
        Me.Label670.Text = "電話番号"
        Me.Label670.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIraRef3
        '
        Me.btnIraRef3.Location = New System.Drawing.Point(622, 3)
        Me.btnIraRef3.Name = "btnIraRef3"
        Me.btnIraRef3.Size = New System.Drawing.Size(75, 23)
        Me.btnIraRef3.TabIndex = 10
        Me.btnIraRef3.Text = "参照"
        Me.btnIraRef3.UseVisualStyleBackColor = True
        '
        'Label671
        '
        Me.Label671.BackColor = System.Drawing.SystemColors.Control
        Me.Label671.Location = New System.Drawing.Point(2, 144)
        Me.Label671.Name = "Label671"
        Me.Label671.Size = New System.Drawing.Size(93, 19)
        Me.Label671.TabIndex = 86
        Me.Label671.Text = "番地"
        Me.Label671.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label672
        '
        Me.Label672.BackColor = System.Drawing.SystemColors.Control
        Me.Label672.Location = New System.Drawing.Point(2, 124)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(90, 19)
        Me.Label672.TabIndex = 85
        Me.Label672.Text = "区町村"
        Me.Label672.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label673
        '
        Me.Label673.BackColor = System.Drawing.SystemColors.Control
        Me.Label673.Location = New System.Drawing.Point(2, 104)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(90, 19)
        Me.Label673.TabIndex = 84
        Me.Label673.Text = "都道府県"
        Me.Label673.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label674
        '
        Me.Label674.BackColor = System.Drawing.SystemColors.Control
        Me.Label674.Location = New System.Drawing.Point(2, 84)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(90, 19)
        Me.Label674.TabIndex = 83
        Me.Label674.Text = "郵便番号"
        Me.Label674.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label675
        '
        Me.Label675.BackColor = System.Drawing.SystemColors.Control
        Me.Label675.Location = New System.Drawing.Point(2, 64)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(90, 19)
        Me.Label675.TabIndex = 82
        Me.Label675.Text = "氏名"
        Me.Label675.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label676
        '
        Me.Label676.BackColor = System.Drawing.SystemColors.Control
        Me.Label676.Location = New System.Drawing.Point(2, 44)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(107, 19)
        Me.Label676.TabIndex = 81
        Me.Label676.Text = "氏名のフリガナ(半角)"
        Me.Label676.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label677
        '
        Me.Label677.BackColor = System.Drawing.SystemColors.Control
        Me.Label677.Location = New System.Drawing.Point(2, 24)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(90, 19)
        Me.Label677.TabIndex = 80
        Me.Label677.Text = "会社名"
        Me.Label677.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label678
        '
        Me.Label678.BackColor = System.Drawing.SystemColors.Control
        Me.Label678.Location = New System.Drawing.Point(2, 4)
        Me.Label678.Name = "Label678"
        Me.Label678.Size = New System.Drawing.Size(120, 19)
        Me.Label678.TabIndex = 79
        Me.Label678.Text = "会社名のフリガナ(半角)"
        Me.Label678.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIraAdd_3_4
        '
        Me.txtIraAdd_3_4.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_3_4.Location = New System.Drawing.Point(123, 143)
        Me.txtIraAdd_3_4.Name = "txtIraAdd_3_4"
        Me.txtIraAdd_3_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_3_4.TabIndex = 8
        '
        'txtIraAdd_3_3
        '
        Me.txtIraAdd_3_3.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_3_3.Location = New System.Drawing.Point(123, 123)
        Me.txtIraAdd_3_3.Name = "txtIraAdd_3_3"
        Me.txtIraAdd_3_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_3_3.TabIndex = 7
        '
        'txtIraAdd_3_2
        '
        Me.txtIraAdd_3_2.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_3_2.Location = New System.Drawing.Point(285, 103)
        Me.txtIraAdd_3_2.Name = "txtIraAdd_3_2"
        Me.txtIraAdd_3_2.Size = New System.Drawing.Size(333, 19)
        Me.txtIraAdd_3_2.TabIndex = 6
        '
        'txtIraName_3
        '
        Me.txtIraName_3.BackColor = System.Drawing.Color.White
        Me.txtIraName_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraName_3.Location = New System.Drawing.Point(123, 63)
        Me.txtIraName_3.Name = "txtIraName_3"
        Me.txtIraName_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_3.TabIndex = 3
        '
        'txtIraName_K_3
        '
        Me.txtIraName_K_3.BackColor = System.Drawing.Color.White
        Me.txtIraName_K_3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraName_K_3.Location = New System.Drawing.Point(123, 43)
        Me.txtIraName_K_3.Name = "txtIraName_K_3"
        Me.txtIraName_K_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_K_3.TabIndex = 2
        '
        'txtIraComp_3
        '
        Me.txtIraComp_3.BackColor = System.Drawing.Color.White
        Me.txtIraComp_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraComp_3.Location = New System.Drawing.Point(123, 23)
        Me.txtIraComp_3.Name = "txtIraComp_3"
        Me.txtIraComp_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_3.TabIndex = 1
        '
        'txtIraComp_K_3
        '
        Me.txtIraComp_K_3.BackColor = System.Drawing.Color.White
        Me.txtIraComp_K_3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraComp_K_3.Location = New System.Drawing.Point(123, 3)
        Me.txtIraComp_K_3.Name = "txtIraComp_K_3"
        Me.txtIraComp_K_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_K_3.TabIndex = 0
        '
        'Label679
        '
        Me.Label679.BackColor = System.Drawing.SystemColors.Control
        Me.Label679.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label679.ForeColor = System.Drawing.Color.Green
        Me.Label679.Location = New System.Drawing.Point(14, 487)
        Me.Label679.Name = "Label679"
        Me.Label679.Size = New System.Drawing.Size(74, 20)
        Me.Label679.TabIndex = 212
        Me.Label679.Text = "3.依頼者"
        Me.Label679.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label680
        '
        Me.Label680.BackColor = System.Drawing.Color.Green
        Me.Label680.ForeColor = System.Drawing.Color.White
        Me.Label680.Location = New System.Drawing.Point(14, 272)
        Me.Label680.Name = "Label680"
        Me.Label680.Size = New System.Drawing.Size(720, 2)
        Me.Label680.TabIndex = 205
        Me.Label680.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.btnIraAddCopy2)
        Me.Panel24.Controls.Add(Me._iraSel2)
        Me.Panel24.Controls.Add(Me.txtIraTel_2)
        Me.Panel24.Controls.Add(Me.cmbIraAdd_2_1)
        Me.Panel24.Controls.Add(Me.txtIraZip_2)
        Me.Panel24.Controls.Add(Me.btnIraClear2)
        Me.Panel24.Controls.Add(Me.btnIraSave2)
        Me.Panel24.Controls.Add(Me.btnIraRef2)
        Me.Panel24.Controls.Add(Me.Label681)
        Me.Panel24.Controls.Add(Me.Label682)
        Me.Panel24.Controls.Add(Me.Label683)
        Me.Panel24.Controls.Add(Me.Label684)
        Me.Panel24.Controls.Add(Me.Label685)
        Me.Panel24.Controls.Add(Me.Label686)
        Me.Panel24.Controls.Add(Me.Label687)
        Me.Panel24.Controls.Add(Me.Label688)
        Me.Panel24.Controls.Add(Me.Label689)
        Me.Panel24.Controls.Add(Me.Label690)
        Me.Panel24.Controls.Add(Me.txtIraAdd_2_4)
        Me.Panel24.Controls.Add(Me.txtIraAdd_2_3)
        Me.Panel24.Controls.Add(Me.txtIraAdd_2_2)
        Me.Panel24.Controls.Add(Me.txtIraName_2)
        Me.Panel24.Controls.Add(Me.txtIraName_K_2)
        Me.Panel24.Controls.Add(Me.txtIraComp_2)
        Me.Panel24.Controls.Add(Me.txtIraComp_K_2)
        Me.Panel24.Location = New System.Drawing.Point(16, 282)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(718, 190)
        Me.Panel24.TabIndex = 201
        '
        'btnIraAddCopy2
        '
        Me.btnIraAddCopy2.Location = New System.Drawing.Point(529, 164)
        Me.btnIraAddCopy2.Name = "btnIraAddCopy2"
        Me.btnIraAddCopy2.Size = New System.Drawing.Size(168, 22)
        Me.btnIraAddCopy2.TabIndex = 14
        Me.btnIraAddCopy2.Text = "代表の依頼者の住所をコピー"
        Me.btnIraAddCopy2.UseVisualStyleBackColor = True
        '
        '_iraSel2
        '
        Me._iraSel2.AutoSize = True
        Me._iraSel2.Location = New System.Drawing.Point(622, 72)
        Me._iraSel2.Name = "_iraSel2"
        Me._iraSel2.Size = New System.Drawing.Size(96, 40)
        Me._iraSel2.TabIndex = 13
        Me._iraSel2.Text = "依頼書表紙、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._iraSel2.UseVisualStyleBackColor = True
        '
        'txtIraTel_2
        '
        Me.txtIraTel_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraTel_2.Location = New System.Drawing.Point(123, 163)
        Me.txtIraTel_2.Name = "txtIraTel_2"
        Me.txtIraTel_2.Size = New System.Drawing.Size(120, 19)
        Me.txtIraTel_2.TabIndex = 9
        '
        'cmbIraAdd_2_1
        '
        Me.cmbIraAdd_2_1.FormattingEnabled = True
        Me.cmbIraAdd_2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbIraAdd_2_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbIraAdd_2_1.Name = "cmbIraAdd_2_1"
        Me.cmbIraAdd_2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbIraAdd_2_1.TabIndex = 5
        '
        'txtIraZip_2
        '
        Me.txtIraZip_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraZip_2.Location = New System.Drawing.Point(123, 82)
        Me.txtIraZip_2.Mask = "000-0000"
        Me.txtIraZip_2.Name = "txtIraZip_2"
        Me.txtIraZip_2.Size = New System.Drawing.Size(85, 19)
        Me.txtIraZip_2.TabIndex = 4
        '
        'btnIraClear2
        '
        Me.btnIraClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnIraClear2.Name = "btnIraClear2"
        Me.btnIraClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnIraClear2.TabIndex = 12
        Me.btnIraClear2.Text = "クリア"
        Me.btnIraClear2.UseVisualStyleBackColor = True
        '
        'btnIraSave2
        '
        Me.btnIraSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnIraSave2.Name = "btnIraSave2"
        Me.btnIraSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnIraSave2.TabIndex = 11
        Me.btnIraSave2.Text = "登録"
        Me.btnIraSave2.UseVisualStyleBackColor = True
        '
        'btnIraRef2
        '
        Me.btnIraRef2.Location = New System.Drawing.Point(622, 3)
        Me.btnIraRef2.Name = "btnIraRef2"
        Me.btnIraRef2.Size = New System.Drawing.Size(75, 23)
        Me.btnIraRef2.TabIndex = 10
        Me.btnIraRef2.Text = "参照"
        Me.btnIraRef2.UseVisualStyleBackColor = True
        '
        'Label681
        '
        Me.Label681.BackColor = System.Drawing.SystemColors.Control
        Me.Label681.Location = New System.Drawing.Point(241, 104)
        Me.Label681.Name = "Label681"
        Me.Label681.Size = New System.Drawing.Size(44, 19)
        Me.Label681.TabIndex = 88
        Me.Label681.Text = "市区郡"
        Me.Label681.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label682
        '
        Me.Label682.BackColor = System.Drawing.SystemColors.Control
        Me.Label682.Location = New System.Drawing.Point(2, 164)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(90, 19)
        Me.Label682.TabIndex = 87
        Me.Label682.Text = "電話番号"
        Me.Label682.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label683
        '
        Me.Label683.BackColor = System.Drawing.SystemColors.Control
        Me.Label683.Location = New System.Drawing.Point(2, 144)
        Me.Label683.Name = "Label683"
        Me.Label683.Size = New System.Drawing.Size(90, 19)
        Me.Label683.TabIndex = 86
        Me.Label683.Text = "番地"
        Me.Label683.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label684
        '
        Me.Label684.BackColor = System.Drawing.SystemColors.Control
        Me.Label684.Location = New System.Drawing.Point(2, 124)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(90, 19)
        Me.Label684.TabIndex = 85
        Me.Label684.Text = "区町村"
        Me.Label684.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label685
        '
        Me.Label685.BackColor = System.Drawing.SystemColors.Control
        Me.Label685.Location = New System.Drawing.Point(2, 104)
        Me.Label685.Name = "Label685"
        Me.Label685.Size = New System.Drawing.Size(90, 19)
        Me.Label685.TabIndex = 84
        Me.Label685.Text = "都道府県"
        Me.Label685.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label686
        '
        Me.Label686.BackColor = System.Drawing.SystemColors.Control
        Me.Label686.Location = New System.Drawing.Point(2, 84)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(90, 19)
        Me.Label686.TabIndex = 83
        Me.Label686.Text = "郵便番号"
        Me.Label686.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label687
        '
        Me.Label687.BackColor = System.Drawing.SystemColors.Control
        Me.Label687.Location = New System.Drawing.Point(2, 64)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(90, 19)
        Me.Label687.TabIndex = 82
        Me.Label687.Text = "氏名"
        Me.Label687.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label688
        '
        Me.Label688.BackColor = System.Drawing.SystemColors.Control
        Me.Label688.Location = New System.Drawing.Point(2, 44)
        Me.Label688.Name = "Label688"
        Me.Label688.Size = New System.Drawing.Size(110, 19)
        Me.Label688.TabIndex = 81
        Me.Label688.Text = "氏名のフリガナ(半角)"
        Me.Label688.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label689
        '
        Me.Label689.BackColor = System.Drawing.SystemColors.Control
        Me.Label689.Location = New System.Drawing.Point(2, 24)
        Me.Label689.Name = "Label689"
        Me.Label689.Size = New System.Drawing.Size(90, 19)
        Me.Label689.TabIndex = 80
        Me.Label689.Text = "会社名"
        Me.Label689.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label690
        '
        Me.Label690.BackColor = System.Drawing.SystemColors.Control
        Me.Label690.Location = New System.Drawing.Point(2, 4)
        Me.Label690.Name = "Label690"
        Me.Label690.Size = New System.Drawing.Size(119, 19)
        Me.Label690.TabIndex = 79
        Me.Label690.Text = "会社名のフリガナ(半角)"
        Me.Label690.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIraAdd_2_4
        '
        Me.txtIraAdd_2_4.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_2_4.Location = New System.Drawing.Point(123, 143)
        Me.txtIraAdd_2_4.Name = "txtIraAdd_2_4"
        Me.txtIraAdd_2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_2_4.TabIndex = 8
        '
        'txtIraAdd_2_3
        '
        Me.txtIraAdd_2_3.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_2_3.Location = New System.Drawing.Point(123, 123)
        Me.txtIraAdd_2_3.Name = "txtIraAdd_2_3"
        Me.txtIraAdd_2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_2_3.TabIndex = 7
        '
        'txtIraAdd_2_2
        '
        Me.txtIraAdd_2_2.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtIraAdd_2_2.Name = "txtIraAdd_2_2"
        Me.txtIraAdd_2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtIraAdd_2_2.TabIndex = 6
        '
        'txtIraName_2
        '
        Me.txtIraName_2.BackColor = System.Drawing.Color.White
        Me.txtIraName_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraName_2.Location = New System.Drawing.Point(123, 63)
        Me.txtIraName_2.Name = "txtIraName_2"
        Me.txtIraName_2.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_2.TabIndex = 3
        '
        'txtIraName_K_2
        '
        Me.txtIraName_K_2.BackColor = System.Drawing.Color.White
        Me.txtIraName_K_2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraName_K_2.Location = New System.Drawing.Point(123, 43)
        Me.txtIraName_K_2.Name = "txtIraName_K_2"
        Me.txtIraName_K_2.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_K_2.TabIndex = 2
        '
        'txtIraComp_2
        '
        Me.txtIraComp_2.BackColor = System.Drawing.Color.White
        Me.txtIraComp_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraComp_2.Location = New System.Drawing.Point(123, 23)
        Me.txtIraComp_2.Name = "txtIraComp_2"
        Me.txtIraComp_2.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_2.TabIndex = 1
        '
        'txtIraComp_K_2
        '
        Me.txtIraComp_K_2.BackColor = System.Drawing.Color.White
        Me.txtIraComp_K_2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraComp_K_2.Location = New System.Drawing.Point(123, 3)
        Me.txtIraComp_K_2.Name = "txtIraComp_K_2"
        Me.txtIraComp_K_2.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_K_2.TabIndex = 0
        '
        'Label691
        '
        Me.Label691.BackColor = System.Drawing.SystemColors.Control
        Me.Label691.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label691.ForeColor = System.Drawing.Color.Green
        Me.Label691.Location = New System.Drawing.Point(14, 252)
        Me.Label691.Name = "Label691"
        Me.Label691.Size = New System.Drawing.Size(74, 20)
        Me.Label691.TabIndex = 204
        Me.Label691.Text = "2.依頼者"
        Me.Label691.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label692
        '
        Me.Label692.BackColor = System.Drawing.Color.Green
        Me.Label692.ForeColor = System.Drawing.Color.White
        Me.Label692.Location = New System.Drawing.Point(14, 33)
        Me.Label692.Name = "Label692"
        Me.Label692.Size = New System.Drawing.Size(720, 2)
        Me.Label692.TabIndex = 200
        Me.Label692.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.btnIraAddCopy1)
        Me.Panel25.Controls.Add(Me._iraSel1)
        Me.Panel25.Controls.Add(Me.txtIraTel_1)
        Me.Panel25.Controls.Add(Me.cmbIraAdd_1_1)
        Me.Panel25.Controls.Add(Me.txtIraZip_1)
        Me.Panel25.Controls.Add(Me.txtIraComp_K_1)
        Me.Panel25.Controls.Add(Me.btnIraClear1)
        Me.Panel25.Controls.Add(Me.btnIraSave1)
        Me.Panel25.Controls.Add(Me.Label693)
        Me.Panel25.Controls.Add(Me.btnIraRef1)
        Me.Panel25.Controls.Add(Me.Label694)
        Me.Panel25.Controls.Add(Me.Label695)
        Me.Panel25.Controls.Add(Me.Label696)
        Me.Panel25.Controls.Add(Me.Label697)
        Me.Panel25.Controls.Add(Me.Label698)
        Me.Panel25.Controls.Add(Me.Label699)
        Me.Panel25.Controls.Add(Me.Label700)
        Me.Panel25.Controls.Add(Me.Label701)
        Me.Panel25.Controls.Add(Me.Label702)
        Me.Panel25.Controls.Add(Me.txtIraAdd_1_4)
        Me.Panel25.Controls.Add(Me.txtIraAdd_1_3)
        Me.Panel25.Controls.Add(Me.txtIraAdd_1_2)
        Me.Panel25.Controls.Add(Me.txtIraName_1)
        Me.Panel25.Controls.Add(Me.txtIraName_K_1)
        Me.Panel25.Controls.Add(Me.txtIraComp_1)
        Me.Panel25.Location = New System.Drawing.Point(16, 43)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(718, 190)
        Me.Panel25.TabIndex = 196
        '
        'btnIraAddCopy1
        '
        Me.btnIraAddCopy1.Location = New System.Drawing.Point(529, 164)
        Me.btnIraAddCopy1.Name = "btnIraAddCopy1"
        Me.btnIraAddCopy1.Size = New System.Drawing.Size(168, 22)
        Me.btnIraAddCopy1.TabIndex = 14
        Me.btnIraAddCopy1.Text = "代表の依頼者の住所をコピー"
        Me.btnIraAddCopy1.UseVisualStyleBackColor = True
        '
        '_iraSel1
        '
        Me._iraSel1.AutoSize = True
        Me._iraSel1.Location = New System.Drawing.Point(622, 72)
        Me._iraSel1.Name = "_iraSel1"
        Me._iraSel1.Size = New System.Drawing.Size(96, 40)
        Me._iraSel1.TabIndex = 13
        Me._iraSel1.Text = "依頼書表紙、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._iraSel1.UseVisualStyleBackColor = True
        '
        'txtIraTel_1
        '
        Me.txtIraTel_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraTel_1.Location = New System.Drawing.Point(123, 163)
        Me.txtIraTel_1.Name = "txtIraTel_1"
        Me.txtIraTel_1.Size = New System.Drawing.Size(120, 19)
        Me.txtIraTel_1.TabIndex = 9
        '
        'cmbIraAdd_1_1
        '
        Me.cmbIraAdd_1_1.FormattingEnabled = True
        Me.cmbIraAdd_1_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbIraAdd_1_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbIraAdd_1_1.Name = "cmbIraAdd_1_1"
        Me.cmbIraAdd_1_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbIraAdd_1_1.TabIndex = 5
        '
        'txtIraZip_1
        '
        Me.txtIraZip_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIraZip_1.Location = New System.Drawing.Point(123, 82)
        Me.txtIraZip_1.Mask = "000-0000"
        Me.txtIraZip_1.Name = "txtIraZip_1"
        Me.txtIraZip_1.Size = New System.Drawing.Size(85, 19)
        Me.txtIraZip_1.TabIndex = 4
        '
        'txtIraComp_K_1
        '
        Me.txtIraComp_K_1.BackColor = System.Drawing.Color.White
        Me.txtIraComp_K_1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraComp_K_1.Location = New System.Drawing.Point(123, 3)
        Me.txtIraComp_K_1.Name = "txtIraComp_K_1"
        Me.txtIraComp_K_1.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_K_1.TabIndex = 0
        '
        'btnIraClear1
        '
        Me.btnIraClear1.Location = New System.Drawing.Point(622, 47)
        Me.btnIraClear1.Name = "btnIraClear1"
        Me.btnIraClear1.Size = New System.Drawing.Size(75, 23)
        Me.btnIraClear1.TabIndex = 12
        Me.btnIraClear1.Text = "クリア"
        Me.btnIraClear1.UseVisualStyleBackColor = True
        '
        'btnIraSave1
        '
        Me.btnIraSave1.Location = New System.Drawing.Point(622, 25)
        Me.btnIraSave1.Name = "btnIraSave1"
        Me.btnIraSave1.Size = New System.Drawing.Size(75, 23)
        Me.btnIraSave1.TabIndex = 11
        Me.btnIraSave1.Text = "登録"
        Me.btnIraSave1.UseVisualStyleBackColor = True
        '
        'Label693
        '
        Me.Label693.BackColor = System.Drawing.SystemColors.Control
        Me.Label693.Location = New System.Drawing.Point(241, 104)
        Me.Label693.Name = "Label693"
        Me.Label693.Size = New System.Drawing.Size(44, 19)
        Me.Label693.TabIndex = 88
        Me.Label693.Text = "市区郡"
        Me.Label693.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnIraRef1
        '
        Me.btnIraRef1.Location = New System.Drawing.Point(622, 3)
        Me.btnIraRef1.Name = "btnIraRef1"
        Me.btnIraRef1.Size = New System.Drawing.Size(75, 23)
        Me.btnIraRef1.TabIndex = 10
        Me.btnIraRef1.Text = "参照"
        Me.btnIraRef1.UseVisualStyleBackColor = True
        '
        'Label694
        '
        Me.Label694.BackColor = System.Drawing.SystemColors.Control
        Me.Label694.Location = New System.Drawing.Point(2, 164)
        Me.Label694.Name = "Label694"
        Me.Label694.Size = New System.Drawing.Size(90, 19)
        Me.Label694.TabIndex = 87
        Me.Label694.Text = "電話番号"
        Me.Label694.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label695
        '
        Me.Label695.BackColor = System.Drawing.SystemColors.Control
        Me.Label695.Location = New System.Drawing.Point(2, 144)
        Me.Label695.Name = "Label695"
        Me.Label695.Size = New System.Drawing.Size(90, 19)
        Me.Label695.TabIndex = 86
        Me.Label695.Text = "番地"
        Me.Label695.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label696
        '
        Me.Label696.BackColor = System.Drawing.SystemColors.Control
        Me.Label696.Location = New System.Drawing.Point(2, 124)
        Me.Label696.Name = "Label696"
        Me.Label696.Size = New System.Drawing.Size(90, 19)
        Me.Label696.TabIndex = 85
        Me.Label696.Text = "区町村"
        Me.Label696.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label697
        '
        Me.Label697.BackColor = System.Drawing.SystemColors.Control
        Me.Label697.Location = New System.Drawing.Point(2, 104)
        Me.Label697.Name = "Label697"
        Me.Label697.Size = New System.Drawing.Size(90, 19)
        Me.Label697.TabIndex = 84
        Me.Label697.Text = "都道府県"
        Me.Label697.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label698
        '
        Me.Label698.BackColor = System.Drawing.SystemColors.Control
        Me.Label698.Location = New System.Drawing.Point(2, 84)
        Me.Label698.Name = "Label698"
        Me.Label698.Size = New System.Drawing.Size(90, 19)
        Me.Label698.TabIndex = 83
        Me.Label698.Text = "郵便番号"
        Me.Label698.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label699
        '
        Me.Label699.BackColor = System.Drawing.SystemColors.Control
        Me.Label699.Location = New System.Drawing.Point(2, 64)
        Me.Label699.Name = "Label699"
        Me.Label699.Size = New System.Drawing.Size(90, 19)
        Me.Label699.TabIndex = 82
        Me.Label699.Text = "氏名"
        Me.Label699.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label700
        '
        Me.Label700.BackColor = System.Drawing.SystemColors.Control
        Me.Label700.Location = New System.Drawing.Point(2, 44)
        Me.Label700.Name = "Label700"
        Me.Label700.Size = New System.Drawing.Size(119, 19)
        Me.Label700.TabIndex = 81
        Me.Label700.Text = "氏名のフリガナ(半角)"
        Me.Label700.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label701
        '
        Me.Label701.BackColor = System.Drawing.SystemColors.Control
        Me.Label701.Location = New System.Drawing.Point(2, 24)
        Me.Label701.Name = "Label701"
        Me.Label701.Size = New System.Drawing.Size(90, 19)
        Me.Label701.TabIndex = 80
        Me.Label701.Text = "会社名"
        Me.Label701.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label702
        '
        Me.Label702.BackColor = System.Drawing.SystemColors.Control
        Me.Label702.Location = New System.Drawing.Point(2, 4)
        Me.Label702.Name = "Label702"
        Me.Label702.Size = New System.Drawing.Size(119, 19)
        Me.Label702.TabIndex = 79
        Me.Label702.Text = "会社名のフリガナ(半角)"
        Me.Label702.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIraAdd_1_4
        '
        Me.txtIraAdd_1_4.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtIraAdd_1_4.Name = "txtIraAdd_1_4"
        Me.txtIraAdd_1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_1_4.TabIndex = 8
        '
        'txtIraAdd_1_3
        '
        Me.txtIraAdd_1_3.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtIraAdd_1_3.Name = "txtIraAdd_1_3"
        Me.txtIraAdd_1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtIraAdd_1_3.TabIndex = 7
        '
        'txtIraAdd_1_2
        '
        Me.txtIraAdd_1_2.BackColor = System.Drawing.Color.White
        Me.txtIraAdd_1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraAdd_1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtIraAdd_1_2.Name = "txtIraAdd_1_2"
        Me.txtIraAdd_1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtIraAdd_1_2.TabIndex = 6
        '
        'txtIraName_1
        '
        Me.txtIraName_1.BackColor = System.Drawing.Color.White
        Me.txtIraName_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraName_1.Location = New System.Drawing.Point(123, 63)
        Me.txtIraName_1.Name = "txtIraName_1"
        Me.txtIraName_1.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_1.TabIndex = 3
        '
        'txtIraName_K_1
        '
        Me.txtIraName_K_1.BackColor = System.Drawing.Color.White
        Me.txtIraName_K_1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtIraName_K_1.Location = New System.Drawing.Point(123, 43)
        Me.txtIraName_K_1.Name = "txtIraName_K_1"
        Me.txtIraName_K_1.Size = New System.Drawing.Size(495, 19)
        Me.txtIraName_K_1.TabIndex = 2
        '
        'txtIraComp_1
        '
        Me.txtIraComp_1.BackColor = System.Drawing.Color.White
        Me.txtIraComp_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtIraComp_1.Location = New System.Drawing.Point(123, 23)
        Me.txtIraComp_1.Name = "txtIraComp_1"
        Me.txtIraComp_1.Size = New System.Drawing.Size(495, 19)
        Me.txtIraComp_1.TabIndex = 1
        '
        'Label703
        '
        Me.Label703.BackColor = System.Drawing.SystemColors.Control
        Me.Label703.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label703.ForeColor = System.Drawing.Color.Green
        Me.Label703.Location = New System.Drawing.Point(14, 13)
        Me.Label703.Name = "Label703"
        Me.Label703.Size = New System.Drawing.Size(74, 20)
        Me.Label703.TabIndex = 199
        Me.Label703.Text = "1.依頼者"
        Me.Label703.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AboutPersonsWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 751)
        Me.Controls.Add(Me._personTabs)
        Me.Name = "AboutPersonsWorkPage"
        Me.Text = "AboutPersonsWorkPage"
        Me._personTabs.ResumeLayout(False)
        Me.TabDaihyou.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.pnlSek.ResumeLayout(False)
        Me.pnlSek.PerformLayout()
        Me.pnlKen.ResumeLayout(False)
        Me.pnlKen.PerformLayout()
        Me.pnlDairi.ResumeLayout(False)
        Me.pnlDairi.PerformLayout()
        Me.pnlShin.ResumeLayout(False)
        Me.pnlShin.PerformLayout()
        Me.TabDaihyouKen.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabDaihyouCho.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabFukuShin.ResumeLayout(False)
        Me.pnlFukuShin.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.pnlShin4.ResumeLayout(False)
        Me.pnlShin4.PerformLayout()
        Me.pnlShin5.ResumeLayout(False)
        Me.pnlShin5.PerformLayout()
        Me.pnlShin3.ResumeLayout(False)
        Me.pnlShin3.PerformLayout()
        Me.pnlShin2.ResumeLayout(False)
        Me.pnlShin2.PerformLayout()
        Me.pnlShin1.ResumeLayout(False)
        Me.pnlShin1.PerformLayout()
        Me.TabFukuKen.ResumeLayout(False)
        Me.pnlFukuKen.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.pnlKen5.ResumeLayout(False)
        Me.pnlKen5.PerformLayout()
        Me.pnlKen4.ResumeLayout(False)
        Me.pnlKen4.PerformLayout()
        Me.pnlKen3.ResumeLayout(False)
        Me.pnlKen3.PerformLayout()
        Me.pnlKen2.ResumeLayout(False)
        Me.pnlKen2.PerformLayout()
        Me.pnlKen1.ResumeLayout(False)
        Me.pnlKen1.PerformLayout()
        Me.TabFukuSek.ResumeLayout(False)
        Me.pnlFukuSek.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.pnlSek5.ResumeLayout(False)
        Me.pnlSek5.PerformLayout()
        Me.pnlSek4.ResumeLayout(False)
        Me.pnlSek4.PerformLayout()
        Me.pnlSek3.ResumeLayout(False)
        Me.pnlSek3.PerformLayout()
        Me.pnlSek2.ResumeLayout(False)
        Me.pnlSek2.PerformLayout()
        Me.pnlSek1.ResumeLayout(False)
        Me.pnlSek1.PerformLayout()
        Me.TabFukuKanri.ResumeLayout(False)
        Me.pnlFukuKouji.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.pnlKanri5.ResumeLayout(False)
        Me.pnlKanri5.PerformLayout()
        Me.pnlKanri4.ResumeLayout(False)
        Me.pnlKanri4.PerformLayout()
        Me.pnlKanri3.ResumeLayout(False)
        Me.pnlKanri3.PerformLayout()
        Me.pnlKanri2.ResumeLayout(False)
        Me.pnlKanri2.PerformLayout()
        Me.pnlKanri1.ResumeLayout(False)
        Me.pnlKanri1.PerformLayout()
        Me.TabFukuSekou.ResumeLayout(False)
        Me.pnlFukuSekou.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.pnlSekou5.ResumeLayout(False)
        Me.pnlSekou5.PerformLayout()
        Me.pnlSekou4.ResumeLayout(False)
        Me.pnlSekou4.PerformLayout()
        Me.pnlSekou3.ResumeLayout(False)
        Me.pnlSekou3.PerformLayout()
        Me.pnlSekou2.ResumeLayout(False)
        Me.pnlSekou2.PerformLayout()
        Me.pnlSekou1.ResumeLayout(False)
        Me.pnlSekou1.PerformLayout()
        Me.TabFukuIra.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

Namespace ZALRETRA
Partial Class AboutPersonsWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label598.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label599.BackColor = System.Drawing.SystemColors.Control
        Me.Label599.Location = New System.Drawing.Point(2, 4)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(121, 19)
        Me.Label599.TabIndex = 79
        Me.Label599.Text = "会社名のフリガナ(半角)"
        Me.Label599.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_C_A1_4
        '
        Me.txtAdd_C_A1_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_C_A1_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_C_A1_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_C_A1_4.Name = "txtAdd_C_A1_4"
        Me.txtAdd_C_A1_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_C_A1_4.TabIndex = 8
        '
        'txtAdd_C_A1_3
        '
        Me.txtAdd_C_A1_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_C_A1_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_C_A1_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_C_A1_3.Name = "txtAdd_C_A1_3"
        Me.txtAdd_C_A1_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_C_A1_3.TabIndex = 7
        '
        'txtAdd_C_A1_2
        '
        Me.txtAdd_C_A1_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_C_A1_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_C_A1_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_C_A1_2.Name = "txtAdd_C_A1_2"
        Me.txtAdd_C_A1_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_C_A1_2.TabIndex = 6
        '
        'txtName_C_A1
        '
        Me.txtName_C_A1.BackColor = System.Drawing.Color.White
        Me.txtName_C_A1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_C_A1.Location = New System.Drawing.Point(123, 63)
        Me.txtName_C_A1.Name = "txtName_C_A1"
        Me.txtName_C_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtName_C_A1.TabIndex = 3
        '
        'txtComp_C_A1
        '
        Me.txtComp_C_A1.BackColor = System.Drawing.Color.White
        Me.txtComp_C_A1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_C_A1.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_C_A1.Name = "txtComp_C_A1"
        Me.txtComp_C_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_C_A1.TabIndex = 1
        '
        'txtComp_kana_C_A1
        '
        Me.txtComp_kana_C_A1.BackColor = System.Drawing.Color.White
        Me.txtComp_kana_C_A1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_kana_C_A1.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_kana_C_A1.Name = "txtComp_kana_C_A1"
        Me.txtComp_kana_C_A1.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_kana_C_A1.TabIndex = 0
        '
        'Label600
        '
        Me.Label600.BackColor = System.Drawing.SystemColors.Control
        Me.Label600.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label600.ForeColor = System.Drawing.Color.Green
        Me.Label600.Location = New System.Drawing.Point(14, 13)
        Me.Label600.Name = "Label600"
        Me.Label600.Size = New System.Drawing.Size(74, 20)
        Me.Label600.TabIndex = 228
        Me.Label600.Text = "1.依頼者"
        Me.Label600.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label603
        '
        Me.Label603.BackColor = System.Drawing.Color.Green
        Me.Label603.ForeColor = System.Drawing.Color.White
        Me.Label603.Location = New System.Drawing.Point(14, 272)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(720, 2)
        Me.Label603.TabIndex = 224
        Me.Label603.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label620
        '
        Me.Label620.BackColor = System.Drawing.SystemColors.Control
        Me.Label620.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label620.ForeColor = System.Drawing.Color.Green
        Me.Label620.Location = New System.Drawing.Point(14, 252)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(59, 20)
        Me.Label620.TabIndex = 223
        Me.Label620.Text = "2.代理者"
        Me.Label620.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.btnDaiChoCopy3)
        Me.Panel18.Controls.Add(Me.txtTel_C_A2)
        Me.Panel18.Controls.Add(Me.cmbAdd_C_A2_1)
        Me.Panel18.Controls.Add(Me.txtZip_C_A2)
        Me.Panel18.Controls.Add(Me.txtAdd_C_A2_2)
        Me.Panel18.Controls.Add(Me.btnDaiChoClear2)
        Me.Panel18.Controls.Add(Me.btnDaiChoSave2)
        Me.Panel18.Controls.Add(Me.btnDaiChoRefer2)
        Me.Panel18.Controls.Add(Me.Label621)
        Me.Panel18.Controls.Add(Me.Label622)
        Me.Panel18.Controls.Add(Me.Label623)
        Me.Panel18.Controls.Add(Me.Label624)
        Me.Panel18.Controls.Add(Me.Label625)
        Me.Panel18.Controls.Add(Me.Label626)
        Me.Panel18.Controls.Add(Me.btnDaiChoCopy2)
        Me.Panel18.Controls.Add(Me.Label627)
        Me.Panel18.Controls.Add(Me.Label628)
        Me.Panel18.Controls.Add(Me.Label629)
        Me.Panel18.Controls.Add(Me.Label630)
        Me.Panel18.Controls.Add(Me.txtAdd_C_A2_4)
        Me.Panel18.Controls.Add(Me.txtAdd_C_A2_3)
        Me.Panel18.Controls.Add(Me.txtName_C_A2)
        Me.Panel18.Controls.Add(Me.txtName_kana_C_A2)
        Me.Panel18.Controls.Add(Me.txtComp_C_A2)
        Me.Panel18.Controls.Add(Me.txtComp_kana_C_A2)
        Me.Panel18.Location = New System.Drawing.Point(16, 282)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(707, 190)
        Me.Panel18.TabIndex = 1
        '
        'btnDaiChoCopy3
        '
        Me.btnDaiChoCopy3.Location = New System.Drawing.Point(388, 164)
        Me.btnDaiChoCopy3.Name = "btnDaiChoCopy3"
        Me.btnDaiChoCopy3.Size = New System.Drawing.Size(154, 22)
        Me.btnDaiChoCopy3.TabIndex = 27
        Me.btnDaiChoCopy3.Text = "設計評価の申請者からコピー"
        Me.btnDaiChoCopy3.UseVisualStyleBackColor = True
        '
        'txtTel_C_A2
        '
        Me.txtTel_C_A2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel_C_A2.Location = New System.Drawing.Point(123, 163)
        Me.txtTel_C_A2.Name = "txtTel_C_A2"
        Me.txtTel_C_A2.Size = New System.Drawing.Size(120, 19)
        Me.txtTel_C_A2.TabIndex = 23
        '
        'cmbAdd_C_A2_1
        '
        Me.cmbAdd_C_A2_1.FormattingEnabled = True
        Me.cmbAdd_C_A2_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbAdd_C_A2_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbAdd_C_A2_1.Name = "cmbAdd_C_A2_1"
        Me.cmbAdd_C_A2_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbAdd_C_A2_1.TabIndex = 19
        '
        'txtZip_C_A2
        '
        Me.txtZip_C_A2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip_C_A2.Location = New System.Drawing.Point(123, 82)
        Me.txtZip_C_A2.Mask = "000-0000"
        Me.txtZip_C_A2.Name = "txtZip_C_A2"
        Me.txtZip_C_A2.Size = New System.Drawing.Size(85, 19)
        Me.txtZip_C_A2.TabIndex = 18
        '
        'txtAdd_C_A2_2
        '
        Me.txtAdd_C_A2_2.BackColor = System.Drawing.Color.White
        Me.txtAdd_C_A2_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_C_A2_2.Location = New System.Drawing.Point(285, 103)
        Me.txtAdd_C_A2_2.Name = "txtAdd_C_A2_2"
        Me.txtAdd_C_A2_2.Size = New System.Drawing.Size(333, 19)
        Me.txtAdd_C_A2_2.TabIndex = 20
        '
        'btnDaiChoClear2
        '
        Me.btnDaiChoClear2.Location = New System.Drawing.Point(622, 47)
        Me.btnDaiChoClear2.Name = "btnDaiChoClear2"
        Me.btnDaiChoClear2.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiChoClear2.TabIndex = 26
        Me.btnDaiChoClear2.Text = "クリア"
        Me.btnDaiChoClear2.UseVisualStyleBackColor = True
        '
        'btnDaiChoSave2
        '
        Me.btnDaiChoSave2.Location = New System.Drawing.Point(622, 25)
        Me.btnDaiChoSave2.Name = "btnDaiChoSave2"
        Me.btnDaiChoSave2.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiChoSave2.TabIndex = 25
        Me.btnDaiChoSave2.Text = "登録"
        Me.btnDaiChoSave2.UseVisualStyleBackColor = True
        '
        'btnDaiChoRefer2
        '
        Me.btnDaiChoRefer2.Location = New System.Drawing.Point(622, 3)
        Me.btnDaiChoRefer2.Name = "btnDaiChoRefer2"
        Me.btnDaiChoRefer2.Size = New System.Drawing.Size(75, 23)
        Me.btnDaiChoRefer2.TabIndex = 24
        Me.btnDaiChoRefer2.Text = "参照"
        Me.btnDaiChoRefer2.UseVisualStyleBackColor = True
        '
        'Label621
        '
        Me.Label621.BackColor = System.Drawing.SystemColors.Control
        Me.Label621.Location = New System.Drawing.Point(2, 164)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(90, 19)
        Me.Label621.TabIndex = 64
        Me.Label621.Text = "電話番号"
        Me.Label621.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label622
        '
        Me.Label622.BackColor = System.Drawing.SystemColors.Control
        Me.Label622.Location = New System.Drawing.Point(2, 144)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(90, 19)
        Me.Label622.TabIndex = 63
        Me.Label622.Text = "番地"
        Me.Label622.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label623
        '
        Me.Label623.BackColor = System.Drawing.SystemColors.Control
        Me.Label623.Location = New System.Drawing.Point(2, 124)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(90, 19)
        Me.Label623.TabIndex = 62
        Me.Label623.Text = "区町村"
        Me.Label623.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label624
        '
        Me.Label624.BackColor = System.Drawing.SystemColors.Control
        Me.Label624.Location = New System.Drawing.Point(2, 104)
        Me.Label624.Name = "Label624"
        Me.Label624.Size = New System.Drawing.Size(90, 19)
        Me.Label624.TabIndex = 61
        Me.Label624.Text = "都道府県"
        Me.Label624.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label625
        '
        Me.Label625.BackColor = System.Drawing.SystemColors.Control
        Me.Label625.Location = New System.Drawing.Point(2, 84)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(90, 19)
        Me.Label625.TabIndex = 60
        Me.Label625.Text = "郵便番号"
        Me.Label625.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label626
        '
        Me.Label626.BackColor = System.Drawing.SystemColors.Control
        Me.Label626.Location = New System.Drawing.Point(2, 64)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(90, 19)
        Me.Label626.TabIndex = 59
        Me.Label626.Text = "氏名"
        Me.Label626.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaiChoCopy2
        '
        Me.btnDaiChoCopy2.Location = New System.Drawing.Point(548, 164)
        Me.btnDaiChoCopy2.Name = "btnDaiChoCopy2"
        Me.btnDaiChoCopy2.Size = New System.Drawing.Size(154, 22)
        Me.btnDaiChoCopy2.TabIndex = 28
        Me.btnDaiChoCopy2.Text = "設計評価の代理者からコピー"
        Me.btnDaiChoCopy2.UseVisualStyleBackColor = True
        '
        'Label627
        '
        Me.Label627.BackColor = System.Drawing.SystemColors.Control
        Me.Label627.Location = New System.Drawing.Point(2, 44)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(115, 19)
        Me.Label627.TabIndex = 58
        Me.Label627.Text = "氏名のフリガナ(半角)"
        Me.Label627.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label628
        '
        Me.Label628.BackColor = System.Drawing.SystemColors.Control
        Me.Label628.Location = New System.Drawing.Point(2, 24)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(90, 19)
        Me.Label628.TabIndex = 57
        Me.Label628.Text = "会社名"
        Me.Label628.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label629
        '
        Me.Label629.BackColor = System.Drawing.SystemColors.Control
        Me.Label629.Location = New System.Drawing.Point(2, 4)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(119, 19)
        Me.Label629.TabIndex = 56
        Me.Label629.Text = "会社名のフリガナ(半角)"
        Me.Label629.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label630
        '
        Me.Label630.BackColor = System.Drawing.SystemColors.Control
        Me.Label630.Location = New System.Drawing.Point(241, 104)
        Me.Label630.Name = "Label630"
        Me.Label630.Size = New System.Drawing.Size(46, 19)
        Me.Label630.TabIndex = 55
        Me.Label630.Text = "市区郡"
        Me.Label630.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdd_C_A2_4
        '
        Me.txtAdd_C_A2_4.BackColor = System.Drawing.Color.White
        Me.txtAdd_C_A2_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_C_A2_4.Location = New System.Drawing.Point(123, 143)
        Me.txtAdd_C_A2_4.Name = "txtAdd_C_A2_4"
        Me.txtAdd_C_A2_4.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_C_A2_4.TabIndex = 22
        '
        'txtAdd_C_A2_3
        '
        Me.txtAdd_C_A2_3.BackColor = System.Drawing.Color.White
        Me.txtAdd_C_A2_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAdd_C_A2_3.Location = New System.Drawing.Point(123, 123)
        Me.txtAdd_C_A2_3.Name = "txtAdd_C_A2_3"
        Me.txtAdd_C_A2_3.Size = New System.Drawing.Size(495, 19)
        Me.txtAdd_C_A2_3.TabIndex = 21
        '
        'txtName_C_A2
        '
        Me.txtName_C_A2.BackColor = System.Drawing.Color.White
        Me.txtName_C_A2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName_C_A2.Location = New System.Drawing.Point(123, 63)
        Me.txtName_C_A2.Name = "txtName_C_A2"
        Me.txtName_C_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_C_A2.TabIndex = 17
        '
        'txtName_kana_C_A2
        '
        Me.txtName_kana_C_A2.BackColor = System.Drawing.Color.White
        Me.txtName_kana_C_A2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtName_kana_C_A2.Location = New System.Drawing.Point(123, 43)
        Me.txtName_kana_C_A2.Name = "txtName_kana_C_A2"
        Me.txtName_kana_C_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtName_kana_C_A2.TabIndex = 16
        '
        'txtComp_C_A2
        '
        Me.txtComp_C_A2.BackColor = System.Drawing.Color.White
        Me.txtComp_C_A2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComp_C_A2.Location = New System.Drawing.Point(123, 23)
        Me.txtComp_C_A2.Name = "txtComp_C_A2"
        Me.txtComp_C_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_C_A2.TabIndex = 15
        '
        'txtComp_kana_C_A2
        '
        Me.txtComp_kana_C_A2.BackColor = System.Drawing.Color.White
        Me.txtComp_kana_C_A2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtComp_kana_C_A2.Location = New System.Drawing.Point(123, 3)
        Me.txtComp_kana_C_A2.Name = "txtComp_kana_C_A2"
        Me.txtComp_kana_C_A2.Size = New System.Drawing.Size(495, 19)
        Me.txtComp_kana_C_A2.TabIndex = 14
        '
        'TabFukuShin
        '
        Me.TabFukuShin.AutoScroll = True
        Me.TabFukuShin.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabFukuShin.AutoScrollMinSize = New System.Drawing.Size(700, 1250)
        Me.TabFukuShin.BackColor = System.Drawing.SystemColors.Control
        Me.TabFukuShin.Controls.Add(Me.pnlFukuShin)
        Me.TabFukuShin.Location = New System.Drawing.Point(4, 22)
        Me.TabFukuShin.Name = "TabFukuShin"
        Me.TabFukuShin.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFukuShin.Size = New System.Drawing.Size(895, 725)
        Me.TabFukuShin.TabIndex = 2
        Me.TabFukuShin.Text = "代表以外の申請者"
        '
        'pnlFukuShin
        '
        Me.pnlFukuShin.Controls.Add(Me.Panel13)
        Me.pnlFukuShin.Controls.Add(Me.lblGaiShinEtc)
        Me.pnlFukuShin.Controls.Add(Me.lblGaiShin5)
        Me.pnlFukuShin.Controls.Add(Me.lblGaiShin4)
        Me.pnlFukuShin.Controls.Add(Me.btnAllCopyShin)
        Me.pnlFukuShin.Controls.Add(Me.lblGaiShin3)
        Me.pnlFukuShin.Controls.Add(Me.lblGaiShin2)
        Me.pnlFukuShin.Controls.Add(Me.lblGaiShin1)
        Me.pnlFukuShin.Controls.Add(Me.Label67)
        Me.pnlFukuShin.Controls.Add(Me.Label10)
        Me.pnlFukuShin.Controls.Add(Me.Label9)
        Me.pnlFukuShin.Controls.Add(Me.Label8)
        Me.pnlFukuShin.Controls.Add(Me.Label65)
        Me.pnlFukuShin.Controls.Add(Me.Label134)
        Me.pnlFukuShin.Controls.Add(Me.Label123)
        Me.pnlFukuShin.Controls.Add(Me.pnlShin4)
        Me.pnlFukuShin.Controls.Add(Me.pnlShin5)
        Me.pnlFukuShin.Controls.Add(Me.Label112)
        Me.pnlFukuShin.Controls.Add(Me.pnlShin3)
        Me.pnlFukuShin.Controls.Add(Me.Label7)
        Me.pnlFukuShin.Controls.Add(Me.Label101)
        Me.pnlFukuShin.Controls.Add(Me.pnlShin2)
        Me.pnlFukuShin.Controls.Add(Me.Label6)
        Me.pnlFukuShin.Controls.Add(Me.Label86)
        Me.pnlFukuShin.Controls.Add(Me.pnlShin1)
        Me.pnlFukuShin.Location = New System.Drawing.Point(12, 3)
        Me.pnlFukuShin.Name = "pnlFukuShin"
        Me.pnlFukuShin.Size = New System.Drawing.Size(748, 1315)
        Me.pnlFukuShin.TabIndex = 199
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.txtShinEtc3)
        Me.Panel13.Controls.Add(Me.txtShinEtc2)
        Me.Panel13.Controls.Add(Me.txtShinEtc1)
        Me.Panel13.Location = New System.Drawing.Point(16, 1236)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(623, 70)
        Me.Panel13.TabIndex = 5
        '
        'txtShinEtc3
        '
        Me.txtShinEtc3.BackColor = System.Drawing.Color.White
        Me.txtShinEtc3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinEtc3.Location = New System.Drawing.Point(123, 43)
        Me.txtShinEtc3.Name = "txtShinEtc3"
        Me.txtShinEtc3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinEtc3.TabIndex = 2
        '
        'txtShinEtc2
        '
        Me.txtShinEtc2.BackColor = System.Drawing.Color.White
        Me.txtShinEtc2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinEtc2.Location = New System.Drawing.Point(123, 23)
        Me.txtShinEtc2.Name = "txtShinEtc2"
        Me.txtShinEtc2.Size = New System.Drawing.Size(495, 19)
        Me.txtShinEtc2.TabIndex = 1
        '
        'txtShinEtc1
        '
        Me.txtShinEtc1.BackColor = System.Drawing.Color.White
        Me.txtShinEtc1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinEtc1.Location = New System.Drawing.Point(123, 3)
        Me.txtShinEtc1.Name = "txtShinEtc1"
        Me.txtShinEtc1.Size = New System.Drawing.Size(495, 19)
        Me.txtShinEtc1.TabIndex = 0
        '
        'lblGaiShinEtc
        '
        Me.lblGaiShinEtc.BackColor = System.Drawing.Color.Red
        Me.lblGaiShinEtc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiShinEtc.ForeColor = System.Drawing.Color.White
        Me.lblGaiShinEtc.Location = New System.Drawing.Point(170, 1208)
        Me.lblGaiShinEtc.Name = "lblGaiShinEtc"
        Me.lblGaiShinEtc.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiShinEtc.TabIndex = 247
        Me.lblGaiShinEtc.Text = "外字あり"
        Me.lblGaiShinEtc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiShinEtc.Visible = False
        '
        'lblGaiShin5
        '
        Me.lblGaiShin5.BackColor = System.Drawing.Color.Red
        Me.lblGaiShin5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiShin5.ForeColor = System.Drawing.Color.White
        Me.lblGaiShin5.Location = New System.Drawing.Point(170, 967)
        Me.lblGaiShin5.Name = "lblGaiShin5"
        Me.lblGaiShin5.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiShin5.TabIndex = 247
        Me.lblGaiShin5.Text = "外字あり"
        Me.lblGaiShin5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiShin5.Visible = False
        '
        'lblGaiShin4
        '
        Me.lblGaiShin4.BackColor = System.Drawing.Color.Red
        Me.lblGaiShin4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiShin4.ForeColor = System.Drawing.Color.White
        Me.lblGaiShin4.Location = New System.Drawing.Point(170, 730)
        Me.lblGaiShin4.Name = "lblGaiShin4"
        Me.lblGaiShin4.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiShin4.TabIndex = 247
        Me.lblGaiShin4.Text = "外字あり"
        Me.lblGaiShin4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiShin4.Visible = False
        '
        'btnAllCopyShin
        '
        Me.btnAllCopyShin.Location = New System.Drawing.Point(593, 5)
        Me.btnAllCopyShin.Name = "btnAllCopyShin"
        Me.btnAllCopyShin.Size = New System.Drawing.Size(120, 23)
        Me.btnAllCopyShin.TabIndex = 3
        Me.btnAllCopyShin.TabStop = False
        Me.btnAllCopyShin.Text = "設計から一括コピー"
        Me.btnAllCopyShin.UseVisualStyleBackColor = True
        '
        'lblGaiShin3
        '
        Me.lblGaiShin3.BackColor = System.Drawing.Color.Red
        Me.lblGaiShin3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiShin3.ForeColor = System.Drawing.Color.White
        Me.lblGaiShin3.Location = New System.Drawing.Point(170, 493)
        Me.lblGaiShin3.Name = "lblGaiShin3"
        Me.lblGaiShin3.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiShin3.TabIndex = 247
        Me.lblGaiShin3.Text = "外字あり"
        Me.lblGaiShin3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiShin3.Visible = False
        '
        'lblGaiShin2
        '
        Me.lblGaiShin2.BackColor = System.Drawing.Color.Red
        Me.lblGaiShin2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiShin2.ForeColor = System.Drawing.Color.White
        Me.lblGaiShin2.Location = New System.Drawing.Point(170, 256)
        Me.lblGaiShin2.Name = "lblGaiShin2"
        Me.lblGaiShin2.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiShin2.TabIndex = 247
        Me.lblGaiShin2.Text = "外字あり"
        Me.lblGaiShin2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiShin2.Visible = False
        '
        'lblGaiShin1
        '
        Me.lblGaiShin1.BackColor = System.Drawing.Color.Red
        Me.lblGaiShin1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaiShin1.ForeColor = System.Drawing.Color.White
        Me.lblGaiShin1.Location = New System.Drawing.Point(170, 17)
        Me.lblGaiShin1.Name = "lblGaiShin1"
        Me.lblGaiShin1.Size = New System.Drawing.Size(55, 13)
        Me.lblGaiShin1.TabIndex = 247
        Me.lblGaiShin1.Text = "外字あり"
        Me.lblGaiShin1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGaiShin1.Visible = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Green
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(14, 1225)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(720, 2)
        Me.Label67.TabIndex = 219
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Green
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(14, 983)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(720, 2)
        Me.Label10.TabIndex = 219
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Green
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(14, 746)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(720, 2)
        Me.Label9.TabIndex = 214
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Green
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(14, 510)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(720, 2)
        Me.Label8.TabIndex = 213
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Green
        Me.Label65.Location = New System.Drawing.Point(14, 1203)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(142, 20)
        Me.Label65.TabIndex = 218
        Me.Label65.Text = "その他必要な事項等"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.SystemColors.Control
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Green
        Me.Label134.Location = New System.Drawing.Point(14, 963)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(151, 20)
        Me.Label134.TabIndex = 218
        Me.Label134.Text = "代表者以外の申請者５"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.SystemColors.Control
        Me.Label123.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Green
        Me.Label123.Location = New System.Drawing.Point(14, 726)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(142, 20)
        Me.Label123.TabIndex = 212
        Me.Label123.Text = "代表者以外の申請者４"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShin4
        '
        Me.pnlShin4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlShin4.Controls.Add(Me.btnShinAddCopy4)
        Me.pnlShin4.Controls.Add(Me._select_4)
        Me.pnlShin4.Controls.Add(Me.txtShinTel_4)
        Me.pnlShin4.Controls.Add(Me.cmbShinAdd_4_1)
        Me.pnlShin4.Controls.Add(Me.txtShinZip_4)
        Me.pnlShin4.Controls.Add(Me.txtShinComp_K_4)
        Me.pnlShin4.Controls.Add(Me.txtShinAdd_4_2)
        Me.pnlShin4.Controls.Add(Me.Label124)
        Me.pnlShin4.Controls.Add(Me.btnShinClear4)
        Me.pnlShin4.Controls.Add(Me.btnShinSave4)
        Me.pnlShin4.Controls.Add(Me.Label125)
        Me.pnlShin4.Controls.Add(Me.btnShinRef4)
        Me.pnlShin4.Controls.Add(Me.Label126)
        Me.pnlShin4.Controls.Add(Me.txtShinAdd_4_4)
        Me.pnlShin4.Controls.Add(Me.Label127)
        Me.pnlShin4.Controls.Add(Me.txtShinAdd_4_3)
        Me.pnlShin4.Controls.Add(Me.Label128)
        Me.pnlShin4.Controls.Add(Me.Label129)
        Me.pnlShin4.Controls.Add(Me.Label130)
        Me.pnlShin4.Controls.Add(Me.txtShinName_4)
        Me.pnlShin4.Controls.Add(Me.Label131)
        Me.pnlShin4.Controls.Add(Me.txtShinName_K_4)
        Me.pnlShin4.Controls.Add(Me.Label132)
        Me.pnlShin4.Controls.Add(Me.txtShinComp_4)
        Me.pnlShin4.Controls.Add(Me.Label133)
        Me.pnlShin4.Location = New System.Drawing.Point(16, 757)
        Me.pnlShin4.Name = "pnlShin4"
        Me.pnlShin4.Size = New System.Drawing.Size(718, 190)
        Me.pnlShin4.TabIndex = 3
        '
        'btnShinAddCopy4
        '
        Me.btnShinAddCopy4.Location = New System.Drawing.Point(529, 164)
        Me.btnShinAddCopy4.Name = "btnShinAddCopy4"
        Me.btnShinAddCopy4.Size = New System.Drawing.Size(168, 22)
        Me.btnShinAddCopy4.TabIndex = 14
        Me.btnShinAddCopy4.Text = "代表の申請者の住所をコピー"
        Me.btnShinAddCopy4.UseVisualStyleBackColor = True
        '
        '_select_4
        '
        Me._select_4.AutoSize = True
        Me._select_4.Location = New System.Drawing.Point(622, 72)
        Me._select_4.Name = "_select_4"
        Me._select_4.Size = New System.Drawing.Size(96, 28)
        Me._select_4.TabIndex = 13
        Me._select_4.Text = "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._select_4.UseVisualStyleBackColor = True
        '
        'txtShinTel_4
        '
        Me.txtShinTel_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShinTel_4.Location = New System.Drawing.Point(123, 163)
        Me.txtShinTel_4.Name = "txtShinTel_4"
        Me.txtShinTel_4.Size = New System.Drawing.Size(120, 19)
        Me.txtShinTel_4.TabIndex = 9
        '
        'cmbShinAdd_4_1
        '
        Me.cmbShinAdd_4_1.FormattingEnabled = True
        Me.cmbShinAdd_4_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShinAdd_4_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbShinAdd_4_1.Name = "cmbShinAdd_4_1"
        Me.cmbShinAdd_4_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShinAdd_4_1.TabIndex = 5
        '
        'txtShinZip_4
        '
        Me.txtShinZip_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShinZip_4.Location = New System.Drawing.Point(123, 82)
        Me.txtShinZip_4.Mask = "000-0000"
        Me.txtShinZip_4.Name = "txtShinZip_4"
        Me.txtShinZip_4.Size = New System.Drawing.Size(85, 19)
        Me.txtShinZip_4.TabIndex = 4
        '
        'txtShinComp_K_4
        '
        Me.txtShinComp_K_4.BackColor = System.Drawing.Color.White
        Me.txtShinComp_K_4.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShinComp_K_4.Location = New System.Drawing.Point(123, 3)
        Me.txtShinComp_K_4.Name = "txtShinComp_K_4"
        Me.txtShinComp_K_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinComp_K_4.TabIndex = 0
        '
        'txtShinAdd_4_2
        '
        Me.txtShinAdd_4_2.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_4_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_4_2.Location = New System.Drawing.Point(285, 103)
        Me.txtShinAdd_4_2.Name = "txtShinAdd_4_2"
        Me.txtShinAdd_4_2.Size = New System.Drawing.Size(333, 19)
        Me.txtShinAdd_4_2.TabIndex = 6
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.SystemColors.Control
        Me.Label124.Location = New System.Drawing.Point(241, 104)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(48, 19)
        Me.Label124.TabIndex = 55
        Me.Label124.Text = "市区郡"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShinClear4
        '
        Me.btnShinClear4.Location = New System.Drawing.Point(622, 47)
        Me.btnShinClear4.Name = "btnShinClear4"
        Me.btnShinClear4.Size = New System.Drawing.Size(75, 23)
        Me.btnShinClear4.TabIndex = 12
        Me.btnShinClear4.Text = "クリア"
        Me.btnShinClear4.UseVisualStyleBackColor = True
        '
        'btnShinSave4
        '
        Me.btnShinSave4.Location = New System.Drawing.Point(622, 25)
        Me.btnShinSave4.Name = "btnShinSave4"
        Me.btnShinSave4.Size = New System.Drawing.Size(75, 23)
        Me.btnShinSave4.TabIndex = 11
        Me.btnShinSave4.Text = "登録"
        Me.btnShinSave4.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.SystemColors.Control
        Me.Label125.Location = New System.Drawing.Point(2, 164)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(90, 19)
        Me.Label125.TabIndex = 51
        Me.Label125.Text = "電話番号"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShinRef4
        '
        Me.btnShinRef4.Location = New System.Drawing.Point(622, 3)
        Me.btnShinRef4.Name = "btnShinRef4"
        Me.btnShinRef4.Size = New System.Drawing.Size(75, 23)
        Me.btnShinRef4.TabIndex = 10
        Me.btnShinRef4.Text = "参照"
        Me.btnShinRef4.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.SystemColors.Control
        Me.Label126.Location = New System.Drawing.Point(2, 144)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(90, 19)
        Me.Label126.TabIndex = 49
        Me.Label126.Text = "番地"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinAdd_4_4
        '
        Me.txtShinAdd_4_4.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_4_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_4_4.Location = New System.Drawing.Point(123, 143)
        Me.txtShinAdd_4_4.Name = "txtShinAdd_4_4"
        Me.txtShinAdd_4_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinAdd_4_4.TabIndex = 8
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.SystemColors.Control
        Me.Label127.Location = New System.Drawing.Point(2, 124)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(90, 19)
        Me.Label127.TabIndex = 47
        Me.Label127.Text = "区町村"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinAdd_4_3
        '
        Me.txtShinAdd_4_3.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_4_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_4_3.Location = New System.Drawing.Point(123, 123)
        Me.txtShinAdd_4_3.Name = "txtShinAdd_4_3"
        Me.txtShinAdd_4_3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinAdd_4_3.TabIndex = 7
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.SystemColors.Control
        Me.Label128.Location = New System.Drawing.Point(2, 104)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(90, 19)
        Me.Label128.TabIndex = 45
        Me.Label128.Text = "都道府県"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.SystemColors.Control
        Me.Label129.Location = New System.Drawing.Point(2, 84)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(90, 19)
        Me.Label129.TabIndex = 43
        Me.Label129.Text = "郵便番号"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.SystemColors.Control
        Me.Label130.Location = New System.Drawing.Point(2, 64)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(90, 19)
        Me.Label130.TabIndex = 41
        Me.Label130.Text = "氏名"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinName_4
        '
        Me.txtShinName_4.BackColor = System.Drawing.Color.White
        Me.txtShinName_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinName_4.Location = New System.Drawing.Point(123, 63)
        Me.txtShinName_4.Name = "txtShinName_4"
        Me.txtShinName_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinName_4.TabIndex = 3
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.SystemColors.Control
        Me.Label131.Location = New System.Drawing.Point(2, 44)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(109, 19)
        Me.Label131.TabIndex = 39
        Me.Label131.Text = "氏名のフリガナ(半角)"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinName_K_4
        '
        Me.txtShinName_K_4.AcceptsReturn = True
        Me.txtShinName_K_4.BackColor = System.Drawing.Color.White
        Me.txtShinName_K_4.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShinName_K_4.Location = New System.Drawing.Point(123, 43)
        Me.txtShinName_K_4.Name = "txtShinName_K_4"
        Me.txtShinName_K_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinName_K_4.TabIndex = 2
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.SystemColors.Control
        Me.Label132.Location = New System.Drawing.Point(2, 24)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(90, 19)
        Me.Label132.TabIndex = 37
        Me.Label132.Text = "会社名"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinComp_4
        '
        Me.txtShinComp_4.BackColor = System.Drawing.Color.White
        Me.txtShinComp_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinComp_4.Location = New System.Drawing.Point(123, 23)
        Me.txtShinComp_4.Name = "txtShinComp_4"
        Me.txtShinComp_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinComp_4.TabIndex = 1
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.SystemColors.Control
        Me.Label133.Location = New System.Drawing.Point(2, 4)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(121, 19)
        Me.Label133.TabIndex = 35
        Me.Label133.Text = "会社名のフリガナ(半角)"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShin5
        '
        Me.pnlShin5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlShin5.Controls.Add(Me.btnShinAddCopy5)
        Me.pnlShin5.Controls.Add(Me._select_5)
        Me.pnlShin5.Controls.Add(Me.txtShinTel_5)
        Me.pnlShin5.Controls.Add(Me.cmbShinAdd_5_1)
        Me.pnlShin5.Controls.Add(Me.txtShinZip_5)
        Me.pnlShin5.Controls.Add(Me.txtShinComp_K_5)
        Me.pnlShin5.Controls.Add(Me.txtShinAdd_5_2)
        Me.pnlShin5.Controls.Add(Me.btnShinClear5)
        Me.pnlShin5.Controls.Add(Me.btnShinSave5)
        Me.pnlShin5.Controls.Add(Me.Label135)
        Me.pnlShin5.Controls.Add(Me.Label136)
        Me.pnlShin5.Controls.Add(Me.Label137)
        Me.pnlShin5.Controls.Add(Me.txtShinAdd_5_4)
        Me.pnlShin5.Controls.Add(Me.btnShinRef5)
        Me.pnlShin5.Controls.Add(Me.Label138)
        Me.pnlShin5.Controls.Add(Me.txtShinAdd_5_3)
        Me.pnlShin5.Controls.Add(Me.Label139)
        Me.pnlShin5.Controls.Add(Me.Label140)
        Me.pnlShin5.Controls.Add(Me.Label141)
        Me.pnlShin5.Controls.Add(Me.txtShinName_5)
        Me.pnlShin5.Controls.Add(Me.Label142)
        Me.pnlShin5.Controls.Add(Me.txtShinName_K_5)
        Me.pnlShin5.Controls.Add(Me.Label143)
        Me.pnlShin5.Controls.Add(Me.txtShinComp_5)
        Me.pnlShin5.Controls.Add(Me.Label144)
        Me.pnlShin5.Location = New System.Drawing.Point(16, 994)
        Me.pnlShin5.Name = "pnlShin5"
        Me.pnlShin5.Size = New System.Drawing.Size(718, 190)
        Me.pnlShin5.TabIndex = 4
        '
        'btnShinAddCopy5
        '
        Me.btnShinAddCopy5.Location = New System.Drawing.Point(529, 164)
        Me.btnShinAddCopy5.Name = "btnShinAddCopy5"
        Me.btnShinAddCopy5.Size = New System.Drawing.Size(168, 22)
        Me.btnShinAddCopy5.TabIndex = 14
        Me.btnShinAddCopy5.Text = "代表の申請者の住所をコピー"
        Me.btnShinAddCopy5.UseVisualStyleBackColor = True
        '
        '_select_5
        '
        Me._select_5.AutoSize = True
        Me._select_5.Location = New System.Drawing.Point(622, 72)
        Me._select_5.Name = "_select_5"
        Me._select_5.Size = New System.Drawing.Size(96, 28)
        Me._select_5.TabIndex = 13
        Me._select_5.Text = "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._select_5.UseVisualStyleBackColor = True
        '
        'txtShinTel_5
        '
        Me.txtShinTel_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShinTel_5.Location = New System.Drawing.Point(123, 163)
        Me.txtShinTel_5.Name = "txtShinTel_5"
        Me.txtShinTel_5.Size = New System.Drawing.Size(120, 19)
        Me.txtShinTel_5.TabIndex = 9
        '
        'cmbShinAdd_5_1
        '
        Me.cmbShinAdd_5_1.FormattingEnabled = True
        Me.cmbShinAdd_5_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShinAdd_5_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbShinAdd_5_1.Name = "cmbShinAdd_5_1"
        Me.cmbShinAdd_5_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShinAdd_5_1.TabIndex = 5
        '
        'txtShinZip_5
        '
        Me.txtShinZip_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShinZip_5.Location = New System.Drawing.Point(123, 82)
        Me.txtShinZip_5.Mask = "000-0000"
        Me.txtShinZip_5.Name = "txtShinZip_5"
        Me.txtShinZip_5.Size = New System.Drawing.Size(85, 19)
        Me.txtShinZip_5.TabIndex = 4
        '
        'txtShinComp_K_5
        '
        Me.txtShinComp_K_5.BackColor = System.Drawing.Color.White
        Me.txtShinComp_K_5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShinComp_K_5.Location = New System.Drawing.Point(123, 3)
        Me.txtShinComp_K_5.Name = "txtShinComp_K_5"
        Me.txtShinComp_K_5.Size = New System.Drawing.Size(495, 19)
        Me.txtShinComp_K_5.TabIndex = 0
        '
        'txtShinAdd_5_2
        '
        Me.txtShinAdd_5_2.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_5_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_5_2.Location = New System.Drawing.Point(285, 103)
        Me.txtShinAdd_5_2.Name = "txtShinAdd_5_2"
        Me.txtShinAdd_5_2.Size = New System.Drawing.Size(333, 19)
        Me.txtShinAdd_5_2.TabIndex = 6
        '
        'btnShinClear5
        '
        Me.btnShinClear5.Location = New System.Drawing.Point(622, 47)
        Me.btnShinClear5.Name = "btnShinClear5"
        Me.btnShinClear5.Size = New System.Drawing.Size(75, 23)
        Me.btnShinClear5.TabIndex = 12
        Me.btnShinClear5.Text = "クリア"
        Me.btnShinClear5.UseVisualStyleBackColor = True
        '
        'btnShinSave5
        '
        Me.btnShinSave5.Location = New System.Drawing.Point(622, 25)
        Me.btnShinSave5.Name = "btnShinSave5"
        Me.btnShinSave5.Size = New System.Drawing.Size(75, 23)
        Me.btnShinSave5.TabIndex = 11
        Me.btnShinSave5.Text = "登録"
        Me.btnShinSave5.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.SystemColors.Control
        Me.Label135.Location = New System.Drawing.Point(241, 104)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(49, 19)
        Me.Label135.TabIndex = 55
        Me.Label135.Text = "市区郡"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.SystemColors.Control
        Me.Label136.Location = New System.Drawing.Point(2, 164)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(90, 19)
        Me.Label136.TabIndex = 51
        Me.Label136.Text = "電話番号"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.SystemColors.Control
        Me.Label137.Location = New System.Drawing.Point(2, 144)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(90, 19)
        Me.Label137.TabIndex = 49
        Me.Label137.Text = "番地"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinAdd_5_4
        '
        Me.txtShinAdd_5_4.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_5_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_5_4.Location = New System.Drawing.Point(123, 143)
        Me.txtShinAdd_5_4.Name = "txtShinAdd_5_4"
        Me.txtShinAdd_5_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinAdd_5_4.TabIndex = 8
        '
        'btnShinRef5
        '
        Me.btnShinRef5.Location = New System.Drawing.Point(622, 3)
        Me.btnShinRef5.Name = "btnShinRef5"
        Me.btnShinRef5.Size = New System.Drawing.Size(75, 23)
        Me.btnShinRef5.TabIndex = 10
        Me.btnShinRef5.Text = "参照"
        Me.btnShinRef5.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.SystemColors.Control
        Me.Label138.Location = New System.Drawing.Point(2, 124)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(90, 19)
        Me.Label138.TabIndex = 47
        Me.Label138.Text = "区町村"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinAdd_5_3
        '
        Me.txtShinAdd_5_3.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_5_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_5_3.Location = New System.Drawing.Point(123, 123)
        Me.txtShinAdd_5_3.Name = "txtShinAdd_5_3"
        Me.txtShinAdd_5_3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinAdd_5_3.TabIndex = 7
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.SystemColors.Control
        Me.Label139.Location = New System.Drawing.Point(2, 104)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(90, 19)
        Me.Label139.TabIndex = 45
        Me.Label139.Text = "都道府県"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.SystemColors.Control
        Me.Label140.Location = New System.Drawing.Point(2, 84)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(90, 19)
        Me.Label140.TabIndex = 43
        Me.Label140.Text = "郵便番号"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.SystemColors.Control
        Me.Label141.Location = New System.Drawing.Point(2, 64)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(90, 19)
        Me.Label141.TabIndex = 41
        Me.Label141.Text = "氏名"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinName_5
        '
        Me.txtShinName_5.BackColor = System.Drawing.Color.White
        Me.txtShinName_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinName_5.Location = New System.Drawing.Point(123, 63)
        Me.txtShinName_5.Name = "txtShinName_5"
        Me.txtShinName_5.Size = New System.Drawing.Size(495, 19)
        Me.txtShinName_5.TabIndex = 3
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.SystemColors.Control
        Me.Label142.Location = New System.Drawing.Point(2, 44)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(110, 19)
        Me.Label142.TabIndex = 39
        Me.Label142.Text = "氏名のフリガナ(半角)"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinName_K_5
        '
        Me.txtShinName_K_5.AcceptsReturn = True
        Me.txtShinName_K_5.BackColor = System.Drawing.Color.White
        Me.txtShinName_K_5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShinName_K_5.Location = New System.Drawing.Point(123, 43)
        Me.txtShinName_K_5.Name = "txtShinName_K_5"
        Me.txtShinName_K_5.Size = New System.Drawing.Size(495, 19)
        Me.txtShinName_K_5.TabIndex = 2
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.SystemColors.Control
        Me.Label143.Location = New System.Drawing.Point(2, 24)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(90, 19)
        Me.Label143.TabIndex = 37
        Me.Label143.Text = "会社名"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinComp_5
        '
        Me.txtShinComp_5.BackColor = System.Drawing.Color.White
        Me.txtShinComp_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinComp_5.Location = New System.Drawing.Point(123, 23)
        Me.txtShinComp_5.Name = "txtShinComp_5"
        Me.txtShinComp_5.Size = New System.Drawing.Size(495, 19)
        Me.txtShinComp_5.TabIndex = 1
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.SystemColors.Control
        Me.Label144.Location = New System.Drawing.Point(2, 4)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(122, 19)
        Me.Label144.TabIndex = 35
        Me.Label144.Text = "会社名のフリガナ(半角)"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.SystemColors.Control
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Green
        Me.Label112.Location = New System.Drawing.Point(14, 487)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(142, 20)
        Me.Label112.TabIndex = 211
        Me.Label112.Text = "代表者以外の申請者３"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShin3
        '
        Me.pnlShin3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlShin3.Controls.Add(Me.btnShinAddCopy3)
        Me.pnlShin3.Controls.Add(Me._select_3)
        Me.pnlShin3.Controls.Add(Me.txtShinTel_3)
        Me.pnlShin3.Controls.Add(Me.cmbShinAdd_3_1)
        Me.pnlShin3.Controls.Add(Me.txtShinZip_3)
        Me.pnlShin3.Controls.Add(Me.txtShinComp_K_3)
        Me.pnlShin3.Controls.Add(Me.txtShinAdd_3_2)
        Me.pnlShin3.Controls.Add(Me.Label113)
        Me.pnlShin3.Controls.Add(Me.Label114)
        Me.pnlShin3.Controls.Add(Me.Label115)
        Me.pnlShin3.Controls.Add(Me.txtShinAdd_3_4)
        Me.pnlShin3.Controls.Add(Me.btnShinClear3)
        Me.pnlShin3.Controls.Add(Me.btnShinSave3)
        Me.pnlShin3.Controls.Add(Me.Label116)
        Me.pnlShin3.Controls.Add(Me.btnShinRef3)
        Me.pnlShin3.Controls.Add(Me.txtShinAdd_3_3)
        Me.pnlShin3.Controls.Add(Me.Label117)
        Me.pnlShin3.Controls.Add(Me.Label118)
        Me.pnlShin3.Controls.Add(Me.Label119)
        Me.pnlShin3.Controls.Add(Me.txtShinName_3)
        Me.pnlShin3.Controls.Add(Me.Label120)
        Me.pnlShin3.Controls.Add(Me.txtShinName_K_3)
        Me.pnlShin3.Controls.Add(Me.Label121)
        Me.pnlShin3.Controls.Add(Me.txtShinComp_3)
        Me.pnlShin3.Controls.Add(Me.Label122)
        Me.pnlShin3.Location = New System.Drawing.Point(16, 519)
        Me.pnlShin3.Name = "pnlShin3"
        Me.pnlShin3.Size = New System.Drawing.Size(718, 190)
        Me.pnlShin3.TabIndex = 2
        '
        'btnShinAddCopy3
        '
        Me.btnShinAddCopy3.Location = New System.Drawing.Point(529, 164)
        Me.btnShinAddCopy3.Name = "btnShinAddCopy3"
        Me.btnShinAddCopy3.Size = New System.Drawing.Size(168, 22)
        Me.btnShinAddCopy3.TabIndex = 14
        Me.btnShinAddCopy3.Text = "代表の申請者の住所をコピー"
        Me.btnShinAddCopy3.UseVisualStyleBackColor = True
        '
        '_select_3
        '
        Me._select_3.AutoSize = True
        Me._select_3.Location = New System.Drawing.Point(622, 72)
        Me._select_3.Name = "_select_3"
        Me._select_3.Size = New System.Drawing.Size(96, 28)
        Me._select_3.TabIndex = 13
        Me._select_3.Text = "申請書第一面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "に表記する"
        Me._select_3.UseVisualStyleBackColor = True
        '
        'txtShinTel_3
        '
        Me.txtShinTel_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShinTel_3.Location = New System.Drawing.Point(123, 163)
        Me.txtShinTel_3.Name = "txtShinTel_3"
        Me.txtShinTel_3.Size = New System.Drawing.Size(120, 19)
        Me.txtShinTel_3.TabIndex = 9
        '
        'cmbShinAdd_3_1
        '
        Me.cmbShinAdd_3_1.FormattingEnabled = True
        Me.cmbShinAdd_3_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbShinAdd_3_1.Location = New System.Drawing.Point(123, 102)
        Me.cmbShinAdd_3_1.Name = "cmbShinAdd_3_1"
        Me.cmbShinAdd_3_1.Size = New System.Drawing.Size(106, 20)
        Me.cmbShinAdd_3_1.TabIndex = 5
        '
        'txtShinZip_3
        '
        Me.txtShinZip_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShinZip_3.Location = New System.Drawing.Point(123, 82)
        Me.txtShinZip_3.Mask = "000-0000"
        Me.txtShinZip_3.Name = "txtShinZip_3"
        Me.txtShinZip_3.Size = New System.Drawing.Size(85, 19)
        Me.txtShinZip_3.TabIndex = 4
        '
        'txtShinComp_K_3
        '
        Me.txtShinComp_K_3.BackColor = System.Drawing.Color.White
        Me.txtShinComp_K_3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShinComp_K_3.Location = New System.Drawing.Point(123, 3)
        Me.txtShinComp_K_3.Name = "txtShinComp_K_3"
        Me.txtShinComp_K_3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinComp_K_3.TabIndex = 0
        '
        'txtShinAdd_3_2
        '
        Me.txtShinAdd_3_2.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_3_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_3_2.Location = New System.Drawing.Point(285, 103)
        Me.txtShinAdd_3_2.Name = "txtShinAdd_3_2"
        Me.txtShinAdd_3_2.Size = New System.Drawing.Size(333, 19)
        Me.txtShinAdd_3_2.TabIndex = 6
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.SystemColors.Control
        Me.Label113.Location = New System.Drawing.Point(241, 104)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(50, 19)
        Me.Label113.TabIndex = 55
        Me.Label113.Text = "市区郡"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.SystemColors.Control
        Me.Label114.Location = New System.Drawing.Point(2, 164)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(90, 15)
        Me.Label114.TabIndex = 51
        Me.Label114.Text = "電話番号"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.SystemColors.Control
        Me.Label115.Location = New System.Drawing.Point(2, 144)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(90, 16)
        Me.Label115.TabIndex = 49
        Me.Label115.Text = "番地"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinAdd_3_4
        '
        Me.txtShinAdd_3_4.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_3_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_3_4.Location = New System.Drawing.Point(123, 143)
        Me.txtShinAdd_3_4.Name = "txtShinAdd_3_4"
        Me.txtShinAdd_3_4.Size = New System.Drawing.Size(495, 19)
        Me.txtShinAdd_3_4.TabIndex = 8
        '
        'btnShinClear3
        '
        Me.btnShinClear3.Location = New System.Drawing.Point(622, 47)
        Me.btnShinClear3.Name = "btnShinClear3"
        Me.btnShinClear3.Size = New System.Drawing.Size(75, 23)
        Me.btnShinClear3.TabIndex = 12
        Me.btnShinClear3.Text = "クリア"
        Me.btnShinClear3.UseVisualStyleBackColor = True
        '
        'btnShinSave3
        '
        Me.btnShinSave3.Location = New System.Drawing.Point(622, 25)
        Me.btnShinSave3.Name = "btnShinSave3"
        Me.btnShinSave3.Size = New System.Drawing.Size(75, 23)
        Me.btnShinSave3.TabIndex = 11
        Me.btnShinSave3.Text = "登録"
        Me.btnShinSave3.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.SystemColors.Control
        Me.Label116.Location = New System.Drawing.Point(2, 124)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(90, 19)
        Me.Label116.TabIndex = 47
        Me.Label116.Text = "区町村"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShinRef3
        '
        Me.btnShinRef3.Location = New System.Drawing.Point(622, 3)
        Me.btnShinRef3.Name = "btnShinRef3"
        Me.btnShinRef3.Size = New System.Drawing.Size(75, 23)
        Me.btnShinRef3.TabIndex = 10
        Me.btnShinRef3.Text = "参照"
        Me.btnShinRef3.UseVisualStyleBackColor = True
        '
        'txtShinAdd_3_3
        '
        Me.txtShinAdd_3_3.BackColor = System.Drawing.Color.White
        Me.txtShinAdd_3_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinAdd_3_3.Location = New System.Drawing.Point(123, 123)
        Me.txtShinAdd_3_3.Name = "txtShinAdd_3_3"
        Me.txtShinAdd_3_3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinAdd_3_3.TabIndex = 7
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.SystemColors.Control
        Me.Label117.Location = New System.Drawing.Point(2, 104)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(90, 19)
        Me.Label117.TabIndex = 45
        Me.Label117.Text = "都道府県"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.SystemColors.Control
        Me.Label118.Location = New System.Drawing.Point(2, 84)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(90, 19)
        Me.Label118.TabIndex = 43
        Me.Label118.Text = "郵便番号"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.SystemColors.Control
        Me.Label119.Location = New System.Drawing.Point(2, 64)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(90, 19)
        Me.Label119.TabIndex = 41
        Me.Label119.Text = "氏名"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinName_3
        '
        Me.txtShinName_3.BackColor = System.Drawing.Color.White
        Me.txtShinName_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShinName_3.Location = New System.Drawing.Point(123, 63)
        Me.txtShinName_3.Name = "txtShinName_3"
        Me.txtShinName_3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinName_3.TabIndex = 3
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.SystemColors.Control
        Me.Label120.Location = New System.Drawing.Point(2, 44)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(116, 19)
        Me.Label120.TabIndex = 39
        Me.Label120.Text = "氏名のフリガナ(半角)"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShinName_K_3
        '
        Me.txtShinName_K_3.AcceptsReturn = True
        Me.txtShinName_K_3.BackColor = System.Drawing.Color.White
        Me.txtShinName_K_3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShinName_K_3.Location = New System.Drawing.Point(123, 43)
        Me.txtShinName_K_3.Name = "txtShinName_K_3"
        Me.txtShinName_K_3.Size = New System.Drawing.Size(495, 19)
        Me.txtShinName_K_3.TabIndex = 2
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.SystemColors.Control
    End Sub

End Class
End Namespace

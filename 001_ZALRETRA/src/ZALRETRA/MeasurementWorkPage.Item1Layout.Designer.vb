Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me._rank2_6_5.TabIndex = 38
        Me._rank2_6_5.TabStop = True
        Me._rank2_6_5.Text = "該当なし"
        Me._rank2_6_5.UseVisualStyleBackColor = True
        '
        '_rank2_6_4
        '
        Me._rank2_6_4.AutoSize = True
        Me._rank2_6_4.Location = New System.Drawing.Point(183, 18)
        Me._rank2_6_4.Name = "_rank2_6_4"
        Me._rank2_6_4.Size = New System.Drawing.Size(53, 16)
        Me._rank2_6_4.TabIndex = 37
        Me._rank2_6_4.TabStop = True
        Me._rank2_6_4.Text = "等級1"
        Me._rank2_6_4.UseVisualStyleBackColor = True
        '
        '_rank2_6_3
        '
        Me._rank2_6_3.AutoSize = True
        Me._rank2_6_3.Location = New System.Drawing.Point(124, 18)
        Me._rank2_6_3.Name = "_rank2_6_3"
        Me._rank2_6_3.Size = New System.Drawing.Size(53, 16)
        Me._rank2_6_3.TabIndex = 36
        Me._rank2_6_3.TabStop = True
        Me._rank2_6_3.Text = "等級2"
        Me._rank2_6_3.UseVisualStyleBackColor = True
        '
        '_rank2_6_2
        '
        Me._rank2_6_2.AutoSize = True
        Me._rank2_6_2.Location = New System.Drawing.Point(65, 18)
        Me._rank2_6_2.Name = "_rank2_6_2"
        Me._rank2_6_2.Size = New System.Drawing.Size(53, 16)
        Me._rank2_6_2.TabIndex = 35
        Me._rank2_6_2.TabStop = True
        Me._rank2_6_2.Text = "等級3"
        Me._rank2_6_2.UseVisualStyleBackColor = True
        '
        '_rank2_6_1
        '
        Me._rank2_6_1.AutoSize = True
        Me._rank2_6_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_6_1.Name = "_rank2_6_1"
        Me._rank2_6_1.Size = New System.Drawing.Size(53, 16)
        Me._rank2_6_1.TabIndex = 34
        Me._rank2_6_1.TabStop = True
        Me._rank2_6_1.Text = "等級4"
        Me._rank2_6_1.UseVisualStyleBackColor = True
        '
        '_header2_6
        '
        Me._header2_6.AutoSize = True
        Me._header2_6.BackColor = System.Drawing.Color.White
        Me._header2_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_6.ForeColor = System.Drawing.Color.Green
        Me._header2_6.Location = New System.Drawing.Point(1, 1)
        Me._header2_6.Name = "_header2_6"
        Me._header2_6.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_6.Size = New System.Drawing.Size(295, 20)
        Me._header2_6.TabIndex = 144
        Me._header2_6.Text = "2-6.耐火等級（延焼の恐れのある部分・開口部以外）"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me._number2_6_1)
        Me.GroupBox32.Controls.Add(Me._number2_6_2)
        Me.GroupBox32.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox32.TabIndex = 147
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "認定番号等"
        '
        '_number2_6_1
        '
        Me._number2_6_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_6_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_6_1.Name = "_number2_6_1"
        Me._number2_6_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_6_1.TabIndex = 102
        '
        '_number2_6_2
        '
        Me._number2_6_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_6_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_6_2.Name = "_number2_6_2"
        Me._number2_6_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_6_2.TabIndex = 103
        '
        '_container1
        '
        Me._container1.Controls.Add(Me._header1)
        Me._container1.Controls.Add(Me._container1_details)
        Me._container1.Location = New System.Drawing.Point(12, 12)
        Me._container1.Name = "_container1"
        Me._container1.Size = New System.Drawing.Size(812, 786)
        Me._container1.TabIndex = 174
        '
        '_header1
        '
        Me._header1.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header1.ForeColor = System.Drawing.SystemColors.Window
        Me._header1.Location = New System.Drawing.Point(-2, 0)
        Me._header1.Name = "_header1"
        Me._header1.Padding = New System.Windows.Forms.Padding(4)
        Me._header1.Size = New System.Drawing.Size(812, 20)
        Me._header1.TabIndex = 89
        Me._header1.Text = "１．構造の安定に関すること"
        '
        '_container1_details
        '
        Me._container1_details.Controls.Add(Me._container1_1)
        Me._container1_details.Controls.Add(Me._container1_7)
        Me._container1_details.Controls.Add(Me._container1_5)
        Me._container1_details.Controls.Add(Me._container1_2)
        Me._container1_details.Controls.Add(Me._container1_6)
        Me._container1_details.Controls.Add(Me._container1_3)
        Me._container1_details.Controls.Add(Me._container1_4)
        Me._container1_details.Location = New System.Drawing.Point(19, 23)
        Me._container1_details.Name = "_container1_details"
        Me._container1_details.Size = New System.Drawing.Size(781, 757)
        Me._container1_details.TabIndex = 173
        '
        '_container1_1
        '
        Me._container1_1.Controls.Add(Me.lblShin1_1)
        Me._container1_1.Controls.Add(Me._header1_1)
        Me._container1_1.Controls.Add(Me._rank1_1)
        Me._container1_1.Controls.Add(Me._method1_1)
        Me._container1_1.Controls.Add(Me._number1_1)
        Me._container1_1.Location = New System.Drawing.Point(0, 3)
        Me._container1_1.Name = "_container1_1"
        Me._container1_1.Size = New System.Drawing.Size(771, 102)
        Me._container1_1.TabIndex = 166
        '
        'lblShin1_1
        '
        Me.lblShin1_1.BackColor = System.Drawing.Color.Green
        Me.lblShin1_1.ForeColor = System.Drawing.Color.White
        Me.lblShin1_1.Location = New System.Drawing.Point(2, 21)
        Me.lblShin1_1.Name = "lblShin1_1"
        Me.lblShin1_1.Size = New System.Drawing.Size(767, 2)
        Me.lblShin1_1.TabIndex = 220
        Me.lblShin1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_header1_1
        '
        Me._header1_1.AutoSize = True
        Me._header1_1.BackColor = System.Drawing.Color.White
        Me._header1_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_1.ForeColor = System.Drawing.Color.Green
        Me._header1_1.Location = New System.Drawing.Point(1, 1)
        Me._header1_1.Name = "_header1_1"
        Me._header1_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_1.Size = New System.Drawing.Size(168, 20)
        Me._header1_1.TabIndex = 144
        Me._header1_1.Text = "1-1.耐震等級（倒壊等防止）"
        '
        '_rank1_1
        '
        Me._rank1_1.Controls.Add(Me._rank1_1_4)
        Me._rank1_1.Controls.Add(Me._rank1_1_3)
        Me._rank1_1.Controls.Add(Me._rank1_1_2)
        Me._rank1_1.Controls.Add(Me._rank1_1_1)
        Me._rank1_1.Location = New System.Drawing.Point(15, 36)
        Me._rank1_1.Name = "_rank1_1"
        Me._rank1_1.Size = New System.Drawing.Size(378, 42)
        Me._rank1_1.TabIndex = 145
        Me._rank1_1.TabStop = False
        Me._rank1_1.Text = "等級"
        '
        '_rank1_1_4
        '
        Me._rank1_1_4.AutoSize = True
        Me._rank1_1_4.Location = New System.Drawing.Point(183, 18)
        Me._rank1_1_4.Name = "_rank1_1_4"
        Me._rank1_1_4.Size = New System.Drawing.Size(59, 16)
        Me._rank1_1_4.TabIndex = 37
        Me._rank1_1_4.TabStop = True
        Me._rank1_1_4.Text = "対象外"
        Me._rank1_1_4.UseVisualStyleBackColor = True
        '
        '_rank1_1_3
        '
        Me._rank1_1_3.AutoSize = True
        Me._rank1_1_3.Location = New System.Drawing.Point(124, 18)
        Me._rank1_1_3.Name = "_rank1_1_3"
        Me._rank1_1_3.Size = New System.Drawing.Size(53, 16)
        Me._rank1_1_3.TabIndex = 36
        Me._rank1_1_3.TabStop = True
        Me._rank1_1_3.Text = "等級1"
        Me._rank1_1_3.UseVisualStyleBackColor = True
        '
        '_rank1_1_2
        '
        Me._rank1_1_2.AutoSize = True
        Me._rank1_1_2.Location = New System.Drawing.Point(65, 18)
        Me._rank1_1_2.Name = "_rank1_1_2"
        Me._rank1_1_2.Size = New System.Drawing.Size(53, 16)
        Me._rank1_1_2.TabIndex = 35
        Me._rank1_1_2.TabStop = True
        Me._rank1_1_2.Text = "等級2"
        Me._rank1_1_2.UseVisualStyleBackColor = True
        '
        '_rank1_1_1
        '
        Me._rank1_1_1.AutoSize = True
        Me._rank1_1_1.Location = New System.Drawing.Point(6, 18)
        Me._rank1_1_1.Name = "_rank1_1_1"
        Me._rank1_1_1.Size = New System.Drawing.Size(53, 16)
        Me._rank1_1_1.TabIndex = 34
        Me._rank1_1_1.TabStop = True
        Me._rank1_1_1.Text = "等級3"
        Me._rank1_1_1.UseVisualStyleBackColor = True
        '
        '_method1_1
        '
        Me._method1_1.Controls.Add(Me._method1_1_4)
        Me._method1_1.Controls.Add(Me._method1_1_3)
        Me._method1_1.Controls.Add(Me._method1_1_2)
        Me._method1_1.Controls.Add(Me._method1_1_1)
        Me._method1_1.Location = New System.Drawing.Point(399, 36)
        Me._method1_1.Name = "_method1_1"
        Me._method1_1.Size = New System.Drawing.Size(156, 42)
        Me._method1_1.TabIndex = 146
        Me._method1_1.TabStop = False
        Me._method1_1.Text = "評価方法"
        '
        '_method1_1_4
        '
        Me._method1_1_4.AutoSize = True
        Me._method1_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_1_4.Name = "_method1_1_4"
        Me._method1_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_1_4.TabIndex = 42
        Me._method1_1_4.Text = "D"
        Me._method1_1_4.UseVisualStyleBackColor = True
        '
        '_method1_1_3
        '
        Me._method1_1_3.AutoSize = True
        Me._method1_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_1_3.Name = "_method1_1_3"
        Me._method1_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_1_3.TabIndex = 41
        Me._method1_1_3.Text = "C"
        Me._method1_1_3.UseVisualStyleBackColor = True
        '
        '_method1_1_2
        '
        Me._method1_1_2.AutoSize = True
        Me._method1_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_1_2.Name = "_method1_1_2"
        Me._method1_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_1_2.TabIndex = 40
        Me._method1_1_2.Text = "B"
        Me._method1_1_2.UseVisualStyleBackColor = True
        '
        '_method1_1_1
        '
        Me._method1_1_1.AutoSize = True
        Me._method1_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_1_1.Name = "_method1_1_1"
        Me._method1_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_1_1.TabIndex = 39
        Me._method1_1_1.Text = "A"
        Me._method1_1_1.UseVisualStyleBackColor = True
        '
        '_number1_1
        '
        Me._number1_1.Controls.Add(Me._number1_1_1)
        Me._number1_1.Controls.Add(Me._number1_1_2)
        Me._number1_1.Location = New System.Drawing.Point(561, 36)
        Me._number1_1.Name = "_number1_1"
        Me._number1_1.Size = New System.Drawing.Size(197, 60)
        Me._number1_1.TabIndex = 147
        Me._number1_1.TabStop = False
        Me._number1_1.Text = "認定番号等"
        '
        '_number1_1_1
        '
        Me._number1_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_1_1.Name = "_number1_1_1"
        Me._number1_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_1_1.TabIndex = 102
        '
        '_number1_1_2
        '
        Me._number1_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_1_2.Name = "_number1_1_2"
        Me._number1_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_1_2.TabIndex = 103
        '
        '_container1_7
        '
        Me._container1_7.Controls.Add(Me.Label39)
        Me._container1_7.Controls.Add(Me.GroupBox15)
        Me._container1_7.Controls.Add(Me._header1_7)
        Me._container1_7.Controls.Add(Me.GroupBox10)
        Me._container1_7.Location = New System.Drawing.Point(0, 651)
        Me._container1_7.Name = "_container1_7"
        Me._container1_7.Size = New System.Drawing.Size(771, 102)
        Me._container1_7.TabIndex = 172
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Green
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(2, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(767, 2)
        Me.Label39.TabIndex = 221
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me._method1_7_4)
        Me.GroupBox15.Controls.Add(Me._method1_7_3)
        Me.GroupBox15.Controls.Add(Me._method1_7_2)
        Me.GroupBox15.Controls.Add(Me._method1_7_1)
        Me.GroupBox15.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox15.TabIndex = 148
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "評価方法"
        '
        '_method1_7_4
        '
        Me._method1_7_4.AutoSize = True
        Me._method1_7_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_7_4.Name = "_method1_7_4"
        Me._method1_7_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_7_4.TabIndex = 42
        Me._method1_7_4.Text = "D"
        Me._method1_7_4.UseVisualStyleBackColor = True
        '
        '_method1_7_3
        '
        Me._method1_7_3.AutoSize = True
        Me._method1_7_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_7_3.Name = "_method1_7_3"
        Me._method1_7_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_7_3.TabIndex = 41
        Me._method1_7_3.Text = "C"
        Me._method1_7_3.UseVisualStyleBackColor = True
        '
        '_method1_7_2
        '
        Me._method1_7_2.AutoSize = True
        Me._method1_7_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_7_2.Name = "_method1_7_2"
        Me._method1_7_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_7_2.TabIndex = 40
        Me._method1_7_2.Text = "B"
        Me._method1_7_2.UseVisualStyleBackColor = True
        '
        '_method1_7_1
        '
        Me._method1_7_1.AutoSize = True
        Me._method1_7_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_7_1.Name = "_method1_7_1"
        Me._method1_7_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_7_1.TabIndex = 39
        Me._method1_7_1.Text = "A"
        Me._method1_7_1.UseVisualStyleBackColor = True
        '
        '_header1_7
        '
        Me._header1_7.AutoSize = True
        Me._header1_7.BackColor = System.Drawing.Color.White
        Me._header1_7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_7.ForeColor = System.Drawing.Color.Green
        Me._header1_7.Location = New System.Drawing.Point(1, 1)
        Me._header1_7.Name = "_header1_7"
        Me._header1_7.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_7.Size = New System.Drawing.Size(189, 20)
        Me._header1_7.TabIndex = 144
        Me._header1_7.Text = "1-7.基礎の構造方法及び形式等"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me._number1_7_1)
        Me.GroupBox10.Controls.Add(Me._number1_7_2)
        Me.GroupBox10.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox10.TabIndex = 147
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "認定番号等"
        '
        '_number1_7_1
        '
        Me._number1_7_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_7_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_7_1.Name = "_number1_7_1"
        Me._number1_7_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_7_1.TabIndex = 102
        '
        '_number1_7_2
        '
        Me._number1_7_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_7_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_7_2.Name = "_number1_7_2"
        Me._number1_7_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_7_2.TabIndex = 103
        '
        '_container1_5
        '
        Me._container1_5.Controls.Add(Me.Label37)
        Me._container1_5.Controls.Add(Me.GroupBox8)
        Me._container1_5.Controls.Add(Me._header1_5)
        Me._container1_5.Controls.Add(Me.GroupBox1)
        Me._container1_5.Controls.Add(Me.GroupBox3)
        Me._container1_5.Location = New System.Drawing.Point(0, 435)
        Me._container1_5.Name = "_container1_5"
        Me._container1_5.Size = New System.Drawing.Size(771, 102)
        Me._container1_5.TabIndex = 170
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Green
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(2, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(767, 2)
        Me.Label37.TabIndex = 221
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me._method1_5_4)
        Me.GroupBox8.Controls.Add(Me._method1_5_3)
        Me.GroupBox8.Controls.Add(Me._method1_5_2)
        Me.GroupBox8.Controls.Add(Me._method1_5_1)
        Me.GroupBox8.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox8.TabIndex = 148
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "評価方法"
        '
        '_method1_5_4
        '
        Me._method1_5_4.AutoSize = True
        Me._method1_5_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_5_4.Name = "_method1_5_4"
        Me._method1_5_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_5_4.TabIndex = 42
        Me._method1_5_4.Text = "D"
        Me._method1_5_4.UseVisualStyleBackColor = True
        '
        '_method1_5_3
        '
        Me._method1_5_3.AutoSize = True
        Me._method1_5_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_5_3.Name = "_method1_5_3"
        Me._method1_5_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_5_3.TabIndex = 41
        Me._method1_5_3.Text = "C"
        Me._method1_5_3.UseVisualStyleBackColor = True
        '
        '_method1_5_2
        '
        Me._method1_5_2.AutoSize = True
        Me._method1_5_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_5_2.Name = "_method1_5_2"
        Me._method1_5_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_5_2.TabIndex = 40
        Me._method1_5_2.Text = "B"
        Me._method1_5_2.UseVisualStyleBackColor = True
        '
        '_method1_5_1
        '
        Me._method1_5_1.AutoSize = True
        Me._method1_5_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_5_1.Name = "_method1_5_1"
        Me._method1_5_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_5_1.TabIndex = 39
        Me._method1_5_1.Text = "A"
        Me._method1_5_1.UseVisualStyleBackColor = True
        '
        '_header1_5
        '
        Me._header1_5.AutoSize = True
        Me._header1_5.BackColor = System.Drawing.Color.White
        Me._header1_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_5.ForeColor = System.Drawing.Color.Green
        Me._header1_5.Location = New System.Drawing.Point(1, 1)
        Me._header1_5.Name = "_header1_5"
        Me._header1_5.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_5.Size = New System.Drawing.Size(102, 20)
        Me._header1_5.TabIndex = 144
        Me._header1_5.Text = "1-5.耐積雪等級"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me._rank1_5_3)
        Me.GroupBox1.Controls.Add(Me._rank1_5_2)
        Me.GroupBox1.Controls.Add(Me._rank1_5_1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox1.TabIndex = 145
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "等級"
        '
        '_rank1_5_3
        '
        Me._rank1_5_3.AutoSize = True
        Me._rank1_5_3.Location = New System.Drawing.Point(124, 18)
        Me._rank1_5_3.Name = "_rank1_5_3"
        Me._rank1_5_3.Size = New System.Drawing.Size(59, 16)
        Me._rank1_5_3.TabIndex = 36
        Me._rank1_5_3.TabStop = True
        Me._rank1_5_3.Text = "区域外"
        Me._rank1_5_3.UseVisualStyleBackColor = True
        '
        '_rank1_5_2
        '
        Me._rank1_5_2.AutoSize = True
        Me._rank1_5_2.Location = New System.Drawing.Point(65, 18)
        Me._rank1_5_2.Name = "_rank1_5_2"
        Me._rank1_5_2.Size = New System.Drawing.Size(53, 16)
        Me._rank1_5_2.TabIndex = 35
        Me._rank1_5_2.TabStop = True
        Me._rank1_5_2.Text = "等級1"
        Me._rank1_5_2.UseVisualStyleBackColor = True
        '
        '_rank1_5_1
        '
        Me._rank1_5_1.AutoSize = True
        Me._rank1_5_1.Location = New System.Drawing.Point(6, 18)
        Me._rank1_5_1.Name = "_rank1_5_1"
        Me._rank1_5_1.Size = New System.Drawing.Size(53, 16)
        Me._rank1_5_1.TabIndex = 34
        Me._rank1_5_1.TabStop = True
        Me._rank1_5_1.Text = "等級2"
        Me._rank1_5_1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me._number1_5_1)
        Me.GroupBox3.Controls.Add(Me._number1_5_2)
        Me.GroupBox3.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox3.TabIndex = 147
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "認定番号等"
        '
        '_number1_5_1
        '
        Me._number1_5_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_5_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_5_1.Name = "_number1_5_1"
        Me._number1_5_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_5_1.TabIndex = 102
        '
        '_number1_5_2
        '
        Me._number1_5_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_5_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_5_2.Name = "_number1_5_2"
        Me._number1_5_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_5_2.TabIndex = 103
        '
        '_container1_2
        '
        Me._container1_2.Controls.Add(Me.Label28)
        Me._container1_2.Controls.Add(Me.GroupBox2)
        Me._container1_2.Controls.Add(Me._header1_2)
        Me._container1_2.Controls.Add(Me._rank1_2)
        Me._container1_2.Controls.Add(Me._number1_2)
        Me._container1_2.Location = New System.Drawing.Point(0, 111)
        Me._container1_2.Name = "_container1_2"
        Me._container1_2.Size = New System.Drawing.Size(771, 102)
        Me._container1_2.TabIndex = 167
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Green
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(2, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(767, 2)
        Me.Label28.TabIndex = 221
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me._method1_2_4)
        Me.GroupBox2.Controls.Add(Me._method1_2_3)
        Me.GroupBox2.Controls.Add(Me._method1_2_2)
        Me.GroupBox2.Controls.Add(Me._method1_2_1)
        Me.GroupBox2.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox2.TabIndex = 148
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "評価方法"
        '
        '_method1_2_4
        '
        Me._method1_2_4.AutoSize = True
        Me._method1_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_2_4.Name = "_method1_2_4"
        Me._method1_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_2_4.TabIndex = 42
        Me._method1_2_4.Text = "D"
        Me._method1_2_4.UseVisualStyleBackColor = True
        '
        '_method1_2_3
        '
        Me._method1_2_3.AutoSize = True
        Me._method1_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_2_3.Name = "_method1_2_3"
        Me._method1_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_2_3.TabIndex = 41
        Me._method1_2_3.Text = "C"
        Me._method1_2_3.UseVisualStyleBackColor = True
        '
        '_method1_2_2
        '
        Me._method1_2_2.AutoSize = True
        Me._method1_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_2_2.Name = "_method1_2_2"
        Me._method1_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_2_2.TabIndex = 40
        Me._method1_2_2.Text = "B"
        Me._method1_2_2.UseVisualStyleBackColor = True
        '
        '_method1_2_1
        '
        Me._method1_2_1.AutoSize = True
        Me._method1_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_2_1.Name = "_method1_2_1"
        Me._method1_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_2_1.TabIndex = 39
        Me._method1_2_1.Text = "A"
        Me._method1_2_1.UseVisualStyleBackColor = True
        '
        '_header1_2
        '
        Me._header1_2.AutoSize = True
        Me._header1_2.BackColor = System.Drawing.Color.White
        Me._header1_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_2.ForeColor = System.Drawing.Color.Green
        Me._header1_2.Location = New System.Drawing.Point(1, 1)
        Me._header1_2.Name = "_header1_2"
        Me._header1_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_2.Size = New System.Drawing.Size(155, 20)
        Me._header1_2.TabIndex = 144
        Me._header1_2.Text = "1-2.耐震等級（損傷防止）"
        '
        '_rank1_2
        '
        Me._rank1_2.Controls.Add(Me._rank1_2_4)
        Me._rank1_2.Controls.Add(Me._rank1_2_3)
        Me._rank1_2.Controls.Add(Me._rank1_2_2)
        Me._rank1_2.Controls.Add(Me._rank1_2_1)
        Me._rank1_2.Location = New System.Drawing.Point(15, 36)
        Me._rank1_2.Name = "_rank1_2"
        Me._rank1_2.Size = New System.Drawing.Size(378, 42)
        Me._rank1_2.TabIndex = 145
        Me._rank1_2.TabStop = False
        Me._rank1_2.Text = "等級"
        '
        '_rank1_2_4
        '
        Me._rank1_2_4.AutoSize = True
        Me._rank1_2_4.Location = New System.Drawing.Point(183, 18)
        Me._rank1_2_4.Name = "_rank1_2_4"
        Me._rank1_2_4.Size = New System.Drawing.Size(59, 16)
        Me._rank1_2_4.TabIndex = 37
        Me._rank1_2_4.TabStop = True
        Me._rank1_2_4.Text = "対象外"
        Me._rank1_2_4.UseVisualStyleBackColor = True
        '
        '_rank1_2_3
        '
        Me._rank1_2_3.AutoSize = True
        Me._rank1_2_3.Location = New System.Drawing.Point(124, 18)
        Me._rank1_2_3.Name = "_rank1_2_3"
        Me._rank1_2_3.Size = New System.Drawing.Size(53, 16)
        Me._rank1_2_3.TabIndex = 36
        Me._rank1_2_3.TabStop = True
        Me._rank1_2_3.Text = "等級1"
        Me._rank1_2_3.UseVisualStyleBackColor = True
        '
        '_rank1_2_2
        '
        Me._rank1_2_2.AutoSize = True
        Me._rank1_2_2.Location = New System.Drawing.Point(65, 18)
        Me._rank1_2_2.Name = "_rank1_2_2"
        Me._rank1_2_2.Size = New System.Drawing.Size(53, 16)
        Me._rank1_2_2.TabIndex = 35
        Me._rank1_2_2.TabStop = True
        Me._rank1_2_2.Text = "等級2"
        Me._rank1_2_2.UseVisualStyleBackColor = True
        '
        '_rank1_2_1
        '
        Me._rank1_2_1.AutoSize = True
        Me._rank1_2_1.Location = New System.Drawing.Point(6, 18)
        Me._rank1_2_1.Name = "_rank1_2_1"
        Me._rank1_2_1.Size = New System.Drawing.Size(53, 16)
        Me._rank1_2_1.TabIndex = 34
        Me._rank1_2_1.TabStop = True
        Me._rank1_2_1.Text = "等級3"
        Me._rank1_2_1.UseVisualStyleBackColor = True
        '
        '_number1_2
        '
        Me._number1_2.Controls.Add(Me._number1_2_1)
        Me._number1_2.Controls.Add(Me._number1_2_2)
        Me._number1_2.Location = New System.Drawing.Point(561, 36)
        Me._number1_2.Name = "_number1_2"
        Me._number1_2.Size = New System.Drawing.Size(197, 60)
        Me._number1_2.TabIndex = 147
        Me._number1_2.TabStop = False
        Me._number1_2.Text = "認定番号等"
        '
        '_number1_2_1
        '
        Me._number1_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_2_1.Name = "_number1_2_1"
        Me._number1_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_2_1.TabIndex = 102
        '
        '_number1_2_2
        '
        Me._number1_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_2_2.Name = "_number1_2_2"
        Me._number1_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_2_2.TabIndex = 103
        '
        '_container1_6
        '
        Me._container1_6.Controls.Add(Me.Label38)
        Me._container1_6.Controls.Add(Me.GroupBox13)
        Me._container1_6.Controls.Add(Me._header1_6)
        Me._container1_6.Controls.Add(Me.GroupBox9)
        Me._container1_6.Location = New System.Drawing.Point(0, 543)
        Me._container1_6.Name = "_container1_6"
        Me._container1_6.Size = New System.Drawing.Size(771, 102)
        Me._container1_6.TabIndex = 171
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Green
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(2, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(767, 2)
        Me.Label38.TabIndex = 221
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me._method1_6_4)
        Me.GroupBox13.Controls.Add(Me._method1_6_3)
        Me.GroupBox13.Controls.Add(Me._method1_6_2)
        Me.GroupBox13.Controls.Add(Me._method1_6_1)
        Me.GroupBox13.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox13.TabIndex = 148
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "評価方法"
        '
        '_method1_6_4
        '
        Me._method1_6_4.AutoSize = True
        Me._method1_6_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_6_4.Name = "_method1_6_4"
        Me._method1_6_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_6_4.TabIndex = 42
        Me._method1_6_4.Text = "D"
        Me._method1_6_4.UseVisualStyleBackColor = True
        '
        '_method1_6_3
        '
        Me._method1_6_3.AutoSize = True
        Me._method1_6_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_6_3.Name = "_method1_6_3"
        Me._method1_6_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_6_3.TabIndex = 41
        Me._method1_6_3.Text = "C"
        Me._method1_6_3.UseVisualStyleBackColor = True
        '
        '_method1_6_2
        '
        Me._method1_6_2.AutoSize = True
        Me._method1_6_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_6_2.Name = "_method1_6_2"
        Me._method1_6_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_6_2.TabIndex = 40
        Me._method1_6_2.Text = "B"
        Me._method1_6_2.UseVisualStyleBackColor = True
        '
        '_method1_6_1
        '
        Me._method1_6_1.AutoSize = True
        Me._method1_6_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_6_1.Name = "_method1_6_1"
        Me._method1_6_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_6_1.TabIndex = 39
        Me._method1_6_1.Text = "A"
        Me._method1_6_1.UseVisualStyleBackColor = True
        '
        '_header1_6
        '
        Me._header1_6.AutoSize = True
        Me._header1_6.BackColor = System.Drawing.Color.White
        Me._header1_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_6.ForeColor = System.Drawing.Color.Green
        Me._header1_6.Location = New System.Drawing.Point(1, 1)
        Me._header1_6.Name = "_header1_6"
        Me._header1_6.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_6.Size = New System.Drawing.Size(286, 20)
        Me._header1_6.TabIndex = 144
        Me._header1_6.Text = "1-6.地盤又は杭の許容支持力等及びその設定方法"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me._number1_6_1)
        Me.GroupBox9.Controls.Add(Me._number1_6_2)
        Me.GroupBox9.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox9.TabIndex = 147
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "認定番号等"
        '
        '_number1_6_1
        '
        Me._number1_6_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_6_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_6_1.Name = "_number1_6_1"
        Me._number1_6_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_6_1.TabIndex = 102
        '
        '_number1_6_2
        '
        Me._number1_6_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_6_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_6_2.Name = "_number1_6_2"
        Me._number1_6_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_6_2.TabIndex = 103
        '
        '_container1_3
        '
        Me._container1_3.Controls.Add(Me.Label35)
        Me._container1_3.Controls.Add(Me.GroupBox5)
        Me._container1_3.Controls.Add(Me._header1_3)
        Me._container1_3.Controls.Add(Me.GroupBox4)
        Me._container1_3.Controls.Add(Me.GroupBox6)
        Me._container1_3.Location = New System.Drawing.Point(0, 219)
        Me._container1_3.Name = "_container1_3"
        Me._container1_3.Size = New System.Drawing.Size(771, 102)
        Me._container1_3.TabIndex = 168
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Green
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(2, 21)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(767, 2)
        Me.Label35.TabIndex = 221
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me._method1_3_4)
        Me.GroupBox5.Controls.Add(Me._method1_3_3)
        Me.GroupBox5.Controls.Add(Me._method1_3_2)
        Me.GroupBox5.Controls.Add(Me._method1_3_1)
        Me.GroupBox5.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox5.TabIndex = 148
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "評価方法"
        '
        '_method1_3_4
        '
        Me._method1_3_4.AutoSize = True
        Me._method1_3_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_3_4.Name = "_method1_3_4"
        Me._method1_3_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_3_4.TabIndex = 42
        Me._method1_3_4.Text = "D"
        Me._method1_3_4.UseVisualStyleBackColor = True
        '
        '_method1_3_3
        '
        Me._method1_3_3.AutoSize = True
        Me._method1_3_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_3_3.Name = "_method1_3_3"
        Me._method1_3_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_3_3.TabIndex = 41
        Me._method1_3_3.Text = "C"
        Me._method1_3_3.UseVisualStyleBackColor = True
        '
        '_method1_3_2
        '
        Me._method1_3_2.AutoSize = True
        Me._method1_3_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_3_2.Name = "_method1_3_2"
        Me._method1_3_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_3_2.TabIndex = 40
        Me._method1_3_2.Text = "B"
        Me._method1_3_2.UseVisualStyleBackColor = True
        '
        '_method1_3_1
        '
        Me._method1_3_1.AutoSize = True
        Me._method1_3_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_3_1.Name = "_method1_3_1"
        Me._method1_3_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_3_1.TabIndex = 39
        Me._method1_3_1.Text = "A"
        Me._method1_3_1.UseVisualStyleBackColor = True
        '
        '_header1_3
        '
        Me._header1_3.AutoSize = True
        Me._header1_3.BackColor = System.Drawing.Color.White
        Me._header1_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_3.ForeColor = System.Drawing.Color.Green
        Me._header1_3.Location = New System.Drawing.Point(1, 1)
        Me._header1_3.Name = "_header1_3"
        Me._header1_3.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_3.Size = New System.Drawing.Size(71, 20)
        Me._header1_3.TabIndex = 144
        Me._header1_3.Text = "1-3.その他"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me._rank1_3_2)
        Me.GroupBox4.Controls.Add(Me._rank1_3_1)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox4.TabIndex = 145
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "等級"
        '
        '_rank1_3_2
        '
        Me._rank1_3_2.AutoSize = True
        Me._rank1_3_2.Location = New System.Drawing.Point(65, 18)
        Me._rank1_3_2.Name = "_rank1_3_2"
        Me._rank1_3_2.Size = New System.Drawing.Size(54, 16)
        Me._rank1_3_2.TabIndex = 35
        Me._rank1_3_2.TabStop = True
        Me._rank1_3_2.Text = "その他"
        Me._rank1_3_2.UseVisualStyleBackColor = True
        '
        '_rank1_3_1
        '
        Me._rank1_3_1.AutoSize = True
        Me._rank1_3_1.Location = New System.Drawing.Point(6, 18)
        Me._rank1_3_1.Name = "_rank1_3_1"
        Me._rank1_3_1.Size = New System.Drawing.Size(47, 16)
        Me._rank1_3_1.TabIndex = 34
        Me._rank1_3_1.TabStop = True
        Me._rank1_3_1.Text = "免震"
        Me._rank1_3_1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me._number1_3_1)
        Me.GroupBox6.Controls.Add(Me._number1_3_2)
        Me.GroupBox6.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox6.TabIndex = 147
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "認定番号等"
        '
        '_number1_3_1
        '
        Me._number1_3_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_3_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_3_1.Name = "_number1_3_1"
        Me._number1_3_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_3_1.TabIndex = 102
        '
        '_number1_3_2
        '
        Me._number1_3_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_3_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_3_2.Name = "_number1_3_2"
        Me._number1_3_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_3_2.TabIndex = 103
        '
        '_container1_4
        '
        Me._container1_4.Controls.Add(Me.Label36)
        Me._container1_4.Controls.Add(Me.GroupBox7)
        Me._container1_4.Controls.Add(Me._header1_4)
        Me._container1_4.Controls.Add(Me.GroupBox12)
        Me._container1_4.Controls.Add(Me.GroupBox14)
        Me._container1_4.Location = New System.Drawing.Point(0, 327)
        Me._container1_4.Name = "_container1_4"
        Me._container1_4.Size = New System.Drawing.Size(771, 102)
        Me._container1_4.TabIndex = 169
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Green
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(2, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(767, 2)
        Me.Label36.TabIndex = 221
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me._method1_4_4)
        Me.GroupBox7.Controls.Add(Me._method1_4_3)
        Me.GroupBox7.Controls.Add(Me._method1_4_2)
        Me.GroupBox7.Controls.Add(Me._method1_4_1)
        Me.GroupBox7.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox7.TabIndex = 148
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "評価方法"
        '
        '_method1_4_4
        '
        Me._method1_4_4.AutoSize = True
        Me._method1_4_4.Location = New System.Drawing.Point(117, 17)
        Me._method1_4_4.Name = "_method1_4_4"
        Me._method1_4_4.Size = New System.Drawing.Size(32, 16)
        Me._method1_4_4.TabIndex = 42
        Me._method1_4_4.Text = "D"
        Me._method1_4_4.UseVisualStyleBackColor = True
        '
        '_method1_4_3
        '
        Me._method1_4_3.AutoSize = True
        Me._method1_4_3.Location = New System.Drawing.Point(80, 17)
        Me._method1_4_3.Name = "_method1_4_3"
        Me._method1_4_3.Size = New System.Drawing.Size(32, 16)
        Me._method1_4_3.TabIndex = 41
        Me._method1_4_3.Text = "C"
        Me._method1_4_3.UseVisualStyleBackColor = True
        '
        '_method1_4_2
        '
        Me._method1_4_2.AutoSize = True
        Me._method1_4_2.Location = New System.Drawing.Point(43, 17)
        Me._method1_4_2.Name = "_method1_4_2"
        Me._method1_4_2.Size = New System.Drawing.Size(32, 16)
        Me._method1_4_2.TabIndex = 40
        Me._method1_4_2.Text = "B"
        Me._method1_4_2.UseVisualStyleBackColor = True
        '
        '_method1_4_1
        '
        Me._method1_4_1.AutoSize = True
        Me._method1_4_1.Location = New System.Drawing.Point(6, 17)
        Me._method1_4_1.Name = "_method1_4_1"
        Me._method1_4_1.Size = New System.Drawing.Size(32, 16)
        Me._method1_4_1.TabIndex = 39
        Me._method1_4_1.Text = "A"
        Me._method1_4_1.UseVisualStyleBackColor = True
        '
        '_header1_4
        '
        Me._header1_4.AutoSize = True
        Me._header1_4.BackColor = System.Drawing.Color.White
        Me._header1_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_4.ForeColor = System.Drawing.Color.Green
        Me._header1_4.Location = New System.Drawing.Point(1, 1)
        Me._header1_4.Name = "_header1_4"
        Me._header1_4.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_4.Size = New System.Drawing.Size(89, 20)
        Me._header1_4.TabIndex = 144
        Me._header1_4.Text = "1-4.耐風等級"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me._rank1_4_2)
        Me.GroupBox12.Controls.Add(Me._rank1_4_1)
        Me.GroupBox12.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox12.TabIndex = 145
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "等級"
        '
        '_rank1_4_2
        '
        Me._rank1_4_2.AutoSize = True
        Me._rank1_4_2.Location = New System.Drawing.Point(65, 18)
        Me._rank1_4_2.Name = "_rank1_4_2"
        Me._rank1_4_2.Size = New System.Drawing.Size(53, 16)
        Me._rank1_4_2.TabIndex = 35
        Me._rank1_4_2.TabStop = True
        Me._rank1_4_2.Text = "等級1"
        Me._rank1_4_2.UseVisualStyleBackColor = True
        '
        '_rank1_4_1
        '
        Me._rank1_4_1.AutoSize = True
        Me._rank1_4_1.Location = New System.Drawing.Point(6, 18)
        Me._rank1_4_1.Name = "_rank1_4_1"
        Me._rank1_4_1.Size = New System.Drawing.Size(53, 16)
        Me._rank1_4_1.TabIndex = 34
        Me._rank1_4_1.TabStop = True
        Me._rank1_4_1.Text = "等級2"
        Me._rank1_4_1.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me._number1_4_1)
        Me.GroupBox14.Controls.Add(Me._number1_4_2)
        Me.GroupBox14.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox14.TabIndex = 147
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "認定番号等"
        '
        '_number1_4_1
        '
        Me._number1_4_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_4_1.Location = New System.Drawing.Point(6, 14)
        Me._number1_4_1.Name = "_number1_4_1"
        Me._number1_4_1.Size = New System.Drawing.Size(180, 19)
        Me._number1_4_1.TabIndex = 102
        '
        '_number1_4_2
        '
        Me._number1_4_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_4_2.Location = New System.Drawing.Point(6, 35)
        Me._number1_4_2.Name = "_number1_4_2"
        Me._number1_4_2.Size = New System.Drawing.Size(180, 19)
        Me._number1_4_2.TabIndex = 103
        '
        'MeasurementWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1056, 935)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "MeasurementWorkPage"
        Me.Text = "評価方法"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me._measurementNote.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me._notePanelD.ResumeLayout(False)
        Me._notePanelC.ResumeLayout(False)
        Me._notePanelB.ResumeLayout(False)
        Me._notePanelA.ResumeLayout(False)
        Me._noteHeaderPanel.ResumeLayout(False)
        Me._container8.ResumeLayout(False)
        Me._container8_details.ResumeLayout(False)
        Me._container8_3.ResumeLayout(False)
        Me._container8_3.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me._container8_2.ResumeLayout(False)
        Me._container8_2.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me._container8_1.ResumeLayout(False)
        Me._container8_1.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me._container8_4.ResumeLayout(False)
        Me._container8_4.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me._container10.ResumeLayout(False)
        Me._container10_details.ResumeLayout(False)
        Me._container10_1.ResumeLayout(False)
        Me._container10_1.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me._container9.ResumeLayout(False)
        Me._container9_details.ResumeLayout(False)
        Me._container9_2.ResumeLayout(False)
        Me._container9_2.PerformLayout()
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox83.PerformLayout()
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox84.PerformLayout()
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox85.PerformLayout()
        Me._container9_1.ResumeLayout(False)
        Me._container9_1.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me._container7.ResumeLayout(False)
        Me._container7_details.ResumeLayout(False)
        Me._container7_2.ResumeLayout(False)
        Me._container7_2.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me._container7_1.ResumeLayout(False)
        Me._container7_1.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me._container6.ResumeLayout(False)
        Me._container6_details.ResumeLayout(False)
        Me._container6_2.ResumeLayout(False)
        Me._container6_2.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me._container6_1.ResumeLayout(False)
        Me._container6_1.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me._container5.ResumeLayout(False)
        Me._container5_details.ResumeLayout(False)
        Me._container5_2.ResumeLayout(False)
        Me._container5_2.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        Me._container5_1.ResumeLayout(False)
        Me._container5_1.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me._container4.ResumeLayout(False)
        Me._container4_details.ResumeLayout(False)
        Me._container4_3.ResumeLayout(False)
        Me._container4_3.PerformLayout()
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox89.PerformLayout()
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox90.PerformLayout()
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox91.PerformLayout()
        Me._container4_2.ResumeLayout(False)
        Me._container4_2.PerformLayout()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        Me.GroupBox87.ResumeLayout(False)
        Me.GroupBox87.PerformLayout()
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox88.PerformLayout()
        Me._container4_1.ResumeLayout(False)
        Me._container4_1.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me._container3.ResumeLayout(False)
        Me._container3_details.ResumeLayout(False)
        Me._container3_1.ResumeLayout(False)
        Me._container3_1.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me._container2.ResumeLayout(False)
        Me._container2_details.ResumeLayout(False)
        Me._container2_7.ResumeLayout(False)
        Me._container2_7.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me._container2_3.ResumeLayout(False)
        Me._container2_3.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me._container2_5.ResumeLayout(False)
        Me._container2_5.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me._container2_2.ResumeLayout(False)
        Me._container2_2.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me._container2_1.ResumeLayout(False)
        Me._container2_1.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me._container2_4.ResumeLayout(False)
        Me._container2_4.PerformLayout()
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me._container2_6.ResumeLayout(False)
        Me._container2_6.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me._container1.ResumeLayout(False)
        Me._container1_details.ResumeLayout(False)
        Me._container1_1.ResumeLayout(False)
        Me._container1_1.PerformLayout()
        Me._rank1_1.ResumeLayout(False)
        Me._rank1_1.PerformLayout()
        Me._method1_1.ResumeLayout(False)
        Me._method1_1.PerformLayout()
        Me._number1_1.ResumeLayout(False)
        Me._number1_1.PerformLayout()
        Me._container1_7.ResumeLayout(False)
        Me._container1_7.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me._container1_5.ResumeLayout(False)
        Me._container1_5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me._container1_2.ResumeLayout(False)
        Me._container1_2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me._rank1_2.ResumeLayout(False)
        Me._rank1_2.PerformLayout()
        Me._number1_2.ResumeLayout(False)
        Me._number1_2.PerformLayout()
        Me._container1_6.ResumeLayout(False)
        Me._container1_6.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me._container1_3.ResumeLayout(False)
        Me._container1_3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me._container1_4.ResumeLayout(False)
        Me._container1_4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

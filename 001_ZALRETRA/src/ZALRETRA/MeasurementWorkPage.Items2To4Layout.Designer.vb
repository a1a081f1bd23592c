Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    '''  デザイナー サポートに必要なメソッドです。この部分をコード エディターで変更しないでください。
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        '_rank4_2_2
        '
        Me._rank4_2_2.Size = New System.Drawing.Size(53, 16)
        Me._rank4_2_2.TabIndex = 35
        Me._rank4_2_2.TabStop = True
        Me._rank4_2_2.Text = "等級2"
        Me._rank4_2_2.UseVisualStyleBackColor = True
        '
        '_rank4_2_1
        '
        Me._rank4_2_1.AutoSize = True
        Me._rank4_2_1.Location = New System.Drawing.Point(6, 18)
        Me._rank4_2_1.Name = "_rank4_2_1"
        Me._rank4_2_1.Size = New System.Drawing.Size(53, 16)
        Me._rank4_2_1.TabIndex = 34
        Me._rank4_2_1.TabStop = True
        Me._rank4_2_1.Text = "等級3"
        Me._rank4_2_1.UseVisualStyleBackColor = True
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me._number4_2_1)
        Me.GroupBox88.Controls.Add(Me._number4_2_2)
        Me.GroupBox88.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox88.TabIndex = 147
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "認定番号等"
        '
        '_number4_2_1
        '
        Me._number4_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number4_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number4_2_1.Name = "_number4_2_1"
        Me._number4_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number4_2_1.TabIndex = 102
        '
        '_number4_2_2
        '
        Me._number4_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number4_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number4_2_2.Name = "_number4_2_2"
        Me._number4_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number4_2_2.TabIndex = 103
        '
        '_container4_1
        '
        Me._container4_1.Controls.Add(Me.Label48)
        Me._container4_1.Controls.Add(Me.GroupBox27)
        Me._container4_1.Controls.Add(Me._header4_1)
        Me._container4_1.Controls.Add(Me.GroupBox23)
        Me._container4_1.Controls.Add(Me.GroupBox29)
        Me._container4_1.Location = New System.Drawing.Point(0, 3)
        Me._container4_1.Name = "_container4_1"
        Me._container4_1.Size = New System.Drawing.Size(771, 102)
        Me._container4_1.TabIndex = 166
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Green
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(2, 21)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(767, 2)
        Me.Label48.TabIndex = 222
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me._method4_1_4)
        Me.GroupBox27.Controls.Add(Me._method4_1_3)
        Me.GroupBox27.Controls.Add(Me._method4_1_2)
        Me.GroupBox27.Controls.Add(Me._method4_1_1)
        Me.GroupBox27.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox27.TabIndex = 148
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "評価方法"
        '
        '_method4_1_4
        '
        Me._method4_1_4.AutoSize = True
        Me._method4_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method4_1_4.Name = "_method4_1_4"
        Me._method4_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method4_1_4.TabIndex = 42
        Me._method4_1_4.Text = "D"
        Me._method4_1_4.UseVisualStyleBackColor = True
        '
        '_method4_1_3
        '
        Me._method4_1_3.AutoSize = True
        Me._method4_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method4_1_3.Name = "_method4_1_3"
        Me._method4_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method4_1_3.TabIndex = 41
        Me._method4_1_3.Text = "C"
        Me._method4_1_3.UseVisualStyleBackColor = True
        '
        '_method4_1_2
        '
        Me._method4_1_2.AutoSize = True
        Me._method4_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method4_1_2.Name = "_method4_1_2"
        Me._method4_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method4_1_2.TabIndex = 40
        Me._method4_1_2.Text = "B"
        Me._method4_1_2.UseVisualStyleBackColor = True
        '
        '_method4_1_1
        '
        Me._method4_1_1.AutoSize = True
        Me._method4_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method4_1_1.Name = "_method4_1_1"
        Me._method4_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method4_1_1.TabIndex = 39
        Me._method4_1_1.Text = "A"
        Me._method4_1_1.UseVisualStyleBackColor = True
        '
        '_header4_1
        '
        Me._header4_1.AutoSize = True
        Me._header4_1.BackColor = System.Drawing.Color.White
        Me._header4_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header4_1.ForeColor = System.Drawing.Color.Green
        Me._header4_1.Location = New System.Drawing.Point(1, 1)
        Me._header4_1.Name = "_header4_1"
        Me._header4_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header4_1.Size = New System.Drawing.Size(207, 20)
        Me._header4_1.TabIndex = 144
        Me._header4_1.Text = "4-1.維持管理対策等級（専用配管）"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me._rank4_1_3)
        Me.GroupBox23.Controls.Add(Me._rank4_1_2)
        Me.GroupBox23.Controls.Add(Me._rank4_1_1)
        Me.GroupBox23.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox23.TabIndex = 145
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "等級"
        '
        '_rank4_1_3
        '
        Me._rank4_1_3.AutoSize = True
        Me._rank4_1_3.Location = New System.Drawing.Point(124, 18)
        Me._rank4_1_3.Name = "_rank4_1_3"
        Me._rank4_1_3.Size = New System.Drawing.Size(53, 16)
        Me._rank4_1_3.TabIndex = 36
        Me._rank4_1_3.TabStop = True
        Me._rank4_1_3.Text = "等級1"
        Me._rank4_1_3.UseVisualStyleBackColor = True
        '
        '_rank4_1_2
        '
        Me._rank4_1_2.AutoSize = True
        Me._rank4_1_2.Location = New System.Drawing.Point(65, 18)
        Me._rank4_1_2.Name = "_rank4_1_2"
        Me._rank4_1_2.Size = New System.Drawing.Size(53, 16)
        Me._rank4_1_2.TabIndex = 35
        Me._rank4_1_2.TabStop = True
        Me._rank4_1_2.Text = "等級2"
        Me._rank4_1_2.UseVisualStyleBackColor = True
        '
        '_rank4_1_1
        '
        Me._rank4_1_1.AutoSize = True
        Me._rank4_1_1.Location = New System.Drawing.Point(6, 18)
        Me._rank4_1_1.Name = "_rank4_1_1"
        Me._rank4_1_1.Size = New System.Drawing.Size(53, 16)
        Me._rank4_1_1.TabIndex = 34
        Me._rank4_1_1.TabStop = True
        Me._rank4_1_1.Text = "等級3"
        Me._rank4_1_1.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me._number4_1_1)
        Me.GroupBox29.Controls.Add(Me._number4_1_2)
        Me.GroupBox29.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox29.TabIndex = 147
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "認定番号等"
        '
        '_number4_1_1
        '
        Me._number4_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number4_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number4_1_1.Name = "_number4_1_1"
        Me._number4_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number4_1_1.TabIndex = 102
        '
        '_number4_1_2
        '
        Me._number4_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number4_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number4_1_2.Name = "_number4_1_2"
        Me._number4_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number4_1_2.TabIndex = 103
        '
        '_container3
        '
        Me._container3.Controls.Add(Me._header3)
        Me._container3.Controls.Add(Me._container3_details)
        Me._container3.Location = New System.Drawing.Point(12, 1595)
        Me._container3.Name = "_container3"
        Me._container3.Size = New System.Drawing.Size(812, 180)
        Me._container3.TabIndex = 178
        '
        '_header3
        '
        Me._header3.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header3.ForeColor = System.Drawing.SystemColors.Window
        Me._header3.Location = New System.Drawing.Point(-2, 0)
        Me._header3.Name = "_header3"
        Me._header3.Padding = New System.Windows.Forms.Padding(4)
        Me._header3.Size = New System.Drawing.Size(812, 20)
        Me._header3.TabIndex = 89
        Me._header3.Text = "３．劣化の軽減に関すること"
        '
        '_container3_details
        '
        Me._container3_details.Controls.Add(Me._container3_1)
        Me._container3_details.Location = New System.Drawing.Point(19, 23)
        Me._container3_details.Name = "_container3_details"
        Me._container3_details.Size = New System.Drawing.Size(781, 152)
        Me._container3_details.TabIndex = 173
        '
        '_container3_1
        '
        Me._container3_1.Controls.Add(Me.Label47)
        Me._container3_1.Controls.Add(Me.GroupBox18)
        Me._container3_1.Controls.Add(Me._header3_1)
        Me._container3_1.Controls.Add(Me.GroupBox17)
        Me._container3_1.Controls.Add(Me.GroupBox22)
        Me._container3_1.Location = New System.Drawing.Point(0, 3)
        Me._container3_1.Name = "_container3_1"
        Me._container3_1.Size = New System.Drawing.Size(771, 144)
        Me._container3_1.TabIndex = 166
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Green
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(2, 21)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(767, 2)
        Me.Label47.TabIndex = 222
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me._method3_1_4)
        Me.GroupBox18.Controls.Add(Me._method3_1_3)
        Me.GroupBox18.Controls.Add(Me._method3_1_2)
        Me.GroupBox18.Controls.Add(Me._method3_1_1)
        Me.GroupBox18.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox18.TabIndex = 148
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "評価方法"
        '
        '_method3_1_4
        '
        Me._method3_1_4.AutoSize = True
        Me._method3_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method3_1_4.Name = "_method3_1_4"
        Me._method3_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method3_1_4.TabIndex = 42
        Me._method3_1_4.Text = "D"
        Me._method3_1_4.UseVisualStyleBackColor = True
        '
        '_method3_1_3
        '
        Me._method3_1_3.AutoSize = True
        Me._method3_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method3_1_3.Name = "_method3_1_3"
        Me._method3_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method3_1_3.TabIndex = 41
        Me._method3_1_3.Text = "C"
        Me._method3_1_3.UseVisualStyleBackColor = True
        '
        '_method3_1_2
        '
        Me._method3_1_2.AutoSize = True
        Me._method3_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method3_1_2.Name = "_method3_1_2"
        Me._method3_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method3_1_2.TabIndex = 40
        Me._method3_1_2.Text = "B"
        Me._method3_1_2.UseVisualStyleBackColor = True
        '
        '_method3_1_1
        '
        Me._method3_1_1.AutoSize = True
        Me._method3_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method3_1_1.Name = "_method3_1_1"
        Me._method3_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method3_1_1.TabIndex = 39
        Me._method3_1_1.Text = "A"
        Me._method3_1_1.UseVisualStyleBackColor = True
        '
        '_header3_1
        '
        Me._header3_1.AutoSize = True
        Me._header3_1.BackColor = System.Drawing.Color.White
        Me._header3_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header3_1.ForeColor = System.Drawing.Color.Green
        Me._header3_1.Location = New System.Drawing.Point(1, 1)
        Me._header3_1.Name = "_header3_1"
        Me._header3_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header3_1.Size = New System.Drawing.Size(194, 20)
        Me._header3_1.TabIndex = 144
        Me._header3_1.Text = "3-1.劣化対策等級（構造躯体等）"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me._rank3_1_3)
        Me.GroupBox17.Controls.Add(Me._rank3_1_2)
        Me.GroupBox17.Controls.Add(Me._rank3_1_1)
        Me.GroupBox17.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox17.TabIndex = 145
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "等級"
        '
        '_rank3_1_3
        '
        Me._rank3_1_3.AutoSize = True
        Me._rank3_1_3.Location = New System.Drawing.Point(124, 18)
        Me._rank3_1_3.Name = "_rank3_1_3"
        Me._rank3_1_3.Size = New System.Drawing.Size(53, 16)
        Me._rank3_1_3.TabIndex = 36
        Me._rank3_1_3.TabStop = True
        Me._rank3_1_3.Text = "等級1"
        Me._rank3_1_3.UseVisualStyleBackColor = True
        '
        '_rank3_1_2
        '
        Me._rank3_1_2.AutoSize = True
        Me._rank3_1_2.Location = New System.Drawing.Point(65, 18)
        Me._rank3_1_2.Name = "_rank3_1_2"
        Me._rank3_1_2.Size = New System.Drawing.Size(53, 16)
        Me._rank3_1_2.TabIndex = 35
        Me._rank3_1_2.TabStop = True
        Me._rank3_1_2.Text = "等級2"
        Me._rank3_1_2.UseVisualStyleBackColor = True
        '
        '_rank3_1_1
        '
        Me._rank3_1_1.AutoSize = True
        Me._rank3_1_1.Location = New System.Drawing.Point(6, 18)
        Me._rank3_1_1.Name = "_rank3_1_1"
        Me._rank3_1_1.Size = New System.Drawing.Size(53, 16)
        Me._rank3_1_1.TabIndex = 34
        Me._rank3_1_1.TabStop = True
        Me._rank3_1_1.Text = "等級3"
        Me._rank3_1_1.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me._number3_1_4)
        Me.GroupBox22.Controls.Add(Me._number3_1_3)
        Me.GroupBox22.Controls.Add(Me._number3_1_1)
        Me.GroupBox22.Controls.Add(Me._number3_1_2)
        Me.GroupBox22.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(197, 103)
        Me.GroupBox22.TabIndex = 147
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "認定番号等"
        '
        '_number3_1_4
        '
        Me._number3_1_4.BackColor = System.Drawing.SystemColors.Info
        Me._number3_1_4.Location = New System.Drawing.Point(6, 77)
        Me._number3_1_4.Name = "_number3_1_4"
        Me._number3_1_4.Size = New System.Drawing.Size(180, 19)
        Me._number3_1_4.TabIndex = 105
        '
        '_number3_1_3
        '
        Me._number3_1_3.BackColor = System.Drawing.SystemColors.Info
        Me._number3_1_3.Location = New System.Drawing.Point(6, 56)
        Me._number3_1_3.Name = "_number3_1_3"
        Me._number3_1_3.Size = New System.Drawing.Size(180, 19)
        Me._number3_1_3.TabIndex = 104
        '
        '_number3_1_1
        '
        Me._number3_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number3_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number3_1_1.Name = "_number3_1_1"
        Me._number3_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number3_1_1.TabIndex = 102
        '
        '_number3_1_2
        '
        Me._number3_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number3_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number3_1_2.Name = "_number3_1_2"
        Me._number3_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number3_1_2.TabIndex = 103
        '
        '_tail
        '
        Me._tail.BackColor = System.Drawing.Color.White
        Me._tail.Location = New System.Drawing.Point(11, 4300)
        Me._tail.Name = "_tail"
        Me._tail.Size = New System.Drawing.Size(25, 21)
        Me._tail.TabIndex = 177
        Me._tail.Text = "tail"
        '
        '_container2
        '
        Me._container2.Controls.Add(Me._header2)
        Me._container2.Controls.Add(Me._container2_details)
        Me._container2.Location = New System.Drawing.Point(12, 804)
        Me._container2.Name = "_container2"
        Me._container2.Size = New System.Drawing.Size(812, 785)
        Me._container2.TabIndex = 176
        '
        '_header2
        '
        Me._header2.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header2.ForeColor = System.Drawing.SystemColors.Window
        Me._header2.Location = New System.Drawing.Point(-2, 0)
        Me._header2.Name = "_header2"
        Me._header2.Padding = New System.Windows.Forms.Padding(4)
        Me._header2.Size = New System.Drawing.Size(812, 20)
        Me._header2.TabIndex = 89
        Me._header2.Text = "２．火災時の安定に関すること"
        '
        '_container2_details
        '
        Me._container2_details.Controls.Add(Me._container2_7)
        Me._container2_details.Controls.Add(Me._container2_3)
        Me._container2_details.Controls.Add(Me._container2_5)
        Me._container2_details.Controls.Add(Me._container2_2)
        Me._container2_details.Controls.Add(Me._container2_1)
        Me._container2_details.Controls.Add(Me._container2_4)
        Me._container2_details.Controls.Add(Me._container2_6)
        Me._container2_details.Location = New System.Drawing.Point(19, 23)
        Me._container2_details.Name = "_container2_details"
        Me._container2_details.Size = New System.Drawing.Size(781, 756)
        Me._container2_details.TabIndex = 173
        '
        '_container2_7
        '
        Me._container2_7.Controls.Add(Me.Label46)
        Me._container2_7.Controls.Add(Me.GroupBox59)
        Me._container2_7.Controls.Add(Me.GroupBox56)
        Me._container2_7.Controls.Add(Me._header2_7)
        Me._container2_7.Controls.Add(Me.GroupBox60)
        Me._container2_7.Location = New System.Drawing.Point(0, 650)
        Me._container2_7.Name = "_container2_7"
        Me._container2_7.Size = New System.Drawing.Size(771, 102)
        Me._container2_7.TabIndex = 172
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Green
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(2, 21)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(767, 2)
        Me.Label46.TabIndex = 222
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me._method2_7_4)
        Me.GroupBox59.Controls.Add(Me._method2_7_3)
        Me.GroupBox59.Controls.Add(Me._method2_7_2)
        Me.GroupBox59.Controls.Add(Me._method2_7_1)
        Me.GroupBox59.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox59.TabIndex = 149
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "評価方法"
        '
        '_method2_7_4
        '
        Me._method2_7_4.AutoSize = True
        Me._method2_7_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_7_4.Name = "_method2_7_4"
        Me._method2_7_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_7_4.TabIndex = 42
        Me._method2_7_4.Text = "D"
        Me._method2_7_4.UseVisualStyleBackColor = True
        '
        '_method2_7_3
        '
        Me._method2_7_3.AutoSize = True
        Me._method2_7_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_7_3.Name = "_method2_7_3"
        Me._method2_7_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_7_3.TabIndex = 41
        Me._method2_7_3.Text = "C"
        Me._method2_7_3.UseVisualStyleBackColor = True
        '
        '_method2_7_2
        '
        Me._method2_7_2.AutoSize = True
        Me._method2_7_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_7_2.Name = "_method2_7_2"
        Me._method2_7_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_7_2.TabIndex = 40
        Me._method2_7_2.Text = "B"
        Me._method2_7_2.UseVisualStyleBackColor = True
        '
        '_method2_7_1
        '
        Me._method2_7_1.AutoSize = True
        Me._method2_7_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_7_1.Name = "_method2_7_1"
        Me._method2_7_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_7_1.TabIndex = 39
        Me._method2_7_1.Text = "A"
        Me._method2_7_1.UseVisualStyleBackColor = True
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me._rank2_7_5)
        Me.GroupBox56.Controls.Add(Me._rank2_7_4)
        Me.GroupBox56.Controls.Add(Me._rank2_7_3)
        Me.GroupBox56.Controls.Add(Me._rank2_7_2)
        Me.GroupBox56.Controls.Add(Me._rank2_7_1)
        Me.GroupBox56.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox56.TabIndex = 148
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "等級"
        '
        '_rank2_7_5
        '
        Me._rank2_7_5.AutoSize = True
        Me._rank2_7_5.Location = New System.Drawing.Point(242, 17)
        Me._rank2_7_5.Name = "_rank2_7_5"
        Me._rank2_7_5.Size = New System.Drawing.Size(66, 16)
        Me._rank2_7_5.TabIndex = 38
        Me._rank2_7_5.TabStop = True
        Me._rank2_7_5.Text = "該当なし"
        Me._rank2_7_5.UseVisualStyleBackColor = True
        '
        '_rank2_7_4
        '
        Me._rank2_7_4.AutoSize = True
        Me._rank2_7_4.Location = New System.Drawing.Point(183, 18)
        Me._rank2_7_4.Name = "_rank2_7_4"
        Me._rank2_7_4.Size = New System.Drawing.Size(53, 16)
        Me._rank2_7_4.TabIndex = 37
        Me._rank2_7_4.TabStop = True
        Me._rank2_7_4.Text = "等級1"
        Me._rank2_7_4.UseVisualStyleBackColor = True
        '
        '_rank2_7_3
        '
        Me._rank2_7_3.AutoSize = True
        Me._rank2_7_3.Location = New System.Drawing.Point(124, 18)
        Me._rank2_7_3.Name = "_rank2_7_3"
        Me._rank2_7_3.Size = New System.Drawing.Size(53, 16)
        Me._rank2_7_3.TabIndex = 36
        Me._rank2_7_3.TabStop = True
        Me._rank2_7_3.Text = "等級2"
        Me._rank2_7_3.UseVisualStyleBackColor = True
        '
        '_rank2_7_2
        '
        Me._rank2_7_2.AutoSize = True
        Me._rank2_7_2.Location = New System.Drawing.Point(65, 18)
        Me._rank2_7_2.Name = "_rank2_7_2"
        Me._rank2_7_2.Size = New System.Drawing.Size(53, 16)
        Me._rank2_7_2.TabIndex = 35
        Me._rank2_7_2.TabStop = True
        Me._rank2_7_2.Text = "等級3"
        Me._rank2_7_2.UseVisualStyleBackColor = True
        '
        '_rank2_7_1
        '
        Me._rank2_7_1.AutoSize = True
        Me._rank2_7_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_7_1.Name = "_rank2_7_1"
        Me._rank2_7_1.Size = New System.Drawing.Size(53, 16)
        Me._rank2_7_1.TabIndex = 34
        Me._rank2_7_1.TabStop = True
        Me._rank2_7_1.Text = "等級4"
        Me._rank2_7_1.UseVisualStyleBackColor = True
        '
        '_header2_7
        '
        Me._header2_7.AutoSize = True
        Me._header2_7.BackColor = System.Drawing.Color.White
        Me._header2_7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_7.ForeColor = System.Drawing.Color.Green
        Me._header2_7.Location = New System.Drawing.Point(1, 1)
        Me._header2_7.Name = "_header2_7"
        Me._header2_7.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_7.Size = New System.Drawing.Size(179, 20)
        Me._header2_7.TabIndex = 144
        Me._header2_7.Text = "2-7.耐火等級（界壁及び界床）"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me._number2_7_1)
        Me.GroupBox60.Controls.Add(Me._number2_7_2)
        Me.GroupBox60.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox60.TabIndex = 147
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "認定番号等"
        '
        '_number2_7_1
        '
        Me._number2_7_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_7_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_7_1.Name = "_number2_7_1"
        Me._number2_7_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_7_1.TabIndex = 102
        '
        '_number2_7_2
        '
        Me._number2_7_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_7_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_7_2.Name = "_number2_7_2"
        Me._number2_7_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_7_2.TabIndex = 103
        '
        '_container2_3
        '
        Me._container2_3.Controls.Add(Me.Label42)
        Me._container2_3.Controls.Add(Me.GroupBox45)
        Me._container2_3.Controls.Add(Me._header2_3)
        Me._container2_3.Controls.Add(Me.GroupBox38)
        Me._container2_3.Controls.Add(Me.GroupBox55)
        Me._container2_3.Location = New System.Drawing.Point(0, 219)
        Me._container2_3.Name = "_container2_3"
        Me._container2_3.Size = New System.Drawing.Size(771, 102)
        Me._container2_3.TabIndex = 171
        Me._container2_3.Visible = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Green
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(2, 21)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(767, 2)
        Me.Label42.TabIndex = 222
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me._method2_3_4)
        Me.GroupBox45.Controls.Add(Me._method2_3_3)
        Me.GroupBox45.Controls.Add(Me._method2_3_2)
        Me.GroupBox45.Controls.Add(Me._method2_3_1)
        Me.GroupBox45.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox45.TabIndex = 148
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "評価方法"
        Me.GroupBox45.Visible = False
        '
        '_method2_3_4
        '
        Me._method2_3_4.AutoSize = True
        Me._method2_3_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_3_4.Name = "_method2_3_4"
        Me._method2_3_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_3_4.TabIndex = 42
        Me._method2_3_4.Text = "D"
        Me._method2_3_4.UseVisualStyleBackColor = True
        '
        '_method2_3_3
        '
        Me._method2_3_3.AutoSize = True
        Me._method2_3_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_3_3.Name = "_method2_3_3"
        Me._method2_3_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_3_3.TabIndex = 41
        Me._method2_3_3.Text = "C"
        Me._method2_3_3.UseVisualStyleBackColor = True
        '
        '_method2_3_2
        '
        Me._method2_3_2.AutoSize = True
        Me._method2_3_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_3_2.Name = "_method2_3_2"
        Me._method2_3_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_3_2.TabIndex = 40
        Me._method2_3_2.Text = "B"
        Me._method2_3_2.UseVisualStyleBackColor = True
        '
        '_method2_3_1
        '
        Me._method2_3_1.AutoSize = True
        Me._method2_3_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_3_1.Name = "_method2_3_1"
        Me._method2_3_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_3_1.TabIndex = 39
        Me._method2_3_1.Text = "A"
        Me._method2_3_1.UseVisualStyleBackColor = True
        '
        '_header2_3
        '
        Me._header2_3.AutoSize = True
        Me._header2_3.BackColor = System.Drawing.Color.White
        Me._header2_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_3.ForeColor = System.Drawing.Color.Green
        Me._header2_3.Location = New System.Drawing.Point(1, 1)
        Me._header2_3.Name = "_header2_3"
        Me._header2_3.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_3.Size = New System.Drawing.Size(284, 20)
        Me._header2_3.TabIndex = 144
        Me._header2_3.Text = "2-3. 避難安全対策（他住戸等火災時・共用廊下）"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me._rank2_3_1)
        Me.GroupBox38.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox38.TabIndex = 145
        Me.GroupBox38.TabStop = False
        '
        '_rank2_3_1
        '
        Me._rank2_3_1.AutoSize = True
        Me._rank2_3_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_3_1.Name = "_rank2_3_1"
        Me._rank2_3_1.Size = New System.Drawing.Size(66, 16)
        Me._rank2_3_1.TabIndex = 34
        Me._rank2_3_1.TabStop = True
        Me._rank2_3_1.Text = "該当なし"
        Me._rank2_3_1.UseVisualStyleBackColor = True
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me._number2_3_1)
        Me.GroupBox55.Controls.Add(Me._number2_3_2)
        Me.GroupBox55.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox55.TabIndex = 147
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "認定番号等"
        Me.GroupBox55.Visible = False
        '
        '_number2_3_1
        '
        Me._number2_3_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_3_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_3_1.Name = "_number2_3_1"
        Me._number2_3_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_3_1.TabIndex = 102
        '
        '_number2_3_2
        '
        Me._number2_3_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_3_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_3_2.Name = "_number2_3_2"
        Me._number2_3_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_3_2.TabIndex = 103
        '
        '_container2_5
        '
        Me._container2_5.Controls.Add(Me.Label44)
        Me._container2_5.Controls.Add(Me.GroupBox25)
        Me._container2_5.Controls.Add(Me.GroupBox24)
        Me._container2_5.Controls.Add(Me._header2_5)
        Me._container2_5.Controls.Add(Me.GroupBox26)
        Me._container2_5.Location = New System.Drawing.Point(0, 435)
        Me._container2_5.Name = "_container2_5"
        Me._container2_5.Size = New System.Drawing.Size(771, 102)
        Me._container2_5.TabIndex = 168
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Green
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(2, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(767, 2)
        Me.Label44.TabIndex = 222
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me._method2_5_4)
        Me.GroupBox25.Controls.Add(Me._method2_5_3)
        Me.GroupBox25.Controls.Add(Me._method2_5_2)
        Me.GroupBox25.Controls.Add(Me._method2_5_1)
        Me.GroupBox25.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox25.TabIndex = 149
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "評価方法"
        '
        '_method2_5_4
        '
        Me._method2_5_4.AutoSize = True
        Me._method2_5_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_5_4.Name = "_method2_5_4"
        Me._method2_5_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_5_4.TabIndex = 42
        Me._method2_5_4.Text = "D"
        Me._method2_5_4.UseVisualStyleBackColor = True
        '
        '_method2_5_3
        '
        Me._method2_5_3.AutoSize = True
        Me._method2_5_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_5_3.Name = "_method2_5_3"
        Me._method2_5_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_5_3.TabIndex = 41
        Me._method2_5_3.Text = "C"
        Me._method2_5_3.UseVisualStyleBackColor = True
        '
        '_method2_5_2
        '
        Me._method2_5_2.AutoSize = True
        Me._method2_5_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_5_2.Name = "_method2_5_2"
        Me._method2_5_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_5_2.TabIndex = 40
        Me._method2_5_2.Text = "B"
        Me._method2_5_2.UseVisualStyleBackColor = True
        '
        '_method2_5_1
        '
        Me._method2_5_1.AutoSize = True
        Me._method2_5_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_5_1.Name = "_method2_5_1"
        Me._method2_5_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_5_1.TabIndex = 39
        Me._method2_5_1.Text = "A"
        Me._method2_5_1.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me._rank2_5_4)
        Me.GroupBox24.Controls.Add(Me._rank2_5_3)
        Me.GroupBox24.Controls.Add(Me._rank2_5_2)
        Me.GroupBox24.Controls.Add(Me._rank2_5_1)
        Me.GroupBox24.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox24.TabIndex = 148
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "等級"
        '
        '_rank2_5_4
        '
        Me._rank2_5_4.AutoSize = True
        Me._rank2_5_4.Location = New System.Drawing.Point(183, 18)
        Me._rank2_5_4.Name = "_rank2_5_4"
        Me._rank2_5_4.Size = New System.Drawing.Size(66, 16)
        Me._rank2_5_4.TabIndex = 37
        Me._rank2_5_4.TabStop = True
        Me._rank2_5_4.Text = "該当なし"
        Me._rank2_5_4.UseVisualStyleBackColor = True
        '
        '_rank2_5_3
        '
        Me._rank2_5_3.AutoSize = True
        Me._rank2_5_3.Location = New System.Drawing.Point(124, 18)
        Me._rank2_5_3.Name = "_rank2_5_3"
        Me._rank2_5_3.Size = New System.Drawing.Size(53, 16)
        Me._rank2_5_3.TabIndex = 36
        Me._rank2_5_3.TabStop = True
        Me._rank2_5_3.Text = "等級1"
        Me._rank2_5_3.UseVisualStyleBackColor = True
        '
        '_rank2_5_2
        '
        Me._rank2_5_2.AutoSize = True
        Me._rank2_5_2.Location = New System.Drawing.Point(65, 18)
        Me._rank2_5_2.Name = "_rank2_5_2"
        Me._rank2_5_2.Size = New System.Drawing.Size(53, 16)
        Me._rank2_5_2.TabIndex = 35
        Me._rank2_5_2.TabStop = True
        Me._rank2_5_2.Text = "等級2"
        Me._rank2_5_2.UseVisualStyleBackColor = True
        '
        '_rank2_5_1
        '
        Me._rank2_5_1.AutoSize = True
        Me._rank2_5_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_5_1.Name = "_rank2_5_1"
        Me._rank2_5_1.Size = New System.Drawing.Size(53, 16)
        Me._rank2_5_1.TabIndex = 34
        Me._rank2_5_1.TabStop = True
        Me._rank2_5_1.Text = "等級3"
        Me._rank2_5_1.UseVisualStyleBackColor = True
        '
        '_header2_5
        '
        Me._header2_5.AutoSize = True
        Me._header2_5.BackColor = System.Drawing.Color.White
        Me._header2_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_5.ForeColor = System.Drawing.Color.Green
        Me._header2_5.Location = New System.Drawing.Point(1, 1)
        Me._header2_5.Name = "_header2_5"
        Me._header2_5.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_5.Size = New System.Drawing.Size(269, 20)
        Me._header2_5.TabIndex = 144
        Me._header2_5.Text = "2-5.耐火等級（延焼の恐れのある部分・開口部）"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me._number2_5_1)
        Me.GroupBox26.Controls.Add(Me._number2_5_2)
        Me.GroupBox26.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox26.TabIndex = 147
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "認定番号等"
        '
        '_number2_5_1
        '
        Me._number2_5_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_5_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_5_1.Name = "_number2_5_1"
        Me._number2_5_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_5_1.TabIndex = 102
        '
        '_number2_5_2
        '
        Me._number2_5_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_5_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_5_2.Name = "_number2_5_2"
        Me._number2_5_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_5_2.TabIndex = 103
        '
        '_container2_2
        '
        Me._container2_2.Controls.Add(Me.Label41)
        Me._container2_2.Controls.Add(Me.GroupBox33)
        Me._container2_2.Controls.Add(Me._header2_2)
        Me._container2_2.Controls.Add(Me.GroupBox28)
        Me._container2_2.Controls.Add(Me.GroupBox37)
        Me._container2_2.Location = New System.Drawing.Point(0, 111)
        Me._container2_2.Name = "_container2_2"
        Me._container2_2.Size = New System.Drawing.Size(771, 102)
        Me._container2_2.TabIndex = 170
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Green
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(2, 21)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(767, 2)
        Me.Label41.TabIndex = 222
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me._method2_2_4)
        Me.GroupBox33.Controls.Add(Me._method2_2_3)
        Me.GroupBox33.Controls.Add(Me._method2_2_2)
        Me.GroupBox33.Controls.Add(Me._method2_2_1)
        Me.GroupBox33.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox33.TabIndex = 148
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "評価方法"
        '
        '_method2_2_4
        '
        Me._method2_2_4.AutoSize = True
        Me._method2_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_2_4.Name = "_method2_2_4"
        Me._method2_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_2_4.TabIndex = 42
        Me._method2_2_4.Text = "D"
        Me._method2_2_4.UseVisualStyleBackColor = True
        '
        '_method2_2_3
        '
        Me._method2_2_3.AutoSize = True
        Me._method2_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_2_3.Name = "_method2_2_3"
        Me._method2_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_2_3.TabIndex = 41
        Me._method2_2_3.Text = "C"
        Me._method2_2_3.UseVisualStyleBackColor = True
        '
        '_method2_2_2
        '
        Me._method2_2_2.AutoSize = True
        Me._method2_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_2_2.Name = "_method2_2_2"
        Me._method2_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_2_2.TabIndex = 40
        Me._method2_2_2.Text = "B"
        Me._method2_2_2.UseVisualStyleBackColor = True
        '
        '_method2_2_1
        '
        Me._method2_2_1.AutoSize = True
        Me._method2_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_2_1.Name = "_method2_2_1"
        Me._method2_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_2_1.TabIndex = 39
        Me._method2_2_1.Text = "A"
        Me._method2_2_1.UseVisualStyleBackColor = True
        '
        '_header2_2
        '
        Me._header2_2.AutoSize = True
        Me._header2_2.BackColor = System.Drawing.Color.White
        Me._header2_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_2.ForeColor = System.Drawing.Color.Green
        Me._header2_2.Location = New System.Drawing.Point(1, 1)
        Me._header2_2.Name = "_header2_2"
        Me._header2_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_2.Size = New System.Drawing.Size(264, 20)
        Me._header2_2.TabIndex = 144
        Me._header2_2.Text = "2-2. 感知警報装置設置等級（他住戸火災時）"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me._rank2_2_5)
        Me.GroupBox28.Controls.Add(Me._rank2_2_4)
        Me.GroupBox28.Controls.Add(Me._rank2_2_3)
        Me.GroupBox28.Controls.Add(Me._rank2_2_2)
        Me.GroupBox28.Controls.Add(Me._rank2_2_1)
        Me.GroupBox28.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox28.TabIndex = 145
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "等級"
        '
        '_rank2_2_5
        '
        Me._rank2_2_5.AutoSize = True
        Me._rank2_2_5.Location = New System.Drawing.Point(242, 18)
        Me._rank2_2_5.Name = "_rank2_2_5"
        Me._rank2_2_5.Size = New System.Drawing.Size(66, 16)
        Me._rank2_2_5.TabIndex = 39
        Me._rank2_2_5.TabStop = True
        Me._rank2_2_5.Text = "該当なし"
        Me._rank2_2_5.UseVisualStyleBackColor = True
        '
        '_rank2_2_4
        '
        Me._rank2_2_4.AutoSize = True
        Me._rank2_2_4.Location = New System.Drawing.Point(183, 18)
        Me._rank2_2_4.Name = "_rank2_2_4"
        Me._rank2_2_4.Size = New System.Drawing.Size(53, 16)
        Me._rank2_2_4.TabIndex = 37
        Me._rank2_2_4.TabStop = True
        Me._rank2_2_4.Text = "等級1"
        Me._rank2_2_4.UseVisualStyleBackColor = True
        '
        '_rank2_2_3
        '
        Me._rank2_2_3.AutoSize = True
        Me._rank2_2_3.Location = New System.Drawing.Point(124, 18)
        Me._rank2_2_3.Name = "_rank2_2_3"
        Me._rank2_2_3.Size = New System.Drawing.Size(53, 16)
        Me._rank2_2_3.TabIndex = 36
        Me._rank2_2_3.TabStop = True
        Me._rank2_2_3.Text = "等級2"
        Me._rank2_2_3.UseVisualStyleBackColor = True
        '
        '_rank2_2_2
        '
        Me._rank2_2_2.AutoSize = True
        Me._rank2_2_2.Location = New System.Drawing.Point(65, 18)
        Me._rank2_2_2.Name = "_rank2_2_2"
        Me._rank2_2_2.Size = New System.Drawing.Size(53, 16)
        Me._rank2_2_2.TabIndex = 35
        Me._rank2_2_2.TabStop = True
        Me._rank2_2_2.Text = "等級3"
        Me._rank2_2_2.UseVisualStyleBackColor = True
        '
        '_rank2_2_1
        '
        Me._rank2_2_1.AutoSize = True
        Me._rank2_2_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_2_1.Name = "_rank2_2_1"
        Me._rank2_2_1.Size = New System.Drawing.Size(53, 16)
        Me._rank2_2_1.TabIndex = 34
        Me._rank2_2_1.TabStop = True
        Me._rank2_2_1.Text = "等級4"
        Me._rank2_2_1.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me._number2_2_1)
        Me.GroupBox37.Controls.Add(Me._number2_2_2)
        Me.GroupBox37.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox37.TabIndex = 147
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "認定番号等"
        '
        '_number2_2_1
        '
        Me._number2_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_2_1.Name = "_number2_2_1"
        Me._number2_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_2_1.TabIndex = 102
        '
        '_number2_2_2
        '
        Me._number2_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_2_2.Name = "_number2_2_2"
        Me._number2_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_2_2.TabIndex = 103
        '
        '_container2_1
        '
        Me._container2_1.Controls.Add(Me.Label40)
        Me._container2_1.Controls.Add(Me.GroupBox20)
        Me._container2_1.Controls.Add(Me._header2_1)
        Me._container2_1.Controls.Add(Me.GroupBox11)
        Me._container2_1.Controls.Add(Me.GroupBox16)
        Me._container2_1.Location = New System.Drawing.Point(0, 3)
        Me._container2_1.Name = "_container2_1"
        Me._container2_1.Size = New System.Drawing.Size(771, 102)
        Me._container2_1.TabIndex = 166
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Green
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(2, 21)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(767, 2)
        Me.Label40.TabIndex = 222
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me._method2_1_4)
        Me.GroupBox20.Controls.Add(Me._method2_1_3)
        Me.GroupBox20.Controls.Add(Me._method2_1_2)
        Me.GroupBox20.Controls.Add(Me._method2_1_1)
        Me.GroupBox20.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox20.TabIndex = 148
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "評価方法"
        '
        '_method2_1_4
        '
        Me._method2_1_4.AutoSize = True
        Me._method2_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_1_4.Name = "_method2_1_4"
        Me._method2_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_1_4.TabIndex = 42
        Me._method2_1_4.Text = "D"
        Me._method2_1_4.UseVisualStyleBackColor = True
        '
        '_method2_1_3
        '
        Me._method2_1_3.AutoSize = True
        Me._method2_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_1_3.Name = "_method2_1_3"
        Me._method2_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_1_3.TabIndex = 41
        Me._method2_1_3.Text = "C"
        Me._method2_1_3.UseVisualStyleBackColor = True
        '
        '_method2_1_2
        '
        Me._method2_1_2.AutoSize = True
        Me._method2_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_1_2.Name = "_method2_1_2"
        Me._method2_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_1_2.TabIndex = 40
        Me._method2_1_2.Text = "B"
        Me._method2_1_2.UseVisualStyleBackColor = True
        '
        '_method2_1_1
        '
        Me._method2_1_1.AutoSize = True
        Me._method2_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_1_1.Name = "_method2_1_1"
        Me._method2_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_1_1.TabIndex = 39
        Me._method2_1_1.Text = "A"
        Me._method2_1_1.UseVisualStyleBackColor = True
        '
        '_header2_1
        '
        Me._header2_1.AutoSize = True
        Me._header2_1.BackColor = System.Drawing.Color.White
        Me._header2_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_1.ForeColor = System.Drawing.Color.Green
        Me._header2_1.Location = New System.Drawing.Point(1, 1)
        Me._header2_1.Name = "_header2_1"
        Me._header2_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_1.Size = New System.Drawing.Size(259, 20)
        Me._header2_1.TabIndex = 144
        Me._header2_1.Text = "2-1.感知警報装置設置等級（自住戸火災時）"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me._rank2_1_4)
        Me.GroupBox11.Controls.Add(Me._rank2_1_3)
        Me.GroupBox11.Controls.Add(Me._rank2_1_2)
        Me.GroupBox11.Controls.Add(Me._rank2_1_1)
        Me.GroupBox11.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox11.TabIndex = 145
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "等級"
        '
        '_rank2_1_4
        '
        Me._rank2_1_4.AutoSize = True
        Me._rank2_1_4.Location = New System.Drawing.Point(183, 18)
        Me._rank2_1_4.Name = "_rank2_1_4"
        Me._rank2_1_4.Size = New System.Drawing.Size(53, 16)
        Me._rank2_1_4.TabIndex = 37
        Me._rank2_1_4.TabStop = True
        Me._rank2_1_4.Text = "等級1"
        Me._rank2_1_4.UseVisualStyleBackColor = True
        '
        '_rank2_1_3
        '
        Me._rank2_1_3.AutoSize = True
        Me._rank2_1_3.Location = New System.Drawing.Point(124, 18)
        Me._rank2_1_3.Name = "_rank2_1_3"
        Me._rank2_1_3.Size = New System.Drawing.Size(53, 16)
        Me._rank2_1_3.TabIndex = 36
        Me._rank2_1_3.TabStop = True
        Me._rank2_1_3.Text = "等級2"
        Me._rank2_1_3.UseVisualStyleBackColor = True
        '
        '_rank2_1_2
        '
        Me._rank2_1_2.AutoSize = True
        Me._rank2_1_2.Location = New System.Drawing.Point(65, 18)
        Me._rank2_1_2.Name = "_rank2_1_2"
        Me._rank2_1_2.Size = New System.Drawing.Size(53, 16)
        Me._rank2_1_2.TabIndex = 35
        Me._rank2_1_2.TabStop = True
        Me._rank2_1_2.Text = "等級3"
        Me._rank2_1_2.UseVisualStyleBackColor = True
        '
        '_rank2_1_1
        '
        Me._rank2_1_1.AutoSize = True
        Me._rank2_1_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_1_1.Name = "_rank2_1_1"
        Me._rank2_1_1.Size = New System.Drawing.Size(53, 16)
        Me._rank2_1_1.TabIndex = 34
        Me._rank2_1_1.TabStop = True
        Me._rank2_1_1.Text = "等級4"
        Me._rank2_1_1.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me._number2_1_1)
        Me.GroupBox16.Controls.Add(Me._number2_1_2)
        Me.GroupBox16.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox16.TabIndex = 147
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "認定番号等"
        '
        '_number2_1_1
        '
        Me._number2_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_1_1.Name = "_number2_1_1"
        Me._number2_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_1_1.TabIndex = 102
        '
        '_number2_1_2
        '
        Me._number2_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_1_2.Name = "_number2_1_2"
        Me._number2_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_1_2.TabIndex = 103
        '
        '_container2_4
        '
        Me._container2_4.Controls.Add(Me.Label43)
        Me._container2_4.Controls.Add(Me.GroupBox79)
        Me._container2_4.Controls.Add(Me._header2_4)
        Me._container2_4.Controls.Add(Me.GroupBox19)
        Me._container2_4.Controls.Add(Me.GroupBox21)
        Me._container2_4.Location = New System.Drawing.Point(0, 327)
        Me._container2_4.Name = "_container2_4"
        Me._container2_4.Size = New System.Drawing.Size(771, 102)
        Me._container2_4.TabIndex = 167
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Green
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(2, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(767, 2)
        Me.Label43.TabIndex = 222
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me._method2_4_4)
        Me.GroupBox79.Controls.Add(Me._method2_4_3)
        Me.GroupBox79.Controls.Add(Me._method2_4_2)
        Me.GroupBox79.Controls.Add(Me._method2_4_1)
        Me.GroupBox79.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox79.TabIndex = 148
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "評価方法"
        '
        '_method2_4_4
        '
        Me._method2_4_4.AutoSize = True
        Me._method2_4_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_4_4.Name = "_method2_4_4"
        Me._method2_4_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_4_4.TabIndex = 42
        Me._method2_4_4.Text = "D"
        Me._method2_4_4.UseVisualStyleBackColor = True
        '
        '_method2_4_3
        '
        Me._method2_4_3.AutoSize = True
        Me._method2_4_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_4_3.Name = "_method2_4_3"
        Me._method2_4_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_4_3.TabIndex = 41
        Me._method2_4_3.Text = "C"
        Me._method2_4_3.UseVisualStyleBackColor = True
        '
        '_method2_4_2
        '
        Me._method2_4_2.AutoSize = True
        Me._method2_4_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_4_2.Name = "_method2_4_2"
        Me._method2_4_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_4_2.TabIndex = 40
        Me._method2_4_2.Text = "B"
        Me._method2_4_2.UseVisualStyleBackColor = True
        '
        '_method2_4_1
        '
        Me._method2_4_1.AutoSize = True
        Me._method2_4_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_4_1.Name = "_method2_4_1"
        Me._method2_4_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_4_1.TabIndex = 39
        Me._method2_4_1.Text = "A"
        Me._method2_4_1.UseVisualStyleBackColor = True
        '
        '_header2_4
        '
        Me._header2_4.AutoSize = True
        Me._header2_4.BackColor = System.Drawing.Color.White
        Me._header2_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header2_4.ForeColor = System.Drawing.Color.Green
        Me._header2_4.Location = New System.Drawing.Point(1, 1)
        Me._header2_4.Name = "_header2_4"
        Me._header2_4.Padding = New System.Windows.Forms.Padding(4)
        Me._header2_4.Size = New System.Drawing.Size(147, 20)
        Me._header2_4.TabIndex = 144
        Me._header2_4.Text = "2-4.脱出等級（火災時 ）"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me._rank2_4_4)
        Me.GroupBox19.Controls.Add(Me._rank2_4_3)
        Me.GroupBox19.Controls.Add(Me._rank2_4_2)
        Me.GroupBox19.Controls.Add(Me._rank2_4_1)
        Me.GroupBox19.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox19.TabIndex = 145
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "等級"
        '
        '_rank2_4_4
        '
        Me._rank2_4_4.AutoSize = True
        Me._rank2_4_4.Location = New System.Drawing.Point(222, 18)
        Me._rank2_4_4.Name = "_rank2_4_4"
        Me._rank2_4_4.Size = New System.Drawing.Size(67, 16)
        Me._rank2_4_4.TabIndex = 43
        Me._rank2_4_4.Text = "該当なし"
        Me._rank2_4_4.UseVisualStyleBackColor = True
        '
        '_rank2_4_3
        '
        Me._rank2_4_3.AutoSize = True
        Me._rank2_4_3.Location = New System.Drawing.Point(161, 18)
        Me._rank2_4_3.Name = "_rank2_4_3"
        Me._rank2_4_3.Size = New System.Drawing.Size(55, 16)
        Me._rank2_4_3.TabIndex = 42
        Me._rank2_4_3.Text = "その他"
        Me._rank2_4_3.UseVisualStyleBackColor = True
        '
        '_rank2_4_2
        '
        Me._rank2_4_2.AutoSize = True
        Me._rank2_4_2.Location = New System.Drawing.Point(83, 18)
        Me._rank2_4_2.Name = "_rank2_4_2"
        Me._rank2_4_2.Size = New System.Drawing.Size(72, 16)
        Me._rank2_4_2.TabIndex = 41
        Me._rank2_4_2.Text = "避難器具"
        Me._rank2_4_2.UseVisualStyleBackColor = True
        '
        '_rank2_4_1
        '
        Me._rank2_4_1.AutoSize = True
        Me._rank2_4_1.Location = New System.Drawing.Point(6, 18)
        Me._rank2_4_1.Name = "_rank2_4_1"
        Me._rank2_4_1.Size = New System.Drawing.Size(71, 16)
        Me._rank2_4_1.TabIndex = 40
        Me._rank2_4_1.Text = "バルコニー"
        Me._rank2_4_1.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me._number2_4_1)
        Me.GroupBox21.Controls.Add(Me._number2_4_2)
        Me.GroupBox21.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox21.TabIndex = 147
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "認定番号等"
        '
        '_number2_4_1
        '
        Me._number2_4_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_4_1.Location = New System.Drawing.Point(6, 14)
        Me._number2_4_1.Name = "_number2_4_1"
        Me._number2_4_1.Size = New System.Drawing.Size(180, 19)
        Me._number2_4_1.TabIndex = 102
        '
        '_number2_4_2
        '
        Me._number2_4_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_4_2.Location = New System.Drawing.Point(6, 35)
        Me._number2_4_2.Name = "_number2_4_2"
        Me._number2_4_2.Size = New System.Drawing.Size(180, 19)
        Me._number2_4_2.TabIndex = 103
        '
        '_container2_6
        '
        Me._container2_6.Controls.Add(Me.Label45)
        Me._container2_6.Controls.Add(Me.GroupBox31)
        Me._container2_6.Controls.Add(Me.GroupBox30)
        Me._container2_6.Controls.Add(Me._header2_6)
        Me._container2_6.Controls.Add(Me.GroupBox32)
        Me._container2_6.Location = New System.Drawing.Point(0, 543)
        Me._container2_6.Name = "_container2_6"
        Me._container2_6.Size = New System.Drawing.Size(771, 102)
        Me._container2_6.TabIndex = 169
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Green
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(2, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(767, 2)
        Me.Label45.TabIndex = 222
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me._method2_6_4)
        Me.GroupBox31.Controls.Add(Me._method2_6_3)
        Me.GroupBox31.Controls.Add(Me._method2_6_2)
        Me.GroupBox31.Controls.Add(Me._method2_6_1)
        Me.GroupBox31.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox31.TabIndex = 149
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "評価方法"
        '
        '_method2_6_4
        '
        Me._method2_6_4.AutoSize = True
        Me._method2_6_4.Location = New System.Drawing.Point(117, 17)
        Me._method2_6_4.Name = "_method2_6_4"
        Me._method2_6_4.Size = New System.Drawing.Size(32, 16)
        Me._method2_6_4.TabIndex = 42
        Me._method2_6_4.Text = "D"
        Me._method2_6_4.UseVisualStyleBackColor = True
        '
        '_method2_6_3
        '
        Me._method2_6_3.AutoSize = True
        Me._method2_6_3.Location = New System.Drawing.Point(80, 17)
        Me._method2_6_3.Name = "_method2_6_3"
        Me._method2_6_3.Size = New System.Drawing.Size(32, 16)
        Me._method2_6_3.TabIndex = 41
        Me._method2_6_3.Text = "C"
        Me._method2_6_3.UseVisualStyleBackColor = True
        '
        '_method2_6_2
        '
        Me._method2_6_2.AutoSize = True
        Me._method2_6_2.Location = New System.Drawing.Point(43, 17)
        Me._method2_6_2.Name = "_method2_6_2"
        Me._method2_6_2.Size = New System.Drawing.Size(32, 16)
        Me._method2_6_2.TabIndex = 40
        Me._method2_6_2.Text = "B"
        Me._method2_6_2.UseVisualStyleBackColor = True
        '
        '_method2_6_1
        '
        Me._method2_6_1.AutoSize = True
        Me._method2_6_1.Location = New System.Drawing.Point(6, 17)
        Me._method2_6_1.Name = "_method2_6_1"
        Me._method2_6_1.Size = New System.Drawing.Size(32, 16)
        Me._method2_6_1.TabIndex = 39
        Me._method2_6_1.Text = "A"
        Me._method2_6_1.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me._rank2_6_5)
        Me.GroupBox30.Controls.Add(Me._rank2_6_4)
        Me.GroupBox30.Controls.Add(Me._rank2_6_3)
        Me.GroupBox30.Controls.Add(Me._rank2_6_2)
        Me.GroupBox30.Controls.Add(Me._rank2_6_1)
        Me.GroupBox30.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox30.TabIndex = 148
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "等級"
        '
        '_rank2_6_5
        '
        Me._rank2_6_5.AutoSize = True
        Me._rank2_6_5.Location = New System.Drawing.Point(242, 17)
        Me._rank2_6_5.Name = "_rank2_6_5"
        Me._rank2_6_5.Size = New System.Drawing.Size(66, 16)
    End Sub

End Class
End Namespace

Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        ' _notePanelA
        '
        Me._notePanelA.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelA.Location = New System.Drawing.Point(0, 30)
        Me._notePanelA.Name = "_notePanelA"
        Me._notePanelA.Size = New System.Drawing.Size(198, 18)
        Me._notePanelA.TabIndex = 1
        '
        ' _noteA
        '
        Me._noteA.Dock = System.Windows.Forms.DockStyle.Fill
        Me._noteA.Location = New System.Drawing.Point(0, 0)
        Me._noteA.Name = "_noteA"
        Me._noteA.Size = New System.Drawing.Size(198, 18)
        Me._noteA.TabIndex = 0
        Me._noteA.Text = "Ａ 評価方法基準"
        Me._noteA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        ' _noteHeaderPanel
        '
        Me._noteHeaderPanel.Controls.Add(Me._noteHeader)
        Me._noteHeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me._noteHeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me._noteHeaderPanel.Name = "_noteHeaderPanel"
        Me._noteHeaderPanel.Size = New System.Drawing.Size(198, 30)
        Me._noteHeaderPanel.TabIndex = 0
        '
        ' _noteHeader
        '
        Me._noteHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._noteHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me._noteHeader.ForeColor = System.Drawing.Color.White
        Me._noteHeader.Location = New System.Drawing.Point(0, 0)
        Me._noteHeader.Name = "_noteHeader"
        Me._noteHeader.Size = New System.Drawing.Size(198, 30)
        Me._noteHeader.TabIndex = 1
        Me._noteHeader.Text = "評価方法の種類"
        Me._noteHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_container8
        '
        Me._container8.Controls.Add(Me._header8)
        Me._container8.Controls.Add(Me._container8_details)
        Me._container8.Location = New System.Drawing.Point(11, 3642)
        Me._container8.Name = "_container8"
        Me._container8.Size = New System.Drawing.Size(812, 655)
        Me._container8.TabIndex = 186
        '
        '_header8
        '
        Me._header8.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header8.ForeColor = System.Drawing.SystemColors.Window
        Me._header8.Location = New System.Drawing.Point(-2, 0)
        Me._header8.Name = "_header8"
        Me._header8.Padding = New System.Windows.Forms.Padding(4)
        Me._header8.Size = New System.Drawing.Size(812, 20)
        Me._header8.TabIndex = 89
        Me._header8.Text = "８．音環境に関すること"
        '
        '_container8_details
        '
        Me._container8_details.Controls.Add(Me._container8_3)
        Me._container8_details.Controls.Add(Me._container8_2)
        Me._container8_details.Controls.Add(Me._container8_1)
        Me._container8_details.Controls.Add(Me._container8_4)
        Me._container8_details.Location = New System.Drawing.Point(19, 23)
        Me._container8_details.Name = "_container8_details"
        Me._container8_details.Size = New System.Drawing.Size(781, 624)
        Me._container8_details.TabIndex = 173
        '
        '_container8_3
        '
        Me._container8_3.Controls.Add(Me.Label62)
        Me._container8_3.Controls.Add(Me.GroupBox77)
        Me._container8_3.Controls.Add(Me._header8_3)
        Me._container8_3.Controls.Add(Me.GroupBox76)
        Me._container8_3.Controls.Add(Me.GroupBox78)
        Me._container8_3.Location = New System.Drawing.Point(0, 219)
        Me._container8_3.Name = "_container8_3"
        Me._container8_3.Size = New System.Drawing.Size(771, 102)
        Me._container8_3.TabIndex = 169
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Green
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(2, 21)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(767, 2)
        Me.Label62.TabIndex = 222
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me._method8_3_4)
        Me.GroupBox77.Controls.Add(Me._method8_3_3)
        Me.GroupBox77.Controls.Add(Me._method8_3_2)
        Me.GroupBox77.Controls.Add(Me._method8_3_1)
        Me.GroupBox77.Location = New System.Drawing.Point(399, 37)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox77.TabIndex = 148
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "評価方法"
        '
        '_method8_3_4
        '
        Me._method8_3_4.AutoSize = True
        Me._method8_3_4.Location = New System.Drawing.Point(117, 17)
        Me._method8_3_4.Name = "_method8_3_4"
        Me._method8_3_4.Size = New System.Drawing.Size(32, 16)
        Me._method8_3_4.TabIndex = 42
        Me._method8_3_4.Text = "D"
        Me._method8_3_4.UseVisualStyleBackColor = True
        '
        '_method8_3_3
        '
        Me._method8_3_3.AutoSize = True
        Me._method8_3_3.Location = New System.Drawing.Point(80, 17)
        Me._method8_3_3.Name = "_method8_3_3"
        Me._method8_3_3.Size = New System.Drawing.Size(32, 16)
        Me._method8_3_3.TabIndex = 41
        Me._method8_3_3.Text = "C"
        Me._method8_3_3.UseVisualStyleBackColor = True
        '
        '_method8_3_2
        '
        Me._method8_3_2.AutoSize = True
        Me._method8_3_2.Location = New System.Drawing.Point(43, 17)
        Me._method8_3_2.Name = "_method8_3_2"
        Me._method8_3_2.Size = New System.Drawing.Size(32, 16)
        Me._method8_3_2.TabIndex = 40
        Me._method8_3_2.Text = "B"
        Me._method8_3_2.UseVisualStyleBackColor = True
        '
        '_method8_3_1
        '
        Me._method8_3_1.AutoSize = True
        Me._method8_3_1.Location = New System.Drawing.Point(6, 17)
        Me._method8_3_1.Name = "_method8_3_1"
        Me._method8_3_1.Size = New System.Drawing.Size(32, 16)
        Me._method8_3_1.TabIndex = 39
        Me._method8_3_1.Text = "A"
        Me._method8_3_1.UseVisualStyleBackColor = True
        '
        '_header8_3
        '
        Me._header8_3.AutoSize = True
        Me._header8_3.BackColor = System.Drawing.Color.White
        Me._header8_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header8_3.ForeColor = System.Drawing.Color.Green
        Me._header8_3.Location = New System.Drawing.Point(1, 1)
        Me._header8_3.Name = "_header8_3"
        Me._header8_3.Padding = New System.Windows.Forms.Padding(4)
        Me._header8_3.Size = New System.Drawing.Size(155, 20)
        Me._header8_3.TabIndex = 144
        Me._header8_3.Text = "8-3.透過損失等級（界壁）"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me._rank8_3_5)
        Me.GroupBox76.Controls.Add(Me._rank8_3_4)
        Me.GroupBox76.Controls.Add(Me._rank8_3_3)
        Me.GroupBox76.Controls.Add(Me._rank8_3_2)
        Me.GroupBox76.Controls.Add(Me._rank8_3_1)
        Me.GroupBox76.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox76.TabIndex = 145
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "等級"
        '
        '_rank8_3_5
        '
        Me._rank8_3_5.AutoSize = True
        Me._rank8_3_5.Location = New System.Drawing.Point(242, 18)
        Me._rank8_3_5.Name = "_rank8_3_5"
        Me._rank8_3_5.Size = New System.Drawing.Size(66, 16)
        Me._rank8_3_5.TabIndex = 38
        Me._rank8_3_5.TabStop = True
        Me._rank8_3_5.Text = "該当なし"
        Me._rank8_3_5.UseVisualStyleBackColor = True
        '
        '_rank8_3_4
        '
        Me._rank8_3_4.AutoSize = True
        Me._rank8_3_4.Location = New System.Drawing.Point(183, 18)
        Me._rank8_3_4.Name = "_rank8_3_4"
        Me._rank8_3_4.Size = New System.Drawing.Size(53, 16)
        Me._rank8_3_4.TabIndex = 37
        Me._rank8_3_4.TabStop = True
        Me._rank8_3_4.Text = "等級1"
        Me._rank8_3_4.UseVisualStyleBackColor = True
        '
        '_rank8_3_3
        '
        Me._rank8_3_3.AutoSize = True
        Me._rank8_3_3.Location = New System.Drawing.Point(124, 18)
        Me._rank8_3_3.Name = "_rank8_3_3"
        Me._rank8_3_3.Size = New System.Drawing.Size(53, 16)
        Me._rank8_3_3.TabIndex = 36
        Me._rank8_3_3.TabStop = True
        Me._rank8_3_3.Text = "等級2"
        Me._rank8_3_3.UseVisualStyleBackColor = True
        '
        '_rank8_3_2
        '
        Me._rank8_3_2.AutoSize = True
        Me._rank8_3_2.Location = New System.Drawing.Point(65, 18)
        Me._rank8_3_2.Name = "_rank8_3_2"
        Me._rank8_3_2.Size = New System.Drawing.Size(53, 16)
        Me._rank8_3_2.TabIndex = 35
        Me._rank8_3_2.TabStop = True
        Me._rank8_3_2.Text = "等級3"
        Me._rank8_3_2.UseVisualStyleBackColor = True
        '
        '_rank8_3_1
        '
        Me._rank8_3_1.AutoSize = True
        Me._rank8_3_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_3_1.Name = "_rank8_3_1"
        Me._rank8_3_1.Size = New System.Drawing.Size(53, 16)
        Me._rank8_3_1.TabIndex = 34
        Me._rank8_3_1.TabStop = True
        Me._rank8_3_1.Text = "等級4"
        Me._rank8_3_1.UseVisualStyleBackColor = True
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me._number8_3_1)
        Me.GroupBox78.Controls.Add(Me._number8_3_2)
        Me.GroupBox78.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox78.TabIndex = 147
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "認定番号等"
        '
        '_number8_3_1
        '
        Me._number8_3_1.BackColor = System.Drawing.SystemColors.Info
        Me._number8_3_1.Location = New System.Drawing.Point(6, 14)
        Me._number8_3_1.Name = "_number8_3_1"
        Me._number8_3_1.Size = New System.Drawing.Size(180, 19)
        Me._number8_3_1.TabIndex = 102
        '
        '_number8_3_2
        '
        Me._number8_3_2.BackColor = System.Drawing.SystemColors.Info
        Me._number8_3_2.Location = New System.Drawing.Point(6, 35)
        Me._number8_3_2.Name = "_number8_3_2"
        Me._number8_3_2.Size = New System.Drawing.Size(180, 19)
        Me._number8_3_2.TabIndex = 103
        '
        '_container8_2
        '
        Me._container8_2.Controls.Add(Me.Label61)
        Me._container8_2.Controls.Add(Me.GroupBox74)
        Me._container8_2.Controls.Add(Me._header8_2)
        Me._container8_2.Controls.Add(Me.GroupBox73)
        Me._container8_2.Controls.Add(Me.GroupBox75)
        Me._container8_2.Location = New System.Drawing.Point(0, 111)
        Me._container8_2.Name = "_container8_2"
        Me._container8_2.Size = New System.Drawing.Size(771, 102)
        Me._container8_2.TabIndex = 168
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Green
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(2, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(767, 2)
        Me.Label61.TabIndex = 222
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me._method8_2_4)
        Me.GroupBox74.Controls.Add(Me._method8_2_3)
        Me.GroupBox74.Controls.Add(Me._method8_2_2)
        Me.GroupBox74.Controls.Add(Me._method8_2_1)
        Me.GroupBox74.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox74.TabIndex = 148
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "評価方法"
        '
        '_method8_2_4
        '
        Me._method8_2_4.AutoSize = True
        Me._method8_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method8_2_4.Name = "_method8_2_4"
        Me._method8_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method8_2_4.TabIndex = 42
        Me._method8_2_4.Text = "D"
        Me._method8_2_4.UseVisualStyleBackColor = True
        '
        '_method8_2_3
        '
        Me._method8_2_3.AutoSize = True
        Me._method8_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method8_2_3.Name = "_method8_2_3"
        Me._method8_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method8_2_3.TabIndex = 41
        Me._method8_2_3.Text = "C"
        Me._method8_2_3.UseVisualStyleBackColor = True
        '
        '_method8_2_2
        '
        Me._method8_2_2.AutoSize = True
        Me._method8_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method8_2_2.Name = "_method8_2_2"
        Me._method8_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method8_2_2.TabIndex = 40
        Me._method8_2_2.Text = "B"
        Me._method8_2_2.UseVisualStyleBackColor = True
        '
        '_method8_2_1
        '
        Me._method8_2_1.AutoSize = True
        Me._method8_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method8_2_1.Name = "_method8_2_1"
        Me._method8_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method8_2_1.TabIndex = 39
        Me._method8_2_1.Text = "A"
        Me._method8_2_1.UseVisualStyleBackColor = True
        '
        '_header8_2
        '
        Me._header8_2.AutoSize = True
        Me._header8_2.BackColor = System.Drawing.Color.White
        Me._header8_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header8_2.ForeColor = System.Drawing.Color.Green
        Me._header8_2.Location = New System.Drawing.Point(1, 1)
        Me._header8_2.Name = "_header8_2"
        Me._header8_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header8_2.Size = New System.Drawing.Size(141, 20)
        Me._header8_2.TabIndex = 144
        Me._header8_2.Text = "8-2.軽量床衝撃音対策"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me._rank8_2_3)
        Me.GroupBox73.Controls.Add(Me._rank8_2_2)
        Me.GroupBox73.Controls.Add(Me._rank8_2_1)
        Me.GroupBox73.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox73.TabIndex = 145
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "基準"
        '
        '_rank8_2_3
        '
        Me._rank8_2_3.AutoSize = True
        Me._rank8_2_3.Location = New System.Drawing.Point(124, 18)
        Me._rank8_2_3.Name = "_rank8_2_3"
        Me._rank8_2_3.Size = New System.Drawing.Size(66, 16)
        Me._rank8_2_3.TabIndex = 36
        Me._rank8_2_3.TabStop = True
        Me._rank8_2_3.Text = "該当なし"
        Me._rank8_2_3.UseVisualStyleBackColor = True
        '
        '_rank8_2_2
        '
        Me._rank8_2_2.AutoSize = True
        Me._rank8_2_2.Location = New System.Drawing.Point(65, 18)
        Me._rank8_2_2.Name = "_rank8_2_2"
        Me._rank8_2_2.Size = New System.Drawing.Size(32, 16)
        Me._rank8_2_2.TabIndex = 35
        Me._rank8_2_2.TabStop = True
        Me._rank8_2_2.Text = "ロ"
        Me._rank8_2_2.UseVisualStyleBackColor = True
        '
        '_rank8_2_1
        '
        Me._rank8_2_1.AutoSize = True
        Me._rank8_2_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_2_1.Name = "_rank8_2_1"
        Me._rank8_2_1.Size = New System.Drawing.Size(32, 16)
        Me._rank8_2_1.TabIndex = 34
        Me._rank8_2_1.TabStop = True
        Me._rank8_2_1.Text = "イ"
        Me._rank8_2_1.UseVisualStyleBackColor = True
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me._number8_2_1)
        Me.GroupBox75.Controls.Add(Me._number8_2_2)
        Me.GroupBox75.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox75.TabIndex = 147
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "認定番号等"
        '
        '_number8_2_1
        '
        Me._number8_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number8_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number8_2_1.Name = "_number8_2_1"
        Me._number8_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number8_2_1.TabIndex = 102
        '
        '_number8_2_2
        '
        Me._number8_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number8_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number8_2_2.Name = "_number8_2_2"
        Me._number8_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number8_2_2.TabIndex = 103
        '
        '_container8_1
        '
        Me._container8_1.Controls.Add(Me.Label60)
        Me._container8_1.Controls.Add(Me.GroupBox62)
        Me._container8_1.Controls.Add(Me._header8_1)
        Me._container8_1.Controls.Add(Me.GroupBox61)
        Me._container8_1.Controls.Add(Me.GroupBox72)
        Me._container8_1.Location = New System.Drawing.Point(0, 3)
        Me._container8_1.Name = "_container8_1"
        Me._container8_1.Size = New System.Drawing.Size(771, 102)
        Me._container8_1.TabIndex = 167
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Green
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(2, 21)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(767, 2)
        Me.Label60.TabIndex = 222
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me._method8_1_4)
        Me.GroupBox62.Controls.Add(Me._method8_1_3)
        Me.GroupBox62.Controls.Add(Me._method8_1_2)
        Me.GroupBox62.Controls.Add(Me._method8_1_1)
        Me.GroupBox62.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox62.TabIndex = 148
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "評価方法"
        '
        '_method8_1_4
        '
        Me._method8_1_4.AutoSize = True
        Me._method8_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method8_1_4.Name = "_method8_1_4"
        Me._method8_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method8_1_4.TabIndex = 42
        Me._method8_1_4.Text = "D"
        Me._method8_1_4.UseVisualStyleBackColor = True
        '
        '_method8_1_3
        '
        Me._method8_1_3.AutoSize = True
        Me._method8_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method8_1_3.Name = "_method8_1_3"
        Me._method8_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method8_1_3.TabIndex = 41
        Me._method8_1_3.Text = "C"
        Me._method8_1_3.UseVisualStyleBackColor = True
        '
        '_method8_1_2
        '
        Me._method8_1_2.AutoSize = True
        Me._method8_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method8_1_2.Name = "_method8_1_2"
        Me._method8_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method8_1_2.TabIndex = 40
        Me._method8_1_2.Text = "B"
        Me._method8_1_2.UseVisualStyleBackColor = True
        '
        '_method8_1_1
        '
        Me._method8_1_1.AutoSize = True
        Me._method8_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method8_1_1.Name = "_method8_1_1"
        Me._method8_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method8_1_1.TabIndex = 39
        Me._method8_1_1.Text = "A"
        Me._method8_1_1.UseVisualStyleBackColor = True
        '
        '_header8_1
        '
        Me._header8_1.AutoSize = True
        Me._header8_1.BackColor = System.Drawing.Color.White
        Me._header8_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header8_1.ForeColor = System.Drawing.Color.Green
        Me._header8_1.Location = New System.Drawing.Point(1, 1)
        Me._header8_1.Name = "_header8_1"
        Me._header8_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header8_1.Size = New System.Drawing.Size(141, 20)
        Me._header8_1.TabIndex = 144
        Me._header8_1.Text = "8-1.重量床衝撃音対策"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me._rank8_1_5)
        Me.GroupBox61.Controls.Add(Me._rank8_1_4)
        Me.GroupBox61.Controls.Add(Me._rank8_1_3)
        Me.GroupBox61.Controls.Add(Me._rank8_1_2)
        Me.GroupBox61.Controls.Add(Me._rank8_1_1)
        Me.GroupBox61.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox61.TabIndex = 145
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "基準"
        '
        '_rank8_1_5
        '
        Me._rank8_1_5.AutoSize = True
        Me._rank8_1_5.Location = New System.Drawing.Point(65, 18)
        Me._rank8_1_5.Name = "_rank8_1_5"
        Me._rank8_1_5.Size = New System.Drawing.Size(44, 16)
        Me._rank8_1_5.TabIndex = 35
        Me._rank8_1_5.TabStop = True
        Me._rank8_1_5.Text = "イ-2"
        Me._rank8_1_5.UseVisualStyleBackColor = True
        '
        '_rank8_1_4
        '
        Me._rank8_1_4.AutoSize = True
        Me._rank8_1_4.Location = New System.Drawing.Point(242, 18)
        Me._rank8_1_4.Name = "_rank8_1_4"
        Me._rank8_1_4.Size = New System.Drawing.Size(66, 16)
        Me._rank8_1_4.TabIndex = 38
        Me._rank8_1_4.TabStop = True
        Me._rank8_1_4.Text = "該当なし"
        Me._rank8_1_4.UseVisualStyleBackColor = True
        '
        '_rank8_1_3
        '
        Me._rank8_1_3.AutoSize = True
        Me._rank8_1_3.Location = New System.Drawing.Point(183, 18)
        Me._rank8_1_3.Name = "_rank8_1_3"
        Me._rank8_1_3.Size = New System.Drawing.Size(44, 16)
        Me._rank8_1_3.TabIndex = 37
        Me._rank8_1_3.TabStop = True
        Me._rank8_1_3.Text = "ロ-2"
        Me._rank8_1_3.UseVisualStyleBackColor = True
        '
        '_rank8_1_2
        '
        Me._rank8_1_2.AutoSize = True
        Me._rank8_1_2.Location = New System.Drawing.Point(124, 18)
        Me._rank8_1_2.Name = "_rank8_1_2"
        Me._rank8_1_2.Size = New System.Drawing.Size(44, 16)
        Me._rank8_1_2.TabIndex = 36
        Me._rank8_1_2.TabStop = True
        Me._rank8_1_2.Text = "ロ-1"
        Me._rank8_1_2.UseVisualStyleBackColor = True
        '
        '_rank8_1_1
        '
        Me._rank8_1_1.AutoSize = True
        Me._rank8_1_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_1_1.Name = "_rank8_1_1"
        Me._rank8_1_1.Size = New System.Drawing.Size(44, 16)
        Me._rank8_1_1.TabIndex = 34
        Me._rank8_1_1.TabStop = True
        Me._rank8_1_1.Text = "イ-1"
        Me._rank8_1_1.UseVisualStyleBackColor = True
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me._number8_1_1)
        Me.GroupBox72.Controls.Add(Me._number8_1_2)
        Me.GroupBox72.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox72.TabIndex = 147
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "認定番号等"
        '
        '_number8_1_1
        '
        Me._number8_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number8_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number8_1_1.Name = "_number8_1_1"
        Me._number8_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number8_1_1.TabIndex = 102
        '
        '_number8_1_2
        '
        Me._number8_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number8_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number8_1_2.Name = "_number8_1_2"
        Me._number8_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number8_1_2.TabIndex = 103
        '
        '_container8_4
        '
        Me._container8_4.Controls.Add(Me.Label63)
        Me._container8_4.Controls.Add(Me.GroupBox64)
        Me._container8_4.Controls.Add(Me.Label34)
        Me._container8_4.Controls.Add(Me.Label33)
        Me._container8_4.Controls.Add(Me.Label32)
        Me._container8_4.Controls.Add(Me.Label19)
        Me._container8_4.Controls.Add(Me.GroupBox68)
        Me._container8_4.Controls.Add(Me.GroupBox67)
        Me._container8_4.Controls.Add(Me.GroupBox66)
        Me._container8_4.Controls.Add(Me.GroupBox63)
        Me._container8_4.Controls.Add(Me._header8_8)
        Me._container8_4.Controls.Add(Me.GroupBox65)
        Me._container8_4.Location = New System.Drawing.Point(0, 327)
        Me._container8_4.Name = "_container8_4"
        Me._container8_4.Size = New System.Drawing.Size(771, 290)
        Me._container8_4.TabIndex = 166
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Green
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(2, 21)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(767, 2)
        Me.Label63.TabIndex = 222
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me._method8_4_4)
        Me.GroupBox64.Controls.Add(Me._method8_4_3)
        Me.GroupBox64.Controls.Add(Me._method8_4_2)
        Me.GroupBox64.Controls.Add(Me._method8_4_1)
        Me.GroupBox64.Location = New System.Drawing.Point(399, 35)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox64.TabIndex = 159
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "評価方法"
        '
        '_method8_4_4
        '
        Me._method8_4_4.AutoSize = True
        Me._method8_4_4.Location = New System.Drawing.Point(117, 17)
        Me._method8_4_4.Name = "_method8_4_4"
        Me._method8_4_4.Size = New System.Drawing.Size(32, 16)
        Me._method8_4_4.TabIndex = 42
        Me._method8_4_4.Text = "D"
        Me._method8_4_4.UseVisualStyleBackColor = True
        '
        '_method8_4_3
        '
        Me._method8_4_3.AutoSize = True
        Me._method8_4_3.Location = New System.Drawing.Point(80, 17)
        Me._method8_4_3.Name = "_method8_4_3"
        Me._method8_4_3.Size = New System.Drawing.Size(32, 16)
        Me._method8_4_3.TabIndex = 41
        Me._method8_4_3.Text = "C"
        Me._method8_4_3.UseVisualStyleBackColor = True
        '
        '_method8_4_2
        '
        Me._method8_4_2.AutoSize = True
        Me._method8_4_2.Location = New System.Drawing.Point(43, 17)
        Me._method8_4_2.Name = "_method8_4_2"
        Me._method8_4_2.Size = New System.Drawing.Size(32, 16)
        Me._method8_4_2.TabIndex = 40
        Me._method8_4_2.Text = "B"
        Me._method8_4_2.UseVisualStyleBackColor = True
        '
        '_method8_4_1
        '
        Me._method8_4_1.AutoSize = True
        Me._method8_4_1.Location = New System.Drawing.Point(6, 17)
        Me._method8_4_1.Name = "_method8_4_1"
        Me._method8_4_1.Size = New System.Drawing.Size(32, 16)
        Me._method8_4_1.TabIndex = 39
        Me._method8_4_1.Text = "A"
        Me._method8_4_1.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.Location = New System.Drawing.Point(1, 234)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(4)
        Me.Label34.Size = New System.Drawing.Size(73, 21)
        Me.Label34.TabIndex = 155
        Me.Label34.Text = "西面"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.Location = New System.Drawing.Point(1, 168)
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New System.Windows.Forms.Padding(4)
        Me.Label33.Size = New System.Drawing.Size(73, 21)
        Me.Label33.TabIndex = 154
        Me.Label33.Text = "南面"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label32.Location = New System.Drawing.Point(1, 102)
        Me.Label32.Name = "Label32"
        Me.Label32.Padding = New System.Windows.Forms.Padding(4)
        Me.Label32.Size = New System.Drawing.Size(73, 21)
        Me.Label32.TabIndex = 153
        Me.Label32.Text = "東面"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Location = New System.Drawing.Point(1, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(4)
        Me.Label19.Size = New System.Drawing.Size(73, 21)
        Me.Label19.TabIndex = 152
        Me.Label19.Text = "北面"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me._rank8_4w_4)
        Me.GroupBox68.Controls.Add(Me._rank8_4w_3)
        Me.GroupBox68.Controls.Add(Me._rank8_4w_2)
        Me.GroupBox68.Controls.Add(Me._rank8_4w_1)
        Me.GroupBox68.Location = New System.Drawing.Point(80, 234)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(314, 42)
        Me.GroupBox68.TabIndex = 151
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "等級"
        '
        '_rank8_4w_4
        '
        Me._rank8_4w_4.AutoSize = True
        Me._rank8_4w_4.Location = New System.Drawing.Point(183, 18)
        Me._rank8_4w_4.Name = "_rank8_4w_4"
        Me._rank8_4w_4.Size = New System.Drawing.Size(66, 16)
        Me._rank8_4w_4.TabIndex = 41
        Me._rank8_4w_4.TabStop = True
        Me._rank8_4w_4.Text = "該当なし"
        Me._rank8_4w_4.UseVisualStyleBackColor = True
        '
        '_rank8_4w_3
        '
        Me._rank8_4w_3.AutoSize = True
        Me._rank8_4w_3.Location = New System.Drawing.Point(124, 18)
        Me._rank8_4w_3.Name = "_rank8_4w_3"
        Me._rank8_4w_3.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4w_3.TabIndex = 40
        Me._rank8_4w_3.TabStop = True
        Me._rank8_4w_3.Text = "等級1"
        Me._rank8_4w_3.UseVisualStyleBackColor = True
        '
        '_rank8_4w_2
        '
        Me._rank8_4w_2.AutoSize = True
        Me._rank8_4w_2.Location = New System.Drawing.Point(65, 18)
        Me._rank8_4w_2.Name = "_rank8_4w_2"
        Me._rank8_4w_2.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4w_2.TabIndex = 39
        Me._rank8_4w_2.TabStop = True
        Me._rank8_4w_2.Text = "等級2"
        Me._rank8_4w_2.UseVisualStyleBackColor = True
        '
        '_rank8_4w_1
        '
        Me._rank8_4w_1.AutoSize = True
        Me._rank8_4w_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_4w_1.Name = "_rank8_4w_1"
        Me._rank8_4w_1.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4w_1.TabIndex = 38
        Me._rank8_4w_1.TabStop = True
        Me._rank8_4w_1.Text = "等級3"
        Me._rank8_4w_1.UseVisualStyleBackColor = True
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me._rank8_4s_4)
        Me.GroupBox67.Controls.Add(Me._rank8_4s_3)
        Me.GroupBox67.Controls.Add(Me._rank8_4s_2)
        Me.GroupBox67.Controls.Add(Me._rank8_4s_1)
        Me.GroupBox67.Location = New System.Drawing.Point(80, 168)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(314, 42)
        Me.GroupBox67.TabIndex = 150
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "等級"
        '
        '_rank8_4s_4
        '
        Me._rank8_4s_4.AutoSize = True
        Me._rank8_4s_4.Location = New System.Drawing.Point(183, 18)
        Me._rank8_4s_4.Name = "_rank8_4s_4"
        Me._rank8_4s_4.Size = New System.Drawing.Size(66, 16)
        Me._rank8_4s_4.TabIndex = 41
        Me._rank8_4s_4.TabStop = True
        Me._rank8_4s_4.Text = "該当なし"
        Me._rank8_4s_4.UseVisualStyleBackColor = True
        '
        '_rank8_4s_3
        '
        Me._rank8_4s_3.AutoSize = True
        Me._rank8_4s_3.Location = New System.Drawing.Point(124, 18)
        Me._rank8_4s_3.Name = "_rank8_4s_3"
        Me._rank8_4s_3.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4s_3.TabIndex = 40
        Me._rank8_4s_3.TabStop = True
        Me._rank8_4s_3.Text = "等級1"
        Me._rank8_4s_3.UseVisualStyleBackColor = True
        '
        '_rank8_4s_2
        '
        Me._rank8_4s_2.AutoSize = True
        Me._rank8_4s_2.Location = New System.Drawing.Point(65, 18)
        Me._rank8_4s_2.Name = "_rank8_4s_2"
        Me._rank8_4s_2.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4s_2.TabIndex = 39
        Me._rank8_4s_2.TabStop = True
        Me._rank8_4s_2.Text = "等級2"
        Me._rank8_4s_2.UseVisualStyleBackColor = True
        '
        '_rank8_4s_1
        '
        Me._rank8_4s_1.AutoSize = True
        Me._rank8_4s_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_4s_1.Name = "_rank8_4s_1"
        Me._rank8_4s_1.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4s_1.TabIndex = 38
        Me._rank8_4s_1.TabStop = True
        Me._rank8_4s_1.Text = "等級3"
        Me._rank8_4s_1.UseVisualStyleBackColor = True
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me._rank8_4e_4)
        Me.GroupBox66.Controls.Add(Me._rank8_4e_3)
        Me.GroupBox66.Controls.Add(Me._rank8_4e_2)
        Me.GroupBox66.Controls.Add(Me._rank8_4e_1)
        Me.GroupBox66.Location = New System.Drawing.Point(80, 102)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(314, 42)
        Me.GroupBox66.TabIndex = 149
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "等級"
        '
        '_rank8_4e_4
        '
        Me._rank8_4e_4.AutoSize = True
        Me._rank8_4e_4.Location = New System.Drawing.Point(183, 18)
        Me._rank8_4e_4.Name = "_rank8_4e_4"
        Me._rank8_4e_4.Size = New System.Drawing.Size(66, 16)
        Me._rank8_4e_4.TabIndex = 41
        Me._rank8_4e_4.TabStop = True
        Me._rank8_4e_4.Text = "該当なし"
        Me._rank8_4e_4.UseVisualStyleBackColor = True
        '
        '_rank8_4e_3
        '
        Me._rank8_4e_3.AutoSize = True
        Me._rank8_4e_3.Location = New System.Drawing.Point(124, 18)
        Me._rank8_4e_3.Name = "_rank8_4e_3"
        Me._rank8_4e_3.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4e_3.TabIndex = 40
        Me._rank8_4e_3.TabStop = True
        Me._rank8_4e_3.Text = "等級1"
        Me._rank8_4e_3.UseVisualStyleBackColor = True
        '
        '_rank8_4e_2
        '
        Me._rank8_4e_2.AutoSize = True
        Me._rank8_4e_2.Location = New System.Drawing.Point(65, 18)
        Me._rank8_4e_2.Name = "_rank8_4e_2"
        Me._rank8_4e_2.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4e_2.TabIndex = 39
        Me._rank8_4e_2.TabStop = True
        Me._rank8_4e_2.Text = "等級2"
        Me._rank8_4e_2.UseVisualStyleBackColor = True
        '
        '_rank8_4e_1
        '
        Me._rank8_4e_1.AutoSize = True
        Me._rank8_4e_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_4e_1.Name = "_rank8_4e_1"
        Me._rank8_4e_1.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4e_1.TabIndex = 38
        Me._rank8_4e_1.TabStop = True
        Me._rank8_4e_1.Text = "等級3"
        Me._rank8_4e_1.UseVisualStyleBackColor = True
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me._rank8_4n_4)
        Me.GroupBox63.Controls.Add(Me._rank8_4n_3)
        Me.GroupBox63.Controls.Add(Me._rank8_4n_2)
        Me.GroupBox63.Controls.Add(Me._rank8_4n_1)
        Me.GroupBox63.Location = New System.Drawing.Point(80, 36)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(314, 42)
        Me.GroupBox63.TabIndex = 148
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "等級"
        '
        '_rank8_4n_4
        '
        Me._rank8_4n_4.AutoSize = True
        Me._rank8_4n_4.Location = New System.Drawing.Point(183, 18)
        Me._rank8_4n_4.Name = "_rank8_4n_4"
        Me._rank8_4n_4.Size = New System.Drawing.Size(66, 16)
        Me._rank8_4n_4.TabIndex = 41
        Me._rank8_4n_4.TabStop = True
        Me._rank8_4n_4.Text = "該当なし"
        Me._rank8_4n_4.UseVisualStyleBackColor = True
        '
        '_rank8_4n_3
        '
        Me._rank8_4n_3.AutoSize = True
        Me._rank8_4n_3.Location = New System.Drawing.Point(124, 18)
        Me._rank8_4n_3.Name = "_rank8_4n_3"
        Me._rank8_4n_3.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4n_3.TabIndex = 40
        Me._rank8_4n_3.TabStop = True
        Me._rank8_4n_3.Text = "等級1"
        Me._rank8_4n_3.UseVisualStyleBackColor = True
        '
        '_rank8_4n_2
        '
        Me._rank8_4n_2.AutoSize = True
        Me._rank8_4n_2.Location = New System.Drawing.Point(65, 18)
        Me._rank8_4n_2.Name = "_rank8_4n_2"
        Me._rank8_4n_2.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4n_2.TabIndex = 39
        Me._rank8_4n_2.TabStop = True
        Me._rank8_4n_2.Text = "等級2"
        Me._rank8_4n_2.UseVisualStyleBackColor = True
        '
        '_rank8_4n_1
        '
        Me._rank8_4n_1.AutoSize = True
        Me._rank8_4n_1.Location = New System.Drawing.Point(6, 18)
        Me._rank8_4n_1.Name = "_rank8_4n_1"
        Me._rank8_4n_1.Size = New System.Drawing.Size(53, 16)
        Me._rank8_4n_1.TabIndex = 38
        Me._rank8_4n_1.TabStop = True
        Me._rank8_4n_1.Text = "等級3"
        Me._rank8_4n_1.UseVisualStyleBackColor = True
        '
        '_header8_8
        '
        Me._header8_8.AutoSize = True
        Me._header8_8.BackColor = System.Drawing.Color.White
        Me._header8_8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header8_8.ForeColor = System.Drawing.Color.Green
        Me._header8_8.Location = New System.Drawing.Point(1, 1)
        Me._header8_8.Name = "_header8_8"
        Me._header8_8.Padding = New System.Windows.Forms.Padding(4)
        Me._header8_8.Size = New System.Drawing.Size(194, 20)
        Me._header8_8.TabIndex = 144
        Me._header8_8.Text = "8-4.透過損失等級（外壁開口部）"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me._number8_4_7)
        Me.GroupBox65.Controls.Add(Me._number8_4_8)
        Me.GroupBox65.Controls.Add(Me._number8_4_5)
        Me.GroupBox65.Controls.Add(Me._number8_4_6)
        Me.GroupBox65.Controls.Add(Me._number8_4_3)
        Me.GroupBox65.Controls.Add(Me._number8_4_4)
        Me.GroupBox65.Controls.Add(Me._number8_4_1)
        Me.GroupBox65.Controls.Add(Me._number8_4_2)
        Me.GroupBox65.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(197, 187)
        Me.GroupBox65.TabIndex = 147
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "認定番号等"
        '
        '_number8_4_7
        '
        Me._number8_4_7.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_7.Location = New System.Drawing.Point(6, 140)
        Me._number8_4_7.Name = "_number8_4_7"
        Me._number8_4_7.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_7.TabIndex = 102
        '
        '_number8_4_8
        '
        Me._number8_4_8.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_8.Location = New System.Drawing.Point(6, 161)
        Me._number8_4_8.Name = "_number8_4_8"
        Me._number8_4_8.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_8.TabIndex = 103
        '
        '_number8_4_5
        '
        Me._number8_4_5.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_5.Location = New System.Drawing.Point(6, 98)
        Me._number8_4_5.Name = "_number8_4_5"
        Me._number8_4_5.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_5.TabIndex = 102
        '
        '_number8_4_6
        '
        Me._number8_4_6.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_6.Location = New System.Drawing.Point(6, 119)
        Me._number8_4_6.Name = "_number8_4_6"
        Me._number8_4_6.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_6.TabIndex = 103
        '
        '_number8_4_3
        '
        Me._number8_4_3.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_3.Location = New System.Drawing.Point(6, 56)
        Me._number8_4_3.Name = "_number8_4_3"
        Me._number8_4_3.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_3.TabIndex = 102
        '
        '_number8_4_4
        '
        Me._number8_4_4.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_4.Location = New System.Drawing.Point(6, 77)
        Me._number8_4_4.Name = "_number8_4_4"
        Me._number8_4_4.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_4.TabIndex = 103
        '
        '_number8_4_1
        '
        Me._number8_4_1.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_1.Location = New System.Drawing.Point(6, 14)
        Me._number8_4_1.Name = "_number8_4_1"
        Me._number8_4_1.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_1.TabIndex = 102
        '
        '_number8_4_2
        '
        Me._number8_4_2.BackColor = System.Drawing.SystemColors.Info
        Me._number8_4_2.Location = New System.Drawing.Point(6, 35)
        Me._number8_4_2.Name = "_number8_4_2"
        Me._number8_4_2.Size = New System.Drawing.Size(180, 19)
        Me._number8_4_2.TabIndex = 103
        '
        '_container10
        '
        Me._container10.Controls.Add(Me._header10)
        Me._container10.Controls.Add(Me._container10_details)
        Me._container10.Location = New System.Drawing.Point(11, 3493)
        Me._container10.Name = "_container10"
        Me._container10.Size = New System.Drawing.Size(812, 141)
        Me._container10.TabIndex = 184
        '
        '_header10
        '
        Me._header10.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header10.ForeColor = System.Drawing.SystemColors.Window
        Me._header10.Location = New System.Drawing.Point(-2, 0)
        Me._header10.Name = "_header10"
        Me._header10.Padding = New System.Windows.Forms.Padding(4)
        Me._header10.Size = New System.Drawing.Size(812, 20)
        Me._header10.TabIndex = 89
        Me._header10.Text = "10．防犯に関すること"
        '
        '_container10_details
        '
        Me._container10_details.Controls.Add(Me._container10_1)
        Me._container10_details.Location = New System.Drawing.Point(19, 23)
        Me._container10_details.Name = "_container10_details"
        Me._container10_details.Size = New System.Drawing.Size(781, 110)
        Me._container10_details.TabIndex = 173
        '
        '_container10_1
        '
        Me._container10_1.Controls.Add(Me.Label59)
        Me._container10_1.Controls.Add(Me.GroupBox57)
        Me._container10_1.Controls.Add(Me._header10_1)
        Me._container10_1.Controls.Add(Me.GroupBox58)
        Me._container10_1.Location = New System.Drawing.Point(0, 3)
        Me._container10_1.Name = "_container10_1"
        Me._container10_1.Size = New System.Drawing.Size(771, 102)
        Me._container10_1.TabIndex = 166
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Green
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(2, 21)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(767, 2)
        Me.Label59.TabIndex = 222
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me._method10_1_4)
        Me.GroupBox57.Controls.Add(Me._method10_1_3)
        Me.GroupBox57.Controls.Add(Me._method10_1_2)
        Me.GroupBox57.Controls.Add(Me._method10_1_1)
        Me.GroupBox57.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox57.TabIndex = 148
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "評価方法"
        '
        '_method10_1_4
        '
        Me._method10_1_4.AutoSize = True
        Me._method10_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method10_1_4.Name = "_method10_1_4"
        Me._method10_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method10_1_4.TabIndex = 42
        Me._method10_1_4.Text = "D"
        Me._method10_1_4.UseVisualStyleBackColor = True
        '
        '_method10_1_3
        '
        Me._method10_1_3.AutoSize = True
        Me._method10_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method10_1_3.Name = "_method10_1_3"
        Me._method10_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method10_1_3.TabIndex = 41
        Me._method10_1_3.Text = "C"
        Me._method10_1_3.UseVisualStyleBackColor = True
        '
        '_method10_1_2
        '
        Me._method10_1_2.AutoSize = True
        Me._method10_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method10_1_2.Name = "_method10_1_2"
        Me._method10_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method10_1_2.TabIndex = 40
        Me._method10_1_2.Text = "B"
        Me._method10_1_2.UseVisualStyleBackColor = True
        '
        '_method10_1_1
        '
        Me._method10_1_1.AutoSize = True
        Me._method10_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method10_1_1.Name = "_method10_1_1"
        Me._method10_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method10_1_1.TabIndex = 39
        Me._method10_1_1.Text = "A"
        Me._method10_1_1.UseVisualStyleBackColor = True
        '
        '_header10_1
        '
        Me._header10_1.AutoSize = True
        Me._header10_1.BackColor = System.Drawing.Color.White
        Me._header10_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header10_1.ForeColor = System.Drawing.Color.Green
        Me._header10_1.Location = New System.Drawing.Point(1, 1)
        Me._header10_1.Name = "_header10_1"
        Me._header10_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header10_1.Size = New System.Drawing.Size(172, 20)
        Me._header10_1.TabIndex = 144
        Me._header10_1.Text = "10-1.開口部の侵入防止対策"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me._number10_1_1)
        Me.GroupBox58.Controls.Add(Me._number10_1_2)
        Me.GroupBox58.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox58.TabIndex = 147
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "認定番号等"
        '
        '_number10_1_1
        '
        Me._number10_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number10_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number10_1_1.Name = "_number10_1_1"
        Me._number10_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number10_1_1.TabIndex = 102
        '
        '_number10_1_2
        '
        Me._number10_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number10_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number10_1_2.Name = "_number10_1_2"
        Me._number10_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number10_1_2.TabIndex = 103
        '
        '_container9
        '
        Me._container9.Controls.Add(Me._header9)
        Me._container9.Controls.Add(Me._container9_details)
        Me._container9.Location = New System.Drawing.Point(11, 3235)
        Me._container9.Name = "_container9"
        Me._container9.Size = New System.Drawing.Size(812, 252)
        Me._container9.TabIndex = 183
        '
        '_header9
        '
        Me._header9.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header9.ForeColor = System.Drawing.SystemColors.Window
        Me._header9.Location = New System.Drawing.Point(-2, 0)
        Me._header9.Name = "_header9"
        Me._header9.Padding = New System.Windows.Forms.Padding(4)
        Me._header9.Size = New System.Drawing.Size(812, 20)
        Me._header9.TabIndex = 89
        Me._header9.Text = "９．高齢者等への配慮に関すること"
        '
        '_container9_details
        '
        Me._container9_details.Controls.Add(Me._container9_2)
        Me._container9_details.Controls.Add(Me._container9_1)
        Me._container9_details.Location = New System.Drawing.Point(19, 23)
        Me._container9_details.Name = "_container9_details"
        Me._container9_details.Size = New System.Drawing.Size(781, 219)
        Me._container9_details.TabIndex = 173
        '
        '_container9_2
        '
        Me._container9_2.Controls.Add(Me.Label58)
        Me._container9_2.Controls.Add(Me.GroupBox83)
        Me._container9_2.Controls.Add(Me._header9_2)
        Me._container9_2.Controls.Add(Me.GroupBox84)
        Me._container9_2.Controls.Add(Me.GroupBox85)
        Me._container9_2.Location = New System.Drawing.Point(0, 111)
        Me._container9_2.Name = "_container9_2"
        Me._container9_2.Size = New System.Drawing.Size(771, 102)
        Me._container9_2.TabIndex = 167
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Green
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(2, 21)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(767, 2)
        Me.Label58.TabIndex = 222
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me._method9_2_4)
        Me.GroupBox83.Controls.Add(Me._method9_2_3)
        Me.GroupBox83.Controls.Add(Me._method9_2_2)
        Me.GroupBox83.Controls.Add(Me._method9_2_1)
        Me.GroupBox83.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox83.TabIndex = 148
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "評価方法"
        '
        '_method9_2_4
        '
        Me._method9_2_4.AutoSize = True
        Me._method9_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method9_2_4.Name = "_method9_2_4"
        Me._method9_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method9_2_4.TabIndex = 42
        Me._method9_2_4.Text = "D"
        Me._method9_2_4.UseVisualStyleBackColor = True
        '
        '_method9_2_3
        '
        Me._method9_2_3.AutoSize = True
        Me._method9_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method9_2_3.Name = "_method9_2_3"
        Me._method9_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method9_2_3.TabIndex = 41
        Me._method9_2_3.Text = "C"
        Me._method9_2_3.UseVisualStyleBackColor = True
        '
        '_method9_2_2
        '
        Me._method9_2_2.AutoSize = True
        Me._method9_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method9_2_2.Name = "_method9_2_2"
        Me._method9_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method9_2_2.TabIndex = 40
        Me._method9_2_2.Text = "B"
        Me._method9_2_2.UseVisualStyleBackColor = True
        '
        '_method9_2_1
        '
        Me._method9_2_1.AutoSize = True
        Me._method9_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method9_2_1.Name = "_method9_2_1"
        Me._method9_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method9_2_1.TabIndex = 39
        Me._method9_2_1.Text = "A"
        Me._method9_2_1.UseVisualStyleBackColor = True
        '
        '_header9_2
        '
        Me._header9_2.AutoSize = True
        Me._header9_2.BackColor = System.Drawing.Color.White
        Me._header9_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header9_2.ForeColor = System.Drawing.Color.Green
        Me._header9_2.Location = New System.Drawing.Point(1, 1)
        Me._header9_2.Name = "_header9_2"
        Me._header9_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header9_2.Size = New System.Drawing.Size(233, 20)
        Me._header9_2.TabIndex = 144
        Me._header9_2.Text = "9-2.高齢者等配慮対策等級（共用部分）"
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me._rank9_2_6)
        Me.GroupBox84.Controls.Add(Me._rank9_2_5)
        Me.GroupBox84.Controls.Add(Me._rank9_2_4)
        Me.GroupBox84.Controls.Add(Me._rank9_2_3)
        Me.GroupBox84.Controls.Add(Me._rank9_2_2)
        Me.GroupBox84.Controls.Add(Me._rank9_2_1)
        Me.GroupBox84.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox84.TabIndex = 145
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "等級"
        '
        '_rank9_2_6
        '
        Me._rank9_2_6.AutoSize = True
        Me._rank9_2_6.Location = New System.Drawing.Point(301, 18)
        Me._rank9_2_6.Name = "_rank9_2_6"
        Me._rank9_2_6.Size = New System.Drawing.Size(66, 16)
        Me._rank9_2_6.TabIndex = 39
        Me._rank9_2_6.TabStop = True
        Me._rank9_2_6.Text = "該当なし"
        Me._rank9_2_6.UseVisualStyleBackColor = True
        '
        '_rank9_2_5
        '
        Me._rank9_2_5.AutoSize = True
        Me._rank9_2_5.Location = New System.Drawing.Point(242, 18)
        Me._rank9_2_5.Name = "_rank9_2_5"
        Me._rank9_2_5.Size = New System.Drawing.Size(53, 16)
        Me._rank9_2_5.TabIndex = 38
        Me._rank9_2_5.TabStop = True
        Me._rank9_2_5.Text = "等級1"
        Me._rank9_2_5.UseVisualStyleBackColor = True
        '
        '_rank9_2_4
        '
        Me._rank9_2_4.AutoSize = True
        Me._rank9_2_4.Location = New System.Drawing.Point(183, 18)
        Me._rank9_2_4.Name = "_rank9_2_4"
        Me._rank9_2_4.Size = New System.Drawing.Size(53, 16)
        Me._rank9_2_4.TabIndex = 37
        Me._rank9_2_4.TabStop = True
        Me._rank9_2_4.Text = "等級2"
        Me._rank9_2_4.UseVisualStyleBackColor = True
        '
        '_rank9_2_3
        '
        Me._rank9_2_3.AutoSize = True
        Me._rank9_2_3.Location = New System.Drawing.Point(124, 18)
        Me._rank9_2_3.Name = "_rank9_2_3"
        Me._rank9_2_3.Size = New System.Drawing.Size(53, 16)
        Me._rank9_2_3.TabIndex = 36
        Me._rank9_2_3.TabStop = True
        Me._rank9_2_3.Text = "等級3"
        Me._rank9_2_3.UseVisualStyleBackColor = True
        '
        '_rank9_2_2
        '
        Me._rank9_2_2.AutoSize = True
        Me._rank9_2_2.Location = New System.Drawing.Point(65, 18)
        Me._rank9_2_2.Name = "_rank9_2_2"
        Me._rank9_2_2.Size = New System.Drawing.Size(53, 16)
        Me._rank9_2_2.TabIndex = 35
        Me._rank9_2_2.TabStop = True
        Me._rank9_2_2.Text = "等級4"
        Me._rank9_2_2.UseVisualStyleBackColor = True
        '
        '_rank9_2_1
        '
        Me._rank9_2_1.AutoSize = True
        Me._rank9_2_1.Location = New System.Drawing.Point(6, 18)
        Me._rank9_2_1.Name = "_rank9_2_1"
        Me._rank9_2_1.Size = New System.Drawing.Size(53, 16)
        Me._rank9_2_1.TabIndex = 34
        Me._rank9_2_1.TabStop = True
        Me._rank9_2_1.Text = "等級5"
        Me._rank9_2_1.UseVisualStyleBackColor = True
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me._number9_2_1)
        Me.GroupBox85.Controls.Add(Me._number9_2_2)
        Me.GroupBox85.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox85.TabIndex = 147
        Me.GroupBox85.TabStop = False
        Me.GroupBox85.Text = "認定番号等"
        '
        '_number9_2_1
        '
        Me._number9_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number9_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number9_2_1.Name = "_number9_2_1"
        Me._number9_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number9_2_1.TabIndex = 102
        '
        '_number9_2_2
        '
        Me._number9_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number9_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number9_2_2.Name = "_number9_2_2"
        Me._number9_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number9_2_2.TabIndex = 103
        '
        '_container9_1
        '
        Me._container9_1.Controls.Add(Me.Label57)
        Me._container9_1.Controls.Add(Me.GroupBox49)
        Me._container9_1.Controls.Add(Me._header9_1)
        Me._container9_1.Controls.Add(Me.GroupBox48)
        Me._container9_1.Controls.Add(Me.GroupBox52)
        Me._container9_1.Location = New System.Drawing.Point(0, 3)
        Me._container9_1.Name = "_container9_1"
        Me._container9_1.Size = New System.Drawing.Size(771, 102)
        Me._container9_1.TabIndex = 166
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Green
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(2, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(767, 2)
        Me.Label57.TabIndex = 222
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me._method9_1_4)
        Me.GroupBox49.Controls.Add(Me._method9_1_3)
        Me.GroupBox49.Controls.Add(Me._method9_1_2)
        Me.GroupBox49.Controls.Add(Me._method9_1_1)
        Me.GroupBox49.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox49.TabIndex = 148
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "評価方法"
        '
        '_method9_1_4
        '
        Me._method9_1_4.AutoSize = True
        Me._method9_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method9_1_4.Name = "_method9_1_4"
        Me._method9_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method9_1_4.TabIndex = 42
        Me._method9_1_4.Text = "D"
        Me._method9_1_4.UseVisualStyleBackColor = True
        '
        '_method9_1_3
        '
        Me._method9_1_3.AutoSize = True
        Me._method9_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method9_1_3.Name = "_method9_1_3"
        Me._method9_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method9_1_3.TabIndex = 41
        Me._method9_1_3.Text = "C"
        Me._method9_1_3.UseVisualStyleBackColor = True
        '
        '_method9_1_2
        '
        Me._method9_1_2.AutoSize = True
        Me._method9_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method9_1_2.Name = "_method9_1_2"
        Me._method9_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method9_1_2.TabIndex = 40
        Me._method9_1_2.Text = "B"
        Me._method9_1_2.UseVisualStyleBackColor = True
        '
        '_method9_1_1
        '
        Me._method9_1_1.AutoSize = True
        Me._method9_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method9_1_1.Name = "_method9_1_1"
        Me._method9_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method9_1_1.TabIndex = 39
        Me._method9_1_1.Text = "A"
        Me._method9_1_1.UseVisualStyleBackColor = True
        '
        '_header9_1
        '
        Me._header9_1.AutoSize = True
        Me._header9_1.BackColor = System.Drawing.Color.White
        Me._header9_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header9_1.ForeColor = System.Drawing.Color.Green
        Me._header9_1.Location = New System.Drawing.Point(1, 1)
        Me._header9_1.Name = "_header9_1"
        Me._header9_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header9_1.Size = New System.Drawing.Size(233, 20)
        Me._header9_1.TabIndex = 144
        Me._header9_1.Text = "9-1.高齢者等配慮対策等級（専用部分）"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me._rank9_1_5)
        Me.GroupBox48.Controls.Add(Me._rank9_1_4)
        Me.GroupBox48.Controls.Add(Me._rank9_1_3)
        Me.GroupBox48.Controls.Add(Me._rank9_1_2)
        Me.GroupBox48.Controls.Add(Me._rank9_1_1)
        Me.GroupBox48.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox48.TabIndex = 145
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "等級"
        '
        '_rank9_1_5
        '
        Me._rank9_1_5.AutoSize = True
        Me._rank9_1_5.Location = New System.Drawing.Point(242, 18)
        Me._rank9_1_5.Name = "_rank9_1_5"
        Me._rank9_1_5.Size = New System.Drawing.Size(53, 16)
        Me._rank9_1_5.TabIndex = 38
        Me._rank9_1_5.TabStop = True
        Me._rank9_1_5.Text = "等級1"
        Me._rank9_1_5.UseVisualStyleBackColor = True
        '
        '_rank9_1_4
        '
        Me._rank9_1_4.AutoSize = True
        Me._rank9_1_4.Location = New System.Drawing.Point(183, 18)
        Me._rank9_1_4.Name = "_rank9_1_4"
        Me._rank9_1_4.Size = New System.Drawing.Size(53, 16)
        Me._rank9_1_4.TabIndex = 37
        Me._rank9_1_4.TabStop = True
        Me._rank9_1_4.Text = "等級2"
        Me._rank9_1_4.UseVisualStyleBackColor = True
        '
        '_rank9_1_3
        '
        Me._rank9_1_3.AutoSize = True
        Me._rank9_1_3.Location = New System.Drawing.Point(124, 18)
        Me._rank9_1_3.Name = "_rank9_1_3"
        Me._rank9_1_3.Size = New System.Drawing.Size(53, 16)
        Me._rank9_1_3.TabIndex = 36
        Me._rank9_1_3.TabStop = True
        Me._rank9_1_3.Text = "等級3"
        Me._rank9_1_3.UseVisualStyleBackColor = True
        '
        '_rank9_1_2
        '
        Me._rank9_1_2.AutoSize = True
        Me._rank9_1_2.Location = New System.Drawing.Point(65, 18)
        Me._rank9_1_2.Name = "_rank9_1_2"
        Me._rank9_1_2.Size = New System.Drawing.Size(53, 16)
        Me._rank9_1_2.TabIndex = 35
        Me._rank9_1_2.TabStop = True
        Me._rank9_1_2.Text = "等級4"
        Me._rank9_1_2.UseVisualStyleBackColor = True
        '
        '_rank9_1_1
        '
        Me._rank9_1_1.AutoSize = True
        Me._rank9_1_1.Location = New System.Drawing.Point(6, 18)
        Me._rank9_1_1.Name = "_rank9_1_1"
        Me._rank9_1_1.Size = New System.Drawing.Size(53, 16)
        Me._rank9_1_1.TabIndex = 34
        Me._rank9_1_1.TabStop = True
        Me._rank9_1_1.Text = "等級5"
        Me._rank9_1_1.UseVisualStyleBackColor = True
    End Sub

End Class
End Namespace

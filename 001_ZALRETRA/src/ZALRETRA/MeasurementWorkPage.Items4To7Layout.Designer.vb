Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase


    '''　☆☆☆膨大量があるため、適宜隠しながら作業せよ☆☆☆
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me._number9_1_1)
        Me.GroupBox52.Controls.Add(Me._number9_1_2)
        Me.GroupBox52.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox52.TabIndex = 147
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "認定番号等"
        '
        '_number9_1_1
        '
        Me._number9_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number9_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number9_1_1.Name = "_number9_1_1"
        Me._number9_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number9_1_1.TabIndex = 102
        '
        '_number9_1_2
        '
        Me._number9_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number9_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number9_1_2.Name = "_number9_1_2"
        Me._number9_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number9_1_2.TabIndex = 103
        '
        '_container7
        '
        Me._container7.Controls.Add(Me._header7)
        Me._container7.Controls.Add(Me._container7_details)
        Me._container7.Location = New System.Drawing.Point(11, 2977)
        Me._container7.Name = "_container7"
        Me._container7.Size = New System.Drawing.Size(812, 252)
        Me._container7.TabIndex = 182
        '
        '_header7
        '
        Me._header7.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header7.ForeColor = System.Drawing.SystemColors.Window
        Me._header7.Location = New System.Drawing.Point(-2, 0)
        Me._header7.Name = "_header7"
        Me._header7.Padding = New System.Windows.Forms.Padding(4)
        Me._header7.Size = New System.Drawing.Size(812, 20)
        Me._header7.TabIndex = 89
        Me._header7.Text = "７．光・視環境に関すること"
        '
        '_container7_details
        '
        Me._container7_details.Controls.Add(Me._container7_2)
        Me._container7_details.Controls.Add(Me._container7_1)
        Me._container7_details.Location = New System.Drawing.Point(19, 23)
        Me._container7_details.Name = "_container7_details"
        Me._container7_details.Size = New System.Drawing.Size(781, 219)
        Me._container7_details.TabIndex = 173
        '
        '_container7_2
        '
        Me._container7_2.Controls.Add(Me.Label56)
        Me._container7_2.Controls.Add(Me.GroupBox53)
        Me._container7_2.Controls.Add(Me._header7_2)
        Me._container7_2.Controls.Add(Me.GroupBox51)
        Me._container7_2.Location = New System.Drawing.Point(0, 111)
        Me._container7_2.Name = "_container7_2"
        Me._container7_2.Size = New System.Drawing.Size(771, 102)
        Me._container7_2.TabIndex = 167
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Green
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(2, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(767, 2)
        Me.Label56.TabIndex = 222
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me._method7_2_4)
        Me.GroupBox53.Controls.Add(Me._method7_2_3)
        Me.GroupBox53.Controls.Add(Me._method7_2_2)
        Me.GroupBox53.Controls.Add(Me._method7_2_1)
        Me.GroupBox53.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox53.TabIndex = 148
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "評価方法"
        '
        '_method7_2_4
        '
        Me._method7_2_4.AutoSize = True
        Me._method7_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method7_2_4.Name = "_method7_2_4"
        Me._method7_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method7_2_4.TabIndex = 42
        Me._method7_2_4.Text = "D"
        Me._method7_2_4.UseVisualStyleBackColor = True
        '
        '_method7_2_3
        '
        Me._method7_2_3.AutoSize = True
        Me._method7_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method7_2_3.Name = "_method7_2_3"
        Me._method7_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method7_2_3.TabIndex = 41
        Me._method7_2_3.Text = "C"
        Me._method7_2_3.UseVisualStyleBackColor = True
        '
        '_method7_2_2
        '
        Me._method7_2_2.AutoSize = True
        Me._method7_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method7_2_2.Name = "_method7_2_2"
        Me._method7_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method7_2_2.TabIndex = 40
        Me._method7_2_2.Text = "B"
        Me._method7_2_2.UseVisualStyleBackColor = True
        '
        '_method7_2_1
        '
        Me._method7_2_1.AutoSize = True
        Me._method7_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method7_2_1.Name = "_method7_2_1"
        Me._method7_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method7_2_1.TabIndex = 39
        Me._method7_2_1.Text = "A"
        Me._method7_2_1.UseVisualStyleBackColor = True
        '
        '_header7_2
        '
        Me._header7_2.AutoSize = True
        Me._header7_2.BackColor = System.Drawing.Color.White
        Me._header7_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header7_2.ForeColor = System.Drawing.Color.Green
        Me._header7_2.Location = New System.Drawing.Point(1, 1)
        Me._header7_2.Name = "_header7_2"
        Me._header7_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header7_2.Size = New System.Drawing.Size(115, 20)
        Me._header7_2.TabIndex = 144
        Me._header7_2.Text = "7-2.方位別開口比"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me._number7_2_1)
        Me.GroupBox51.Controls.Add(Me._number7_2_2)
        Me.GroupBox51.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox51.TabIndex = 147
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "認定番号等"
        '
        '_number7_2_1
        '
        Me._number7_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number7_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number7_2_1.Name = "_number7_2_1"
        Me._number7_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number7_2_1.TabIndex = 102
        '
        '_number7_2_2
        '
        Me._number7_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number7_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number7_2_2.Name = "_number7_2_2"
        Me._number7_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number7_2_2.TabIndex = 103
        '
        '_container7_1
        '
        Me._container7_1.Controls.Add(Me.Label55)
        Me._container7_1.Controls.Add(Me.GroupBox50)
        Me._container7_1.Controls.Add(Me._header7_1)
        Me._container7_1.Controls.Add(Me.GroupBox54)
        Me._container7_1.Location = New System.Drawing.Point(0, 3)
        Me._container7_1.Name = "_container7_1"
        Me._container7_1.Size = New System.Drawing.Size(771, 102)
        Me._container7_1.TabIndex = 166
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Green
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(2, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(767, 2)
        Me.Label55.TabIndex = 222
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me._method7_1_4)
        Me.GroupBox50.Controls.Add(Me._method7_1_3)
        Me.GroupBox50.Controls.Add(Me._method7_1_2)
        Me.GroupBox50.Controls.Add(Me._method7_1_1)
        Me.GroupBox50.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox50.TabIndex = 148
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "評価方法"
        '
        '_method7_1_4
        '
        Me._method7_1_4.AutoSize = True
        Me._method7_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method7_1_4.Name = "_method7_1_4"
        Me._method7_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method7_1_4.TabIndex = 42
        Me._method7_1_4.Text = "D"
        Me._method7_1_4.UseVisualStyleBackColor = True
        '
        '_method7_1_3
        '
        Me._method7_1_3.AutoSize = True
        Me._method7_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method7_1_3.Name = "_method7_1_3"
        Me._method7_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method7_1_3.TabIndex = 41
        Me._method7_1_3.Text = "C"
        Me._method7_1_3.UseVisualStyleBackColor = True
        '
        '_method7_1_2
        '
        Me._method7_1_2.AutoSize = True
        Me._method7_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method7_1_2.Name = "_method7_1_2"
        Me._method7_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method7_1_2.TabIndex = 40
        Me._method7_1_2.Text = "B"
        Me._method7_1_2.UseVisualStyleBackColor = True
        '
        '_method7_1_1
        '
        Me._method7_1_1.AutoSize = True
        Me._method7_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method7_1_1.Name = "_method7_1_1"
        Me._method7_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method7_1_1.TabIndex = 39
        Me._method7_1_1.Text = "A"
        Me._method7_1_1.UseVisualStyleBackColor = True
        '
        '_header7_1
        '
        Me._header7_1.AutoSize = True
        Me._header7_1.BackColor = System.Drawing.Color.White
        Me._header7_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header7_1.ForeColor = System.Drawing.Color.Green
        Me._header7_1.Location = New System.Drawing.Point(1, 1)
        Me._header7_1.Name = "_header7_1"
        Me._header7_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header7_1.Size = New System.Drawing.Size(102, 20)
        Me._header7_1.TabIndex = 144
        Me._header7_1.Text = "7-1.単純開口率"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me._number7_1_1)
        Me.GroupBox54.Controls.Add(Me._number7_1_2)
        Me.GroupBox54.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox54.TabIndex = 147
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "認定番号等"
        '
        '_number7_1_1
        '
        Me._number7_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number7_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number7_1_1.Name = "_number7_1_1"
        Me._number7_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number7_1_1.TabIndex = 102
        '
        '_number7_1_2
        '
        Me._number7_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number7_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number7_1_2.Name = "_number7_1_2"
        Me._number7_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number7_1_2.TabIndex = 103
        '
        '_container6
        '
        Me._container6.Controls.Add(Me._header6)
        Me._container6.Controls.Add(Me._container6_details)
        Me._container6.Location = New System.Drawing.Point(11, 2652)
        Me._container6.Name = "_container6"
        Me._container6.Size = New System.Drawing.Size(812, 319)
        Me._container6.TabIndex = 181
        '
        '_header6
        '
        Me._header6.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header6.ForeColor = System.Drawing.SystemColors.Window
        Me._header6.Location = New System.Drawing.Point(-2, 0)
        Me._header6.Name = "_header6"
        Me._header6.Padding = New System.Windows.Forms.Padding(4)
        Me._header6.Size = New System.Drawing.Size(812, 20)
        Me._header6.TabIndex = 89
        Me._header6.Text = "６．空気環境に関すること"
        '
        '_container6_details
        '
        Me._container6_details.Controls.Add(Me._container6_2)
        Me._container6_details.Controls.Add(Me._container6_1)
        Me._container6_details.Location = New System.Drawing.Point(19, 23)
        Me._container6_details.Name = "_container6_details"
        Me._container6_details.Size = New System.Drawing.Size(781, 287)
        Me._container6_details.TabIndex = 173
        '
        '_container6_2
        '
        Me._container6_2.Controls.Add(Me.Label54)
        Me._container6_2.Controls.Add(Me.GroupBox46)
        Me._container6_2.Controls.Add(Me._header6_2)
        Me._container6_2.Controls.Add(Me.GroupBox47)
        Me._container6_2.Location = New System.Drawing.Point(0, 178)
        Me._container6_2.Name = "_container6_2"
        Me._container6_2.Size = New System.Drawing.Size(771, 102)
        Me._container6_2.TabIndex = 168
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Green
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(2, 21)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(767, 2)
        Me.Label54.TabIndex = 222
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me._method6_2_4)
        Me.GroupBox46.Controls.Add(Me._method6_2_3)
        Me.GroupBox46.Controls.Add(Me._method6_2_2)
        Me.GroupBox46.Controls.Add(Me._method6_2_1)
        Me.GroupBox46.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox46.TabIndex = 148
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "評価方法"
        '
        '_method6_2_4
        '
        Me._method6_2_4.AutoSize = True
        Me._method6_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method6_2_4.Name = "_method6_2_4"
        Me._method6_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method6_2_4.TabIndex = 42
        Me._method6_2_4.Text = "D"
        Me._method6_2_4.UseVisualStyleBackColor = True
        '
        '_method6_2_3
        '
        Me._method6_2_3.AutoSize = True
        Me._method6_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method6_2_3.Name = "_method6_2_3"
        Me._method6_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method6_2_3.TabIndex = 41
        Me._method6_2_3.Text = "C"
        Me._method6_2_3.UseVisualStyleBackColor = True
        '
        '_method6_2_2
        '
        Me._method6_2_2.AutoSize = True
        Me._method6_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method6_2_2.Name = "_method6_2_2"
        Me._method6_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method6_2_2.TabIndex = 40
        Me._method6_2_2.Text = "B"
        Me._method6_2_2.UseVisualStyleBackColor = True
        '
        '_method6_2_1
        '
        Me._method6_2_1.AutoSize = True
        Me._method6_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method6_2_1.Name = "_method6_2_1"
        Me._method6_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method6_2_1.TabIndex = 39
        Me._method6_2_1.Text = "A"
        Me._method6_2_1.UseVisualStyleBackColor = True
        '
        '_header6_2
        '
        Me._header6_2.AutoSize = True
        Me._header6_2.BackColor = System.Drawing.Color.White
        Me._header6_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header6_2.ForeColor = System.Drawing.Color.Green
        Me._header6_2.Location = New System.Drawing.Point(1, 1)
        Me._header6_2.Name = "_header6_2"
        Me._header6_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header6_2.Size = New System.Drawing.Size(89, 20)
        Me._header6_2.TabIndex = 144
        Me._header6_2.Text = "6-2.換気対策"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me._number6_2_1)
        Me.GroupBox47.Controls.Add(Me._number6_2_2)
        Me.GroupBox47.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox47.TabIndex = 147
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "認定番号等"
        '
        '_number6_2_1
        '
        Me._number6_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number6_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number6_2_1.Name = "_number6_2_1"
        Me._number6_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number6_2_1.TabIndex = 102
        '
        '_number6_2_2
        '
        Me._number6_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number6_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number6_2_2.Name = "_number6_2_2"
        Me._number6_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number6_2_2.TabIndex = 103
        '
        '_container6_1
        '
        Me._container6_1.Controls.Add(Me.Label53)
        Me._container6_1.Controls.Add(Me.GroupBox40)
        Me._container6_1.Controls.Add(Me.Label31)
        Me._container6_1.Controls.Add(Me.GroupBox39)
        Me._container6_1.Controls.Add(Me.Label30)
        Me._container6_1.Controls.Add(Me._header6_1)
        Me._container6_1.Controls.Add(Me.GroupBox41)
        Me._container6_1.Controls.Add(Me.GroupBox43)
        Me._container6_1.Location = New System.Drawing.Point(0, 3)
        Me._container6_1.Name = "_container6_1"
        Me._container6_1.Size = New System.Drawing.Size(771, 169)
        Me._container6_1.TabIndex = 166
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Green
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(2, 21)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(767, 2)
        Me.Label53.TabIndex = 222
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me._method6_1_4)
        Me.GroupBox40.Controls.Add(Me._method6_1_3)
        Me.GroupBox40.Controls.Add(Me._method6_1_2)
        Me.GroupBox40.Controls.Add(Me._method6_1_1)
        Me.GroupBox40.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox40.TabIndex = 150
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "評価方法"
        '
        '_method6_1_4
        '
        Me._method6_1_4.AutoSize = True
        Me._method6_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method6_1_4.Name = "_method6_1_4"
        Me._method6_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method6_1_4.TabIndex = 42
        Me._method6_1_4.Text = "D"
        Me._method6_1_4.UseVisualStyleBackColor = True
        '
        '_method6_1_3
        '
        Me._method6_1_3.AutoSize = True
        Me._method6_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method6_1_3.Name = "_method6_1_3"
        Me._method6_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method6_1_3.TabIndex = 41
        Me._method6_1_3.Text = "C"
        Me._method6_1_3.UseVisualStyleBackColor = True
        '
        '_method6_1_2
        '
        Me._method6_1_2.AutoSize = True
        Me._method6_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method6_1_2.Name = "_method6_1_2"
        Me._method6_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method6_1_2.TabIndex = 40
        Me._method6_1_2.Text = "B"
        Me._method6_1_2.UseVisualStyleBackColor = True
        '
        '_method6_1_1
        '
        Me._method6_1_1.AutoSize = True
        Me._method6_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method6_1_1.Name = "_method6_1_1"
        Me._method6_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method6_1_1.TabIndex = 39
        Me._method6_1_1.Text = "A"
        Me._method6_1_1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.Location = New System.Drawing.Point(3, 103)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(4)
        Me.Label31.Size = New System.Drawing.Size(73, 21)
        Me.Label31.TabIndex = 149
        Me.Label31.Text = "天井裏等"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me._rank6_1t_3)
        Me.GroupBox39.Controls.Add(Me._rank6_1t_2)
        Me.GroupBox39.Controls.Add(Me._rank6_1t_1)
        Me.GroupBox39.Location = New System.Drawing.Point(80, 103)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(313, 42)
        Me.GroupBox39.TabIndex = 145
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "等級"
        '
        '_rank6_1t_3
        '
        Me._rank6_1t_3.AutoSize = True
        Me._rank6_1t_3.Location = New System.Drawing.Point(124, 18)
        Me._rank6_1t_3.Name = "_rank6_1t_3"
        Me._rank6_1t_3.Size = New System.Drawing.Size(66, 16)
        Me._rank6_1t_3.TabIndex = 40
        Me._rank6_1t_3.TabStop = True
        Me._rank6_1t_3.Text = "該当なし"
        Me._rank6_1t_3.UseVisualStyleBackColor = True
        '
        '_rank6_1t_2
        '
        Me._rank6_1t_2.AutoSize = True
        Me._rank6_1t_2.Location = New System.Drawing.Point(65, 18)
        Me._rank6_1t_2.Name = "_rank6_1t_2"
        Me._rank6_1t_2.Size = New System.Drawing.Size(53, 16)
        Me._rank6_1t_2.TabIndex = 39
        Me._rank6_1t_2.TabStop = True
        Me._rank6_1t_2.Text = "等級2"
        Me._rank6_1t_2.UseVisualStyleBackColor = True
        '
        '_rank6_1t_1
        '
        Me._rank6_1t_1.AutoSize = True
        Me._rank6_1t_1.Location = New System.Drawing.Point(6, 18)
        Me._rank6_1t_1.Name = "_rank6_1t_1"
        Me._rank6_1t_1.Size = New System.Drawing.Size(53, 16)
        Me._rank6_1t_1.TabIndex = 38
        Me._rank6_1t_1.TabStop = True
        Me._rank6_1t_1.Text = "等級3"
        Me._rank6_1t_1.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.Location = New System.Drawing.Point(3, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(4)
        Me.Label30.Size = New System.Drawing.Size(73, 21)
        Me.Label30.TabIndex = 148
        Me.Label30.Text = "内装"
        '
        '_header6_1
        '
        Me._header6_1.AutoSize = True
        Me._header6_1.BackColor = System.Drawing.Color.White
        Me._header6_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header6_1.ForeColor = System.Drawing.Color.Green
        Me._header6_1.Location = New System.Drawing.Point(1, 1)
        Me._header6_1.Name = "_header6_1"
        Me._header6_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header6_1.Size = New System.Drawing.Size(147, 20)
        Me._header6_1.TabIndex = 144
        Me._header6_1.Text = "6-1.ホルムアルデヒド対策"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me._rank6_1n_4)
        Me.GroupBox41.Controls.Add(Me._rank6_1n_3)
        Me.GroupBox41.Controls.Add(Me._rank6_1n_2)
        Me.GroupBox41.Controls.Add(Me._rank6_1n_1)
        Me.GroupBox41.Location = New System.Drawing.Point(80, 36)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(313, 42)
        Me.GroupBox41.TabIndex = 145
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "等級"
        '
        '_rank6_1n_4
        '
        Me._rank6_1n_4.AutoSize = True
        Me._rank6_1n_4.Location = New System.Drawing.Point(183, 18)
        Me._rank6_1n_4.Name = "_rank6_1n_4"
        Me._rank6_1n_4.Size = New System.Drawing.Size(66, 16)
        Me._rank6_1n_4.TabIndex = 41
        Me._rank6_1n_4.TabStop = True
        Me._rank6_1n_4.Text = "該当なし"
        Me._rank6_1n_4.UseVisualStyleBackColor = True
        '
        '_rank6_1n_3
        '
        Me._rank6_1n_3.AutoSize = True
        Me._rank6_1n_3.Location = New System.Drawing.Point(124, 18)
        Me._rank6_1n_3.Name = "_rank6_1n_3"
        Me._rank6_1n_3.Size = New System.Drawing.Size(53, 16)
        Me._rank6_1n_3.TabIndex = 40
        Me._rank6_1n_3.TabStop = True
        Me._rank6_1n_3.Text = "等級1"
        Me._rank6_1n_3.UseVisualStyleBackColor = True
        '
        '_rank6_1n_2
        '
        Me._rank6_1n_2.AutoSize = True
        Me._rank6_1n_2.Location = New System.Drawing.Point(65, 18)
        Me._rank6_1n_2.Name = "_rank6_1n_2"
        Me._rank6_1n_2.Size = New System.Drawing.Size(53, 16)
        Me._rank6_1n_2.TabIndex = 39
        Me._rank6_1n_2.TabStop = True
        Me._rank6_1n_2.Text = "等級2"
        Me._rank6_1n_2.UseVisualStyleBackColor = True
        '
        '_rank6_1n_1
        '
        Me._rank6_1n_1.AutoSize = True
        Me._rank6_1n_1.Location = New System.Drawing.Point(6, 18)
        Me._rank6_1n_1.Name = "_rank6_1n_1"
        Me._rank6_1n_1.Size = New System.Drawing.Size(53, 16)
        Me._rank6_1n_1.TabIndex = 38
        Me._rank6_1n_1.TabStop = True
        Me._rank6_1n_1.Text = "等級3"
        Me._rank6_1n_1.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me._number6_1_1)
        Me.GroupBox43.Controls.Add(Me._number6_1_2)
        Me.GroupBox43.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox43.TabIndex = 147
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "認定番号等"
        '
        '_number6_1_1
        '
        Me._number6_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number6_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number6_1_1.Name = "_number6_1_1"
        Me._number6_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number6_1_1.TabIndex = 102
        '
        '_number6_1_2
        '
        Me._number6_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number6_1_2.Location = New System.Drawing.Point(6, 34)
        Me._number6_1_2.Name = "_number6_1_2"
        Me._number6_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number6_1_2.TabIndex = 103
        '
        '_container5
        '
        Me._container5.Controls.Add(Me._header5)
        Me._container5.Controls.Add(Me._container5_details)
        Me._container5.Location = New System.Drawing.Point(11, 2143)
        Me._container5.Name = "_container5"
        Me._container5.Size = New System.Drawing.Size(812, 503)
        Me._container5.TabIndex = 180
        '
        '_header5
        '
        Me._header5.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header5.ForeColor = System.Drawing.SystemColors.Window
        Me._header5.Location = New System.Drawing.Point(-2, 0)
        Me._header5.Name = "_header5"
        Me._header5.Padding = New System.Windows.Forms.Padding(4)
        Me._header5.Size = New System.Drawing.Size(812, 20)
        Me._header5.TabIndex = 89
        Me._header5.Text = "５．温熱環境・エネルギー消費量に関すること"
        '
        '_container5_details
        '
        Me._container5_details.Controls.Add(Me._container5_2)
        Me._container5_details.Controls.Add(Me._container5_1)
        Me._container5_details.Location = New System.Drawing.Point(19, 23)
        Me._container5_details.Name = "_container5_details"
        Me._container5_details.Size = New System.Drawing.Size(781, 472)
        Me._container5_details.TabIndex = 173
        '
        '_container5_2
        '
        Me._container5_2.Controls.Add(Me.Label52)
        Me._container5_2.Controls.Add(Me.GroupBox80)
        Me._container5_2.Controls.Add(Me._header5_2)
        Me._container5_2.Controls.Add(Me.GroupBox81)
        Me._container5_2.Controls.Add(Me.GroupBox82)
        Me._container5_2.Location = New System.Drawing.Point(0, 238)
        Me._container5_2.Name = "_container5_2"
        Me._container5_2.Size = New System.Drawing.Size(771, 229)
        Me._container5_2.TabIndex = 167
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Green
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(2, 21)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(767, 2)
        Me.Label52.TabIndex = 222
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me._method5_2_4)
        Me.GroupBox80.Controls.Add(Me._method5_2_3)
        Me.GroupBox80.Controls.Add(Me._method5_2_2)
        Me.GroupBox80.Controls.Add(Me._method5_2_1)
        Me.GroupBox80.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox80.TabIndex = 148
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "評価方法"
        '
        '_method5_2_4
        '
        Me._method5_2_4.AutoSize = True
        Me._method5_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method5_2_4.Name = "_method5_2_4"
        Me._method5_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method5_2_4.TabIndex = 42
        Me._method5_2_4.Text = "D"
        Me._method5_2_4.UseVisualStyleBackColor = True
        '
        '_method5_2_3
        '
        Me._method5_2_3.AutoSize = True
        Me._method5_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method5_2_3.Name = "_method5_2_3"
        Me._method5_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method5_2_3.TabIndex = 41
        Me._method5_2_3.Text = "C"
        Me._method5_2_3.UseVisualStyleBackColor = True
        '
        '_method5_2_2
        '
        Me._method5_2_2.AutoSize = True
        Me._method5_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method5_2_2.Name = "_method5_2_2"
        Me._method5_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method5_2_2.TabIndex = 40
        Me._method5_2_2.Text = "B"
        Me._method5_2_2.UseVisualStyleBackColor = True
        '
        '_method5_2_1
        '
        Me._method5_2_1.AutoSize = True
        Me._method5_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method5_2_1.Name = "_method5_2_1"
        Me._method5_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method5_2_1.TabIndex = 39
        Me._method5_2_1.Text = "A"
        Me._method5_2_1.UseVisualStyleBackColor = True
        '
        '_header5_2
        '
        Me._header5_2.AutoSize = True
        Me._header5_2.BackColor = System.Drawing.Color.White
        Me._header5_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header5_2.ForeColor = System.Drawing.Color.Green
        Me._header5_2.Location = New System.Drawing.Point(1, 1)
        Me._header5_2.Name = "_header5_2"
        Me._header5_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header5_2.Size = New System.Drawing.Size(182, 20)
        Me._header5_2.TabIndex = 144
        Me._header5_2.Text = "5-2.一次エネルギー消費量等級"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me._rank5_2_6)
        Me.GroupBox81.Controls.Add(Me._rank5_2_5)
        Me.GroupBox81.Controls.Add(Me._rank5_2_4)
        Me.GroupBox81.Controls.Add(Me._rank5_2_3)
        Me.GroupBox81.Controls.Add(Me._rank5_2_2)
        Me.GroupBox81.Controls.Add(Me._rank5_2_1)
        Me.GroupBox81.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(378, 43)
        Me.GroupBox81.TabIndex = 145
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "等級"
        '
        '_rank5_2_6
        '
        Me._rank5_2_6.AutoSize = True
        Me._rank5_2_6.Location = New System.Drawing.Point(15, 17)
        Me._rank5_2_6.Name = "_rank5_2_6"
        Me._rank5_2_6.Size = New System.Drawing.Size(53, 16)
        Me._rank5_2_6.TabIndex = 43
        Me._rank5_2_6.TabStop = True
        Me._rank5_2_6.Text = "等級8"
        Me._rank5_2_6.UseVisualStyleBackColor = True
        '
        '_rank5_2_5
        '
        Me._rank5_2_5.AutoSize = True
        Me._rank5_2_5.Location = New System.Drawing.Point(69, 17)
        Me._rank5_2_5.Name = "_rank5_2_5"
        Me._rank5_2_5.Size = New System.Drawing.Size(53, 16)
        Me._rank5_2_5.TabIndex = 42
        Me._rank5_2_5.TabStop = True
        Me._rank5_2_5.Text = "等級7"
        Me._rank5_2_5.UseVisualStyleBackColor = True
        '
        '_rank5_2_4
        '
        Me._rank5_2_4.AutoSize = True
        Me._rank5_2_4.Location = New System.Drawing.Point(123, 17)
        Me._rank5_2_4.Name = "_rank5_2_4"
        Me._rank5_2_4.Size = New System.Drawing.Size(53, 16)
        Me._rank5_2_4.TabIndex = 41
        Me._rank5_2_4.TabStop = True
        Me._rank5_2_4.Text = "等級6"
        Me._rank5_2_4.UseVisualStyleBackColor = True
        '
        '_rank5_2_3
        '
        Me._rank5_2_3.AutoSize = True
        Me._rank5_2_3.Location = New System.Drawing.Point(290, 17)
        Me._rank5_2_3.Name = "_rank5_2_3"
        Me._rank5_2_3.Size = New System.Drawing.Size(53, 16)
        Me._rank5_2_3.TabIndex = 40
        Me._rank5_2_3.TabStop = True
        Me._rank5_2_3.Text = "等級1"
        Me._rank5_2_3.UseVisualStyleBackColor = True
        '
        '_rank5_2_2
        '
        Me._rank5_2_2.AutoSize = True
        Me._rank5_2_2.Location = New System.Drawing.Point(232, 17)
        Me._rank5_2_2.Name = "_rank5_2_2"
        Me._rank5_2_2.Size = New System.Drawing.Size(53, 16)
        Me._rank5_2_2.TabIndex = 39
        Me._rank5_2_2.TabStop = True
        Me._rank5_2_2.Text = "等級4"
        Me._rank5_2_2.UseVisualStyleBackColor = True
        '
        '_rank5_2_1
        '
        Me._rank5_2_1.AutoSize = True
        Me._rank5_2_1.Location = New System.Drawing.Point(178, 17)
        Me._rank5_2_1.Name = "_rank5_2_1"
        Me._rank5_2_1.Size = New System.Drawing.Size(53, 16)
        Me._rank5_2_1.TabIndex = 38
        Me._rank5_2_1.TabStop = True
        Me._rank5_2_1.Text = "等級5"
        Me._rank5_2_1.UseVisualStyleBackColor = True
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me._number5_2_8)
        Me.GroupBox82.Controls.Add(Me._number5_2_7)
        Me.GroupBox82.Controls.Add(Me._number5_2_6)
        Me.GroupBox82.Controls.Add(Me._number5_2_5)
        Me.GroupBox82.Controls.Add(Me._number5_2_4)
        Me.GroupBox82.Controls.Add(Me._number5_2_3)
        Me.GroupBox82.Controls.Add(Me._number5_2_1)
        Me.GroupBox82.Controls.Add(Me._number5_2_2)
        Me.GroupBox82.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Size = New System.Drawing.Size(197, 187)
        Me.GroupBox82.TabIndex = 147
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "認定番号等"
        '
        '_number5_2_8
        '
        Me._number5_2_8.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_8.Location = New System.Drawing.Point(6, 161)
        Me._number5_2_8.Name = "_number5_2_8"
        Me._number5_2_8.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_8.TabIndex = 115
        '
        '_number5_2_7
        '
        Me._number5_2_7.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_7.Location = New System.Drawing.Point(6, 140)
        Me._number5_2_7.Name = "_number5_2_7"
        Me._number5_2_7.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_7.TabIndex = 114
        '
        '_number5_2_6
        '
        Me._number5_2_6.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_6.Location = New System.Drawing.Point(6, 119)
        Me._number5_2_6.Name = "_number5_2_6"
        Me._number5_2_6.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_6.TabIndex = 113
        '
        '_number5_2_5
        '
        Me._number5_2_5.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_5.Location = New System.Drawing.Point(6, 98)
        Me._number5_2_5.Name = "_number5_2_5"
        Me._number5_2_5.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_5.TabIndex = 112
        '
        '_number5_2_4
        '
        Me._number5_2_4.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_4.Location = New System.Drawing.Point(6, 77)
        Me._number5_2_4.Name = "_number5_2_4"
        Me._number5_2_4.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_4.TabIndex = 111
        '
        '_number5_2_3
        '
        Me._number5_2_3.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_3.Location = New System.Drawing.Point(6, 56)
        Me._number5_2_3.Name = "_number5_2_3"
        Me._number5_2_3.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_3.TabIndex = 110
        '
        '_number5_2_1
        '
        Me._number5_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_1.Location = New System.Drawing.Point(6, 14)
        Me._number5_2_1.Name = "_number5_2_1"
        Me._number5_2_1.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_1.TabIndex = 102
        '
        '_number5_2_2
        '
        Me._number5_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number5_2_2.Location = New System.Drawing.Point(6, 35)
        Me._number5_2_2.Name = "_number5_2_2"
        Me._number5_2_2.Size = New System.Drawing.Size(180, 19)
        Me._number5_2_2.TabIndex = 103
        '
        '_container5_1
        '
        Me._container5_1.Controls.Add(Me.Label51)
        Me._container5_1.Controls.Add(Me.GroupBox35)
        Me._container5_1.Controls.Add(Me._header5_1)
        Me._container5_1.Controls.Add(Me.GroupBox34)
        Me._container5_1.Controls.Add(Me.GroupBox36)
        Me._container5_1.Location = New System.Drawing.Point(0, 3)
        Me._container5_1.Name = "_container5_1"
        Me._container5_1.Size = New System.Drawing.Size(771, 229)
        Me._container5_1.TabIndex = 166
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Green
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(2, 21)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(767, 2)
        Me.Label51.TabIndex = 222
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me._method5_1_4)
        Me.GroupBox35.Controls.Add(Me._method5_1_3)
        Me.GroupBox35.Controls.Add(Me._method5_1_2)
        Me.GroupBox35.Controls.Add(Me._method5_1_1)
        Me.GroupBox35.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox35.TabIndex = 148
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "評価方法"
        '
        '_method5_1_4
        '
        Me._method5_1_4.AutoSize = True
        Me._method5_1_4.Location = New System.Drawing.Point(117, 17)
        Me._method5_1_4.Name = "_method5_1_4"
        Me._method5_1_4.Size = New System.Drawing.Size(32, 16)
        Me._method5_1_4.TabIndex = 42
        Me._method5_1_4.Text = "D"
        Me._method5_1_4.UseVisualStyleBackColor = True
        '
        '_method5_1_3
        '
        Me._method5_1_3.AutoSize = True
        Me._method5_1_3.Location = New System.Drawing.Point(80, 17)
        Me._method5_1_3.Name = "_method5_1_3"
        Me._method5_1_3.Size = New System.Drawing.Size(32, 16)
        Me._method5_1_3.TabIndex = 41
        Me._method5_1_3.Text = "C"
        Me._method5_1_3.UseVisualStyleBackColor = True
        '
        '_method5_1_2
        '
        Me._method5_1_2.AutoSize = True
        Me._method5_1_2.Location = New System.Drawing.Point(43, 17)
        Me._method5_1_2.Name = "_method5_1_2"
        Me._method5_1_2.Size = New System.Drawing.Size(32, 16)
        Me._method5_1_2.TabIndex = 40
        Me._method5_1_2.Text = "B"
        Me._method5_1_2.UseVisualStyleBackColor = True
        '
        '_method5_1_1
        '
        Me._method5_1_1.AutoSize = True
        Me._method5_1_1.Location = New System.Drawing.Point(6, 17)
        Me._method5_1_1.Name = "_method5_1_1"
        Me._method5_1_1.Size = New System.Drawing.Size(32, 16)
        Me._method5_1_1.TabIndex = 39
        Me._method5_1_1.Text = "A"
        Me._method5_1_1.UseVisualStyleBackColor = True
        '
        '_header5_1
        '
        Me._header5_1.AutoSize = True
        Me._header5_1.BackColor = System.Drawing.Color.White
        Me._header5_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header5_1.ForeColor = System.Drawing.Color.Green
        Me._header5_1.Location = New System.Drawing.Point(1, 1)
        Me._header5_1.Name = "_header5_1"
        Me._header5_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header5_1.Size = New System.Drawing.Size(128, 20)
        Me._header5_1.TabIndex = 144
        Me._header5_1.Text = "5-1.断熱等性能等級"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me._rank5_1_7)
        Me.GroupBox34.Controls.Add(Me._rank5_1_6)
        Me.GroupBox34.Controls.Add(Me._rank5_1_5)
        Me.GroupBox34.Controls.Add(Me._rank5_1_4)
        Me.GroupBox34.Controls.Add(Me._rank5_1_3)
        Me.GroupBox34.Controls.Add(Me._rank5_1_2)
        Me.GroupBox34.Controls.Add(Me._rank5_1_1)
        Me.GroupBox34.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(378, 63)
        Me.GroupBox34.TabIndex = 145
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "等級"
        '
        '_rank5_1_7
        '
        Me._rank5_1_7.AutoSize = True
        Me._rank5_1_7.Location = New System.Drawing.Point(6, 17)
        Me._rank5_1_7.Name = "_rank5_1_7"
        Me._rank5_1_7.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_7.TabIndex = 44
        Me._rank5_1_7.TabStop = True
        Me._rank5_1_7.Text = "等級7"
        Me._rank5_1_7.UseVisualStyleBackColor = True
        '
        '_rank5_1_6
        '
        Me._rank5_1_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._rank5_1_6.AutoSize = True
        Me._rank5_1_6.Location = New System.Drawing.Point(65, 17)
        Me._rank5_1_6.Name = "_rank5_1_6"
        Me._rank5_1_6.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_6.TabIndex = 43
        Me._rank5_1_6.TabStop = True
        Me._rank5_1_6.Text = "等級6"
        Me._rank5_1_6.UseVisualStyleBackColor = True
        '
        '_rank5_1_5
        '
        Me._rank5_1_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._rank5_1_5.AutoSize = True
        Me._rank5_1_5.Location = New System.Drawing.Point(6, 39)
        Me._rank5_1_5.Name = "_rank5_1_5"
        Me._rank5_1_5.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_5.TabIndex = 42
        Me._rank5_1_5.TabStop = True
        Me._rank5_1_5.Text = "等級5"
        Me._rank5_1_5.UseVisualStyleBackColor = True
        '
        '_rank5_1_4
        '
        Me._rank5_1_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._rank5_1_4.AutoSize = True
        Me._rank5_1_4.Location = New System.Drawing.Point(242, 39)
        Me._rank5_1_4.Name = "_rank5_1_4"
        Me._rank5_1_4.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_4.TabIndex = 41
        Me._rank5_1_4.TabStop = True
        Me._rank5_1_4.Text = "等級1"
        Me._rank5_1_4.UseVisualStyleBackColor = True
        '
        '_rank5_1_3
        '
        Me._rank5_1_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._rank5_1_3.AutoSize = True
        Me._rank5_1_3.Location = New System.Drawing.Point(183, 39)
        Me._rank5_1_3.Name = "_rank5_1_3"
        Me._rank5_1_3.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_3.TabIndex = 40
        Me._rank5_1_3.TabStop = True
        Me._rank5_1_3.Text = "等級2"
        Me._rank5_1_3.UseVisualStyleBackColor = True
        '
        '_rank5_1_2
        '
        Me._rank5_1_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._rank5_1_2.AutoSize = True
        Me._rank5_1_2.Location = New System.Drawing.Point(124, 39)
        Me._rank5_1_2.Name = "_rank5_1_2"
        Me._rank5_1_2.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_2.TabIndex = 39
        Me._rank5_1_2.TabStop = True
        Me._rank5_1_2.Text = "等級3"
        Me._rank5_1_2.UseVisualStyleBackColor = True
        '
        '_rank5_1_1
        '
        Me._rank5_1_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._rank5_1_1.AutoSize = True
        Me._rank5_1_1.Location = New System.Drawing.Point(65, 39)
        Me._rank5_1_1.Name = "_rank5_1_1"
        Me._rank5_1_1.Size = New System.Drawing.Size(53, 16)
        Me._rank5_1_1.TabIndex = 38
        Me._rank5_1_1.TabStop = True
        Me._rank5_1_1.Text = "等級4"
        Me._rank5_1_1.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me._number5_1_8)
        Me.GroupBox36.Controls.Add(Me._number5_1_7)
        Me.GroupBox36.Controls.Add(Me._number5_1_6)
        Me.GroupBox36.Controls.Add(Me._number5_1_5)
        Me.GroupBox36.Controls.Add(Me._number5_1_4)
        Me.GroupBox36.Controls.Add(Me._number5_1_3)
        Me.GroupBox36.Controls.Add(Me._number5_1_1)
        Me.GroupBox36.Controls.Add(Me._number5_1_2)
        Me.GroupBox36.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(197, 187)
        Me.GroupBox36.TabIndex = 147
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "認定番号等"
        '
        '_number5_1_8
        '
        Me._number5_1_8.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_8.Location = New System.Drawing.Point(6, 161)
        Me._number5_1_8.Name = "_number5_1_8"
        Me._number5_1_8.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_8.TabIndex = 109
        '
        '_number5_1_7
        '
        Me._number5_1_7.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_7.Location = New System.Drawing.Point(6, 140)
        Me._number5_1_7.Name = "_number5_1_7"
        Me._number5_1_7.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_7.TabIndex = 108
        '
        '_number5_1_6
        '
        Me._number5_1_6.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_6.Location = New System.Drawing.Point(6, 119)
        Me._number5_1_6.Name = "_number5_1_6"
        Me._number5_1_6.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_6.TabIndex = 107
        '
        '_number5_1_5
        '
        Me._number5_1_5.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_5.Location = New System.Drawing.Point(6, 98)
        Me._number5_1_5.Name = "_number5_1_5"
        Me._number5_1_5.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_5.TabIndex = 106
        '
        '_number5_1_4
        '
        Me._number5_1_4.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_4.Location = New System.Drawing.Point(6, 77)
        Me._number5_1_4.Name = "_number5_1_4"
        Me._number5_1_4.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_4.TabIndex = 105
        '
        '_number5_1_3
        '
        Me._number5_1_3.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_3.Location = New System.Drawing.Point(6, 56)
        Me._number5_1_3.Name = "_number5_1_3"
        Me._number5_1_3.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_3.TabIndex = 104
        '
        '_number5_1_1
        '
        Me._number5_1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_1.Location = New System.Drawing.Point(6, 14)
        Me._number5_1_1.Name = "_number5_1_1"
        Me._number5_1_1.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_1.TabIndex = 102
        '
        '_number5_1_2
        '
        Me._number5_1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number5_1_2.Location = New System.Drawing.Point(6, 35)
        Me._number5_1_2.Name = "_number5_1_2"
        Me._number5_1_2.Size = New System.Drawing.Size(180, 19)
        Me._number5_1_2.TabIndex = 103
        '
        '_container4
        '
        Me._container4.Controls.Add(Me._header4)
        Me._container4.Controls.Add(Me._container4_details)
        Me._container4.Location = New System.Drawing.Point(12, 1781)
        Me._container4.Name = "_container4"
        Me._container4.Size = New System.Drawing.Size(812, 356)
        Me._container4.TabIndex = 179
        '
        '_header4
        '
        Me._header4.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(127, Byte), Integer))
        Me._header4.ForeColor = System.Drawing.SystemColors.Window
        Me._header4.Location = New System.Drawing.Point(-2, 0)
        Me._header4.Name = "_header4"
        Me._header4.Padding = New System.Windows.Forms.Padding(4)
        Me._header4.Size = New System.Drawing.Size(812, 20)
        Me._header4.TabIndex = 89
        Me._header4.Text = "４．維持管理・更新の配慮に関すること"
        '
        '_container4_details
        '
        Me._container4_details.Controls.Add(Me._container4_3)
        Me._container4_details.Controls.Add(Me._container4_2)
        Me._container4_details.Controls.Add(Me._container4_1)
        Me._container4_details.Location = New System.Drawing.Point(19, 23)
        Me._container4_details.Name = "_container4_details"
        Me._container4_details.Size = New System.Drawing.Size(781, 327)
        Me._container4_details.TabIndex = 173
        '
        '_container4_3
        '
        Me._container4_3.Controls.Add(Me.Label50)
        Me._container4_3.Controls.Add(Me.GroupBox89)
        Me._container4_3.Controls.Add(Me._header4_3)
        Me._container4_3.Controls.Add(Me.GroupBox90)
        Me._container4_3.Controls.Add(Me.GroupBox91)
        Me._container4_3.Location = New System.Drawing.Point(0, 219)
        Me._container4_3.Name = "_container4_3"
        Me._container4_3.Size = New System.Drawing.Size(771, 102)
        Me._container4_3.TabIndex = 168
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Green
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(2, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(767, 2)
        Me.Label50.TabIndex = 222
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me._method4_3_4)
        Me.GroupBox89.Controls.Add(Me._method4_3_3)
        Me.GroupBox89.Controls.Add(Me._method4_3_2)
        Me.GroupBox89.Controls.Add(Me._method4_3_1)
        Me.GroupBox89.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox89.TabIndex = 148
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "評価方法"
        '
        '_method4_3_4
        '
        Me._method4_3_4.AutoSize = True
        Me._method4_3_4.Location = New System.Drawing.Point(117, 17)
        Me._method4_3_4.Name = "_method4_3_4"
        Me._method4_3_4.Size = New System.Drawing.Size(32, 16)
        Me._method4_3_4.TabIndex = 42
        Me._method4_3_4.Text = "D"
        Me._method4_3_4.UseVisualStyleBackColor = True
        '
        '_method4_3_3
        '
        Me._method4_3_3.AutoSize = True
        Me._method4_3_3.Location = New System.Drawing.Point(80, 17)
        Me._method4_3_3.Name = "_method4_3_3"
        Me._method4_3_3.Size = New System.Drawing.Size(32, 16)
        Me._method4_3_3.TabIndex = 41
        Me._method4_3_3.Text = "C"
        Me._method4_3_3.UseVisualStyleBackColor = True
        '
        '_method4_3_2
        '
        Me._method4_3_2.AutoSize = True
        Me._method4_3_2.Location = New System.Drawing.Point(43, 17)
        Me._method4_3_2.Name = "_method4_3_2"
        Me._method4_3_2.Size = New System.Drawing.Size(32, 16)
        Me._method4_3_2.TabIndex = 40
        Me._method4_3_2.Text = "B"
        Me._method4_3_2.UseVisualStyleBackColor = True
        '
        '_method4_3_1
        '
        Me._method4_3_1.AutoSize = True
        Me._method4_3_1.Location = New System.Drawing.Point(6, 17)
        Me._method4_3_1.Name = "_method4_3_1"
        Me._method4_3_1.Size = New System.Drawing.Size(32, 16)
        Me._method4_3_1.TabIndex = 39
        Me._method4_3_1.Text = "A"
        Me._method4_3_1.UseVisualStyleBackColor = True
        '
        '_header4_3
        '
        Me._header4_3.AutoSize = True
        Me._header4_3.BackColor = System.Drawing.Color.White
        Me._header4_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header4_3.ForeColor = System.Drawing.Color.Green
        Me._header4_3.Location = New System.Drawing.Point(1, 1)
        Me._header4_3.Name = "_header4_3"
        Me._header4_3.Padding = New System.Windows.Forms.Padding(4)
        Me._header4_3.Size = New System.Drawing.Size(168, 20)
        Me._header4_3.TabIndex = 144
        Me._header4_3.Text = "4-3.更新対策（共用排水管）"
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me._rank4_3_4)
        Me.GroupBox90.Controls.Add(Me._rank4_3_3)
        Me.GroupBox90.Controls.Add(Me._rank4_3_2)
        Me.GroupBox90.Controls.Add(Me._rank4_3_1)
        Me.GroupBox90.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox90.TabIndex = 145
        Me.GroupBox90.TabStop = False
        Me.GroupBox90.Text = "等級"
        '
        '_rank4_3_4
        '
        Me._rank4_3_4.AutoSize = True
        Me._rank4_3_4.Location = New System.Drawing.Point(183, 17)
        Me._rank4_3_4.Name = "_rank4_3_4"
        Me._rank4_3_4.Size = New System.Drawing.Size(66, 16)
        Me._rank4_3_4.TabIndex = 42
        Me._rank4_3_4.TabStop = True
        Me._rank4_3_4.Text = "該当なし"
        Me._rank4_3_4.UseVisualStyleBackColor = True
        '
        '_rank4_3_3
        '
        Me._rank4_3_3.AutoSize = True
        Me._rank4_3_3.Location = New System.Drawing.Point(124, 18)
        Me._rank4_3_3.Name = "_rank4_3_3"
        Me._rank4_3_3.Size = New System.Drawing.Size(53, 16)
        Me._rank4_3_3.TabIndex = 36
        Me._rank4_3_3.TabStop = True
        Me._rank4_3_3.Text = "等級1"
        Me._rank4_3_3.UseVisualStyleBackColor = True
        '
        '_rank4_3_2
        '
        Me._rank4_3_2.AutoSize = True
        Me._rank4_3_2.Location = New System.Drawing.Point(65, 18)
        Me._rank4_3_2.Name = "_rank4_3_2"
        Me._rank4_3_2.Size = New System.Drawing.Size(53, 16)
        Me._rank4_3_2.TabIndex = 35
        Me._rank4_3_2.TabStop = True
        Me._rank4_3_2.Text = "等級2"
        Me._rank4_3_2.UseVisualStyleBackColor = True
        '
        '_rank4_3_1
        '
        Me._rank4_3_1.AutoSize = True
        Me._rank4_3_1.Location = New System.Drawing.Point(6, 18)
        Me._rank4_3_1.Name = "_rank4_3_1"
        Me._rank4_3_1.Size = New System.Drawing.Size(53, 16)
        Me._rank4_3_1.TabIndex = 34
        Me._rank4_3_1.TabStop = True
        Me._rank4_3_1.Text = "等級3"
        Me._rank4_3_1.UseVisualStyleBackColor = True
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me._number4_3_1)
        Me.GroupBox91.Controls.Add(Me._number4_3_2)
        Me.GroupBox91.Location = New System.Drawing.Point(561, 36)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(197, 60)
        Me.GroupBox91.TabIndex = 147
        Me.GroupBox91.TabStop = False
        Me.GroupBox91.Text = "認定番号等"
        '
        '_number4_3_1
        '
        Me._number4_3_1.BackColor = System.Drawing.SystemColors.Info
        Me._number4_3_1.Location = New System.Drawing.Point(6, 14)
        Me._number4_3_1.Name = "_number4_3_1"
        Me._number4_3_1.Size = New System.Drawing.Size(180, 19)
        Me._number4_3_1.TabIndex = 102
        '
        '_number4_3_2
        '
        Me._number4_3_2.BackColor = System.Drawing.SystemColors.Info
        Me._number4_3_2.Location = New System.Drawing.Point(6, 35)
        Me._number4_3_2.Name = "_number4_3_2"
        Me._number4_3_2.Size = New System.Drawing.Size(180, 19)
        Me._number4_3_2.TabIndex = 103
        '
        '_container4_2
        '
        Me._container4_2.Controls.Add(Me.Label49)
        Me._container4_2.Controls.Add(Me.GroupBox86)
        Me._container4_2.Controls.Add(Me._header4_2)
        Me._container4_2.Controls.Add(Me.GroupBox87)
        Me._container4_2.Controls.Add(Me.GroupBox88)
        Me._container4_2.Location = New System.Drawing.Point(0, 111)
        Me._container4_2.Name = "_container4_2"
        Me._container4_2.Size = New System.Drawing.Size(771, 102)
        Me._container4_2.TabIndex = 167
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Green
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(2, 21)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(767, 2)
        Me.Label49.TabIndex = 222
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me._method4_2_4)
        Me.GroupBox86.Controls.Add(Me._method4_2_3)
        Me.GroupBox86.Controls.Add(Me._method4_2_2)
        Me.GroupBox86.Controls.Add(Me._method4_2_1)
        Me.GroupBox86.Location = New System.Drawing.Point(399, 36)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(156, 42)
        Me.GroupBox86.TabIndex = 148
        Me.GroupBox86.TabStop = False
        Me.GroupBox86.Text = "評価方法"
        '
        '_method4_2_4
        '
        Me._method4_2_4.AutoSize = True
        Me._method4_2_4.Location = New System.Drawing.Point(117, 17)
        Me._method4_2_4.Name = "_method4_2_4"
        Me._method4_2_4.Size = New System.Drawing.Size(32, 16)
        Me._method4_2_4.TabIndex = 42
        Me._method4_2_4.Text = "D"
        Me._method4_2_4.UseVisualStyleBackColor = True
        '
        '_method4_2_3
        '
        Me._method4_2_3.AutoSize = True
        Me._method4_2_3.Location = New System.Drawing.Point(80, 17)
        Me._method4_2_3.Name = "_method4_2_3"
        Me._method4_2_3.Size = New System.Drawing.Size(32, 16)
        Me._method4_2_3.TabIndex = 41
        Me._method4_2_3.Text = "C"
        Me._method4_2_3.UseVisualStyleBackColor = True
        '
        '_method4_2_2
        '
        Me._method4_2_2.AutoSize = True
        Me._method4_2_2.Location = New System.Drawing.Point(43, 17)
        Me._method4_2_2.Name = "_method4_2_2"
        Me._method4_2_2.Size = New System.Drawing.Size(32, 16)
        Me._method4_2_2.TabIndex = 40
        Me._method4_2_2.Text = "B"
        Me._method4_2_2.UseVisualStyleBackColor = True
        '
        '_method4_2_1
        '
        Me._method4_2_1.AutoSize = True
        Me._method4_2_1.Location = New System.Drawing.Point(6, 17)
        Me._method4_2_1.Name = "_method4_2_1"
        Me._method4_2_1.Size = New System.Drawing.Size(32, 16)
        Me._method4_2_1.TabIndex = 39
        Me._method4_2_1.Text = "A"
        Me._method4_2_1.UseVisualStyleBackColor = True
        '
        '_header4_2
        '
        Me._header4_2.AutoSize = True
        Me._header4_2.BackColor = System.Drawing.Color.White
        Me._header4_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header4_2.ForeColor = System.Drawing.Color.Green
        Me._header4_2.Location = New System.Drawing.Point(1, 1)
        Me._header4_2.Name = "_header4_2"
        Me._header4_2.Padding = New System.Windows.Forms.Padding(4)
        Me._header4_2.Size = New System.Drawing.Size(207, 20)
        Me._header4_2.TabIndex = 144
        Me._header4_2.Text = "4-2.維持管理対策等級（共用配管）"
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me._rank4_2_4)
        Me.GroupBox87.Controls.Add(Me._rank4_2_3)
        Me.GroupBox87.Controls.Add(Me._rank4_2_2)
        Me.GroupBox87.Controls.Add(Me._rank4_2_1)
        Me.GroupBox87.Location = New System.Drawing.Point(15, 36)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(378, 42)
        Me.GroupBox87.TabIndex = 145
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "等級"
        '
        '_rank4_2_4
        '
        Me._rank4_2_4.AutoSize = True
        Me._rank4_2_4.Location = New System.Drawing.Point(183, 18)
        Me._rank4_2_4.Name = "_rank4_2_4"
        Me._rank4_2_4.Size = New System.Drawing.Size(66, 16)
        Me._rank4_2_4.TabIndex = 42
        Me._rank4_2_4.TabStop = True
        Me._rank4_2_4.Text = "該当なし"
        Me._rank4_2_4.UseVisualStyleBackColor = True
        '
        '_rank4_2_3
        '
        Me._rank4_2_3.AutoSize = True
        Me._rank4_2_3.Location = New System.Drawing.Point(124, 18)
        Me._rank4_2_3.Name = "_rank4_2_3"
        Me._rank4_2_3.Size = New System.Drawing.Size(53, 16)
        Me._rank4_2_3.TabIndex = 36
        Me._rank4_2_3.TabStop = True
        Me._rank4_2_3.Text = "等級1"
        Me._rank4_2_3.UseVisualStyleBackColor = True
        '
        '_rank4_2_2
        '
        Me._rank4_2_2.AutoSize = True
        Me._rank4_2_2.Location = New System.Drawing.Point(65, 18)
        Me._rank4_2_2.Name = "_rank4_2_2"
    End Sub

End Class
End Namespace

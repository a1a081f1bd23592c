Namespace ZALRETRA
Partial Class StartModifyWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label222.Location = New System.Drawing.Point(681, 308)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(40, 22)
        Me.Label222.TabIndex = 390
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label223.BackColor = System.Drawing.Color.White
        Me.Label223.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label223.Location = New System.Drawing.Point(681, 330)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(40, 22)
        Me.Label223.TabIndex = 391
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label224.BackColor = System.Drawing.Color.White
        Me.Label224.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label224.Location = New System.Drawing.Point(681, 352)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(40, 22)
        Me.Label224.TabIndex = 392
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label225.BackColor = System.Drawing.Color.White
        Me.Label225.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label225.Location = New System.Drawing.Point(681, 374)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(40, 22)
        Me.Label225.TabIndex = 393
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label226.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label226.Location = New System.Drawing.Point(681, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(40, 22)
        Me.Label226.TabIndex = 376
        Me.Label226.Text = "削除"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate10_1.AutoSize = True
        Me._separate10_1.Enabled = False
        Me._separate10_1.Location = New System.Drawing.Point(614, 489)
        Me._separate10_1.Name = "_separate10_1"
        Me._separate10_1.Size = New System.Drawing.Size(15, 14)
        Me._separate10_1.TabIndex = 24
        Me._separate10_1.UseVisualStyleBackColor = True
        Me._separate5_1new.AutoSize = True
        Me._separate5_1new.Location = New System.Drawing.Point(654, 313)
        Me._separate5_1new.Name = "_separate5_1new"
        Me._separate5_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate5_1new.TabIndex = 32
        Me._separate5_1new.UseVisualStyleBackColor = True
        Me._separate9_1.AutoSize = True
        Me._separate9_1.Enabled = False
        Me._separate9_1.Location = New System.Drawing.Point(614, 467)
        Me._separate9_1.Name = "_separate9_1"
        Me._separate9_1.Size = New System.Drawing.Size(15, 14)
        Me._separate9_1.TabIndex = 23
        Me._separate9_1.UseVisualStyleBackColor = True
        Me._separate4_1new.AutoSize = True
        Me._separate4_1new.Location = New System.Drawing.Point(654, 291)
        Me._separate4_1new.Name = "_separate4_1new"
        Me._separate4_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate4_1new.TabIndex = 30
        Me._separate4_1new.UseVisualStyleBackColor = True
        Me._separate8_4.AutoSize = True
        Me._separate8_4.Enabled = False
        Me._separate8_4.Location = New System.Drawing.Point(614, 445)
        Me._separate8_4.Name = "_separate8_4"
        Me._separate8_4.Size = New System.Drawing.Size(15, 14)
        Me._separate8_4.TabIndex = 22
        Me._separate8_4.UseVisualStyleBackColor = True
        Me._separate3_1new.AutoSize = True
        Me._separate3_1new.Location = New System.Drawing.Point(654, 269)
        Me._separate3_1new.Name = "_separate3_1new"
        Me._separate3_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate3_1new.TabIndex = 28
        Me._separate3_1new.UseVisualStyleBackColor = True
        Me._separate7_2.AutoSize = True
        Me._separate7_2.Enabled = False
        Me._separate7_2.Location = New System.Drawing.Point(614, 423)
        Me._separate7_2.Name = "_separate7_2"
        Me._separate7_2.Size = New System.Drawing.Size(15, 14)
        Me._separate7_2.TabIndex = 21
        Me._separate7_2.UseVisualStyleBackColor = True
        Me._separate2_6new.AutoSize = True
        Me._separate2_6new.Location = New System.Drawing.Point(654, 247)
        Me._separate2_6new.Name = "_separate2_6new"
        Me._separate2_6new.Size = New System.Drawing.Size(15, 14)
        Me._separate2_6new.TabIndex = 26
        Me._separate2_6new.UseVisualStyleBackColor = True
        Me._separate7_1new.AutoSize = True
        Me._separate7_1new.Location = New System.Drawing.Point(654, 401)
        Me._separate7_1new.Name = "_separate7_1new"
        Me._separate7_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate7_1new.TabIndex = 40
        Me._separate7_1new.UseVisualStyleBackColor = True
        Me._separate2_5new.AutoSize = True
        Me._separate2_5new.Location = New System.Drawing.Point(654, 225)
        Me._separate2_5new.Name = "_separate2_5new"
        Me._separate2_5new.Size = New System.Drawing.Size(15, 14)
        Me._separate2_5new.TabIndex = 24
        Me._separate2_5new.UseVisualStyleBackColor = True
        Me._separate7_1.AutoSize = True
        Me._separate7_1.Enabled = False
        Me._separate7_1.Location = New System.Drawing.Point(614, 401)
        Me._separate7_1.Name = "_separate7_1"
        Me._separate7_1.Size = New System.Drawing.Size(15, 14)
        Me._separate7_1.TabIndex = 20
        Me._separate7_1.UseVisualStyleBackColor = True
        Me._separate2_4new.AutoSize = True
        Me._separate2_4new.Location = New System.Drawing.Point(654, 203)
        Me._separate2_4new.Name = "_separate2_4new"
        Me._separate2_4new.Size = New System.Drawing.Size(15, 14)
        Me._separate2_4new.TabIndex = 22
        Me._separate2_4new.UseVisualStyleBackColor = True
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label107.Location = New System.Drawing.Point(0, 396)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(236, 44)
        Me.Label107.TabIndex = 7
        Me.Label107.Text = "７．光・視環境に関すること"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label72.BackColor = System.Drawing.Color.White
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.Location = New System.Drawing.Point(601, 396)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 22)
        Me.Label72.TabIndex = 62
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate2_1new.AutoSize = True
        Me._separate2_1new.Location = New System.Drawing.Point(654, 181)
        Me._separate2_1new.Name = "_separate2_1new"
        Me._separate2_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate2_1new.TabIndex = 20
        Me._separate2_1new.UseVisualStyleBackColor = True
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label113.Location = New System.Drawing.Point(0, 484)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(236, 22)
        Me.Label113.TabIndex = 10
        Me.Label113.Text = "10．防犯に関すること"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._separate1_3new.AutoSize = True
        Me._separate1_3new.Location = New System.Drawing.Point(654, 71)
        Me._separate1_3new.Name = "_separate1_3new"
        Me._separate1_3new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_3new.TabIndex = 10
        Me._separate1_3new.UseVisualStyleBackColor = True
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label111.Location = New System.Drawing.Point(0, 462)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(236, 22)
        Me.Label111.TabIndex = 9
        Me.Label111.Text = "９．高齢者等への配慮に関すること"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._separate1_7new.AutoSize = True
        Me._separate1_7new.Location = New System.Drawing.Point(654, 159)
        Me._separate1_7new.Name = "_separate1_7new"
        Me._separate1_7new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_7new.TabIndex = 18
        Me._separate1_7new.UseVisualStyleBackColor = True
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label109.Location = New System.Drawing.Point(0, 440)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(236, 22)
        Me.Label109.TabIndex = 8
        Me.Label109.Text = "８．音環境に関すること"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._separate1_6new.AutoSize = True
        Me._separate1_6new.Location = New System.Drawing.Point(654, 137)
        Me._separate1_6new.Name = "_separate1_6new"
        Me._separate1_6new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_6new.TabIndex = 16
        Me._separate1_6new.UseVisualStyleBackColor = True
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.Location = New System.Drawing.Point(601, 484)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(40, 22)
        Me.Label68.TabIndex = 66
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate1_4new.AutoSize = True
        Me._separate1_4new.Location = New System.Drawing.Point(654, 93)
        Me._separate1_4new.Name = "_separate1_4new"
        Me._separate1_4new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_4new.TabIndex = 12
        Me._separate1_4new.UseVisualStyleBackColor = True
        Me.Label69.BackColor = System.Drawing.Color.White
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.Location = New System.Drawing.Point(601, 462)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 22)
        Me.Label69.TabIndex = 65
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate1_5new.AutoSize = True
        Me._separate1_5new.Location = New System.Drawing.Point(654, 115)
        Me._separate1_5new.Name = "_separate1_5new"
        Me._separate1_5new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_5new.TabIndex = 14
        Me._separate1_5new.UseVisualStyleBackColor = True
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Location = New System.Drawing.Point(601, 440)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 22)
        Me.Label70.TabIndex = 64
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate1_2new.AutoSize = True
        Me._separate1_2new.Location = New System.Drawing.Point(654, 49)
        Me._separate1_2new.Name = "_separate1_2new"
        Me._separate1_2new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_2new.TabIndex = 8
        Me._separate1_2new.UseVisualStyleBackColor = True
        Me.Label71.BackColor = System.Drawing.Color.White
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Location = New System.Drawing.Point(601, 418)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 22)
        Me.Label71.TabIndex = 63
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Location = New System.Drawing.Point(641, 110)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 22)
        Me.Label38.TabIndex = 335
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label102.Location = New System.Drawing.Point(236, 396)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(365, 22)
        Me.Label102.TabIndex = 35
        Me.Label102.Text = "7-1 単純開口率"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(641, 88)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 22)
        Me.Label39.TabIndex = 334
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label100.Location = New System.Drawing.Point(236, 418)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(365, 22)
        Me.Label100.TabIndex = 36
        Me.Label100.Text = "7-2 方位別開口比"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._separate1_1new.AutoSize = True
        Me._separate1_1new.Location = New System.Drawing.Point(654, 27)
        Me._separate1_1new.Name = "_separate1_1new"
        Me._separate1_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate1_1new.TabIndex = 6
        Me._separate1_1new.UseVisualStyleBackColor = True
        Me._separate10_1new.AutoSize = True
        Me._separate10_1new.Location = New System.Drawing.Point(654, 489)
        Me._separate10_1new.Name = "_separate10_1new"
        Me._separate10_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate10_1new.TabIndex = 48
        Me._separate10_1new.UseVisualStyleBackColor = True
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(641, 132)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 22)
        Me.Label40.TabIndex = 336
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label98.Location = New System.Drawing.Point(236, 440)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(365, 22)
        Me.Label98.TabIndex = 37
        Me.Label98.Text = "8-4 透過損失等級(外壁開口部)"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Location = New System.Drawing.Point(641, 66)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 22)
        Me.Label41.TabIndex = 333
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate9_1new.AutoSize = True
        Me._separate9_1new.Location = New System.Drawing.Point(654, 467)
        Me._separate9_1new.Name = "_separate9_1new"
        Me._separate9_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate9_1new.TabIndex = 46
        Me._separate9_1new.UseVisualStyleBackColor = True
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(641, 154)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 22)
        Me.Label42.TabIndex = 337
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label96.Location = New System.Drawing.Point(236, 462)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(365, 22)
        Me.Label96.TabIndex = 38
        Me.Label96.Text = "9-1 高齢者等配慮対策等級(専用部分)"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(641, 44)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 22)
        Me.Label45.TabIndex = 332
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label94.Location = New System.Drawing.Point(236, 484)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(365, 22)
        Me.Label94.TabIndex = 39
        Me.Label94.Text = "10-1 開口部の侵入防止対策"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Location = New System.Drawing.Point(641, 176)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 22)
        Me.Label47.TabIndex = 338
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label51.BackColor = System.Drawing.Color.White
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Location = New System.Drawing.Point(641, 396)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 22)
        Me.Label51.TabIndex = 349
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Location = New System.Drawing.Point(641, 198)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(40, 22)
        Me.Label49.TabIndex = 339
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate8_4new.AutoSize = True
        Me._separate8_4new.Location = New System.Drawing.Point(654, 445)
        Me._separate8_4new.Name = "_separate8_4new"
        Me._separate8_4new.Size = New System.Drawing.Size(15, 14)
        Me._separate8_4new.TabIndex = 44
        Me._separate8_4new.UseVisualStyleBackColor = True
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Location = New System.Drawing.Point(641, 22)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 22)
        Me.Label50.TabIndex = 331
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Location = New System.Drawing.Point(641, 484)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(40, 22)
        Me.Label48.TabIndex = 353
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(641, 220)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 22)
        Me.Label52.TabIndex = 340
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Location = New System.Drawing.Point(641, 462)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 22)
        Me.Label46.TabIndex = 352
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate6_2new.AutoSize = True
        Me._separate6_2new.Location = New System.Drawing.Point(654, 379)
        Me._separate6_2new.Name = "_separate6_2new"
        Me._separate6_2new.Size = New System.Drawing.Size(15, 14)
        Me._separate6_2new.TabIndex = 38
        Me._separate6_2new.UseVisualStyleBackColor = True
        Me._separate7_2new.AutoSize = True
        Me._separate7_2new.Location = New System.Drawing.Point(654, 423)
        Me._separate7_2new.Name = "_separate7_2new"
        Me._separate7_2new.Size = New System.Drawing.Size(15, 14)
        Me._separate7_2new.TabIndex = 42
        Me._separate7_2new.UseVisualStyleBackColor = True
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.Location = New System.Drawing.Point(641, 242)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 22)
        Me.Label53.TabIndex = 341
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Location = New System.Drawing.Point(641, 440)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 22)
        Me.Label44.TabIndex = 351
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate6_1new.AutoSize = True
        Me._separate6_1new.Location = New System.Drawing.Point(654, 357)
        Me._separate6_1new.Name = "_separate6_1new"
        Me._separate6_1new.Size = New System.Drawing.Size(15, 14)
        Me._separate6_1new.TabIndex = 36
        Me._separate6_1new.UseVisualStyleBackColor = True
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Location = New System.Drawing.Point(641, 418)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 22)
        Me.Label43.TabIndex = 350
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label54.Location = New System.Drawing.Point(641, 264)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(40, 22)
        Me.Label54.TabIndex = 342
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate5_2new.AutoSize = True
        Me._separate5_2new.Location = New System.Drawing.Point(654, 335)
        Me._separate5_2new.Name = "_separate5_2new"
        Me._separate5_2new.Size = New System.Drawing.Size(15, 14)
        Me._separate5_2new.TabIndex = 34
        Me._separate5_2new.UseVisualStyleBackColor = True
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Location = New System.Drawing.Point(641, 286)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 22)
        Me.Label55.TabIndex = 343
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label56.Location = New System.Drawing.Point(641, 308)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(40, 22)
        Me.Label56.TabIndex = 344
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label57.Location = New System.Drawing.Point(641, 330)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(40, 22)
        Me.Label57.TabIndex = 345
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label58.Location = New System.Drawing.Point(641, 352)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 22)
        Me.Label58.TabIndex = 346
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label59.BackColor = System.Drawing.Color.White
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label59.Location = New System.Drawing.Point(641, 374)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(40, 22)
        Me.Label59.TabIndex = 347
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate5_1.AutoSize = True
        Me._separate5_1.Enabled = False
        Me._separate5_1.Location = New System.Drawing.Point(614, 313)
        Me._separate5_1.Name = "_separate5_1"
        Me._separate5_1.Size = New System.Drawing.Size(15, 14)
        Me._separate5_1.TabIndex = 15
        Me._separate5_1.UseVisualStyleBackColor = True
        Me._separate4_1.AutoCheck = False
        Me._separate4_1.AutoSize = True
        Me._separate4_1.Checked = True
        Me._separate4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate4_1.Enabled = False
        Me._separate4_1.Location = New System.Drawing.Point(614, 291)
        Me._separate4_1.Name = "_separate4_1"
        Me._separate4_1.Size = New System.Drawing.Size(15, 14)
        Me._separate4_1.TabIndex = 14
        Me._separate4_1.UseVisualStyleBackColor = True
        Me._separate3_1.AutoCheck = False
        Me._separate3_1.AutoSize = True
        Me._separate3_1.Checked = True
        Me._separate3_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate3_1.Enabled = False
        Me._separate3_1.Location = New System.Drawing.Point(614, 269)
        Me._separate3_1.Name = "_separate3_1"
        Me._separate3_1.Size = New System.Drawing.Size(15, 14)
        Me._separate3_1.TabIndex = 13
        Me._separate3_1.UseVisualStyleBackColor = True
        Me._separate2_6.AutoSize = True
        Me._separate2_6.Enabled = False
        Me._separate2_6.Location = New System.Drawing.Point(614, 247)
        Me._separate2_6.Name = "_separate2_6"
        Me._separate2_6.Size = New System.Drawing.Size(15, 14)
        Me._separate2_6.TabIndex = 11
        Me._separate2_6.UseVisualStyleBackColor = True
        Me._separate2_5.AutoSize = True
        Me._separate2_5.Enabled = False
        Me._separate2_5.Location = New System.Drawing.Point(614, 225)
        Me._separate2_5.Name = "_separate2_5"
        Me._separate2_5.Size = New System.Drawing.Size(15, 14)
        Me._separate2_5.TabIndex = 10
        Me._separate2_5.UseVisualStyleBackColor = True
        Me._separate2_4.AutoSize = True
        Me._separate2_4.Enabled = False
        Me._separate2_4.Location = New System.Drawing.Point(614, 203)
        Me._separate2_4.Name = "_separate2_4"
        Me._separate2_4.Size = New System.Drawing.Size(15, 14)
        Me._separate2_4.TabIndex = 9
        Me._separate2_4.UseVisualStyleBackColor = True
        Me._separate2_1.AutoSize = True
        Me._separate2_1.Enabled = False
        Me._separate2_1.Location = New System.Drawing.Point(614, 181)
        Me._separate2_1.Name = "_separate2_1"
        Me._separate2_1.Size = New System.Drawing.Size(15, 14)
        Me._separate2_1.TabIndex = 8
        Me._separate2_1.UseVisualStyleBackColor = True
        Me._separate1_3.AutoCheck = False
        Me._separate1_3.AutoSize = True
        Me._separate1_3.Checked = True
        Me._separate1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_3.Enabled = False
        Me._separate1_3.Location = New System.Drawing.Point(614, 71)
        Me._separate1_3.Name = "_separate1_3"
        Me._separate1_3.Size = New System.Drawing.Size(15, 14)
        Me._separate1_3.TabIndex = 3
        Me._separate1_3.UseVisualStyleBackColor = True
        Me._separate1_7.AutoCheck = False
        Me._separate1_7.AutoSize = True
        Me._separate1_7.Checked = True
        Me._separate1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_7.Enabled = False
        Me._separate1_7.Location = New System.Drawing.Point(614, 159)
        Me._separate1_7.Name = "_separate1_7"
        Me._separate1_7.Size = New System.Drawing.Size(15, 14)
        Me._separate1_7.TabIndex = 7
        Me._separate1_7.UseVisualStyleBackColor = True
        Me._separate1_6.AutoCheck = False
        Me._separate1_6.AutoSize = True
        Me._separate1_6.Checked = True
        Me._separate1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_6.Enabled = False
        Me._separate1_6.Location = New System.Drawing.Point(614, 137)
        Me._separate1_6.Name = "_separate1_6"
        Me._separate1_6.Size = New System.Drawing.Size(15, 14)
        Me._separate1_6.TabIndex = 6
        Me._separate1_6.UseVisualStyleBackColor = True
        Me._separate1_4.AutoSize = True
        Me._separate1_4.Enabled = False
        Me._separate1_4.Location = New System.Drawing.Point(614, 93)
        Me._separate1_4.Name = "_separate1_4"
        Me._separate1_4.Size = New System.Drawing.Size(15, 14)
        Me._separate1_4.TabIndex = 4
        Me._separate1_4.UseVisualStyleBackColor = True
        Me._separate1_5.AutoSize = True
        Me._separate1_5.Enabled = False
        Me._separate1_5.Location = New System.Drawing.Point(614, 115)
        Me._separate1_5.Name = "_separate1_5"
        Me._separate1_5.Size = New System.Drawing.Size(15, 14)
        Me._separate1_5.TabIndex = 5
        Me._separate1_5.UseVisualStyleBackColor = True
        Me._separate1_2.AutoSize = True
        Me._separate1_2.Enabled = False
        Me._separate1_2.Location = New System.Drawing.Point(614, 49)
        Me._separate1_2.Name = "_separate1_2"
        Me._separate1_2.Size = New System.Drawing.Size(15, 14)
        Me._separate1_2.TabIndex = 2
        Me._separate1_2.UseVisualStyleBackColor = True
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label93.Location = New System.Drawing.Point(0, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(601, 22)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "性　能　表　示　項　目"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Location = New System.Drawing.Point(641, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 22)
        Me.Label37.TabIndex = 307
        Me.Label37.Text = "変更"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label87.BackColor = System.Drawing.Color.White
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.Location = New System.Drawing.Point(601, 110)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 22)
        Me.Label87.TabIndex = 47
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label88.BackColor = System.Drawing.Color.White
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label88.Location = New System.Drawing.Point(601, 88)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 22)
        Me.Label88.TabIndex = 46
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate1_1.AutoSize = True
        Me._separate1_1.Checked = True
        Me._separate1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_1.Enabled = False
        Me._separate1_1.Location = New System.Drawing.Point(614, 27)
        Me._separate1_1.Name = "_separate1_1"
        Me._separate1_1.Size = New System.Drawing.Size(15, 14)
        Me._separate1_1.TabIndex = 1
        Me._separate1_1.UseVisualStyleBackColor = True
        Me.Label86.BackColor = System.Drawing.Color.LightCyan
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label86.Location = New System.Drawing.Point(601, 132)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 22)
        Me.Label86.TabIndex = 48
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label89.BackColor = System.Drawing.Color.LightCyan
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label89.Location = New System.Drawing.Point(601, 66)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(40, 22)
        Me.Label89.TabIndex = 45
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label127.Location = New System.Drawing.Point(236, 154)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(365, 22)
        Me.Label127.TabIndex = 17
        Me.Label127.Text = "1-7 基礎の構造方法及び形式等"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label85.BackColor = System.Drawing.Color.LightCyan
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label85.Location = New System.Drawing.Point(601, 154)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 22)
        Me.Label85.TabIndex = 49
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label126.Location = New System.Drawing.Point(236, 176)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(365, 22)
        Me.Label126.TabIndex = 18
        Me.Label126.Text = "2-1 感知警報装置設置等級(自住戸火災時)"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label90.BackColor = System.Drawing.Color.White
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label90.Location = New System.Drawing.Point(601, 44)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(40, 22)
        Me.Label90.TabIndex = 44
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label125.Location = New System.Drawing.Point(236, 132)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(365, 22)
        Me.Label125.TabIndex = 16
        Me.Label125.Text = "1-6 地盤または杭の許容支持力等及びその設定方法)"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label84.BackColor = System.Drawing.Color.White
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label84.Location = New System.Drawing.Point(601, 176)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 22)
        Me.Label84.TabIndex = 50
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label124.Location = New System.Drawing.Point(236, 198)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(365, 22)
        Me.Label124.TabIndex = 21
        Me.Label124.Text = "2-4 脱出対策(火災時)"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label83.Location = New System.Drawing.Point(601, 198)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 22)
        Me.Label83.TabIndex = 51
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label91.BackColor = System.Drawing.Color.LightCyan
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label91.Location = New System.Drawing.Point(601, 22)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 22)
        Me.Label91.TabIndex = 43
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label123.Location = New System.Drawing.Point(236, 110)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(365, 22)
        Me.Label123.TabIndex = 15
        Me.Label123.Text = "1-5 耐積雪等級(構造躯耐の倒壊等防止及び損傷防止)"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label82.Location = New System.Drawing.Point(601, 220)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 22)
        Me.Label82.TabIndex = 52
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate6_2.AutoSize = True
        Me._separate6_2.Enabled = False
        Me._separate6_2.Location = New System.Drawing.Point(614, 379)
        Me._separate6_2.Name = "_separate6_2"
        Me._separate6_2.Size = New System.Drawing.Size(15, 14)
        Me._separate6_2.TabIndex = 18
        Me._separate6_2.UseVisualStyleBackColor = True
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label92.Location = New System.Drawing.Point(601, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(40, 22)
        Me.Label92.TabIndex = 41
        Me.Label92.Text = "選択"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.Location = New System.Drawing.Point(236, 220)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(365, 22)
        Me.Label122.TabIndex = 22
        Me.Label122.Text = "2-5 耐火等級(延焼のおそれのある部分(開口部))"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label81.BackColor = System.Drawing.Color.White
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Location = New System.Drawing.Point(601, 242)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(40, 22)
        Me.Label81.TabIndex = 53
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._separate6_1.AutoSize = True
        Me._separate6_1.Enabled = False
        Me._separate6_1.Location = New System.Drawing.Point(614, 357)
        Me._separate6_1.Name = "_separate6_1"
        Me._separate6_1.Size = New System.Drawing.Size(15, 14)
        Me._separate6_1.TabIndex = 17
        Me._separate6_1.UseVisualStyleBackColor = True
        Me.Label79.BackColor = System.Drawing.Color.LightCyan
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Location = New System.Drawing.Point(601, 264)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(40, 22)
        Me.Label79.TabIndex = 55
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label121.Location = New System.Drawing.Point(236, 88)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(365, 22)
        Me.Label121.TabIndex = 14
        Me.Label121.Text = "1-4 耐風等級(構造躯体の倒壊等防止及び損傷防止)"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label95.Location = New System.Drawing.Point(0, 286)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(236, 22)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "４．維持管理・更新の配慮に関すること"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._separate5_2.AutoSize = True
        Me._separate5_2.Enabled = False
        Me._separate5_2.Location = New System.Drawing.Point(614, 335)
        Me._separate5_2.Name = "_separate5_2"
        Me._separate5_2.Size = New System.Drawing.Size(15, 14)
        Me._separate5_2.TabIndex = 16
        Me._separate5_2.UseVisualStyleBackColor = True
        Me.Label78.BackColor = System.Drawing.Color.LightCyan
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.Location = New System.Drawing.Point(601, 286)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 22)
        Me.Label78.TabIndex = 56
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label120.Location = New System.Drawing.Point(236, 242)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(365, 22)
        Me.Label120.TabIndex = 23
        Me.Label120.Text = "2-6 耐火等級(延焼のおそれのある部分(開口部以外))"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Location = New System.Drawing.Point(601, 308)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(40, 22)
        Me.Label77.TabIndex = 57
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label97.Location = New System.Drawing.Point(0, 22)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(236, 154)
        Me.Label97.TabIndex = 2
        Me.Label97.Text = "１．構造の安定に関すること"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label119.Location = New System.Drawing.Point(236, 66)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(365, 22)
        Me.Label119.TabIndex = 13
        Me.Label119.Text = "1-3 その他(地震に対する構造躯体の倒壊等防止及び損傷防止)"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.Location = New System.Drawing.Point(601, 330)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 22)
        Me.Label76.TabIndex = 58
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._box6_1.BackColor = System.Drawing.Color.White
        Me._box6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._box6_1.Location = New System.Drawing.Point(601, 352)
        Me._box6_1.Name = "_box6_1"
        Me._box6_1.Size = New System.Drawing.Size(40, 22)
        Me._box6_1.TabIndex = 59
        Me._box6_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label117.Location = New System.Drawing.Point(236, 44)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(365, 22)
        Me.Label117.TabIndex = 12
        Me.Label117.Text = "1-2 耐震等級(構造躯体の損傷防止)"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label99.Location = New System.Drawing.Point(0, 176)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(236, 88)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "２．火災時の安定に関すること"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._box6_2.BackColor = System.Drawing.Color.White
        Me._box6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._box6_2.Location = New System.Drawing.Point(601, 374)
        Me._box6_2.Name = "_box6_2"
        Me._box6_2.Size = New System.Drawing.Size(40, 22)
        Me._box6_2.TabIndex = 60
        Me._box6_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label116.Location = New System.Drawing.Point(236, 264)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(365, 22)
        Me.Label116.TabIndex = 25
        Me.Label116.Text = "3-1 劣化対策等級(構造躯体等)"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Location = New System.Drawing.Point(0, 264)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(236, 22)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "３．劣化の軽減に関すること"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label115.Location = New System.Drawing.Point(236, 22)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(365, 22)
        Me.Label115.TabIndex = 11
        Me.Label115.Text = "1-1 耐震等級(構造躯体の倒壊等防止)"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label103.Location = New System.Drawing.Point(0, 308)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(236, 44)
        Me.Label103.TabIndex = 5
        Me.Label103.Text = "５．温熱環境・エネルギー消費量に関すること"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label114.Location = New System.Drawing.Point(236, 286)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(365, 22)
        Me.Label114.TabIndex = 26
        Me.Label114.Text = "4-1 維持管理対策等級(専用配管)"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._title6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._title6.Location = New System.Drawing.Point(0, 352)
        Me._title6.Name = "_title6"
        Me._title6.Size = New System.Drawing.Size(236, 44)
        Me._title6.TabIndex = 6
        Me._title6.Text = "６．空気環境に関すること"
        Me._title6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._title6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._title6_2.Location = New System.Drawing.Point(236, 374)
        Me._title6_2.Name = "_title6_2"
        Me._title6_2.Size = New System.Drawing.Size(365, 22)
        Me._title6_2.TabIndex = 33
        Me._title6_2.Text = "6-2 換気対策"
        Me._title6_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label112.Location = New System.Drawing.Point(236, 308)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(365, 22)
        Me.Label112.TabIndex = 30
        Me.Label112.Text = "5-1 断熱等性能等級"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._title6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._title6_1.Location = New System.Drawing.Point(236, 352)
        Me._title6_1.Name = "_title6_1"
        Me._title6_1.Size = New System.Drawing.Size(365, 22)
        Me._title6_1.TabIndex = 32
        Me._title6_1.Text = "6-1 ホルムアルデヒド対策(内装及び天井裏等)"
        Me._title6_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label110.Location = New System.Drawing.Point(236, 330)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(365, 22)
        Me.Label110.TabIndex = 31
        Me.Label110.Text = "5-2 一次エネルギー消費量等級"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '_dwellingPage
        Me._dwellingPage.BackColor = System.Drawing.SystemColors.Control
        Me._dwellingPage.Controls.Add(Me._dwellingContainer)
        Me._dwellingPage.Location = New System.Drawing.Point(4, 22)
        Me._dwellingPage.Name = "_dwellingPage"
        Me._dwellingPage.Padding = New System.Windows.Forms.Padding(3)
        Me._dwellingPage.Size = New System.Drawing.Size(751, 715)
        Me._dwellingPage.TabIndex = 1
        Me._dwellingPage.Text = "併用住宅"
        '_dwellingContainer
        Me._dwellingContainer.Controls.Add(Me._dwelling7_2del)
        Me._dwellingContainer.Controls.Add(Me.Label227)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_4del)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_1del)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_5del)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_4del)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_2del)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_3del)
        Me._dwellingContainer.Controls.Add(Me.Label228)
        Me._dwellingContainer.Controls.Add(Me.Label229)
        Me._dwellingContainer.Controls.Add(Me._dwelling9_2del)
        Me._dwellingContainer.Controls.Add(Me.Label230)
        Me._dwellingContainer.Controls.Add(Me.Label231)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_7del)
        Me._dwellingContainer.Controls.Add(Me.Label232)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_4del)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_2del)
        Me._dwellingContainer.Controls.Add(Me.Label233)
        Me._dwellingContainer.Controls.Add(Me.Label234)
        Me._dwellingContainer.Controls.Add(Me.Label235)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_3del)
        Me._dwellingContainer.Controls.Add(Me._dwelling6_2del)
        Me._dwellingContainer.Controls.Add(Me.Label236)
        Me._dwellingContainer.Controls.Add(Me.label468)
        Me._dwellingContainer.Controls.Add(Me._dwelling6_1del)
        Me._dwellingContainer.Controls.Add(Me.Label238)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_1del)
        Me._dwellingContainer.Controls.Add(Me._dwelling5_2del)
        Me._dwellingContainer.Controls.Add(Me.Label239)
        Me._dwellingContainer.Controls.Add(Me.Label240)
        Me._dwellingContainer.Controls.Add(Me._dwelling5_1del)
        Me._dwellingContainer.Controls.Add(Me.Label241)
        Me._dwellingContainer.Controls.Add(Me.Label242)
        Me._dwellingContainer.Controls.Add(Me._dwelling10_1del)
        Me._dwellingContainer.Controls.Add(Me.Label243)
        Me._dwellingContainer.Controls.Add(Me._dwelling9_1del)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_6del)
        Me._dwellingContainer.Controls.Add(Me.Label244)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_2del)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_5del)
        Me._dwellingContainer.Controls.Add(Me.Label245)
        Me._dwellingContainer.Controls.Add(Me.Label246)
        Me._dwellingContainer.Controls.Add(Me.Label247)
        Me._dwellingContainer.Controls.Add(Me.Label248)
        Me._dwellingContainer.Controls.Add(Me._dwelling7_1del)
        Me._dwellingContainer.Controls.Add(Me.Label249)
        Me._dwellingContainer.Controls.Add(Me.Label250)
        Me._dwellingContainer.Controls.Add(Me.Label251)
        Me._dwellingContainer.Controls.Add(Me.Label252)
        Me._dwellingContainer.Controls.Add(Me.Label253)
        Me._dwellingContainer.Controls.Add(Me.Label254)
        Me._dwellingContainer.Controls.Add(Me.Label255)
        Me._dwellingContainer.Controls.Add(Me.Label256)
        Me._dwellingContainer.Controls.Add(Me.Label257)
        Me._dwellingContainer.Controls.Add(Me.Label258)
        Me._dwellingContainer.Controls.Add(Me._dwelling10_1)
        Me._dwellingContainer.Controls.Add(Me._dwelling9_2)
        Me._dwellingContainer.Controls.Add(Me._dwelling9_1)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_4)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_3)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_2)
        Me._dwellingContainer.Controls.Add(Me._dwelling7_2new)
        Me._dwellingContainer.Controls.Add(Me.Label195)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_1)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_4new)
        Me._dwellingContainer.Controls.Add(Me._dwelling7_2)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_1new)
        Me._dwellingContainer.Controls.Add(Me._dwelling7_1)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_7new)
        Me._dwellingContainer.Controls.Add(Me.Label163)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_6new)
        Me._dwellingContainer.Controls.Add(Me.Label129)
        Me._dwellingContainer.Controls.Add(Me.Label162)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_5new)
        Me._dwellingContainer.Controls.Add(Me.Label161)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_4new)
        Me._dwellingContainer.Controls.Add(Me.Label160)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_3new)
        Me._dwellingContainer.Controls.Add(Me.Label159)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_2new)
        Me._dwellingContainer.Controls.Add(Me.Label164)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_3new)
        Me._dwellingContainer.Controls.Add(Me.Label153)
        Me._dwellingContainer.Controls.Add(Me.Label61)
        Me._dwellingContainer.Controls.Add(Me.Label188)
        Me._dwellingContainer.Controls.Add(Me._dwelling4_3new)
        Me._dwellingContainer.Controls.Add(Me.Label187)
        Me._dwellingContainer.Controls.Add(Me.Label62)
        Me._dwellingContainer.Controls.Add(Me._dwelling9_2new)
        Me._dwellingContainer.Controls.Add(Me._dwelling4_2new)
        Me._dwellingContainer.Controls.Add(Me.Label64)
        Me._dwellingContainer.Controls.Add(Me.Label63)
        Me._dwellingContainer.Controls.Add(Me.Label190)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_7new)
        Me._dwellingContainer.Controls.Add(Me.Label189)
        Me._dwellingContainer.Controls.Add(Me.Label65)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_4new)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_2new)
        Me._dwellingContainer.Controls.Add(Me.Label154)
        Me._dwellingContainer.Controls.Add(Me.Label74)
        Me._dwellingContainer.Controls.Add(Me.Label66)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_1new)
        Me._dwellingContainer.Controls.Add(Me.Label155)
        Me._dwellingContainer.Controls.Add(Me.Label75)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_3new)
        Me._dwellingContainer.Controls.Add(Me._dwelling6_2new)
        Me._dwellingContainer.Controls.Add(Me.Label156)
        Me._dwellingContainer.Controls.Add(Me.Label104)
        Me._dwellingContainer.Controls.Add(Me.Label67)
        Me._dwellingContainer.Controls.Add(Me._dwelling6_1new)
        Me._dwellingContainer.Controls.Add(Me.Label157)
        Me._dwellingContainer.Controls.Add(Me.Label105)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_1new)
        Me._dwellingContainer.Controls.Add(Me._dwelling5_2new)
        Me._dwellingContainer.Controls.Add(Me.Label34)
        Me._dwellingContainer.Controls.Add(Me.Label106)
        Me._dwellingContainer.Controls.Add(Me.Label73)
        Me._dwellingContainer.Controls.Add(Me._dwelling5_1new)
        Me._dwellingContainer.Controls.Add(Me.Label158)
        Me._dwellingContainer.Controls.Add(Me.Label108)
        Me._dwellingContainer.Controls.Add(Me.Label33)
        Me._dwellingContainer.Controls.Add(Me._dwelling4_1new)
        Me._dwellingContainer.Controls.Add(Me.Label80)
        Me._dwellingContainer.Controls.Add(Me.Label183)
        Me._dwellingContainer.Controls.Add(Me._dwelling10_1new)
        Me._dwellingContainer.Controls.Add(Me._dwelling3_1new)
        Me._dwellingContainer.Controls.Add(Me.Label118)
        Me._dwellingContainer.Controls.Add(Me.Label186)
        Me._dwellingContainer.Controls.Add(Me._dwelling9_1new)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_6new)
        Me._dwellingContainer.Controls.Add(Me.Label128)
        Me._dwellingContainer.Controls.Add(Me.Label192)
        Me._dwellingContainer.Controls.Add(Me._dwelling8_2new)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_5new)
        Me._dwellingContainer.Controls.Add(Me.Label207)
        Me._dwellingContainer.Controls.Add(Me.Label193)
        Me._dwellingContainer.Controls.Add(Me.Label206)
        Me._dwellingContainer.Controls.Add(Me.Label194)
        Me._dwellingContainer.Controls.Add(Me._dwelling7_1new)
        Me._dwellingContainer.Controls.Add(Me.Label196)
        Me._dwellingContainer.Controls.Add(Me.Label205)
        Me._dwellingContainer.Controls.Add(Me.Label197)
        Me._dwellingContainer.Controls.Add(Me.Label204)
        Me._dwellingContainer.Controls.Add(Me.Label198)
        Me._dwellingContainer.Controls.Add(Me.Label202)
        Me._dwellingContainer.Controls.Add(Me.Label199)
        Me._dwellingContainer.Controls.Add(Me.Label200)
        Me._dwellingContainer.Controls.Add(Me.Label201)
        Me._dwellingContainer.Controls.Add(Me.Label203)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_4)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_1)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_7)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_6)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_5)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_4)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_3)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_2)
        Me._dwellingContainer.Controls.Add(Me.Label36)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_3)
        Me._dwellingContainer.Controls.Add(Me.Label135)
        Me._dwellingContainer.Controls.Add(Me.Label22)
        Me._dwellingContainer.Controls.Add(Me.Label134)
        Me._dwellingContainer.Controls.Add(Me.Label28)
        Me._dwellingContainer.Controls.Add(Me.Label133)
        Me._dwellingContainer.Controls.Add(Me._dwelling4_3)
        Me._dwellingContainer.Controls.Add(Me.Label132)
        Me._dwellingContainer.Controls.Add(Me.Label29)
    End Sub

End Class
End Namespace

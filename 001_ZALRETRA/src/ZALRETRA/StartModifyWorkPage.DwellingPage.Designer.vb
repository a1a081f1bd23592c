Namespace ZALRETRA
Partial Public Class StartModifyWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me._dwellingContainer.Controls.Add(Me.Label131)
        Me._dwellingContainer.Controls.Add(Me._dwelling4_2)
        Me._dwellingContainer.Controls.Add(Me._titleH6)
        Me._dwellingContainer.Controls.Add(Me.Label30)
        Me._dwellingContainer.Controls.Add(Me.Label31)
        Me._dwellingContainer.Controls.Add(Me.Label32)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_7)
        Me._dwellingContainer.Controls.Add(Me.Label35)
        Me._dwellingContainer.Controls.Add(Me.Label191)
        Me._dwellingContainer.Controls.Add(Me._titleH6_2)
        Me._dwellingContainer.Controls.Add(Me._titleH6_1)
        Me._dwellingContainer.Controls.Add(Me.Label150)
        Me._dwellingContainer.Controls.Add(Me.Label149)
        Me._dwellingContainer.Controls.Add(Me.Label148)
        Me._dwellingContainer.Controls.Add(Me.Label147)
        Me._dwellingContainer.Controls.Add(Me.Label146)
        Me._dwellingContainer.Controls.Add(Me.Label145)
        Me._dwellingContainer.Controls.Add(Me.Label144)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_2)
        Me._dwellingContainer.Controls.Add(Me.Label143)
        Me._dwellingContainer.Controls.Add(Me.Label184)
        Me._dwellingContainer.Controls.Add(Me.Label142)
        Me._dwellingContainer.Controls.Add(Me.Label185)
        Me._dwellingContainer.Controls.Add(Me.Label141)
        Me._dwellingContainer.Controls.Add(Me._dwelling1_1)
        Me._dwellingContainer.Controls.Add(Me.Label140)
        Me._dwellingContainer.Controls.Add(Me.Label139)
        Me._dwellingContainer.Controls.Add(Me.Label138)
        Me._dwellingContainer.Controls.Add(Me.Label137)
        Me._dwellingContainer.Controls.Add(Me.Label136)
        Me._dwellingContainer.Controls.Add(Me.Label182)
        Me._dwellingContainer.Controls.Add(Me._dwelling6_2)
        Me._dwellingContainer.Controls.Add(Me.Label181)
        Me._dwellingContainer.Controls.Add(Me._dwelling6_1)
        Me._dwellingContainer.Controls.Add(Me.Label180)
        Me._dwellingContainer.Controls.Add(Me._dwelling5_2)
        Me._dwellingContainer.Controls.Add(Me.Label179)
        Me._dwellingContainer.Controls.Add(Me._dwelling5_1)
        Me._dwellingContainer.Controls.Add(Me.Label178)
        Me._dwellingContainer.Controls.Add(Me._dwelling4_1)
        Me._dwellingContainer.Controls.Add(Me.Label177)
        Me._dwellingContainer.Controls.Add(Me._dwelling3_1)
        Me._dwellingContainer.Controls.Add(Me.Label176)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_6)
        Me._dwellingContainer.Controls.Add(Me.Label175)
        Me._dwellingContainer.Controls.Add(Me._dwelling2_5)
        Me._dwellingContainer.Controls.Add(Me.Label174)
        Me._dwellingContainer.Controls.Add(Me.Label173)
        Me._dwellingContainer.Controls.Add(Me.Label172)
        Me._dwellingContainer.Controls.Add(Me.Label171)
        Me._dwellingContainer.Controls.Add(Me.Label170)
        Me._dwellingContainer.Controls.Add(Me.Label169)
        Me._dwellingContainer.Controls.Add(Me.Label168)
        Me._dwellingContainer.Controls.Add(Me.Label167)
        Me._dwellingContainer.Controls.Add(Me.Label166)
        Me._dwellingContainer.Controls.Add(Me.Label165)
        Me._dwellingContainer.Location = New System.Drawing.Point(0, 0)
        Me._dwellingContainer.Name = "_dwellingContainer"
        Me._dwellingContainer.Size = New System.Drawing.Size(729, 710)
        Me._dwellingContainer.TabIndex = 228
        '
        '_dwelling7_2del
        '
        Me._dwelling7_2del.AutoSize = True
        Me._dwelling7_2del.Location = New System.Drawing.Point(694, 533)
        Me._dwelling7_2del.Name = "_dwelling7_2del"
        Me._dwelling7_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_2del.TabIndex = 53
        Me._dwelling7_2del.UseVisualStyleBackColor = True
        '
        'Label227
        '
        Me.Label227.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label227.Location = New System.Drawing.Point(681, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(40, 22)
        Me.Label227.TabIndex = 322
        Me.Label227.Text = "変更"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling2_4del
        '
        Me._dwelling2_4del.AutoSize = True
        Me._dwelling2_4del.Location = New System.Drawing.Point(694, 247)
        Me._dwelling2_4del.Name = "_dwelling2_4del"
        Me._dwelling2_4del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_4del.TabIndex = 27
        Me._dwelling2_4del.UseVisualStyleBackColor = True
        '
        '_dwelling2_1del
        '
        Me._dwelling2_1del.AutoSize = True
        Me._dwelling2_1del.Location = New System.Drawing.Point(694, 181)
        Me._dwelling2_1del.Name = "_dwelling2_1del"
        Me._dwelling2_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_1del.TabIndex = 21
        Me._dwelling2_1del.UseVisualStyleBackColor = True
        '
        '_dwelling1_5del
        '
        Me._dwelling1_5del.AutoSize = True
        Me._dwelling1_5del.Location = New System.Drawing.Point(694, 115)
        Me._dwelling1_5del.Name = "_dwelling1_5del"
        Me._dwelling1_5del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_5del.TabIndex = 15
        Me._dwelling1_5del.UseVisualStyleBackColor = True
        '
        '_dwelling1_4del
        '
        Me._dwelling1_4del.AutoSize = True
        Me._dwelling1_4del.Location = New System.Drawing.Point(694, 93)
        Me._dwelling1_4del.Name = "_dwelling1_4del"
        Me._dwelling1_4del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_4del.TabIndex = 13
        Me._dwelling1_4del.UseVisualStyleBackColor = True
        '
        '_dwelling1_2del
        '
        Me._dwelling1_2del.AutoSize = True
        Me._dwelling1_2del.Location = New System.Drawing.Point(694, 49)
        Me._dwelling1_2del.Name = "_dwelling1_2del"
        Me._dwelling1_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_2del.TabIndex = 9
        Me._dwelling1_2del.UseVisualStyleBackColor = True
        '
        '_dwelling2_3del
        '
        Me._dwelling2_3del.AutoSize = True
        Me._dwelling2_3del.Location = New System.Drawing.Point(694, 225)
        Me._dwelling2_3del.Name = "_dwelling2_3del"
        Me._dwelling2_3del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_3del.TabIndex = 25
        Me._dwelling2_3del.UseVisualStyleBackColor = True
        '
        'Label228
        '
        Me.Label228.BackColor = System.Drawing.Color.White
        Me.Label228.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label228.Location = New System.Drawing.Point(681, 220)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(40, 22)
        Me.Label228.TabIndex = 353
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label229
        '
        Me.Label229.BackColor = System.Drawing.SystemColors.Control
        Me.Label229.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label229.Location = New System.Drawing.Point(681, 396)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(40, 22)
        Me.Label229.TabIndex = 352
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling9_2del
        '
        Me._dwelling9_2del.AutoSize = True
        Me._dwelling9_2del.Location = New System.Drawing.Point(694, 665)
        Me._dwelling9_2del.Name = "_dwelling9_2del"
        Me._dwelling9_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_2del.TabIndex = 65
        Me._dwelling9_2del.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.BackColor = System.Drawing.Color.White
        Me.Label230.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label230.Location = New System.Drawing.Point(681, 660)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(40, 22)
        Me.Label230.TabIndex = 350
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label231
        '
        Me.Label231.BackColor = System.Drawing.SystemColors.Control
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label231.Location = New System.Drawing.Point(681, 374)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(40, 22)
        Me.Label231.TabIndex = 351
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling2_7del
        '
        Me._dwelling2_7del.AutoSize = True
        Me._dwelling2_7del.Location = New System.Drawing.Point(694, 313)
        Me._dwelling2_7del.Name = "_dwelling2_7del"
        Me._dwelling2_7del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_7del.TabIndex = 33
        Me._dwelling2_7del.UseVisualStyleBackColor = True
        '
        'Label232
        '
        Me.Label232.BackColor = System.Drawing.Color.White
        Me.Label232.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label232.Location = New System.Drawing.Point(681, 308)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(40, 22)
        Me.Label232.TabIndex = 349
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_4del
        '
        Me._dwelling8_4del.AutoSize = True
        Me._dwelling8_4del.Location = New System.Drawing.Point(694, 621)
        Me._dwelling8_4del.Name = "_dwelling8_4del"
        Me._dwelling8_4del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_4del.TabIndex = 61
        Me._dwelling8_4del.UseVisualStyleBackColor = True
        '
        '_dwelling2_2del
        '
        Me._dwelling2_2del.AutoSize = True
        Me._dwelling2_2del.Location = New System.Drawing.Point(694, 203)
        Me._dwelling2_2del.Name = "_dwelling2_2del"
        Me._dwelling2_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_2del.TabIndex = 23
        Me._dwelling2_2del.UseVisualStyleBackColor = True
        '
        'Label233
        '
        Me.Label233.BackColor = System.Drawing.Color.White
        Me.Label233.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label233.Location = New System.Drawing.Point(681, 198)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(40, 22)
        Me.Label233.TabIndex = 345
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label234
        '
        Me.Label234.BackColor = System.Drawing.Color.White
        Me.Label234.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label234.Location = New System.Drawing.Point(681, 616)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(40, 22)
        Me.Label234.TabIndex = 348
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label235
        '
        Me.Label235.BackColor = System.Drawing.Color.White
        Me.Label235.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label235.Location = New System.Drawing.Point(681, 110)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(40, 22)
        Me.Label235.TabIndex = 327
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_3del
        '
        Me._dwelling8_3del.AutoSize = True
        Me._dwelling8_3del.Location = New System.Drawing.Point(694, 599)
        Me._dwelling8_3del.Name = "_dwelling8_3del"
        Me._dwelling8_3del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_3del.TabIndex = 59
        Me._dwelling8_3del.UseVisualStyleBackColor = True
        '
        '_dwelling6_2del
        '
        Me._dwelling6_2del.AutoSize = True
        Me._dwelling6_2del.Location = New System.Drawing.Point(694, 489)
        Me._dwelling6_2del.Name = "_dwelling6_2del"
        Me._dwelling6_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_2del.TabIndex = 49
        Me._dwelling6_2del.UseVisualStyleBackColor = True
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.Color.White
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label236.Location = New System.Drawing.Point(681, 88)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(40, 22)
        Me.Label236.TabIndex = 326
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label468
        '
        Me.label468.BackColor = System.Drawing.Color.White
        Me.label468.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.label468.Location = New System.Drawing.Point(681, 594)
        Me.label468.Name = "label468"
        Me.label468.Size = New System.Drawing.Size(40, 22)
        Me.label468.TabIndex = 347
        Me.label468.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling6_1del
        '
        Me._dwelling6_1del.AutoSize = True
        Me._dwelling6_1del.Location = New System.Drawing.Point(694, 467)
        Me._dwelling6_1del.Name = "_dwelling6_1del"
        Me._dwelling6_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_1del.TabIndex = 47
        Me._dwelling6_1del.UseVisualStyleBackColor = True
        '
        'Label238
        '
        Me.Label238.BackColor = System.Drawing.SystemColors.Control
        Me.Label238.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label238.Location = New System.Drawing.Point(681, 132)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(40, 22)
        Me.Label238.TabIndex = 328
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_1del
        '
        Me._dwelling8_1del.AutoSize = True
        Me._dwelling8_1del.Location = New System.Drawing.Point(694, 555)
        Me._dwelling8_1del.Name = "_dwelling8_1del"
        Me._dwelling8_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_1del.TabIndex = 55
        Me._dwelling8_1del.UseVisualStyleBackColor = True
        '
        '_dwelling5_2del
        '
        Me._dwelling5_2del.AutoSize = True
        Me._dwelling5_2del.Location = New System.Drawing.Point(694, 445)
        Me._dwelling5_2del.Name = "_dwelling5_2del"
        Me._dwelling5_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_2del.TabIndex = 45
        Me._dwelling5_2del.UseVisualStyleBackColor = True
        '
        'Label239
        '
        Me.Label239.BackColor = System.Drawing.SystemColors.Control
        Me.Label239.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label239.Location = New System.Drawing.Point(681, 66)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(40, 22)
        Me.Label239.TabIndex = 325
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label240
        '
        Me.Label240.BackColor = System.Drawing.Color.White
        Me.Label240.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label240.Location = New System.Drawing.Point(681, 550)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(40, 22)
        Me.Label240.TabIndex = 346
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling5_1del
        '
        Me._dwelling5_1del.AutoSize = True
        Me._dwelling5_1del.Location = New System.Drawing.Point(694, 423)
        Me._dwelling5_1del.Name = "_dwelling5_1del"
        Me._dwelling5_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_1del.TabIndex = 43
        Me._dwelling5_1del.UseVisualStyleBackColor = True
        '
        'Label241
        '
        Me.Label241.BackColor = System.Drawing.SystemColors.Control
        Me.Label241.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label241.Location = New System.Drawing.Point(681, 154)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(40, 22)
        Me.Label241.TabIndex = 329
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label242
        '
        Me.Label242.BackColor = System.Drawing.Color.White
        Me.Label242.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label242.Location = New System.Drawing.Point(681, 44)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(40, 22)
        Me.Label242.TabIndex = 324
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling10_1del
        '
        Me._dwelling10_1del.AutoSize = True
        Me._dwelling10_1del.Location = New System.Drawing.Point(694, 687)
        Me._dwelling10_1del.Name = "_dwelling10_1del"
        Me._dwelling10_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling10_1del.TabIndex = 67
        Me._dwelling10_1del.UseVisualStyleBackColor = True
        '
        'Label243
        '
        Me.Label243.BackColor = System.Drawing.Color.White
        Me.Label243.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label243.Location = New System.Drawing.Point(681, 176)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(40, 22)
        Me.Label243.TabIndex = 330
        Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling9_1del
        '
        Me._dwelling9_1del.AutoSize = True
        Me._dwelling9_1del.Location = New System.Drawing.Point(694, 643)
        Me._dwelling9_1del.Name = "_dwelling9_1del"
        Me._dwelling9_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_1del.TabIndex = 63
        Me._dwelling9_1del.UseVisualStyleBackColor = True
        '
        '_dwelling2_6del
        '
        Me._dwelling2_6del.AutoSize = True
        Me._dwelling2_6del.Location = New System.Drawing.Point(694, 291)
        Me._dwelling2_6del.Name = "_dwelling2_6del"
        Me._dwelling2_6del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_6del.TabIndex = 31
        Me._dwelling2_6del.UseVisualStyleBackColor = True
        '
        'Label244
        '
        Me.Label244.BackColor = System.Drawing.Color.White
        Me.Label244.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label244.Location = New System.Drawing.Point(681, 242)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(40, 22)
        Me.Label244.TabIndex = 331
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_2del
        '
        Me._dwelling8_2del.AutoSize = True
        Me._dwelling8_2del.Location = New System.Drawing.Point(694, 577)
        Me._dwelling8_2del.Name = "_dwelling8_2del"
        Me._dwelling8_2del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_2del.TabIndex = 57
        Me._dwelling8_2del.UseVisualStyleBackColor = True
        '
        '_dwelling2_5del
        '
        Me._dwelling2_5del.AutoSize = True
        Me._dwelling2_5del.Location = New System.Drawing.Point(694, 269)
        Me._dwelling2_5del.Name = "_dwelling2_5del"
        Me._dwelling2_5del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_5del.TabIndex = 29
        Me._dwelling2_5del.UseVisualStyleBackColor = True
        '
        'Label245
        '
        Me.Label245.BackColor = System.Drawing.Color.White
        Me.Label245.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label245.Location = New System.Drawing.Point(681, 528)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(40, 22)
        Me.Label245.TabIndex = 341
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label246
        '
        Me.Label246.BackColor = System.Drawing.SystemColors.Control
        Me.Label246.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label246.Location = New System.Drawing.Point(681, 22)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(40, 22)
        Me.Label246.TabIndex = 323
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label247
        '
        Me.Label247.BackColor = System.Drawing.Color.White
        Me.Label247.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label247.Location = New System.Drawing.Point(681, 572)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(40, 22)
        Me.Label247.TabIndex = 342
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label248
        '
        Me.Label248.BackColor = System.Drawing.Color.White
        Me.Label248.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label248.Location = New System.Drawing.Point(681, 264)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(40, 22)
        Me.Label248.TabIndex = 332
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling7_1del
        '
        Me._dwelling7_1del.AutoSize = True
        Me._dwelling7_1del.Location = New System.Drawing.Point(694, 511)
        Me._dwelling7_1del.Name = "_dwelling7_1del"
        Me._dwelling7_1del.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_1del.TabIndex = 51
        Me._dwelling7_1del.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Me.Label249.BackColor = System.Drawing.Color.White
        Me.Label249.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label249.Location = New System.Drawing.Point(681, 286)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(40, 22)
        Me.Label249.TabIndex = 333
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label250
        '
        Me.Label250.BackColor = System.Drawing.Color.White
        Me.Label250.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label250.Location = New System.Drawing.Point(681, 506)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(40, 22)
        Me.Label250.TabIndex = 340
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label251
        '
        Me.Label251.BackColor = System.Drawing.SystemColors.Control
        Me.Label251.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label251.Location = New System.Drawing.Point(681, 330)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(40, 22)
        Me.Label251.TabIndex = 35
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label252
        '
        Me.Label252.BackColor = System.Drawing.Color.White
        Me.Label252.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label252.Location = New System.Drawing.Point(681, 638)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(40, 22)
        Me.Label252.TabIndex = 343
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label253
        '
        Me.Label253.BackColor = System.Drawing.SystemColors.Control
        Me.Label253.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label253.Location = New System.Drawing.Point(681, 352)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(40, 22)
        Me.Label253.TabIndex = 335
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label254
        '
        Me.Label254.BackColor = System.Drawing.Color.White
        Me.Label254.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label254.Location = New System.Drawing.Point(681, 682)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(40, 22)
        Me.Label254.TabIndex = 344
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label255
        '
        Me.Label255.BackColor = System.Drawing.Color.White
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label255.Location = New System.Drawing.Point(681, 418)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(40, 22)
        Me.Label255.TabIndex = 336
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label256
        '
        Me.Label256.BackColor = System.Drawing.Color.White
        Me.Label256.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label256.Location = New System.Drawing.Point(681, 440)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(40, 22)
        Me.Label256.TabIndex = 337
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label257
        '
        Me.Label257.BackColor = System.Drawing.Color.White
        Me.Label257.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label257.Location = New System.Drawing.Point(681, 462)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(40, 22)
        Me.Label257.TabIndex = 338
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label258
        '
        Me.Label258.BackColor = System.Drawing.Color.White
        Me.Label258.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label258.Location = New System.Drawing.Point(681, 484)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(40, 22)
        Me.Label258.TabIndex = 339
        Me.Label258.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling10_1
        '
        Me._dwelling10_1.AutoSize = True
        Me._dwelling10_1.Enabled = False
        Me._dwelling10_1.Location = New System.Drawing.Point(614, 687)
        Me._dwelling10_1.Name = "_dwelling10_1"
        Me._dwelling10_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling10_1.TabIndex = 178
        Me._dwelling10_1.UseVisualStyleBackColor = True
        '
        '_dwelling9_2
        '
        Me._dwelling9_2.AutoSize = True
        Me._dwelling9_2.Enabled = False
        Me._dwelling9_2.Location = New System.Drawing.Point(614, 665)
        Me._dwelling9_2.Name = "_dwelling9_2"
        Me._dwelling9_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_2.TabIndex = 177
        Me._dwelling9_2.UseVisualStyleBackColor = True
        '
        '_dwelling9_1
        '
        Me._dwelling9_1.AutoSize = True
        Me._dwelling9_1.Enabled = False
        Me._dwelling9_1.Location = New System.Drawing.Point(614, 643)
        Me._dwelling9_1.Name = "_dwelling9_1"
        Me._dwelling9_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_1.TabIndex = 176
        Me._dwelling9_1.UseVisualStyleBackColor = True
        '
        '_dwelling8_4
        '
        Me._dwelling8_4.AutoSize = True
        Me._dwelling8_4.Enabled = False
        Me._dwelling8_4.Location = New System.Drawing.Point(614, 621)
        Me._dwelling8_4.Name = "_dwelling8_4"
        Me._dwelling8_4.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_4.TabIndex = 175
        Me._dwelling8_4.UseVisualStyleBackColor = True
        '
        '_dwelling8_3
        '
        Me._dwelling8_3.AutoSize = True
        Me._dwelling8_3.Enabled = False
        Me._dwelling8_3.Location = New System.Drawing.Point(614, 599)
        Me._dwelling8_3.Name = "_dwelling8_3"
        Me._dwelling8_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_3.TabIndex = 174
        Me._dwelling8_3.UseVisualStyleBackColor = True
        '
        '_dwelling8_2
        '
        Me._dwelling8_2.AutoSize = True
        Me._dwelling8_2.Enabled = False
        Me._dwelling8_2.Location = New System.Drawing.Point(614, 577)
        Me._dwelling8_2.Name = "_dwelling8_2"
        Me._dwelling8_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_2.TabIndex = 173
        Me._dwelling8_2.UseVisualStyleBackColor = True
        '
        '_dwelling7_2new
        '
        Me._dwelling7_2new.AutoSize = True
        Me._dwelling7_2new.Location = New System.Drawing.Point(654, 533)
        Me._dwelling7_2new.Name = "_dwelling7_2new"
        Me._dwelling7_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_2new.TabIndex = 52
        Me._dwelling7_2new.UseVisualStyleBackColor = True
        '
        'Label195
        '
        Me.Label195.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label195.Location = New System.Drawing.Point(641, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(40, 22)
        Me.Label195.TabIndex = 251
        Me.Label195.Text = "変更"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_1
        '
        Me._dwelling8_1.AutoSize = True
        Me._dwelling8_1.Enabled = False
        Me._dwelling8_1.Location = New System.Drawing.Point(614, 555)
        Me._dwelling8_1.Name = "_dwelling8_1"
        Me._dwelling8_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_1.TabIndex = 172
        Me._dwelling8_1.UseVisualStyleBackColor = True
        '
        '_dwelling2_4new
        '
        Me._dwelling2_4new.AutoSize = True
        Me._dwelling2_4new.Location = New System.Drawing.Point(654, 247)
        Me._dwelling2_4new.Name = "_dwelling2_4new"
        Me._dwelling2_4new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_4new.TabIndex = 26
        Me._dwelling2_4new.UseVisualStyleBackColor = True
        '
        '_dwelling7_2
        '
        Me._dwelling7_2.AutoSize = True
        Me._dwelling7_2.Enabled = False
        Me._dwelling7_2.Location = New System.Drawing.Point(614, 533)
        Me._dwelling7_2.Name = "_dwelling7_2"
        Me._dwelling7_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_2.TabIndex = 171
        Me._dwelling7_2.UseVisualStyleBackColor = True
        '
        '_dwelling2_1new
        '
        Me._dwelling2_1new.AutoSize = True
        Me._dwelling2_1new.Location = New System.Drawing.Point(654, 181)
        Me._dwelling2_1new.Name = "_dwelling2_1new"
        Me._dwelling2_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_1new.TabIndex = 20
        Me._dwelling2_1new.UseVisualStyleBackColor = True
        '
        '_dwelling7_1
        '
        Me._dwelling7_1.AutoSize = True
        Me._dwelling7_1.Enabled = False
        Me._dwelling7_1.Location = New System.Drawing.Point(614, 511)
        Me._dwelling7_1.Name = "_dwelling7_1"
        Me._dwelling7_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_1.TabIndex = 170
        Me._dwelling7_1.UseVisualStyleBackColor = True
        '
        '_dwelling1_7new
        '
        Me._dwelling1_7new.AutoSize = True
        Me._dwelling1_7new.Location = New System.Drawing.Point(654, 159)
        Me._dwelling1_7new.Name = "_dwelling1_7new"
        Me._dwelling1_7new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_7new.TabIndex = 18
        Me._dwelling1_7new.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.White
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label163.Location = New System.Drawing.Point(601, 506)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(40, 22)
        Me.Label163.TabIndex = 190
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling1_6new
        '
        Me._dwelling1_6new.AutoSize = True
        Me._dwelling1_6new.Location = New System.Drawing.Point(654, 137)
        Me._dwelling1_6new.Name = "_dwelling1_6new"
        Me._dwelling1_6new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_6new.TabIndex = 16
        Me._dwelling1_6new.UseVisualStyleBackColor = True
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label129.Location = New System.Drawing.Point(0, 506)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(236, 44)
        Me.Label129.TabIndex = 121
        Me.Label129.Text = "７．光・視環境に関すること"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.White
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label162.Location = New System.Drawing.Point(601, 528)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(40, 22)
        Me.Label162.TabIndex = 191
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling1_5new
        '
        Me._dwelling1_5new.AutoSize = True
        Me._dwelling1_5new.Location = New System.Drawing.Point(654, 115)
        Me._dwelling1_5new.Name = "_dwelling1_5new"
        Me._dwelling1_5new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_5new.TabIndex = 14
        Me._dwelling1_5new.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.White
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label161.Location = New System.Drawing.Point(601, 572)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(40, 22)
        Me.Label161.TabIndex = 192
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling1_4new
        '
        Me._dwelling1_4new.AutoSize = True
        Me._dwelling1_4new.Location = New System.Drawing.Point(654, 93)
        Me._dwelling1_4new.Name = "_dwelling1_4new"
        Me._dwelling1_4new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_4new.TabIndex = 12
        Me._dwelling1_4new.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.White
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label160.Location = New System.Drawing.Point(601, 638)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(40, 22)
        Me.Label160.TabIndex = 193
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling1_3new
        '
        Me._dwelling1_3new.AutoSize = True
        Me._dwelling1_3new.Location = New System.Drawing.Point(654, 71)
        Me._dwelling1_3new.Name = "_dwelling1_3new"
        Me._dwelling1_3new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_3new.TabIndex = 10
        Me._dwelling1_3new.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.White
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label159.Location = New System.Drawing.Point(601, 682)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(40, 22)
        Me.Label159.TabIndex = 194
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling1_2new
        '
        Me._dwelling1_2new.AutoSize = True
        Me._dwelling1_2new.Location = New System.Drawing.Point(654, 49)
        Me._dwelling1_2new.Name = "_dwelling1_2new"
        Me._dwelling1_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_2new.TabIndex = 8
        Me._dwelling1_2new.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label164.Location = New System.Drawing.Point(236, 550)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(365, 22)
        Me.Label164.TabIndex = 201
        Me.Label164.Text = "8-1 重量床衝撃音対策"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_dwelling2_3new
        '
        Me._dwelling2_3new.AutoSize = True
        Me._dwelling2_3new.Location = New System.Drawing.Point(654, 225)
        Me._dwelling2_3new.Name = "_dwelling2_3new"
        Me._dwelling2_3new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_3new.TabIndex = 24
        Me._dwelling2_3new.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.White
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label153.Location = New System.Drawing.Point(601, 550)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(40, 22)
        Me.Label153.TabIndex = 203
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.White
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label61.Location = New System.Drawing.Point(641, 220)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 22)
        Me.Label61.TabIndex = 290
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label188
        '
        Me.Label188.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label188.Location = New System.Drawing.Point(236, 594)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(365, 22)
        Me.Label188.TabIndex = 204
        Me.Label188.Text = "8-3 透過損失等級(界壁)"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_dwelling4_3new
        '
        Me._dwelling4_3new.AutoSize = True
        Me._dwelling4_3new.Location = New System.Drawing.Point(654, 401)
        Me._dwelling4_3new.Name = "_dwelling4_3new"
        Me._dwelling4_3new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_3new.TabIndex = 40
        Me._dwelling4_3new.UseVisualStyleBackColor = True
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.White
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label187.Location = New System.Drawing.Point(601, 594)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(40, 22)
        Me.Label187.TabIndex = 206
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Location = New System.Drawing.Point(641, 396)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 22)
        Me.Label62.TabIndex = 289
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling9_2new
        '
        Me._dwelling9_2new.AutoSize = True
        Me._dwelling9_2new.Location = New System.Drawing.Point(654, 665)
        Me._dwelling9_2new.Name = "_dwelling9_2new"
        Me._dwelling9_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_2new.TabIndex = 64
        Me._dwelling9_2new.UseVisualStyleBackColor = True
        '
        '_dwelling4_2new
        '
        Me._dwelling4_2new.AutoSize = True
        Me._dwelling4_2new.Location = New System.Drawing.Point(654, 379)
        Me._dwelling4_2new.Name = "_dwelling4_2new"
        Me._dwelling4_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_2new.TabIndex = 38
        Me._dwelling4_2new.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Location = New System.Drawing.Point(641, 660)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 22)
        Me.Label64.TabIndex = 287
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.White
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Location = New System.Drawing.Point(641, 374)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(40, 22)
        Me.Label63.TabIndex = 288
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label190.Location = New System.Drawing.Point(236, 616)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(365, 22)
        Me.Label190.TabIndex = 207
        Me.Label190.Text = "8-4 透過損失等級(外壁開口部)"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_dwelling2_7new
        '
        Me._dwelling2_7new.AutoSize = True
        Me._dwelling2_7new.Location = New System.Drawing.Point(654, 313)
        Me._dwelling2_7new.Name = "_dwelling2_7new"
        Me._dwelling2_7new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_7new.TabIndex = 32
        Me._dwelling2_7new.UseVisualStyleBackColor = True
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.White
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label189.Location = New System.Drawing.Point(601, 616)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(40, 22)
        Me.Label189.TabIndex = 209
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.Location = New System.Drawing.Point(641, 308)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(40, 22)
        Me.Label65.TabIndex = 286
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_4new
        '
        Me._dwelling8_4new.AutoSize = True
        Me._dwelling8_4new.Location = New System.Drawing.Point(654, 621)
        Me._dwelling8_4new.Name = "_dwelling8_4new"
        Me._dwelling8_4new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_4new.TabIndex = 60
        Me._dwelling8_4new.UseVisualStyleBackColor = True
        '
        '_dwelling2_2new
        '
        Me._dwelling2_2new.AutoSize = True
        Me._dwelling2_2new.Location = New System.Drawing.Point(654, 203)
        Me._dwelling2_2new.Name = "_dwelling2_2new"
        Me._dwelling2_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_2new.TabIndex = 22
        Me._dwelling2_2new.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label154.Location = New System.Drawing.Point(236, 506)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(365, 22)
        Me.Label154.TabIndex = 143
        Me.Label154.Text = "7-1 単純開口率"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.White
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.Location = New System.Drawing.Point(641, 198)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 22)
        Me.Label74.TabIndex = 282
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.White
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label66.Location = New System.Drawing.Point(641, 616)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(40, 22)
        Me.Label66.TabIndex = 285
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling1_1new
        '
        Me._dwelling1_1new.AutoSize = True
        Me._dwelling1_1new.Location = New System.Drawing.Point(654, 27)
        Me._dwelling1_1new.Name = "_dwelling1_1new"
        Me._dwelling1_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_1new.TabIndex = 6
        Me._dwelling1_1new.UseVisualStyleBackColor = True
        '
        'Label155
        '
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label155.Location = New System.Drawing.Point(236, 528)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(365, 22)
        Me.Label155.TabIndex = 144
        Me.Label155.Text = "7-2 方位別開口比"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.White
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.Location = New System.Drawing.Point(641, 110)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 22)
        Me.Label75.TabIndex = 262
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_3new
        '
        Me._dwelling8_3new.AutoSize = True
        Me._dwelling8_3new.Location = New System.Drawing.Point(654, 599)
        Me._dwelling8_3new.Name = "_dwelling8_3new"
        Me._dwelling8_3new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_3new.TabIndex = 58
        Me._dwelling8_3new.UseVisualStyleBackColor = True
        '
        '_dwelling6_2new
        '
        Me._dwelling6_2new.AutoSize = True
        Me._dwelling6_2new.Location = New System.Drawing.Point(654, 489)
        Me._dwelling6_2new.Name = "_dwelling6_2new"
        Me._dwelling6_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_2new.TabIndex = 48
        Me._dwelling6_2new.UseVisualStyleBackColor = True
        '
        'Label156
        '
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label156.Location = New System.Drawing.Point(236, 572)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(365, 22)
        Me.Label156.TabIndex = 145
        Me.Label156.Text = "8-2 軽量床衝撃音対策"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.White
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label104.Location = New System.Drawing.Point(641, 88)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(40, 22)
        Me.Label104.TabIndex = 259
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label67.Location = New System.Drawing.Point(641, 594)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(40, 22)
        Me.Label67.TabIndex = 284
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling6_1new
        '
        Me._dwelling6_1new.AutoSize = True
        Me._dwelling6_1new.Location = New System.Drawing.Point(654, 467)
        Me._dwelling6_1new.Name = "_dwelling6_1new"
        Me._dwelling6_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_1new.TabIndex = 46
        Me._dwelling6_1new.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label157.Location = New System.Drawing.Point(236, 638)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(365, 22)
        Me.Label157.TabIndex = 146
        Me.Label157.Text = "9-1 高齢者等配慮対策等級(専用部分)"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.White
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label105.Location = New System.Drawing.Point(641, 132)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(40, 22)
        Me.Label105.TabIndex = 264
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_1new
        '
        Me._dwelling8_1new.AutoSize = True
        Me._dwelling8_1new.Location = New System.Drawing.Point(654, 555)
        Me._dwelling8_1new.Name = "_dwelling8_1new"
        Me._dwelling8_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_1new.TabIndex = 54
        Me._dwelling8_1new.UseVisualStyleBackColor = True
        '
        '_dwelling5_2new
        '
        Me._dwelling5_2new.AutoSize = True
        Me._dwelling5_2new.Location = New System.Drawing.Point(654, 445)
        Me._dwelling5_2new.Name = "_dwelling5_2new"
        Me._dwelling5_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_2new.TabIndex = 44
        Me._dwelling5_2new.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(236, 660)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(365, 22)
        Me.Label34.TabIndex = 214
        Me.Label34.Text = "9-2 高齢者等配慮対策等級(共用部分)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.White
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label106.Location = New System.Drawing.Point(641, 66)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(40, 22)
        Me.Label106.TabIndex = 257
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.White
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label73.Location = New System.Drawing.Point(641, 550)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 22)
        Me.Label73.TabIndex = 283
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling5_1new
        '
        Me._dwelling5_1new.AutoSize = True
        Me._dwelling5_1new.Location = New System.Drawing.Point(654, 423)
        Me._dwelling5_1new.Name = "_dwelling5_1new"
        Me._dwelling5_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_1new.TabIndex = 42
        Me._dwelling5_1new.UseVisualStyleBackColor = True
        '
        'Label158
        '
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label158.Location = New System.Drawing.Point(236, 682)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(365, 22)
        Me.Label158.TabIndex = 147
        Me.Label158.Text = "10-1 開口部の侵入防止対策"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.White
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label108.Location = New System.Drawing.Point(641, 154)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(40, 22)
        Me.Label108.TabIndex = 266
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Location = New System.Drawing.Point(601, 660)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 22)
        Me.Label33.TabIndex = 216
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling4_1new
        '
        Me._dwelling4_1new.AutoSize = True
        Me._dwelling4_1new.Location = New System.Drawing.Point(654, 357)
        Me._dwelling4_1new.Name = "_dwelling4_1new"
        Me._dwelling4_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_1new.TabIndex = 36
        Me._dwelling4_1new.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label80.Location = New System.Drawing.Point(0, 682)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(236, 22)
        Me.Label80.TabIndex = 124
        Me.Label80.Text = "10．防犯に関すること"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.White
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label183.Location = New System.Drawing.Point(641, 44)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(40, 22)
        Me.Label183.TabIndex = 256
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling10_1new
        '
        Me._dwelling10_1new.AutoSize = True
        Me._dwelling10_1new.Location = New System.Drawing.Point(654, 687)
        Me._dwelling10_1new.Name = "_dwelling10_1new"
        Me._dwelling10_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling10_1new.TabIndex = 66
        Me._dwelling10_1new.UseVisualStyleBackColor = True
        '
        '_dwelling3_1new
        '
        Me._dwelling3_1new.AutoSize = True
        Me._dwelling3_1new.Location = New System.Drawing.Point(654, 335)
        Me._dwelling3_1new.Name = "_dwelling3_1new"
        Me._dwelling3_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling3_1new.TabIndex = 34
        Me._dwelling3_1new.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label118.Location = New System.Drawing.Point(0, 638)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(236, 44)
        Me.Label118.TabIndex = 123
        Me.Label118.Text = "９．高齢者等への配慮に関すること"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.White
        Me.Label186.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label186.Location = New System.Drawing.Point(641, 176)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(40, 22)
        Me.Label186.TabIndex = 267
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling9_1new
        '
        Me._dwelling9_1new.AutoSize = True
        Me._dwelling9_1new.Location = New System.Drawing.Point(654, 643)
        Me._dwelling9_1new.Name = "_dwelling9_1new"
        Me._dwelling9_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_1new.TabIndex = 62
        Me._dwelling9_1new.UseVisualStyleBackColor = True
        '
        '_dwelling2_6new
        '
        Me._dwelling2_6new.AutoSize = True
        Me._dwelling2_6new.Location = New System.Drawing.Point(654, 291)
        Me._dwelling2_6new.Name = "_dwelling2_6new"
        Me._dwelling2_6new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_6new.TabIndex = 30
        Me._dwelling2_6new.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label128.Location = New System.Drawing.Point(0, 550)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(236, 88)
        Me.Label128.TabIndex = 122
        Me.Label128.Text = "８．音環境に関すること"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.Color.White
        Me.Label192.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label192.Location = New System.Drawing.Point(641, 242)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(40, 22)
        Me.Label192.TabIndex = 268
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling8_2new
        '
        Me._dwelling8_2new.AutoSize = True
        Me._dwelling8_2new.Location = New System.Drawing.Point(654, 577)
        Me._dwelling8_2new.Name = "_dwelling8_2new"
        Me._dwelling8_2new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_2new.TabIndex = 56
        Me._dwelling8_2new.UseVisualStyleBackColor = True
        '
        '_dwelling2_5new
        '
        Me._dwelling2_5new.AutoSize = True
        Me._dwelling2_5new.Location = New System.Drawing.Point(654, 269)
        Me._dwelling2_5new.Name = "_dwelling2_5new"
        Me._dwelling2_5new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_5new.TabIndex = 28
        Me._dwelling2_5new.UseVisualStyleBackColor = True
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.Color.White
        Me.Label207.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label207.Location = New System.Drawing.Point(641, 528)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(40, 22)
        Me.Label207.TabIndex = 278
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.White
        Me.Label193.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label193.Location = New System.Drawing.Point(641, 22)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(40, 22)
        Me.Label193.TabIndex = 253
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.White
        Me.Label206.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label206.Location = New System.Drawing.Point(641, 572)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(40, 22)
        Me.Label206.TabIndex = 279
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.White
        Me.Label194.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label194.Location = New System.Drawing.Point(641, 264)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(40, 22)
        Me.Label194.TabIndex = 269
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling7_1new
        '
        Me._dwelling7_1new.AutoSize = True
        Me._dwelling7_1new.Location = New System.Drawing.Point(654, 511)
        Me._dwelling7_1new.Name = "_dwelling7_1new"
        Me._dwelling7_1new.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_1new.TabIndex = 50
        Me._dwelling7_1new.UseVisualStyleBackColor = True
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.White
        Me.Label196.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label196.Location = New System.Drawing.Point(641, 286)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(40, 22)
        Me.Label196.TabIndex = 270
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.White
        Me.Label205.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label205.Location = New System.Drawing.Point(641, 506)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(40, 22)
        Me.Label205.TabIndex = 277
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.Color.White
        Me.Label197.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label197.Location = New System.Drawing.Point(641, 330)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(40, 22)
        Me.Label197.TabIndex = 271
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.White
        Me.Label204.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label204.Location = New System.Drawing.Point(641, 638)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(40, 22)
        Me.Label204.TabIndex = 280
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.White
        Me.Label198.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label198.Location = New System.Drawing.Point(641, 352)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(40, 22)
        Me.Label198.TabIndex = 272
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.BackColor = System.Drawing.Color.White
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label202.Location = New System.Drawing.Point(641, 682)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(40, 22)
        Me.Label202.TabIndex = 281
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.White
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label199.Location = New System.Drawing.Point(641, 418)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(40, 22)
        Me.Label199.TabIndex = 273
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.Color.White
        Me.Label200.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label200.Location = New System.Drawing.Point(641, 440)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(40, 22)
        Me.Label200.TabIndex = 274
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.Color.White
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label201.Location = New System.Drawing.Point(641, 462)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(40, 22)
        Me.Label201.TabIndex = 275
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.Color.White
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label203.Location = New System.Drawing.Point(641, 484)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(40, 22)
        Me.Label203.TabIndex = 276
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwelling2_4
        '
        Me._dwelling2_4.AutoSize = True
        Me._dwelling2_4.Enabled = False
        Me._dwelling2_4.Location = New System.Drawing.Point(614, 247)
        Me._dwelling2_4.Name = "_dwelling2_4"
        Me._dwelling2_4.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_4.TabIndex = 158
        Me._dwelling2_4.UseVisualStyleBackColor = True
        '
        '_dwelling2_1
        '
        Me._dwelling2_1.AutoSize = True
        Me._dwelling2_1.Enabled = False
        Me._dwelling2_1.Location = New System.Drawing.Point(614, 181)
        Me._dwelling2_1.Name = "_dwelling2_1"
        Me._dwelling2_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_1.TabIndex = 155
        Me._dwelling2_1.UseVisualStyleBackColor = True
        '
        '_dwelling1_7
        '
        Me._dwelling1_7.AutoCheck = False
        Me._dwelling1_7.AutoSize = True
        Me._dwelling1_7.Checked = True
        Me._dwelling1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling1_7.Enabled = False
        Me._dwelling1_7.Location = New System.Drawing.Point(614, 159)
        Me._dwelling1_7.Name = "_dwelling1_7"
        Me._dwelling1_7.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_7.TabIndex = 154
        Me._dwelling1_7.UseVisualStyleBackColor = True
        '
        '_dwelling1_6
        '
        Me._dwelling1_6.AutoCheck = False
        Me._dwelling1_6.AutoSize = True
        Me._dwelling1_6.Checked = True
        Me._dwelling1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling1_6.Enabled = False
        Me._dwelling1_6.Location = New System.Drawing.Point(614, 137)
        Me._dwelling1_6.Name = "_dwelling1_6"
        Me._dwelling1_6.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_6.TabIndex = 153
        Me._dwelling1_6.UseVisualStyleBackColor = True
        '
        '_dwelling1_5
        '
        Me._dwelling1_5.AutoSize = True
        Me._dwelling1_5.Enabled = False
        Me._dwelling1_5.Location = New System.Drawing.Point(614, 115)
        Me._dwelling1_5.Name = "_dwelling1_5"
        Me._dwelling1_5.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_5.TabIndex = 152
        Me._dwelling1_5.UseVisualStyleBackColor = True
        '
        '_dwelling1_4
        '
        Me._dwelling1_4.AutoSize = True
        Me._dwelling1_4.Enabled = False
        Me._dwelling1_4.Location = New System.Drawing.Point(614, 93)
        Me._dwelling1_4.Name = "_dwelling1_4"
        Me._dwelling1_4.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_4.TabIndex = 151
        Me._dwelling1_4.UseVisualStyleBackColor = True
        '
        '_dwelling1_3
        '
        Me._dwelling1_3.AutoCheck = False
        Me._dwelling1_3.AutoSize = True
        Me._dwelling1_3.Checked = True
        Me._dwelling1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling1_3.Enabled = False
        Me._dwelling1_3.Location = New System.Drawing.Point(614, 71)
        Me._dwelling1_3.Name = "_dwelling1_3"
        Me._dwelling1_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_3.TabIndex = 150
        Me._dwelling1_3.UseVisualStyleBackColor = True
        '
        '_dwelling1_2
        '
        Me._dwelling1_2.AutoSize = True
        Me._dwelling1_2.Enabled = False
    End Sub

End Class
End Namespace

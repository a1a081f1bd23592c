Namespace ZALRETRA
Partial Public Class StartModifyWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me._dwelling1_2.Location = New System.Drawing.Point(614, 49)
        Me._dwelling1_2.Name = "_dwelling1_2"
        Me._dwelling1_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_2.TabIndex = 149
        Me._dwelling1_2.UseVisualStyleBackColor = True
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(601, 22)
        Me.Label36.TabIndex = 114
        Me.Label36.Text = "性　能　表　示　項　目"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling2_3.AutoSize = True
        Me._dwelling2_3.Enabled = False
        Me._dwelling2_3.Location = New System.Drawing.Point(614, 225)
        Me._dwelling2_3.Name = "_dwelling2_3"
        Me._dwelling2_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_3.TabIndex = 157
        Me._dwelling2_3.UseVisualStyleBackColor = True
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label135.Location = New System.Drawing.Point(0, 352)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(236, 66)
        Me.Label135.TabIndex = 115
        Me.Label135.Text = "４．維持管理・更新の配慮に関すること"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(601, 220)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 22)
        Me.Label22.TabIndex = 227
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label134.Location = New System.Drawing.Point(0, 22)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(236, 154)
        Me.Label134.TabIndex = 116
        Me.Label134.Text = "１．構造の安定に関すること"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Location = New System.Drawing.Point(236, 220)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(365, 22)
        Me.Label28.TabIndex = 226
        Me.Label28.Text = "2-3 避難安全対策（他住戸等火災時・共用廊下）"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label133.Location = New System.Drawing.Point(0, 176)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(236, 154)
        Me.Label133.TabIndex = 117
        Me.Label133.Text = "２．火災時の安定に関すること"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._dwelling4_3.AutoCheck = False
        Me._dwelling4_3.AutoSize = True
        Me._dwelling4_3.Checked = True
        Me._dwelling4_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling4_3.Enabled = False
        Me._dwelling4_3.Location = New System.Drawing.Point(614, 401)
        Me._dwelling4_3.Name = "_dwelling4_3"
        Me._dwelling4_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_3.TabIndex = 165
        Me._dwelling4_3.UseVisualStyleBackColor = True
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label132.Location = New System.Drawing.Point(0, 330)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(236, 22)
        Me.Label132.TabIndex = 118
        Me.Label132.Text = "３．劣化の軽減に関すること"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.BackColor = System.Drawing.Color.LightCyan
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(601, 396)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 22)
        Me.Label29.TabIndex = 224
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label131.Location = New System.Drawing.Point(0, 418)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(236, 44)
        Me.Label131.TabIndex = 119
        Me.Label131.Text = "５．温熱環境・エネルギー消費量に関すること"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._dwelling4_2.AutoCheck = False
        Me._dwelling4_2.AutoSize = True
        Me._dwelling4_2.Checked = True
        Me._dwelling4_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling4_2.Enabled = False
        Me._dwelling4_2.Location = New System.Drawing.Point(614, 379)
        Me._dwelling4_2.Name = "_dwelling4_2"
        Me._dwelling4_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_2.TabIndex = 164
        Me._dwelling4_2.UseVisualStyleBackColor = True
        Me._titleH6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6.Location = New System.Drawing.Point(0, 462)
        Me._titleH6.Name = "_titleH6"
        Me._titleH6.Size = New System.Drawing.Size(236, 44)
        Me._titleH6.TabIndex = 120
        Me._titleH6.Text = "６．空気環境に関すること"
        Me._titleH6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.BackColor = System.Drawing.Color.LightCyan
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Location = New System.Drawing.Point(601, 374)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 22)
        Me.Label30.TabIndex = 222
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Location = New System.Drawing.Point(236, 396)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(365, 22)
        Me.Label31.TabIndex = 220
        Me.Label31.Text = "4-3 更新対策(共用排水管)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(236, 374)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(365, 22)
        Me.Label32.TabIndex = 217
        Me.Label32.Text = "4-2 維持管理対策等級(共用配管)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._dwelling2_7.AutoSize = True
        Me._dwelling2_7.Enabled = False
        Me._dwelling2_7.Location = New System.Drawing.Point(614, 313)
        Me._dwelling2_7.Name = "_dwelling2_7"
        Me._dwelling2_7.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_7.TabIndex = 161
        Me._dwelling2_7.UseVisualStyleBackColor = True
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Location = New System.Drawing.Point(601, 308)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 22)
        Me.Label35.TabIndex = 212
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label191.Location = New System.Drawing.Point(236, 308)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(365, 22)
        Me.Label191.TabIndex = 210
        Me.Label191.Text = "2-7 耐火等級(界壁及び界床)"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._titleH6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6_2.Location = New System.Drawing.Point(236, 484)
        Me._titleH6_2.Name = "_titleH6_2"
        Me._titleH6_2.Size = New System.Drawing.Size(365, 22)
        Me._titleH6_2.TabIndex = 141
        Me._titleH6_2.Text = "6-2 換気対策"
        Me._titleH6_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._titleH6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6_1.Location = New System.Drawing.Point(236, 462)
        Me._titleH6_1.Name = "_titleH6_1"
        Me._titleH6_1.Size = New System.Drawing.Size(365, 22)
        Me._titleH6_1.TabIndex = 140
        Me._titleH6_1.Text = "6-1 ホルムアルデヒド対策(内装及び天井裏等)"
        Me._titleH6_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label150.Location = New System.Drawing.Point(236, 440)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(365, 22)
        Me.Label150.TabIndex = 139
        Me.Label150.Text = "5-2 一次エネルギー消費量等級"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label149.Location = New System.Drawing.Point(236, 418)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(365, 22)
        Me.Label149.TabIndex = 138
        Me.Label149.Text = "5-1 断熱等性能等級"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label148.Location = New System.Drawing.Point(236, 352)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(365, 22)
        Me.Label148.TabIndex = 137
        Me.Label148.Text = "4-1 維持管理対策等級(専用配管)"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label147.Location = New System.Drawing.Point(236, 22)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(365, 22)
        Me.Label147.TabIndex = 125
        Me.Label147.Text = "1-1 耐震等級(構造躯体の倒壊等防止)"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label146.Location = New System.Drawing.Point(236, 330)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(365, 22)
        Me.Label146.TabIndex = 136
        Me.Label146.Text = "3-1 劣化対策等級(構造躯体等)"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label145.Location = New System.Drawing.Point(236, 44)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(365, 22)
        Me.Label145.TabIndex = 126
        Me.Label145.Text = "1-2 耐震等級(構造躯体の損傷防止)"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label144.Location = New System.Drawing.Point(236, 66)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(365, 22)
        Me.Label144.TabIndex = 127
        Me.Label144.Text = "1-3 その他(地震に対する構造躯体の倒壊等防止及び損傷防止)"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._dwelling2_2.AutoSize = True
        Me._dwelling2_2.Enabled = False
        Me._dwelling2_2.Location = New System.Drawing.Point(614, 203)
        Me._dwelling2_2.Name = "_dwelling2_2"
        Me._dwelling2_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_2.TabIndex = 156
        Me._dwelling2_2.UseVisualStyleBackColor = True
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label143.Location = New System.Drawing.Point(236, 286)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(365, 22)
        Me.Label143.TabIndex = 135
        Me.Label143.Text = "2-6 耐火等級(延焼のおそれのある部分(開口部以外))"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label184.BackColor = System.Drawing.Color.White
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label184.Location = New System.Drawing.Point(601, 198)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(40, 22)
        Me.Label184.TabIndex = 199
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label142.Location = New System.Drawing.Point(236, 88)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(365, 22)
        Me.Label142.TabIndex = 128
        Me.Label142.Text = "1-4 耐風等級(構造躯体の倒壊等防止及び損傷防止)"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label185.Location = New System.Drawing.Point(236, 198)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(365, 22)
        Me.Label185.TabIndex = 195
        Me.Label185.Text = "2-2 感知警報装置設置等級(他住戸火災時)"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label141.Location = New System.Drawing.Point(236, 264)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(365, 22)
        Me.Label141.TabIndex = 134
        Me.Label141.Text = "2-5 耐火等級(延焼のおそれのある部分(開口部))"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._dwelling1_1.AutoSize = True
        Me._dwelling1_1.Checked = True
        Me._dwelling1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling1_1.Enabled = False
        Me._dwelling1_1.Location = New System.Drawing.Point(614, 27)
        Me._dwelling1_1.Name = "_dwelling1_1"
        Me._dwelling1_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_1.TabIndex = 148
        Me._dwelling1_1.UseVisualStyleBackColor = True
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label140.Location = New System.Drawing.Point(236, 110)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(365, 22)
        Me.Label140.TabIndex = 129
        Me.Label140.Text = "1-5 耐積雪等級(構造躯耐の倒壊等防止及び損傷防止)"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label139.Location = New System.Drawing.Point(236, 242)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(365, 22)
        Me.Label139.TabIndex = 133
        Me.Label139.Text = "2-4 脱出対策(火災時)"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label138.Location = New System.Drawing.Point(236, 132)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(365, 22)
        Me.Label138.TabIndex = 130
        Me.Label138.Text = "1-6 地盤または杭の許容支持力等及びその設定方法)"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label137.Location = New System.Drawing.Point(236, 176)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(365, 22)
        Me.Label137.TabIndex = 132
        Me.Label137.Text = "2-1 感知警報装置設置等級(自住戸火災時)"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label136.Location = New System.Drawing.Point(236, 154)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(365, 22)
        Me.Label136.TabIndex = 131
        Me.Label136.Text = "1-7 基礎の構造方法及び形式等"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label182.BackColor = System.Drawing.Color.White
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label182.Location = New System.Drawing.Point(601, 110)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(40, 22)
        Me.Label182.TabIndex = 176
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling6_2.AutoSize = True
        Me._dwelling6_2.Enabled = False
        Me._dwelling6_2.Location = New System.Drawing.Point(614, 489)
        Me._dwelling6_2.Name = "_dwelling6_2"
        Me._dwelling6_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_2.TabIndex = 169
        Me._dwelling6_2.UseVisualStyleBackColor = True
        Me.Label181.BackColor = System.Drawing.Color.White
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label181.Location = New System.Drawing.Point(601, 88)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(40, 22)
        Me.Label181.TabIndex = 175
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling6_1.AutoSize = True
        Me._dwelling6_1.Enabled = False
        Me._dwelling6_1.Location = New System.Drawing.Point(614, 467)
        Me._dwelling6_1.Name = "_dwelling6_1"
        Me._dwelling6_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_1.TabIndex = 168
        Me._dwelling6_1.UseVisualStyleBackColor = True
        Me.Label180.BackColor = System.Drawing.Color.LightCyan
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label180.Location = New System.Drawing.Point(601, 132)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(40, 22)
        Me.Label180.TabIndex = 177
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling5_2.AutoSize = True
        Me._dwelling5_2.Enabled = False
        Me._dwelling5_2.Location = New System.Drawing.Point(614, 445)
        Me._dwelling5_2.Name = "_dwelling5_2"
        Me._dwelling5_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_2.TabIndex = 167
        Me._dwelling5_2.UseVisualStyleBackColor = True
        Me.Label179.BackColor = System.Drawing.Color.LightCyan
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label179.Location = New System.Drawing.Point(601, 66)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(40, 22)
        Me.Label179.TabIndex = 174
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling5_1.AutoSize = True
        Me._dwelling5_1.Enabled = False
        Me._dwelling5_1.Location = New System.Drawing.Point(614, 423)
        Me._dwelling5_1.Name = "_dwelling5_1"
        Me._dwelling5_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_1.TabIndex = 166
        Me._dwelling5_1.UseVisualStyleBackColor = True
        Me.Label178.BackColor = System.Drawing.Color.LightCyan
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label178.Location = New System.Drawing.Point(601, 154)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(40, 22)
        Me.Label178.TabIndex = 178
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling4_1.AutoCheck = False
        Me._dwelling4_1.AutoSize = True
        Me._dwelling4_1.Checked = True
        Me._dwelling4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling4_1.Enabled = False
        Me._dwelling4_1.Location = New System.Drawing.Point(614, 357)
        Me._dwelling4_1.Name = "_dwelling4_1"
        Me._dwelling4_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_1.TabIndex = 163
        Me._dwelling4_1.UseVisualStyleBackColor = True
        Me.Label177.BackColor = System.Drawing.Color.White
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label177.Location = New System.Drawing.Point(601, 44)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(40, 22)
        Me.Label177.TabIndex = 173
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling3_1.AutoCheck = False
        Me._dwelling3_1.AutoSize = True
        Me._dwelling3_1.Checked = True
        Me._dwelling3_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling3_1.Enabled = False
        Me._dwelling3_1.Location = New System.Drawing.Point(614, 335)
        Me._dwelling3_1.Name = "_dwelling3_1"
        Me._dwelling3_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling3_1.TabIndex = 162
        Me._dwelling3_1.UseVisualStyleBackColor = True
        Me.Label176.BackColor = System.Drawing.Color.White
        Me.Label176.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label176.Location = New System.Drawing.Point(601, 176)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(40, 22)
        Me.Label176.TabIndex = 179
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling2_6.AutoSize = True
        Me._dwelling2_6.Enabled = False
        Me._dwelling2_6.Location = New System.Drawing.Point(614, 291)
        Me._dwelling2_6.Name = "_dwelling2_6"
        Me._dwelling2_6.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_6.TabIndex = 160
        Me._dwelling2_6.UseVisualStyleBackColor = True
        Me.Label175.BackColor = System.Drawing.Color.White
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label175.Location = New System.Drawing.Point(601, 242)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(40, 22)
        Me.Label175.TabIndex = 180
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._dwelling2_5.AutoSize = True
        Me._dwelling2_5.Enabled = False
        Me._dwelling2_5.Location = New System.Drawing.Point(614, 269)
        Me._dwelling2_5.Name = "_dwelling2_5"
        Me._dwelling2_5.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_5.TabIndex = 159
        Me._dwelling2_5.UseVisualStyleBackColor = True
        Me.Label174.BackColor = System.Drawing.Color.LightCyan
        Me.Label174.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label174.Location = New System.Drawing.Point(601, 22)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(40, 22)
        Me.Label174.TabIndex = 172
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label173.BackColor = System.Drawing.Color.White
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label173.Location = New System.Drawing.Point(601, 264)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(40, 22)
        Me.Label173.TabIndex = 181
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label172.Location = New System.Drawing.Point(601, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(40, 22)
        Me.Label172.TabIndex = 171
        Me.Label172.Text = "選択"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label171.BackColor = System.Drawing.Color.White
        Me.Label171.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label171.Location = New System.Drawing.Point(601, 286)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(40, 22)
        Me.Label171.TabIndex = 182
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label170.BackColor = System.Drawing.Color.LightCyan
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label170.Location = New System.Drawing.Point(601, 330)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(40, 22)
        Me.Label170.TabIndex = 183
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label169.BackColor = System.Drawing.Color.LightCyan
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label169.Location = New System.Drawing.Point(601, 352)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(40, 22)
        Me.Label169.TabIndex = 184
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label168.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label168.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label168.Location = New System.Drawing.Point(601, 418)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(40, 22)
        Me.Label168.TabIndex = 185
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label167.Location = New System.Drawing.Point(601, 440)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(40, 22)
        Me.Label167.TabIndex = 186
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label166.BackColor = System.Drawing.Color.White
        Me.Label166.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label166.Location = New System.Drawing.Point(601, 462)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(40, 22)
        Me.Label166.TabIndex = 187
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label165.BackColor = System.Drawing.Color.White
        Me.Label165.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label165.Location = New System.Drawing.Point(601, 484)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(40, 22)
        Me.Label165.TabIndex = 188
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_liquefactionGroupBox
        '
        Me._liquefactionGroupBox.Controls.Add(Me._offerYesPanel)
        Me._liquefactionGroupBox.Controls.Add(Me._offerNo)
        Me._liquefactionGroupBox.Controls.Add(Me._offerYes)
        Me._liquefactionGroupBox.Location = New System.Drawing.Point(45, 85)
        Me._liquefactionGroupBox.Name = "_liquefactionGroupBox"
        Me._liquefactionGroupBox.Size = New System.Drawing.Size(411, 84)
        Me._liquefactionGroupBox.TabIndex = 311
        Me._liquefactionGroupBox.TabStop = False
        Me._liquefactionGroupBox.Text = "地盤の液状化に関する情報提供"
        '
        '_offerYesPanel
        '
        Me._offerYesPanel.Controls.Add(Me._sameAsDesign)
        Me._offerYesPanel.Controls.Add(Me._byDocument)
        Me._offerYesPanel.Enabled = False
        Me._offerYesPanel.Location = New System.Drawing.Point(36, 32)
        Me._offerYesPanel.Name = "_offerYesPanel"
        Me._offerYesPanel.Size = New System.Drawing.Size(226, 49)
        Me._offerYesPanel.TabIndex = 312
        '
        '_sameAsDesign
        '
        Me._sameAsDesign.AutoSize = True
        Me._sameAsDesign.Location = New System.Drawing.Point(3, 29)
        Me._sameAsDesign.Name = "_sameAsDesign"
        Me._sameAsDesign.Size = New System.Drawing.Size(192, 16)
        Me._sameAsDesign.TabIndex = 7
        Me._sameAsDesign.Text = "情報提供の内容は設計評価と同じ"
        Me._sameAsDesign.UseVisualStyleBackColor = True
        '
        '_byDocument
        '
        Me._byDocument.AutoSize = True
        Me._byDocument.Location = New System.Drawing.Point(3, 7)
        Me._byDocument.Name = "_byDocument"
        Me._byDocument.Size = New System.Drawing.Size(214, 16)
        Me._byDocument.TabIndex = 6
        Me._byDocument.Text = "情報提供の内容は申出書（別添）による"
        Me._byDocument.UseVisualStyleBackColor = True
        '
        '_offerNo
        '
        Me._offerNo.AutoSize = True
        Me._offerNo.Location = New System.Drawing.Point(266, 18)
        Me._offerNo.Name = "_offerNo"
        Me._offerNo.Size = New System.Drawing.Size(122, 16)
        Me._offerNo.TabIndex = 5
        Me._offerNo.TabStop = True
        Me._offerNo.Text = "情報提供を行わない"
        Me._offerNo.UseVisualStyleBackColor = True
        '
        '_offerYes
        '
        Me._offerYes.AutoSize = True
        Me._offerYes.Location = New System.Drawing.Point(16, 18)
        Me._offerYes.Name = "_offerYes"
        Me._offerYes.Size = New System.Drawing.Size(99, 16)
        Me._offerYes.TabIndex = 4
        Me._offerYes.TabStop = True
        Me._offerYes.Text = "情報提供を行う"
        Me._offerYes.UseVisualStyleBackColor = True
        '
        '_baseContainer
        '
        Me._baseContainer.Controls.Add(Me._itemContainer)
        Me._baseContainer.Controls.Add(Me._hasModifyPanel)
        Me._baseContainer.Location = New System.Drawing.Point(45, 212)
        Me._baseContainer.Margin = New System.Windows.Forms.Padding(0)
        Me._baseContainer.Name = "_baseContainer"
        Me._baseContainer.Size = New System.Drawing.Size(818, 759)
        Me._baseContainer.TabIndex = 18
        '
        '_itemContainer
        '
        Me._itemContainer.BackColor = System.Drawing.SystemColors.Control
        Me._itemContainer.Dock = System.Windows.Forms.DockStyle.Right
        Me._itemContainer.Location = New System.Drawing.Point(12, 0)
        Me._itemContainer.Margin = New System.Windows.Forms.Padding(0)
        Me._itemContainer.Name = "_itemContainer"
        Me._itemContainer.Size = New System.Drawing.Size(806, 686)
        Me._itemContainer.TabIndex = 0
        '
        '_hasModifyPanel
        '
        Me._hasModifyPanel.Controls.Add(Me._designHasNotChange)
        Me._hasModifyPanel.Controls.Add(Me._designHasChange)
        Me._hasModifyPanel.Controls.Add(Me.Label12)
        Me._hasModifyPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._hasModifyPanel.Location = New System.Drawing.Point(0, 686)
        Me._hasModifyPanel.Margin = New System.Windows.Forms.Padding(0)
        Me._hasModifyPanel.Name = "_hasModifyPanel"
        Me._hasModifyPanel.Size = New System.Drawing.Size(818, 73)
        Me._hasModifyPanel.TabIndex = 1
        '
        '_designHasNotChange
        '
        Me._designHasNotChange.AutoSize = True
        Me._designHasNotChange.Location = New System.Drawing.Point(101, 46)
        Me._designHasNotChange.Name = "_designHasNotChange"
        Me._designHasNotChange.Size = New System.Drawing.Size(66, 16)
        Me._designHasNotChange.TabIndex = 3
        Me._designHasNotChange.TabStop = True
        Me._designHasNotChange.Text = "変更なし"
        Me._designHasNotChange.UseVisualStyleBackColor = True
        '
        '_designHasChange
        '
        Me._designHasChange.AutoSize = True
        Me._designHasChange.Location = New System.Drawing.Point(12, 46)
        Me._designHasChange.Name = "_designHasChange"
        Me._designHasChange.Size = New System.Drawing.Size(65, 16)
        Me._designHasChange.TabIndex = 2
        Me._designHasChange.TabStop = True
        Me._designHasChange.Text = "変更あり"
        Me._designHasChange.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(3, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(144, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "等級又は評価方法の変更"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(257, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "【計画を変更する住宅の直前の設計住宅性能評価】"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(43, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 12)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "変更する評価事項の選択"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(43, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "申請書情報"
        '
        '_designUnitChange
        '
        Me._designUnitChange.AutoSize = True
        Me._designUnitChange.Location = New System.Drawing.Point(45, 57)
        Me._designUnitChange.Name = "_designUnitChange"
        Me._designUnitChange.Size = New System.Drawing.Size(176, 16)
        Me._designUnitChange.TabIndex = 3
        Me._designUnitChange.Text = "申請書に関する情報を変更する"
        Me._designUnitChange.UseVisualStyleBackColor = True
        '
        '_constructionTabPage
        '
        Me._constructionTabPage.BackColor = System.Drawing.SystemColors.Control
        Me._constructionTabPage.Controls.Add(Me._constructionPanel)
        Me._constructionTabPage.Location = New System.Drawing.Point(4, 22)
        Me._constructionTabPage.Name = "_constructionTabPage"
        Me._constructionTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._constructionTabPage.Size = New System.Drawing.Size(947, 994)
        Me._constructionTabPage.TabIndex = 1
        Me._constructionTabPage.Text = "建設"
        '
        '_constructionPanel
        '
        Me._constructionPanel.Controls.Add(Me._liquefactionConstructionGroupBox)
        Me._constructionPanel.Controls.Add(Me.Label9)
        Me._constructionPanel.Controls.Add(Me.Label20)
        Me._constructionPanel.Controls.Add(Me._constructionChange)
        Me._constructionPanel.Location = New System.Drawing.Point(6, 6)
        Me._constructionPanel.Name = "_constructionPanel"
        Me._constructionPanel.Size = New System.Drawing.Size(725, 211)
        Me._constructionPanel.TabIndex = 33
        '
        '_liquefactionConstructionGroupBox
        '
        Me._liquefactionConstructionGroupBox.Controls.Add(Me._offerYesConstructionPanel)
        Me._liquefactionConstructionGroupBox.Controls.Add(Me._offerNoConstruction)
        Me._liquefactionConstructionGroupBox.Controls.Add(Me._offerYesConstruction)
        Me._liquefactionConstructionGroupBox.Location = New System.Drawing.Point(46, 101)
        Me._liquefactionConstructionGroupBox.Name = "_liquefactionConstructionGroupBox"
        Me._liquefactionConstructionGroupBox.Size = New System.Drawing.Size(411, 84)
        Me._liquefactionConstructionGroupBox.TabIndex = 312
        Me._liquefactionConstructionGroupBox.TabStop = False
        Me._liquefactionConstructionGroupBox.Text = "地盤の液状化に関する情報提供"
        '
        '_offerYesConstructionPanel
        '
        Me._offerYesConstructionPanel.Controls.Add(Me._sameAsDesignConstruction)
        Me._offerYesConstructionPanel.Controls.Add(Me._byDocumentConstruction)
        Me._offerYesConstructionPanel.Enabled = False
        Me._offerYesConstructionPanel.Location = New System.Drawing.Point(36, 32)
        Me._offerYesConstructionPanel.Name = "_offerYesConstructionPanel"
        Me._offerYesConstructionPanel.Size = New System.Drawing.Size(226, 49)
        Me._offerYesConstructionPanel.TabIndex = 312
        '
        '_sameAsDesignConstruction
        '
        Me._sameAsDesignConstruction.AutoSize = True
        Me._sameAsDesignConstruction.Location = New System.Drawing.Point(3, 29)
        Me._sameAsDesignConstruction.Name = "_sameAsDesignConstruction"
        Me._sameAsDesignConstruction.Size = New System.Drawing.Size(192, 16)
        Me._sameAsDesignConstruction.TabIndex = 7
        Me._sameAsDesignConstruction.Text = "情報提供の内容は設計評価と同じ"
        Me._sameAsDesignConstruction.UseVisualStyleBackColor = True
        '
        '_byDocumentConstruction
        '
        Me._byDocumentConstruction.AutoSize = True
        Me._byDocumentConstruction.Location = New System.Drawing.Point(3, 7)
        Me._byDocumentConstruction.Name = "_byDocumentConstruction"
        Me._byDocumentConstruction.Size = New System.Drawing.Size(214, 16)
        Me._byDocumentConstruction.TabIndex = 6
        Me._byDocumentConstruction.Text = "情報提供の内容は申出書（別添）による"
        Me._byDocumentConstruction.UseVisualStyleBackColor = True
        '
        '_offerNoConstruction
        '
        Me._offerNoConstruction.AutoSize = True
        Me._offerNoConstruction.Location = New System.Drawing.Point(266, 18)
        Me._offerNoConstruction.Name = "_offerNoConstruction"
        Me._offerNoConstruction.Size = New System.Drawing.Size(122, 16)
        Me._offerNoConstruction.TabIndex = 5
        Me._offerNoConstruction.TabStop = True
        Me._offerNoConstruction.Text = "情報提供を行わない"
        Me._offerNoConstruction.UseVisualStyleBackColor = True
        '
        '_offerYesConstruction
        '
        Me._offerYesConstruction.AutoSize = True
        Me._offerYesConstruction.Location = New System.Drawing.Point(16, 18)
        Me._offerYesConstruction.Name = "_offerYesConstruction"
        Me._offerYesConstruction.Size = New System.Drawing.Size(99, 16)
        Me._offerYesConstruction.TabIndex = 4
        Me._offerYesConstruction.TabStop = True
        Me._offerYesConstruction.Text = "情報提供を行う"
        Me._offerYesConstruction.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(247, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "【建設工事を変更する直前の建設住宅性能評価】"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(44, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "申請書情報"
        '
        '_constructionChange
        '
        Me._constructionChange.AutoSize = True
        Me._constructionChange.Location = New System.Drawing.Point(46, 69)
        Me._constructionChange.Name = "_constructionChange"
        Me._constructionChange.Size = New System.Drawing.Size(125, 16)
        Me._constructionChange.TabIndex = 16
        Me._constructionChange.Text = "申請する工事の概要"
        Me._constructionChange.UseVisualStyleBackColor = True
        '
        '_longTermTabPage
        '
        Me._longTermTabPage.BackColor = System.Drawing.SystemColors.Control
        Me._longTermTabPage.Controls.Add(Me._longTermPanel)
        Me._longTermTabPage.Location = New System.Drawing.Point(4, 22)
        Me._longTermTabPage.Name = "_longTermTabPage"
        Me._longTermTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._longTermTabPage.Size = New System.Drawing.Size(947, 994)
        Me._longTermTabPage.TabIndex = 2
        Me._longTermTabPage.Text = "長期"
        '
        '_longTermPanel
        '
        Me._longTermPanel.Controls.Add(Me._selectPanel)
        Me._longTermPanel.Controls.Add(Me.Label14)
        Me._longTermPanel.Controls.Add(Me.Label27)
        Me._longTermPanel.Location = New System.Drawing.Point(6, 6)
        Me._longTermPanel.Name = "_longTermPanel"
        Me._longTermPanel.Size = New System.Drawing.Size(805, 168)
        Me._longTermPanel.TabIndex = 33
        '
        '_selectPanel
        '
        Me._selectPanel.Controls.Add(Me._panelH)
        Me._selectPanel.Controls.Add(Me._panelK)
        Me._selectPanel.Location = New System.Drawing.Point(45, 55)
        Me._selectPanel.Name = "_selectPanel"
        Me._selectPanel.Size = New System.Drawing.Size(748, 104)
        Me._selectPanel.TabIndex = 17
        '
        '_panelH
        '
        Me._panelH.Controls.Add(Me._longTerm6)
        Me._panelH.Controls.Add(Me._longTerm5)
        Me._panelH.Controls.Add(Me._longTerm3)
        Me._panelH.Controls.Add(Me._longTerm4)
        Me._panelH.Location = New System.Drawing.Point(372, 3)
        Me._panelH.Name = "_panelH"
        Me._panelH.Size = New System.Drawing.Size(371, 98)
        Me._panelH.TabIndex = 19
        Me._panelH.Visible = False
        '
        '_longTerm6
        '
        Me._longTerm6.AutoSize = True
        Me._longTerm6.Location = New System.Drawing.Point(3, 75)
        Me._longTerm6.Name = "_longTerm6"
        Me._longTerm6.Size = New System.Drawing.Size(212, 16)
        Me._longTerm6.TabIndex = 25
        Me._longTerm6.Text = "6.省エネルギー対策、7.その他認定基準"
        Me._longTerm6.UseVisualStyleBackColor = True
        '
        '_longTerm5
        '
        Me._longTerm5.AutoSize = True
        Me._longTerm5.Location = New System.Drawing.Point(3, 51)
        Me._longTerm5.Name = "_longTerm5"
        Me._longTerm5.Size = New System.Drawing.Size(328, 16)
        Me._longTerm5.TabIndex = 24
        Me._longTerm5.Text = "3.可変性、4.維持管理・更新の容易性(専用)、5.高齢者等対策"
        Me._longTerm5.UseVisualStyleBackColor = True
        '
        '_longTerm3
        '
        Me._longTerm3.AutoSize = True
        Me._longTerm3.Location = New System.Drawing.Point(3, 3)
        Me._longTerm3.Name = "_longTerm3"
        Me._longTerm3.Size = New System.Drawing.Size(202, 16)
        Me._longTerm3.TabIndex = 22
        Me._longTerm3.Text = "1.構造躯体等の劣化対策、2.耐震性"
        Me._longTerm3.UseVisualStyleBackColor = True
        '
        '_longTerm4
        '
        Me._longTerm4.AutoSize = True
        Me._longTerm4.Location = New System.Drawing.Point(3, 27)
        Me._longTerm4.Name = "_longTerm4"
        Me._longTerm4.Size = New System.Drawing.Size(188, 16)
        Me._longTerm4.TabIndex = 23
        Me._longTerm4.Text = "4.維持管理・更新の容易性(共用)"
        Me._longTerm4.UseVisualStyleBackColor = True
        '
        '_panelK
        '
        Me._panelK.Controls.Add(Me._longTerm1)
        Me._panelK.Controls.Add(Me._longTerm2)
        Me._panelK.Location = New System.Drawing.Point(3, 3)
        Me._panelK.Name = "_panelK"
        Me._panelK.Size = New System.Drawing.Size(363, 50)
        Me._panelK.TabIndex = 18
        Me._panelK.Visible = False
        '
        '_longTerm1
        '
        Me._longTerm1.AutoSize = True
        Me._longTerm1.Location = New System.Drawing.Point(3, 3)
        Me._longTerm1.Name = "_longTerm1"
        Me._longTerm1.Size = New System.Drawing.Size(202, 16)
        Me._longTerm1.TabIndex = 20
        Me._longTerm1.Text = "1.構造躯体等の劣化対策、2.耐震性"
        Me._longTerm1.UseVisualStyleBackColor = True
        '
        '_longTerm2
        '
        Me._longTerm2.AutoSize = True
        Me._longTerm2.Location = New System.Drawing.Point(3, 27)
        Me._longTerm2.Name = "_longTerm2"
        Me._longTerm2.Size = New System.Drawing.Size(352, 16)
        Me._longTerm2.TabIndex = 21
        Me._longTerm2.Text = "4.維持管理・更新の容易性、6.省エネルギー対策、7.その他認定基準"
        Me._longTerm2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "【計画を変更する住宅】"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(44, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(141, 12)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "変更する評価事項の選択"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me._constructionPerson)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me._constructionNumber)
        Me.TabPage1.Controls.Add(Me._constructionDate)
        Me.TabPage1.Controls.Add(Me._constructionCompany)
        Me.TabPage1.Controls.Add(Me._constructionOutline1)
        Me.TabPage1.Controls.Add(Me._constructionOutline2)
        Me.TabPage1.Controls.Add(Me._constructionOutline3)
        Me.TabPage1.Controls.Add(Me._longTermOutline5)
        Me.TabPage1.Controls.Add(Me._longTermPerson)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me._longTermNumber)
        Me.TabPage1.Controls.Add(Me._longTermDate)
        Me.TabPage1.Controls.Add(Me._longTermOutline1)
        Me.TabPage1.Controls.Add(Me._longTermOutline2)
        Me.TabPage1.Controls.Add(Me._longTermOutline3)
        Me.TabPage1.Controls.Add(Me._longTermOutline4)
        Me.TabPage1.Controls.Add(Me._designPerson)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me._designNumber)
        Me.TabPage1.Controls.Add(Me._designDate)
        Me.TabPage1.Controls.Add(Me._designCompany)
        Me.TabPage1.Controls.Add(Me._designOutline1)
        Me.TabPage1.Controls.Add(Me._designOutline2)
        Me.TabPage1.Controls.Add(Me._designOutline3)
        Me.TabPage1.Controls.Add(Me._designOutline4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(947, 994)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '_constructionPerson
        '
        Me._constructionPerson.FormattingEnabled = True
        Me._constructionPerson.Items.AddRange(New Object() {"代表取締役　山田太郎"})
        Me._constructionPerson.Location = New System.Drawing.Point(332, 317)
        Me._constructionPerson.Name = "_constructionPerson"
        Me._constructionPerson.Size = New System.Drawing.Size(224, 20)
        Me._constructionPerson.TabIndex = 51
        Me._constructionPerson.Text = "代表取締役　山田太郎"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(30, 244)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(177, 12)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "１．設計住宅性能評価書交付番号"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 271)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(189, 12)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "２．設計住宅性能評価書交付年月日"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(30, 298)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(165, 12)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "３．設計住宅性能評価書交付者"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(30, 349)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 12)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "４．変更の概要"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(330, 244)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "第"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(537, 244)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "号"
        '
        '_constructionNumber
        '
        Me._constructionNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._constructionNumber.Location = New System.Drawing.Point(353, 241)
        Me._constructionNumber.Name = "_constructionNumber"
        Me._constructionNumber.Size = New System.Drawing.Size(178, 19)
        Me._constructionNumber.TabIndex = 45
        Me._constructionNumber.Text = "1234567890123456789012345678"
        '
        '_constructionDate
        '
        Me._constructionDate.Location = New System.Drawing.Point(332, 266)
        Me._constructionDate.Name = "_constructionDate"
        Me._constructionDate.ShowCheckBox = True
        Me._constructionDate.Size = New System.Drawing.Size(144, 19)
        Me._constructionDate.TabIndex = 48
        '
        '_constructionCompany
        '
        Me._constructionCompany.FormattingEnabled = True
        Me._constructionCompany.Items.AddRange(New Object() {"サンプル評価株式会社"})
        Me._constructionCompany.Location = New System.Drawing.Point(332, 295)
        Me._constructionCompany.Name = "_constructionCompany"
        Me._constructionCompany.Size = New System.Drawing.Size(224, 20)
        Me._constructionCompany.TabIndex = 50
        Me._constructionCompany.Text = "サンプル評価株式会社"
        '
        '_constructionOutline1
        '
        Me._constructionOutline1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._constructionOutline1.Location = New System.Drawing.Point(38, 369)
        Me._constructionOutline1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._constructionOutline1.Name = "_constructionOutline1"
        Me._constructionOutline1.Size = New System.Drawing.Size(619, 19)
        Me._constructionOutline1.TabIndex = 53
        '
        '_constructionOutline2
        '
        Me._constructionOutline2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._constructionOutline2.Location = New System.Drawing.Point(38, 390)
        Me._constructionOutline2.Name = "_constructionOutline2"
        Me._constructionOutline2.Size = New System.Drawing.Size(619, 19)
        Me._constructionOutline2.TabIndex = 54
        '
        '_constructionOutline3
        '
        Me._constructionOutline3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._constructionOutline3.Location = New System.Drawing.Point(38, 411)
        Me._constructionOutline3.Name = "_constructionOutline3"
        Me._constructionOutline3.Size = New System.Drawing.Size(619, 19)
        Me._constructionOutline3.TabIndex = 55
        '
        '_longTermOutline5
        '
        Me._longTermOutline5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._longTermOutline5.Location = New System.Drawing.Point(38, 644)
        Me._longTermOutline5.Name = "_longTermOutline5"
        Me._longTermOutline5.Size = New System.Drawing.Size(619, 19)
        Me._longTermOutline5.TabIndex = 42
    End Sub

End Class
End Namespace

Namespace ZALRETRA
Partial Class SelectionDisplayItemWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._paletteTabControl = New System.Windows.Forms.TabControl
        Me._standAlonePage = New System.Windows.Forms.TabPage
        Me._standAlonePanel = New System.Windows.Forms.Panel
        Me._standAloneTitle = New System.Windows.Forms.Label
        Me._standAloneMount = New System.Windows.Forms.Panel
        Me._separate6_3 = New System.Windows.Forms.CheckBox
        Me._separate1_1 = New System.Windows.Forms.CheckBox
        Me._separate6_2 = New System.Windows.Forms.CheckBox
        Me._separate6_1 = New System.Windows.Forms.CheckBox
        Me._separate5_2 = New System.Windows.Forms.CheckBox
        Me._separate5_1 = New System.Windows.Forms.CheckBox
        Me._separate4_1 = New System.Windows.Forms.CheckBox
        Me._separate3_1 = New System.Windows.Forms.CheckBox
        Me._separate2_6 = New System.Windows.Forms.CheckBox
        Me._separate2_5 = New System.Windows.Forms.CheckBox
        Me._separate2_4 = New System.Windows.Forms.CheckBox
        Me._separate2_1 = New System.Windows.Forms.CheckBox
        Me._separate1_7 = New System.Windows.Forms.CheckBox
        Me._separate1_2 = New System.Windows.Forms.CheckBox
        Me._separate1_6 = New System.Windows.Forms.CheckBox
        Me._separate1_3 = New System.Windows.Forms.CheckBox
        Me._separate1_5 = New System.Windows.Forms.CheckBox
        Me._separate1_4 = New System.Windows.Forms.CheckBox
        Me.Label93 = New System.Windows.Forms.Label
        Me._panelK7to = New System.Windows.Forms.Panel
        Me._separate9_1 = New System.Windows.Forms.CheckBox
        Me._separate8_4 = New System.Windows.Forms.CheckBox
        Me._separate7_2 = New System.Windows.Forms.CheckBox
        Me._separate7_1 = New System.Windows.Forms.CheckBox
        Me.Label107 = New System.Windows.Forms.Label
        Me._separate10_1 = New System.Windows.Forms.CheckBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me._box6_1 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me._box6_2 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me._boxK6_3 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me._titleK6_3 = New System.Windows.Forms.Label
        Me._titleK6 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me._titleK6_2 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me._titleK6_1 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me._dwellingPage = New System.Windows.Forms.TabPage
        Me._dwellingPanel = New System.Windows.Forms.Panel
        Me._dwellingTitle = New System.Windows.Forms.Label
        Me._dwellingMount = New System.Windows.Forms.Panel
        Me._dwelling1_1 = New System.Windows.Forms.CheckBox
        Me._dwelling6_3 = New System.Windows.Forms.CheckBox
        Me._dwelling6_2 = New System.Windows.Forms.CheckBox
        Me._dwelling6_1 = New System.Windows.Forms.CheckBox
        Me._dwelling5_2 = New System.Windows.Forms.CheckBox
        Me._dwelling4_3 = New System.Windows.Forms.CheckBox
        Me._dwelling5_1 = New System.Windows.Forms.CheckBox
        Me._dwelling4_2 = New System.Windows.Forms.CheckBox
        Me._dwelling4_1 = New System.Windows.Forms.CheckBox
        Me._dwelling3_1 = New System.Windows.Forms.CheckBox
        Me._dwelling2_7 = New System.Windows.Forms.CheckBox
        Me._dwelling2_6 = New System.Windows.Forms.CheckBox
        Me._dwelling2_5 = New System.Windows.Forms.CheckBox
        Me._dwelling2_4 = New System.Windows.Forms.CheckBox
        Me._dwelling2_3 = New System.Windows.Forms.CheckBox
        Me._dwelling2_2 = New System.Windows.Forms.CheckBox
        Me._dwelling2_1 = New System.Windows.Forms.CheckBox
        Me._dwelling1_7 = New System.Windows.Forms.CheckBox
        Me._dwelling1_6 = New System.Windows.Forms.CheckBox
        Me._dwelling1_5 = New System.Windows.Forms.CheckBox
        Me._dwelling1_4 = New System.Windows.Forms.CheckBox
        Me._dwelling1_3 = New System.Windows.Forms.CheckBox
        Me._dwelling1_2 = New System.Windows.Forms.CheckBox
        Me._boxH6_3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me._titleH6_3 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me._panelH7to = New System.Windows.Forms.Panel
        Me._dwelling9_1 = New System.Windows.Forms.CheckBox
        Me._dwelling8_4 = New System.Windows.Forms.CheckBox
        Me._dwelling8_3 = New System.Windows.Forms.CheckBox
        Me._dwelling8_2 = New System.Windows.Forms.CheckBox
        Me._dwelling8_1 = New System.Windows.Forms.CheckBox
        Me._dwelling7_2 = New System.Windows.Forms.CheckBox
        Me._dwelling7_1 = New System.Windows.Forms.CheckBox
        Me._dwelling9_2 = New System.Windows.Forms.CheckBox
        Me._dwelling10_1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me._titleH6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me._titleH6_2 = New System.Windows.Forms.Label
        Me._titleH6_1 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me._evaluationPanel = New System.Windows.Forms.Panel
        Me._materialGroupBox = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me._formaldehyde = New System.Windows.Forms.CheckBox
        Me._toluene = New System.Windows.Forms.CheckBox
        Me._xylene = New System.Windows.Forms.CheckBox
        Me._ethylBenzene = New System.Windows.Forms.CheckBox
        Me.styrene = New System.Windows.Forms.CheckBox
        Me._evaluationCheckPanel = New System.Windows.Forms.Panel
        Me._copyDesignToConst = New System.Windows.Forms.Button
        Me._evaluationAllUnCheckButton = New System.Windows.Forms.Button
        Me._evaluationAllCheckButton = New System.Windows.Forms.Button
        Me._evaluationNotesColorLabel = New System.Windows.Forms.Label
        Me._evaluationNotesLabel = New System.Windows.Forms.Label
        Me._liquefactionGroupBox = New System.Windows.Forms.GroupBox
        Me._offerYesPanel = New System.Windows.Forms.Panel
        Me._sameAsDesign = New System.Windows.Forms.RadioButton
        Me._byDocument = New System.Windows.Forms.RadioButton
        Me._offerNo = New System.Windows.Forms.RadioButton
        Me._offerYes = New System.Windows.Forms.RadioButton
        Me._headPanel = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me._otherPanel = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me._paletteTabControl.SuspendLayout()
        Me._standAlonePage.SuspendLayout()
        Me._standAlonePanel.SuspendLayout()
        Me._standAloneMount.SuspendLayout()
        Me._panelK7to.SuspendLayout()
        Me._dwellingPage.SuspendLayout()
        Me._dwellingPanel.SuspendLayout()
        Me._dwellingMount.SuspendLayout()
        Me._panelH7to.SuspendLayout()
        Me._materialGroupBox.SuspendLayout()
        Me._evaluationCheckPanel.SuspendLayout()
        Me._liquefactionGroupBox.SuspendLayout()
        Me._offerYesPanel.SuspendLayout()
        Me._headPanel.SuspendLayout()
        Me._otherPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        '_paletteTabControl
        '
        Me._paletteTabControl.Controls.Add(Me._standAlonePage)
        Me._paletteTabControl.Controls.Add(Me._dwellingPage)
        Me._paletteTabControl.Location = New System.Drawing.Point(779, 0)
        Me._paletteTabControl.Name = "_paletteTabControl"
        Me._paletteTabControl.SelectedIndex = 0
        Me._paletteTabControl.Size = New System.Drawing.Size(695, 827)
        Me._paletteTabControl.TabIndex = 307
        Me._paletteTabControl.Visible = False
        '
        '_standAlonePage
        '
        Me._standAlonePage.BackColor = System.Drawing.SystemColors.Control
        Me._standAlonePage.Controls.Add(Me._standAlonePanel)
        Me._standAlonePage.Location = New System.Drawing.Point(4, 22)
        Me._standAlonePage.Name = "_standAlonePage"
        Me._standAlonePage.Padding = New System.Windows.Forms.Padding(3)
        Me._standAlonePage.Size = New System.Drawing.Size(687, 801)
        Me._standAlonePage.TabIndex = 0
        Me._standAlonePage.Text = "一戸建ての住宅"
        '
        '_standAlonePanel
        '
        Me._standAlonePanel.Controls.Add(Me._standAloneTitle)
        Me._standAlonePanel.Controls.Add(Me._standAloneMount)
        Me._standAlonePanel.Location = New System.Drawing.Point(6, 6)
        Me._standAlonePanel.Name = "_standAlonePanel"
        Me._standAlonePanel.Size = New System.Drawing.Size(675, 577)
        Me._standAlonePanel.TabIndex = 306
        '
        '_standAloneTitle
        '
        Me._standAloneTitle.AutoSize = True
        Me._standAloneTitle.Location = New System.Drawing.Point(0, 8)
        Me._standAloneTitle.Name = "_standAloneTitle"
        Me._standAloneTitle.Size = New System.Drawing.Size(225, 12)
        Me._standAloneTitle.TabIndex = 1
        Me._standAloneTitle.Text = "設計住宅性能評価を希望する性能表示項目"
        '
        '_standAloneMount
        '
        Me._standAloneMount.AutoScroll = True
        Me._standAloneMount.Controls.Add(Me._separate6_3)
        Me._standAloneMount.Controls.Add(Me._separate1_1)
        Me._standAloneMount.Controls.Add(Me._separate6_2)
        Me._standAloneMount.Controls.Add(Me._separate6_1)
        Me._standAloneMount.Controls.Add(Me._separate5_2)
        Me._standAloneMount.Controls.Add(Me._separate5_1)
        Me._standAloneMount.Controls.Add(Me._separate4_1)
        Me._standAloneMount.Controls.Add(Me._separate3_1)
        Me._standAloneMount.Controls.Add(Me._separate2_6)
        Me._standAloneMount.Controls.Add(Me._separate2_5)
        Me._standAloneMount.Controls.Add(Me._separate2_4)
        Me._standAloneMount.Controls.Add(Me._separate2_1)
        Me._standAloneMount.Controls.Add(Me._separate1_7)
        Me._standAloneMount.Controls.Add(Me._separate1_2)
        Me._standAloneMount.Controls.Add(Me._separate1_6)
        Me._standAloneMount.Controls.Add(Me._separate1_3)
        Me._standAloneMount.Controls.Add(Me._separate1_5)
        Me._standAloneMount.Controls.Add(Me._separate1_4)
        Me._standAloneMount.Controls.Add(Me.Label93)
        Me._standAloneMount.Controls.Add(Me._panelK7to)
        Me._standAloneMount.Controls.Add(Me.Label127)
        Me._standAloneMount.Controls.Add(Me.Label126)
        Me._standAloneMount.Controls.Add(Me.Label125)
        Me._standAloneMount.Controls.Add(Me.Label124)
        Me._standAloneMount.Controls.Add(Me.Label123)
        Me._standAloneMount.Controls.Add(Me.Label91)
        Me._standAloneMount.Controls.Add(Me.Label122)
        Me._standAloneMount.Controls.Add(Me.Label92)
        Me._standAloneMount.Controls.Add(Me.Label121)
        Me._standAloneMount.Controls.Add(Me.Label120)
        Me._standAloneMount.Controls.Add(Me.Label95)
        Me._standAloneMount.Controls.Add(Me.Label119)
        Me._standAloneMount.Controls.Add(Me.Label77)
        Me._standAloneMount.Controls.Add(Me.Label97)
        Me._standAloneMount.Controls.Add(Me.Label117)
        Me._standAloneMount.Controls.Add(Me.Label76)
        Me._standAloneMount.Controls.Add(Me._box6_1)
        Me._standAloneMount.Controls.Add(Me.Label116)
        Me._standAloneMount.Controls.Add(Me.Label99)
        Me._standAloneMount.Controls.Add(Me._box6_2)
        Me._standAloneMount.Controls.Add(Me.Label115)
        Me._standAloneMount.Controls.Add(Me._boxK6_3)
        Me._standAloneMount.Controls.Add(Me.Label101)
        Me._standAloneMount.Controls.Add(Me.Label114)
        Me._standAloneMount.Controls.Add(Me.Label103)
        Me._standAloneMount.Controls.Add(Me._titleK6_3)
        Me._standAloneMount.Controls.Add(Me._titleK6)
        Me._standAloneMount.Controls.Add(Me.Label112)
        Me._standAloneMount.Controls.Add(Me._titleK6_2)
        Me._standAloneMount.Controls.Add(Me.Label110)
        Me._standAloneMount.Controls.Add(Me._titleK6_1)
        Me._standAloneMount.Controls.Add(Me.Label90)
        Me._standAloneMount.Controls.Add(Me.Label89)
        Me._standAloneMount.Controls.Add(Me.Label87)
        Me._standAloneMount.Controls.Add(Me.Label88)
        Me._standAloneMount.Controls.Add(Me.Label86)
        Me._standAloneMount.Controls.Add(Me.Label85)
        Me._standAloneMount.Controls.Add(Me.Label84)
        Me._standAloneMount.Controls.Add(Me.Label83)
        Me._standAloneMount.Controls.Add(Me.Label82)
        Me._standAloneMount.Controls.Add(Me.Label81)
        Me._standAloneMount.Controls.Add(Me.Label79)
        Me._standAloneMount.Controls.Add(Me.Label78)
        Me._standAloneMount.Location = New System.Drawing.Point(0, 14)
        Me._standAloneMount.Name = "_standAloneMount"
        Me._standAloneMount.Size = New System.Drawing.Size(674, 548)
        Me._standAloneMount.TabIndex = 0
        '
        '_separate6_3
        '
        Me._separate6_3.AutoSize = True
        Me._separate6_3.Location = New System.Drawing.Point(624, 417)
        Me._separate6_3.Name = "_separate6_3"
        Me._separate6_3.Size = New System.Drawing.Size(15, 14)
        Me._separate6_3.TabIndex = 19
        Me._separate6_3.UseVisualStyleBackColor = True
        '
        '_separate1_1
        '
        Me._separate1_1.AutoSize = True
        Me._separate1_1.Checked = True
        Me._separate1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_1.Location = New System.Drawing.Point(624, 43)
        Me._separate1_1.Name = "_separate1_1"
        Me._separate1_1.Size = New System.Drawing.Size(15, 14)
        Me._separate1_1.TabIndex = 1
        Me._separate1_1.UseVisualStyleBackColor = True
        '
        '_separate6_2
        '
        Me._separate6_2.AutoSize = True
        Me._separate6_2.Location = New System.Drawing.Point(624, 395)
        Me._separate6_2.Name = "_separate6_2"
        Me._separate6_2.Size = New System.Drawing.Size(15, 14)
        Me._separate6_2.TabIndex = 18
        Me._separate6_2.UseVisualStyleBackColor = True
        '
        '_separate6_1
        '
        Me._separate6_1.AutoSize = True
        Me._separate6_1.Location = New System.Drawing.Point(624, 373)
        Me._separate6_1.Name = "_separate6_1"
        Me._separate6_1.Size = New System.Drawing.Size(15, 14)
        Me._separate6_1.TabIndex = 17
        Me._separate6_1.UseVisualStyleBackColor = True
        '
        '_separate5_2
        '
        Me._separate5_2.AutoSize = True
        Me._separate5_2.Location = New System.Drawing.Point(624, 351)
        Me._separate5_2.Name = "_separate5_2"
        Me._separate5_2.Size = New System.Drawing.Size(15, 14)
        Me._separate5_2.TabIndex = 16
        Me._separate5_2.UseVisualStyleBackColor = True
        '
        '_separate5_1
        '
        Me._separate5_1.AutoSize = True
        Me._separate5_1.Location = New System.Drawing.Point(624, 329)
        Me._separate5_1.Name = "_separate5_1"
        Me._separate5_1.Size = New System.Drawing.Size(15, 14)
        Me._separate5_1.TabIndex = 15
        Me._separate5_1.UseVisualStyleBackColor = True
        '
        '_separate4_1
        '
        Me._separate4_1.AutoCheck = False
        Me._separate4_1.AutoSize = True
        Me._separate4_1.Checked = True
        Me._separate4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate4_1.Location = New System.Drawing.Point(624, 307)
        Me._separate4_1.Name = "_separate4_1"
        Me._separate4_1.Size = New System.Drawing.Size(15, 14)
        Me._separate4_1.TabIndex = 14
        Me._separate4_1.UseVisualStyleBackColor = True
        '
        '_separate3_1
        '
        Me._separate3_1.AutoCheck = False
        Me._separate3_1.AutoSize = True
        Me._separate3_1.Checked = True
        Me._separate3_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate3_1.Location = New System.Drawing.Point(624, 285)
        Me._separate3_1.Name = "_separate3_1"
        Me._separate3_1.Size = New System.Drawing.Size(15, 14)
        Me._separate3_1.TabIndex = 13
        Me._separate3_1.UseVisualStyleBackColor = True
        '
        '_separate2_6
        '
        Me._separate2_6.AutoSize = True
        Me._separate2_6.Location = New System.Drawing.Point(624, 263)
        Me._separate2_6.Name = "_separate2_6"
        Me._separate2_6.Size = New System.Drawing.Size(15, 14)
        Me._separate2_6.TabIndex = 11
        Me._separate2_6.UseVisualStyleBackColor = True
        '
        '_separate2_5
        '
        Me._separate2_5.AutoSize = True
        Me._separate2_5.Location = New System.Drawing.Point(624, 241)
        Me._separate2_5.Name = "_separate2_5"
        Me._separate2_5.Size = New System.Drawing.Size(15, 14)
        Me._separate2_5.TabIndex = 10
        Me._separate2_5.UseVisualStyleBackColor = True
        '
        '_separate2_4
        '
        Me._separate2_4.AutoSize = True
        Me._separate2_4.Location = New System.Drawing.Point(624, 219)
        Me._separate2_4.Name = "_separate2_4"
        Me._separate2_4.Size = New System.Drawing.Size(15, 14)
        Me._separate2_4.TabIndex = 9
        Me._separate2_4.UseVisualStyleBackColor = True
        '
        '_separate2_1
        '
        Me._separate2_1.AutoSize = True
        Me._separate2_1.Location = New System.Drawing.Point(624, 197)
        Me._separate2_1.Name = "_separate2_1"
        Me._separate2_1.Size = New System.Drawing.Size(15, 14)
        Me._separate2_1.TabIndex = 8
        Me._separate2_1.UseVisualStyleBackColor = True
        '
        '_separate1_7
        '
        Me._separate1_7.AutoCheck = False
        Me._separate1_7.AutoSize = True
        Me._separate1_7.Checked = True
        Me._separate1_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_7.Location = New System.Drawing.Point(624, 175)
        Me._separate1_7.Name = "_separate1_7"
        Me._separate1_7.Size = New System.Drawing.Size(15, 14)
        Me._separate1_7.TabIndex = 7
        Me._separate1_7.UseVisualStyleBackColor = True
        '
        '_separate1_2
        '
        Me._separate1_2.AutoSize = True
        Me._separate1_2.Location = New System.Drawing.Point(624, 65)
        Me._separate1_2.Name = "_separate1_2"
        Me._separate1_2.Size = New System.Drawing.Size(15, 14)
        Me._separate1_2.TabIndex = 2
        Me._separate1_2.UseVisualStyleBackColor = True
        '
        '_separate1_6
        '
        Me._separate1_6.AutoCheck = False
        Me._separate1_6.AutoSize = True
        Me._separate1_6.Checked = True
        Me._separate1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_6.Location = New System.Drawing.Point(624, 153)
        Me._separate1_6.Name = "_separate1_6"
        Me._separate1_6.Size = New System.Drawing.Size(15, 14)
        Me._separate1_6.TabIndex = 6
        Me._separate1_6.UseVisualStyleBackColor = True
        '
        '_separate1_3
        '
        Me._separate1_3.AutoCheck = False
        Me._separate1_3.AutoSize = True
        Me._separate1_3.Checked = True
        Me._separate1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._separate1_3.Location = New System.Drawing.Point(624, 87)
        Me._separate1_3.Name = "_separate1_3"
        Me._separate1_3.Size = New System.Drawing.Size(15, 14)
        Me._separate1_3.TabIndex = 3
        Me._separate1_3.UseVisualStyleBackColor = True
        '
        '_separate1_5
        '
        Me._separate1_5.AutoSize = True
        Me._separate1_5.Location = New System.Drawing.Point(624, 131)
        Me._separate1_5.Name = "_separate1_5"
        Me._separate1_5.Size = New System.Drawing.Size(15, 14)
        Me._separate1_5.TabIndex = 5
        Me._separate1_5.UseVisualStyleBackColor = True
        '
        '_separate1_4
        '
        Me._separate1_4.AutoSize = True
        Me._separate1_4.Location = New System.Drawing.Point(624, 109)
        Me._separate1_4.Name = "_separate1_4"
        Me._separate1_4.Size = New System.Drawing.Size(15, 14)
        Me._separate1_4.TabIndex = 4
        Me._separate1_4.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label93.Location = New System.Drawing.Point(10, 16)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(601, 22)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "性　能　表　示　項　目"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_panelK7to
        '
        Me._panelK7to.Controls.Add(Me._separate9_1)
        Me._panelK7to.Controls.Add(Me._separate8_4)
        Me._panelK7to.Controls.Add(Me._separate7_2)
        Me._panelK7to.Controls.Add(Me._separate7_1)
        Me._panelK7to.Controls.Add(Me.Label107)
        Me._panelK7to.Controls.Add(Me._separate10_1)
        Me._panelK7to.Controls.Add(Me.Label94)
        Me._panelK7to.Controls.Add(Me.Label96)
        Me._panelK7to.Controls.Add(Me.Label98)
        Me._panelK7to.Controls.Add(Me.Label100)
        Me._panelK7to.Controls.Add(Me.Label102)
        Me._panelK7to.Controls.Add(Me.Label71)
        Me._panelK7to.Controls.Add(Me.Label70)
        Me._panelK7to.Controls.Add(Me.Label69)
        Me._panelK7to.Controls.Add(Me.Label68)
        Me._panelK7to.Controls.Add(Me.Label109)
        Me._panelK7to.Controls.Add(Me.Label111)
        Me._panelK7to.Controls.Add(Me.Label113)
        Me._panelK7to.Controls.Add(Me.Label72)
        Me._panelK7to.Location = New System.Drawing.Point(10, 434)
        Me._panelK7to.Name = "_panelK7to"
        Me._panelK7to.Size = New System.Drawing.Size(644, 116)
        Me._panelK7to.TabIndex = 306
        '
        '_separate9_1
        '
        Me._separate9_1.AutoSize = True
        Me._separate9_1.Location = New System.Drawing.Point(614, 71)
        Me._separate9_1.Name = "_separate9_1"
        Me._separate9_1.Size = New System.Drawing.Size(15, 14)
        Me._separate9_1.TabIndex = 23
        Me._separate9_1.UseVisualStyleBackColor = True
        '
        '_separate8_4
        '
        Me._separate8_4.AutoSize = True
        Me._separate8_4.Location = New System.Drawing.Point(614, 49)
        Me._separate8_4.Name = "_separate8_4"
        Me._separate8_4.Size = New System.Drawing.Size(15, 14)
        Me._separate8_4.TabIndex = 22
        Me._separate8_4.UseVisualStyleBackColor = True
        '
        '_separate7_2
        '
        Me._separate7_2.AutoSize = True
        Me._separate7_2.Location = New System.Drawing.Point(614, 27)
        Me._separate7_2.Name = "_separate7_2"
        Me._separate7_2.Size = New System.Drawing.Size(15, 14)
        Me._separate7_2.TabIndex = 21
        Me._separate7_2.UseVisualStyleBackColor = True
        '
        '_separate7_1
        '
        Me._separate7_1.AutoSize = True
        Me._separate7_1.Location = New System.Drawing.Point(614, 5)
        Me._separate7_1.Name = "_separate7_1"
        Me._separate7_1.Size = New System.Drawing.Size(15, 14)
        Me._separate7_1.TabIndex = 20
        Me._separate7_1.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label107.Location = New System.Drawing.Point(0, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(236, 44)
        Me.Label107.TabIndex = 7
        Me.Label107.Text = "７．光・視環境に関すること"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_separate10_1
        '
        Me._separate10_1.AutoSize = True
        Me._separate10_1.Location = New System.Drawing.Point(614, 93)
        Me._separate10_1.Name = "_separate10_1"
        Me._separate10_1.Size = New System.Drawing.Size(15, 14)
        Me._separate10_1.TabIndex = 24
        Me._separate10_1.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label94.Location = New System.Drawing.Point(236, 88)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(365, 22)
        Me.Label94.TabIndex = 39
        Me.Label94.Text = "10-1 開口部の侵入防止対策"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label96.Location = New System.Drawing.Point(236, 66)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(365, 22)
        Me.Label96.TabIndex = 38
        Me.Label96.Text = "9-1 高齢者等配慮対策等級(専用部分)"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label98.Location = New System.Drawing.Point(236, 44)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(365, 22)
        Me.Label98.TabIndex = 37
        Me.Label98.Text = "8-4 透過損失等級(外壁開口部)"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label100.Location = New System.Drawing.Point(236, 22)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(365, 22)
        Me.Label100.TabIndex = 36
        Me.Label100.Text = "7-2 方位別開口比"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label102.Location = New System.Drawing.Point(236, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(365, 22)
        Me.Label102.TabIndex = 35
        Me.Label102.Text = "7-1 単純開口率"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.White
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Location = New System.Drawing.Point(601, 22)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 22)
        Me.Label71.TabIndex = 63
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Location = New System.Drawing.Point(601, 44)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 22)
        Me.Label70.TabIndex = 64
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.White
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.Location = New System.Drawing.Point(601, 66)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 22)
        Me.Label69.TabIndex = 65
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.Location = New System.Drawing.Point(601, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(40, 22)
        Me.Label68.TabIndex = 66
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label109.Location = New System.Drawing.Point(0, 44)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(236, 22)
        Me.Label109.TabIndex = 8
        Me.Label109.Text = "８．音環境に関すること"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label111.Location = New System.Drawing.Point(0, 66)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(236, 22)
        Me.Label111.TabIndex = 9
        Me.Label111.Text = "９．高齢者等への配慮に関すること"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label113.Location = New System.Drawing.Point(0, 88)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(236, 22)
        Me.Label113.TabIndex = 10
        Me.Label113.Text = "10．防犯に関すること"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.White
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.Location = New System.Drawing.Point(601, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 22)
        Me.Label72.TabIndex = 62
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label127.Location = New System.Drawing.Point(246, 170)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(365, 22)
        Me.Label127.TabIndex = 17
        Me.Label127.Text = "1-7 基礎の構造方法及び形式等"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label126.Location = New System.Drawing.Point(246, 192)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(365, 22)
        Me.Label126.TabIndex = 18
        Me.Label126.Text = "2-1 感知警報装置設置等級(自住戸火災時)"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label125
        '
        Me.Label125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label125.Location = New System.Drawing.Point(246, 148)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(365, 22)
        Me.Label125.TabIndex = 16
        Me.Label125.Text = "1-6 地盤または杭の許容支持力等及びその設定方法)"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Me.Label124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label124.Location = New System.Drawing.Point(246, 214)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(365, 22)
        Me.Label124.TabIndex = 21
        Me.Label124.Text = "2-4 脱出対策(火災時)"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label123.Location = New System.Drawing.Point(246, 126)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(365, 22)
        Me.Label123.TabIndex = 15
        Me.Label123.Text = "1-5 耐積雪等級(構造躯耐の倒壊等防止及び損傷防止)"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.LightCyan
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label91.Location = New System.Drawing.Point(611, 38)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 22)
        Me.Label91.TabIndex = 43
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.Location = New System.Drawing.Point(246, 236)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(365, 22)
        Me.Label122.TabIndex = 22
        Me.Label122.Text = "2-5 耐火等級(延焼のおそれのある部分(開口部))"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label92.Location = New System.Drawing.Point(611, 16)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(40, 22)
        Me.Label92.TabIndex = 41
        Me.Label92.Text = "選択"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label121.Location = New System.Drawing.Point(246, 104)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(365, 22)
        Me.Label121.TabIndex = 14
        Me.Label121.Text = "1-4 耐風等級(構造躯体の倒壊等防止及び損傷防止)"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label120.Location = New System.Drawing.Point(246, 258)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(365, 22)
        Me.Label120.TabIndex = 23
        Me.Label120.Text = "2-6 耐火等級(延焼のおそれのある部分(開口部以外))"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label95.Location = New System.Drawing.Point(10, 302)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(236, 22)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "４．維持管理・更新の配慮に関すること"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label119.Location = New System.Drawing.Point(246, 82)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(365, 22)
        Me.Label119.TabIndex = 13
        Me.Label119.Text = "1-3 その他(地震に対する構造躯体の倒壊等防止及び損傷防止)"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Location = New System.Drawing.Point(611, 324)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(40, 22)
        Me.Label77.TabIndex = 57
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label97.Location = New System.Drawing.Point(10, 38)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(236, 154)
        Me.Label97.TabIndex = 2
        Me.Label97.Text = "１．構造の安定に関すること"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label117.Location = New System.Drawing.Point(246, 60)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(365, 22)
        Me.Label117.TabIndex = 12
        Me.Label117.Text = "1-2 耐震等級(構造躯体の損傷防止)"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.Location = New System.Drawing.Point(611, 346)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 22)
        Me.Label76.TabIndex = 58
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_box6_1
        '
        Me._box6_1.BackColor = System.Drawing.Color.White
        Me._box6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._box6_1.Location = New System.Drawing.Point(611, 368)
        Me._box6_1.Name = "_box6_1"
        Me._box6_1.Size = New System.Drawing.Size(40, 22)
        Me._box6_1.TabIndex = 59
        Me._box6_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label116.Location = New System.Drawing.Point(246, 280)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(365, 22)
        Me.Label116.TabIndex = 25
        Me.Label116.Text = "3-1 劣化対策等級(構造躯体等)"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label99.Location = New System.Drawing.Point(10, 192)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(236, 88)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "２．火災時の安定に関すること"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_box6_2
        '
        Me._box6_2.BackColor = System.Drawing.Color.White
        Me._box6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._box6_2.Location = New System.Drawing.Point(611, 390)
        Me._box6_2.Name = "_box6_2"
        Me._box6_2.Size = New System.Drawing.Size(40, 22)
        Me._box6_2.TabIndex = 60
        Me._box6_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label115.Location = New System.Drawing.Point(246, 38)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(365, 22)
        Me.Label115.TabIndex = 11
        Me.Label115.Text = "1-1 耐震等級(構造躯体の倒壊等防止)"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_boxK6_3
        '
        Me._boxK6_3.BackColor = System.Drawing.Color.White
        Me._boxK6_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._boxK6_3.Location = New System.Drawing.Point(611, 412)
        Me._boxK6_3.Name = "_boxK6_3"
        Me._boxK6_3.Size = New System.Drawing.Size(40, 22)
        Me._boxK6_3.TabIndex = 61
        Me._boxK6_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Location = New System.Drawing.Point(10, 280)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(236, 22)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "３．劣化の軽減に関すること"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label114.Location = New System.Drawing.Point(246, 302)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(365, 22)
        Me.Label114.TabIndex = 26
        Me.Label114.Text = "4-1 維持管理対策等級(専用配管)"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label103.Location = New System.Drawing.Point(10, 324)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(236, 44)
        Me.Label103.TabIndex = 5
        Me.Label103.Text = "５．温熱環境・エネルギー消費量に関すること"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleK6_3
        '
        Me._titleK6_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleK6_3.Location = New System.Drawing.Point(246, 412)
        Me._titleK6_3.Name = "_titleK6_3"
        Me._titleK6_3.Size = New System.Drawing.Size(365, 22)
        Me._titleK6_3.TabIndex = 34
        Me._titleK6_3.Text = "6-3 室内空気中の化学物質の濃度等"
        Me._titleK6_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleK6
        '
        Me._titleK6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleK6.Location = New System.Drawing.Point(10, 368)
        Me._titleK6.Name = "_titleK6"
        Me._titleK6.Size = New System.Drawing.Size(236, 66)
        Me._titleK6.TabIndex = 6
        Me._titleK6.Text = "６．空気環境に関すること"
        Me._titleK6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label112.Location = New System.Drawing.Point(246, 324)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(365, 22)
        Me.Label112.TabIndex = 30
        Me.Label112.Text = "5-1 断熱等性能等級"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleK6_2
        '
        Me._titleK6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleK6_2.Location = New System.Drawing.Point(246, 390)
        Me._titleK6_2.Name = "_titleK6_2"
        Me._titleK6_2.Size = New System.Drawing.Size(365, 22)
        Me._titleK6_2.TabIndex = 33
        Me._titleK6_2.Text = "6-2 換気対策"
        Me._titleK6_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label110.Location = New System.Drawing.Point(246, 346)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(365, 22)
        Me.Label110.TabIndex = 31
        Me.Label110.Text = "5-2 一次エネルギー消費量等級"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleK6_1
        '
        Me._titleK6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleK6_1.Location = New System.Drawing.Point(246, 368)
        Me._titleK6_1.Name = "_titleK6_1"
        Me._titleK6_1.Size = New System.Drawing.Size(365, 22)
        Me._titleK6_1.TabIndex = 32
        Me._titleK6_1.Text = "6-1 ホルムアルデヒド対策(内装及び天井裏等)"
        Me._titleK6_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.White
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label90.Location = New System.Drawing.Point(611, 60)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(40, 22)
        Me.Label90.TabIndex = 44
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.LightCyan
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label89.Location = New System.Drawing.Point(611, 82)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(40, 22)
        Me.Label89.TabIndex = 45
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.White
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.Location = New System.Drawing.Point(611, 126)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 22)
        Me.Label87.TabIndex = 47
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.White
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label88.Location = New System.Drawing.Point(611, 104)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 22)
        Me.Label88.TabIndex = 46
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.LightCyan
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label86.Location = New System.Drawing.Point(611, 148)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 22)
        Me.Label86.TabIndex = 48
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.LightCyan
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label85.Location = New System.Drawing.Point(611, 170)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 22)
        Me.Label85.TabIndex = 49
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.White
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label84.Location = New System.Drawing.Point(611, 192)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 22)
        Me.Label84.TabIndex = 50
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label83.Location = New System.Drawing.Point(611, 214)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 22)
        Me.Label83.TabIndex = 51
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.White
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label82.Location = New System.Drawing.Point(611, 236)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 22)
        Me.Label82.TabIndex = 52
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.White
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Location = New System.Drawing.Point(611, 258)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(40, 22)
        Me.Label81.TabIndex = 53
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.LightCyan
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Location = New System.Drawing.Point(611, 280)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(40, 22)
        Me.Label79.TabIndex = 55
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.LightCyan
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.Location = New System.Drawing.Point(611, 302)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 22)
        Me.Label78.TabIndex = 56
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_dwellingPage
        '
        Me._dwellingPage.BackColor = System.Drawing.SystemColors.Control
        Me._dwellingPage.Controls.Add(Me._dwellingPanel)
        Me._dwellingPage.Location = New System.Drawing.Point(4, 22)
        Me._dwellingPage.Name = "_dwellingPage"
        Me._dwellingPage.Padding = New System.Windows.Forms.Padding(3)
        Me._dwellingPage.Size = New System.Drawing.Size(687, 801)
        Me._dwellingPage.TabIndex = 1
        Me._dwellingPage.Text = "併用住宅"
        '
        '_dwellingPanel
        '
        Me._dwellingPanel.Controls.Add(Me._dwellingTitle)
        Me._dwellingPanel.Controls.Add(Me._dwellingMount)
        Me._dwellingPanel.Location = New System.Drawing.Point(6, 6)
        Me._dwellingPanel.Name = "_dwellingPanel"
        Me._dwellingPanel.Size = New System.Drawing.Size(675, 787)
        Me._dwellingPanel.TabIndex = 0
        '
        '_dwellingTitle
        '
        Me._dwellingTitle.AutoSize = True
        Me._dwellingTitle.Location = New System.Drawing.Point(0, 8)
        Me._dwellingTitle.Name = "_dwellingTitle"
        Me._dwellingTitle.Size = New System.Drawing.Size(225, 12)
        Me._dwellingTitle.TabIndex = 2
        Me._dwellingTitle.Text = "設計住宅性能評価を希望する性能表示項目"
        '
        '_dwellingMount
        '
        Me._dwellingMount.AutoScroll = True
        Me._dwellingMount.Controls.Add(Me._dwelling1_1)
        Me._dwellingMount.Controls.Add(Me._dwelling6_3)
        Me._dwellingMount.Controls.Add(Me._dwelling6_2)
        Me._dwellingMount.Controls.Add(Me._dwelling6_1)
        Me._dwellingMount.Controls.Add(Me._dwelling5_2)
        Me._dwellingMount.Controls.Add(Me._dwelling4_3)
        Me._dwellingMount.Controls.Add(Me._dwelling5_1)
        Me._dwellingMount.Controls.Add(Me._dwelling4_2)
        Me._dwellingMount.Controls.Add(Me._dwelling4_1)
        Me._dwellingMount.Controls.Add(Me._dwelling3_1)
        Me._dwellingMount.Controls.Add(Me._dwelling2_7)
        Me._dwellingMount.Controls.Add(Me._dwelling2_6)
        Me._dwellingMount.Controls.Add(Me._dwelling2_5)
        Me._dwellingMount.Controls.Add(Me._dwelling2_4)
        Me._dwellingMount.Controls.Add(Me._dwelling2_3)
        Me._dwellingMount.Controls.Add(Me._dwelling2_2)
        Me._dwellingMount.Controls.Add(Me._dwelling2_1)
        Me._dwellingMount.Controls.Add(Me._dwelling1_7)
        Me._dwellingMount.Controls.Add(Me._dwelling1_6)
        Me._dwellingMount.Controls.Add(Me._dwelling1_5)
        Me._dwellingMount.Controls.Add(Me._dwelling1_4)
        Me._dwellingMount.Controls.Add(Me._dwelling1_3)
        Me._dwellingMount.Controls.Add(Me._dwelling1_2)
        Me._dwellingMount.Controls.Add(Me._boxH6_3)
        Me._dwellingMount.Controls.Add(Me.Label11)
        Me._dwellingMount.Controls.Add(Me.Label9)
        Me._dwellingMount.Controls.Add(Me.Label3)
        Me._dwellingMount.Controls.Add(Me.Label5)
        Me._dwellingMount.Controls.Add(Me.Label184)
        Me._dwellingMount.Controls.Add(Me.Label176)
        Me._dwellingMount.Controls.Add(Me.Label175)
        Me._dwellingMount.Controls.Add(Me.Label174)
        Me._dwellingMount.Controls.Add(Me.Label173)
        Me._dwellingMount.Controls.Add(Me.Label171)
        Me._dwellingMount.Controls.Add(Me.Label165)
        Me._dwellingMount.Controls.Add(Me.Label170)
        Me._dwellingMount.Controls.Add(Me.Label166)
        Me._dwellingMount.Controls.Add(Me.Label169)
        Me._dwellingMount.Controls.Add(Me.Label167)
        Me._dwellingMount.Controls.Add(Me.Label168)
        Me._dwellingMount.Controls.Add(Me.Label182)
        Me._dwellingMount.Controls.Add(Me.Label181)
        Me._dwellingMount.Controls.Add(Me.Label180)
        Me._dwellingMount.Controls.Add(Me.Label179)
        Me._dwellingMount.Controls.Add(Me.Label178)
        Me._dwellingMount.Controls.Add(Me.Label177)
        Me._dwellingMount.Controls.Add(Me.Label4)
        Me._dwellingMount.Controls.Add(Me.Label135)
        Me._dwellingMount.Controls.Add(Me.Label134)
        Me._dwellingMount.Controls.Add(Me._titleH6_3)
        Me._dwellingMount.Controls.Add(Me.Label133)
        Me._dwellingMount.Controls.Add(Me._panelH7to)
        Me._dwellingMount.Controls.Add(Me.Label132)
        Me._dwellingMount.Controls.Add(Me.Label131)
        Me._dwellingMount.Controls.Add(Me._titleH6)
        Me._dwellingMount.Controls.Add(Me.Label12)
        Me._dwellingMount.Controls.Add(Me._titleH6_2)
        Me._dwellingMount.Controls.Add(Me._titleH6_1)
        Me._dwellingMount.Controls.Add(Me.Label150)
        Me._dwellingMount.Controls.Add(Me.Label149)
        Me._dwellingMount.Controls.Add(Me.Label148)
        Me._dwellingMount.Controls.Add(Me.Label10)
        Me._dwellingMount.Controls.Add(Me.Label147)
        Me._dwellingMount.Controls.Add(Me.Label8)
        Me._dwellingMount.Controls.Add(Me.Label146)
        Me._dwellingMount.Controls.Add(Me.Label145)
        Me._dwellingMount.Controls.Add(Me.Label144)
        Me._dwellingMount.Controls.Add(Me.Label191)
        Me._dwellingMount.Controls.Add(Me.Label143)
        Me._dwellingMount.Controls.Add(Me.Label142)
        Me._dwellingMount.Controls.Add(Me.Label141)
        Me._dwellingMount.Controls.Add(Me.Label185)
        Me._dwellingMount.Controls.Add(Me.Label140)
        Me._dwellingMount.Controls.Add(Me.Label139)
        Me._dwellingMount.Controls.Add(Me.Label138)
        Me._dwellingMount.Controls.Add(Me.Label137)
        Me._dwellingMount.Controls.Add(Me.Label136)
        Me._dwellingMount.Controls.Add(Me.Label172)
        Me._dwellingMount.Location = New System.Drawing.Point(0, 14)
        Me._dwellingMount.Name = "_dwellingMount"
        Me._dwellingMount.Size = New System.Drawing.Size(674, 741)
        Me._dwellingMount.TabIndex = 0
        '
        '_dwelling1_1
        '
        Me._dwelling1_1.AutoSize = True
        Me._dwelling1_1.Checked = True
        Me._dwelling1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling1_1.Location = New System.Drawing.Point(624, 43)
        Me._dwelling1_1.Name = "_dwelling1_1"
        Me._dwelling1_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_1.TabIndex = 148
        Me._dwelling1_1.UseVisualStyleBackColor = True
        '
        '_dwelling6_3
        '
        Me._dwelling6_3.AutoSize = True
        Me._dwelling6_3.Location = New System.Drawing.Point(624, 527)
        Me._dwelling6_3.Name = "_dwelling6_3"
        Me._dwelling6_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_3.TabIndex = 170
        Me._dwelling6_3.UseVisualStyleBackColor = True
        '
        '_dwelling6_2
        '
        Me._dwelling6_2.AutoSize = True
        Me._dwelling6_2.Location = New System.Drawing.Point(624, 505)
        Me._dwelling6_2.Name = "_dwelling6_2"
        Me._dwelling6_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_2.TabIndex = 169
        Me._dwelling6_2.UseVisualStyleBackColor = True
        '
        '_dwelling6_1
        '
        Me._dwelling6_1.AutoSize = True
        Me._dwelling6_1.Location = New System.Drawing.Point(624, 483)
        Me._dwelling6_1.Name = "_dwelling6_1"
        Me._dwelling6_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling6_1.TabIndex = 168
        Me._dwelling6_1.UseVisualStyleBackColor = True
        '
        '_dwelling5_2
        '
        Me._dwelling5_2.AutoSize = True
        Me._dwelling5_2.Location = New System.Drawing.Point(624, 461)
        Me._dwelling5_2.Name = "_dwelling5_2"
        Me._dwelling5_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_2.TabIndex = 167
        Me._dwelling5_2.UseVisualStyleBackColor = True
        '
        '_dwelling4_3
        '
        Me._dwelling4_3.AutoCheck = False
        Me._dwelling4_3.AutoSize = True
        Me._dwelling4_3.Checked = True
        Me._dwelling4_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling4_3.Location = New System.Drawing.Point(624, 417)
        Me._dwelling4_3.Name = "_dwelling4_3"
        Me._dwelling4_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_3.TabIndex = 165
        Me._dwelling4_3.UseVisualStyleBackColor = True
        '
        '_dwelling5_1
        '
        Me._dwelling5_1.AutoSize = True
        Me._dwelling5_1.Location = New System.Drawing.Point(624, 439)
        Me._dwelling5_1.Name = "_dwelling5_1"
        Me._dwelling5_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling5_1.TabIndex = 166
        Me._dwelling5_1.UseVisualStyleBackColor = True
        '
        '_dwelling4_2
        '
        Me._dwelling4_2.AutoCheck = False
        Me._dwelling4_2.AutoSize = True
        Me._dwelling4_2.Checked = True
        Me._dwelling4_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling4_2.Location = New System.Drawing.Point(624, 395)
        Me._dwelling4_2.Name = "_dwelling4_2"
        Me._dwelling4_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_2.TabIndex = 164
        Me._dwelling4_2.UseVisualStyleBackColor = True
        '
        '_dwelling4_1
        '
        Me._dwelling4_1.AutoCheck = False
        Me._dwelling4_1.AutoSize = True
        Me._dwelling4_1.Checked = True
        Me._dwelling4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling4_1.Location = New System.Drawing.Point(624, 373)
        Me._dwelling4_1.Name = "_dwelling4_1"
        Me._dwelling4_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling4_1.TabIndex = 163
        Me._dwelling4_1.UseVisualStyleBackColor = True
        '
        '_dwelling3_1
        '
        Me._dwelling3_1.AutoCheck = False
        Me._dwelling3_1.AutoSize = True
        Me._dwelling3_1.Checked = True
        Me._dwelling3_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._dwelling3_1.Location = New System.Drawing.Point(624, 351)
        Me._dwelling3_1.Name = "_dwelling3_1"
        Me._dwelling3_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling3_1.TabIndex = 162
        Me._dwelling3_1.UseVisualStyleBackColor = True
        '
        '_dwelling2_7
        '
        Me._dwelling2_7.AutoSize = True
        Me._dwelling2_7.Location = New System.Drawing.Point(624, 329)
        Me._dwelling2_7.Name = "_dwelling2_7"
        Me._dwelling2_7.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_7.TabIndex = 161
        Me._dwelling2_7.UseVisualStyleBackColor = True
        '
        '_dwelling2_6
        '
        Me._dwelling2_6.AutoSize = True
        Me._dwelling2_6.Location = New System.Drawing.Point(624, 307)
        Me._dwelling2_6.Name = "_dwelling2_6"
        Me._dwelling2_6.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_6.TabIndex = 160
        Me._dwelling2_6.UseVisualStyleBackColor = True
        '
        '_dwelling2_5
        '
        Me._dwelling2_5.AutoSize = True
        Me._dwelling2_5.Location = New System.Drawing.Point(624, 285)
        Me._dwelling2_5.Name = "_dwelling2_5"
        Me._dwelling2_5.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_5.TabIndex = 159
        Me._dwelling2_5.UseVisualStyleBackColor = True
        '
        '_dwelling2_4
        '
        Me._dwelling2_4.AutoSize = True
        Me._dwelling2_4.Location = New System.Drawing.Point(624, 263)
        Me._dwelling2_4.Name = "_dwelling2_4"
        Me._dwelling2_4.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_4.TabIndex = 158
        Me._dwelling2_4.UseVisualStyleBackColor = True
        '
        '_dwelling2_3
        '
        Me._dwelling2_3.AutoSize = True
        Me._dwelling2_3.Location = New System.Drawing.Point(624, 241)
        Me._dwelling2_3.Name = "_dwelling2_3"
        Me._dwelling2_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_3.TabIndex = 157
        Me._dwelling2_3.UseVisualStyleBackColor = True
        '
        '_dwelling2_2
        '
        Me._dwelling2_2.AutoSize = True
        Me._dwelling2_2.Location = New System.Drawing.Point(624, 219)
        Me._dwelling2_2.Name = "_dwelling2_2"
        Me._dwelling2_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling2_2.TabIndex = 156
        Me._dwelling2_2.UseVisualStyleBackColor = True
        '
        '_dwelling2_1
        '
        Me._dwelling2_1.AutoSize = True
        Me._dwelling2_1.Location = New System.Drawing.Point(624, 197)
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
        Me._dwelling1_7.Location = New System.Drawing.Point(624, 175)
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
        Me._dwelling1_6.Location = New System.Drawing.Point(624, 153)
        Me._dwelling1_6.Name = "_dwelling1_6"
        Me._dwelling1_6.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_6.TabIndex = 153
        Me._dwelling1_6.UseVisualStyleBackColor = True
        '
        '_dwelling1_5
        '
        Me._dwelling1_5.AutoSize = True
        Me._dwelling1_5.Location = New System.Drawing.Point(624, 131)
        Me._dwelling1_5.Name = "_dwelling1_5"
        Me._dwelling1_5.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_5.TabIndex = 152
        Me._dwelling1_5.UseVisualStyleBackColor = True
        '
        '_dwelling1_4
        '
        Me._dwelling1_4.AutoSize = True
        Me._dwelling1_4.Location = New System.Drawing.Point(624, 109)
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
        Me._dwelling1_3.Location = New System.Drawing.Point(624, 87)
        Me._dwelling1_3.Name = "_dwelling1_3"
        Me._dwelling1_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_3.TabIndex = 150
        Me._dwelling1_3.UseVisualStyleBackColor = True
        '
        '_dwelling1_2
        '
        Me._dwelling1_2.AutoSize = True
        Me._dwelling1_2.Location = New System.Drawing.Point(624, 65)
        Me._dwelling1_2.Name = "_dwelling1_2"
        Me._dwelling1_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling1_2.TabIndex = 149
        Me._dwelling1_2.UseVisualStyleBackColor = True
        '
        '_boxH6_3
        '
        Me._boxH6_3.BackColor = System.Drawing.Color.White
        Me._boxH6_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._boxH6_3.Location = New System.Drawing.Point(611, 522)
        Me._boxH6_3.Name = "_boxH6_3"
        Me._boxH6_3.Size = New System.Drawing.Size(40, 22)
        Me._boxH6_3.TabIndex = 318
        Me._boxH6_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(611, 236)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 22)
        Me.Label11.TabIndex = 227
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightCyan
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(611, 412)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 22)
        Me.Label9.TabIndex = 224
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightCyan
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(611, 390)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 22)
        Me.Label3.TabIndex = 222
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(611, 324)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 22)
        Me.Label5.TabIndex = 212
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.White
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label184.Location = New System.Drawing.Point(611, 214)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(40, 22)
        Me.Label184.TabIndex = 199
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.White
        Me.Label176.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label176.Location = New System.Drawing.Point(611, 192)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(40, 22)
        Me.Label176.TabIndex = 179
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.White
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label175.Location = New System.Drawing.Point(611, 258)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(40, 22)
        Me.Label175.TabIndex = 180
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.LightCyan
        Me.Label174.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label174.Location = New System.Drawing.Point(611, 38)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(40, 22)
        Me.Label174.TabIndex = 172
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.White
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label173.Location = New System.Drawing.Point(611, 280)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(40, 22)
        Me.Label173.TabIndex = 181
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.White
        Me.Label171.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label171.Location = New System.Drawing.Point(611, 302)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(40, 22)
        Me.Label171.TabIndex = 182
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.White
        Me.Label165.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label165.Location = New System.Drawing.Point(611, 500)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(40, 22)
        Me.Label165.TabIndex = 188
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.LightCyan
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label170.Location = New System.Drawing.Point(611, 346)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(40, 22)
        Me.Label170.TabIndex = 183
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.White
        Me.Label166.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label166.Location = New System.Drawing.Point(611, 478)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(40, 22)
        Me.Label166.TabIndex = 187
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.LightCyan
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label169.Location = New System.Drawing.Point(611, 368)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(40, 22)
        Me.Label169.TabIndex = 184
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label167.Location = New System.Drawing.Point(611, 456)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(40, 22)
        Me.Label167.TabIndex = 186
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label168.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label168.Location = New System.Drawing.Point(611, 434)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(40, 22)
        Me.Label168.TabIndex = 185
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.White
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label182.Location = New System.Drawing.Point(611, 126)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(40, 22)
        Me.Label182.TabIndex = 176
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.White
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label181.Location = New System.Drawing.Point(611, 104)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(40, 22)
        Me.Label181.TabIndex = 175
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.BackColor = System.Drawing.Color.LightCyan
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label180.Location = New System.Drawing.Point(611, 148)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(40, 22)
        Me.Label180.TabIndex = 177
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.LightCyan
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label179.Location = New System.Drawing.Point(611, 82)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(40, 22)
        Me.Label179.TabIndex = 174
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.LightCyan
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label178.Location = New System.Drawing.Point(611, 170)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(40, 22)
        Me.Label178.TabIndex = 178
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.White
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label177.Location = New System.Drawing.Point(611, 60)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(40, 22)
        Me.Label177.TabIndex = 173
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(10, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(601, 22)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "性　能　表　示　項　目"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label135.Location = New System.Drawing.Point(10, 368)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(236, 66)
        Me.Label135.TabIndex = 115
        Me.Label135.Text = "４．維持管理・更新の配慮に関すること"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label134.Location = New System.Drawing.Point(10, 38)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(236, 154)
        Me.Label134.TabIndex = 116
        Me.Label134.Text = "１．構造の安定に関すること"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleH6_3
        '
        Me._titleH6_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6_3.Location = New System.Drawing.Point(246, 522)
        Me._titleH6_3.Name = "_titleH6_3"
        Me._titleH6_3.Size = New System.Drawing.Size(365, 22)
        Me._titleH6_3.TabIndex = 316
        Me._titleH6_3.Text = "6-3 室内空気中の化学物質の濃度等"
        Me._titleH6_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label133.Location = New System.Drawing.Point(10, 192)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(236, 154)
        Me.Label133.TabIndex = 117
        Me.Label133.Text = "２．火災時の安定に関すること"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_panelH7to
        '
        Me._panelH7to.Controls.Add(Me._dwelling9_1)
        Me._panelH7to.Controls.Add(Me._dwelling8_4)
        Me._panelH7to.Controls.Add(Me._dwelling8_3)
        Me._panelH7to.Controls.Add(Me._dwelling8_2)
        Me._panelH7to.Controls.Add(Me._dwelling8_1)
        Me._panelH7to.Controls.Add(Me._dwelling7_2)
        Me._panelH7to.Controls.Add(Me._dwelling7_1)
        Me._panelH7to.Controls.Add(Me._dwelling9_2)
        Me._panelH7to.Controls.Add(Me._dwelling10_1)
        Me._panelH7to.Controls.Add(Me.Label1)
        Me._panelH7to.Controls.Add(Me.Label163)
        Me._panelH7to.Controls.Add(Me.Label162)
        Me._panelH7to.Controls.Add(Me.Label161)
        Me._panelH7to.Controls.Add(Me.Label160)
        Me._panelH7to.Controls.Add(Me.Label159)
        Me._panelH7to.Controls.Add(Me.Label189)
        Me._panelH7to.Controls.Add(Me.Label187)
        Me._panelH7to.Controls.Add(Me.Label153)
        Me._panelH7to.Controls.Add(Me.Label129)
        Me._panelH7to.Controls.Add(Me.Label128)
        Me._panelH7to.Controls.Add(Me.Label118)
        Me._panelH7to.Controls.Add(Me.Label80)
        Me._panelH7to.Controls.Add(Me.Label158)
        Me._panelH7to.Controls.Add(Me.Label157)
        Me._panelH7to.Controls.Add(Me.Label156)
        Me._panelH7to.Controls.Add(Me.Label155)
        Me._panelH7to.Controls.Add(Me.Label154)
        Me._panelH7to.Controls.Add(Me.Label2)
        Me._panelH7to.Controls.Add(Me.Label190)
        Me._panelH7to.Controls.Add(Me.Label164)
        Me._panelH7to.Controls.Add(Me.Label188)
        Me._panelH7to.Location = New System.Drawing.Point(10, 544)
        Me._panelH7to.Name = "_panelH7to"
        Me._panelH7to.Size = New System.Drawing.Size(647, 205)
        Me._panelH7to.TabIndex = 315
        '
        '_dwelling9_1
        '
        Me._dwelling9_1.AutoSize = True
        Me._dwelling9_1.Location = New System.Drawing.Point(614, 137)
        Me._dwelling9_1.Name = "_dwelling9_1"
        Me._dwelling9_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_1.TabIndex = 177
        Me._dwelling9_1.UseVisualStyleBackColor = True
        '
        '_dwelling8_4
        '
        Me._dwelling8_4.AutoSize = True
        Me._dwelling8_4.Location = New System.Drawing.Point(614, 115)
        Me._dwelling8_4.Name = "_dwelling8_4"
        Me._dwelling8_4.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_4.TabIndex = 176
        Me._dwelling8_4.UseVisualStyleBackColor = True
        '
        '_dwelling8_3
        '
        Me._dwelling8_3.AutoSize = True
        Me._dwelling8_3.Location = New System.Drawing.Point(614, 93)
        Me._dwelling8_3.Name = "_dwelling8_3"
        Me._dwelling8_3.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_3.TabIndex = 175
        Me._dwelling8_3.UseVisualStyleBackColor = True
        '
        '_dwelling8_2
        '
        Me._dwelling8_2.AutoSize = True
        Me._dwelling8_2.Location = New System.Drawing.Point(614, 71)
        Me._dwelling8_2.Name = "_dwelling8_2"
        Me._dwelling8_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_2.TabIndex = 174
        Me._dwelling8_2.UseVisualStyleBackColor = True
        '
        '_dwelling8_1
        '
        Me._dwelling8_1.AutoSize = True
        Me._dwelling8_1.Location = New System.Drawing.Point(614, 49)
        Me._dwelling8_1.Name = "_dwelling8_1"
        Me._dwelling8_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling8_1.TabIndex = 173
        Me._dwelling8_1.UseVisualStyleBackColor = True
        '
        '_dwelling7_2
        '
        Me._dwelling7_2.AutoSize = True
        Me._dwelling7_2.Location = New System.Drawing.Point(614, 27)
        Me._dwelling7_2.Name = "_dwelling7_2"
        Me._dwelling7_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_2.TabIndex = 172
        Me._dwelling7_2.UseVisualStyleBackColor = True
        '
        '_dwelling7_1
        '
        Me._dwelling7_1.AutoSize = True
        Me._dwelling7_1.Location = New System.Drawing.Point(614, 5)
        Me._dwelling7_1.Name = "_dwelling7_1"
        Me._dwelling7_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling7_1.TabIndex = 171
        Me._dwelling7_1.UseVisualStyleBackColor = True
        '
        '_dwelling9_2
        '
        Me._dwelling9_2.AutoSize = True
        Me._dwelling9_2.Location = New System.Drawing.Point(614, 159)
        Me._dwelling9_2.Name = "_dwelling9_2"
        Me._dwelling9_2.Size = New System.Drawing.Size(15, 14)
        Me._dwelling9_2.TabIndex = 178
        Me._dwelling9_2.UseVisualStyleBackColor = True
        '
        '_dwelling10_1
        '
        Me._dwelling10_1.AutoSize = True
        Me._dwelling10_1.Location = New System.Drawing.Point(614, 181)
        Me._dwelling10_1.Name = "_dwelling10_1"
        Me._dwelling10_1.Size = New System.Drawing.Size(15, 14)
        Me._dwelling10_1.TabIndex = 179
        Me._dwelling10_1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(601, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 22)
        Me.Label1.TabIndex = 216
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.White
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label163.Location = New System.Drawing.Point(601, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(40, 22)
        Me.Label163.TabIndex = 190
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.White
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label162.Location = New System.Drawing.Point(601, 22)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(40, 22)
        Me.Label162.TabIndex = 191
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.White
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label161.Location = New System.Drawing.Point(601, 66)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(40, 22)
        Me.Label161.TabIndex = 192
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.White
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label160.Location = New System.Drawing.Point(601, 132)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(40, 22)
        Me.Label160.TabIndex = 193
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.White
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label159.Location = New System.Drawing.Point(601, 176)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(40, 22)
        Me.Label159.TabIndex = 194
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.White
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label189.Location = New System.Drawing.Point(601, 110)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(40, 22)
        Me.Label189.TabIndex = 209
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.White
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label187.Location = New System.Drawing.Point(601, 88)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(40, 22)
        Me.Label187.TabIndex = 206
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.White
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label153.Location = New System.Drawing.Point(601, 44)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(40, 22)
        Me.Label153.TabIndex = 203
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label129.Location = New System.Drawing.Point(0, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(236, 44)
        Me.Label129.TabIndex = 121
        Me.Label129.Text = "７．光・視環境に関すること"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label128
        '
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label128.Location = New System.Drawing.Point(0, 44)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(236, 88)
        Me.Label128.TabIndex = 122
        Me.Label128.Text = "８．音環境に関すること"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label118.Location = New System.Drawing.Point(0, 132)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(236, 44)
        Me.Label118.TabIndex = 123
        Me.Label118.Text = "９．高齢者等への配慮に関すること"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label80.Location = New System.Drawing.Point(0, 176)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(236, 22)
        Me.Label80.TabIndex = 124
        Me.Label80.Text = "10．防犯に関すること"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label158
        '
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label158.Location = New System.Drawing.Point(236, 176)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(365, 22)
        Me.Label158.TabIndex = 147
        Me.Label158.Text = "10-1 開口部の侵入防止対策"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label157
        '
        Me.Label157.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label157.Location = New System.Drawing.Point(236, 132)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(365, 22)
        Me.Label157.TabIndex = 146
        Me.Label157.Text = "9-1 高齢者等配慮対策等級(専用部分)"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label156
        '
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label156.Location = New System.Drawing.Point(236, 66)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(365, 22)
        Me.Label156.TabIndex = 145
        Me.Label156.Text = "8-2 軽量床衝撃音対策"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label155
        '
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label155.Location = New System.Drawing.Point(236, 22)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(365, 22)
        Me.Label155.TabIndex = 144
        Me.Label155.Text = "7-2 方位別開口比"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label154
        '
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label154.Location = New System.Drawing.Point(236, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(365, 22)
        Me.Label154.TabIndex = 143
        Me.Label154.Text = "7-1 単純開口率"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(236, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(365, 22)
        Me.Label2.TabIndex = 214
        Me.Label2.Text = "9-2 高齢者等配慮対策等級(共用部分)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label190
        '
        Me.Label190.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label190.Location = New System.Drawing.Point(236, 110)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(365, 22)
        Me.Label190.TabIndex = 207
        Me.Label190.Text = "8-4 透過損失等級(外壁開口部)"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label164
        '
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label164.Location = New System.Drawing.Point(236, 44)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(365, 22)
        Me.Label164.TabIndex = 201
        Me.Label164.Text = "8-1 重量床衝撃音対策"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label188.Location = New System.Drawing.Point(236, 88)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(365, 22)
        Me.Label188.TabIndex = 204
        Me.Label188.Text = "8-3 透過損失等級(界壁)"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label132.Location = New System.Drawing.Point(10, 346)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(236, 22)
        Me.Label132.TabIndex = 118
        Me.Label132.Text = "３．劣化の軽減に関すること"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label131.Location = New System.Drawing.Point(10, 434)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(236, 44)
        Me.Label131.TabIndex = 119
        Me.Label131.Text = "５．温熱環境・エネルギー消費量に関すること"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleH6
        '
        Me._titleH6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6.Location = New System.Drawing.Point(10, 478)
        Me._titleH6.Name = "_titleH6"
        Me._titleH6.Size = New System.Drawing.Size(236, 66)
        Me._titleH6.TabIndex = 120
        Me._titleH6.Text = "６．空気環境に関すること"
        Me._titleH6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(246, 236)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(365, 22)
        Me.Label12.TabIndex = 226
        Me.Label12.Text = "2-3 避難安全対策（他住戸等火災時・共用廊下）"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleH6_2
        '
        Me._titleH6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6_2.Location = New System.Drawing.Point(246, 500)
        Me._titleH6_2.Name = "_titleH6_2"
        Me._titleH6_2.Size = New System.Drawing.Size(365, 22)
        Me._titleH6_2.TabIndex = 141
        Me._titleH6_2.Text = "6-2 換気対策"
        Me._titleH6_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_titleH6_1
        '
        Me._titleH6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._titleH6_1.Location = New System.Drawing.Point(246, 478)
        Me._titleH6_1.Name = "_titleH6_1"
        Me._titleH6_1.Size = New System.Drawing.Size(365, 22)
        Me._titleH6_1.TabIndex = 140
        Me._titleH6_1.Text = "6-1 ホルムアルデヒド対策(内装及び天井裏等)"
        Me._titleH6_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label150
        '
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label150.Location = New System.Drawing.Point(246, 456)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(365, 22)
        Me.Label150.TabIndex = 139
        Me.Label150.Text = "5-2 一次エネルギー消費量等級"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label149.Location = New System.Drawing.Point(246, 434)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(365, 22)
        Me.Label149.TabIndex = 138
        Me.Label149.Text = "5-1 断熱等性能等級"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label148
        '
        Me.Label148.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label148.Location = New System.Drawing.Point(246, 368)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(365, 22)
        Me.Label148.TabIndex = 137
        Me.Label148.Text = "4-1 維持管理対策等級(専用配管)"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(246, 412)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(365, 22)
        Me.Label10.TabIndex = 220
        Me.Label10.Text = "4-3 更新対策(共用排水管)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label147
        '
        Me.Label147.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label147.Location = New System.Drawing.Point(246, 38)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(365, 22)
        Me.Label147.TabIndex = 125
        Me.Label147.Text = "1-1 耐震等級(構造躯体の倒壊等防止)"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(246, 390)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(365, 22)
        Me.Label8.TabIndex = 217
        Me.Label8.Text = "4-2 維持管理対策等級(共用配管)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label146
        '
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label146.Location = New System.Drawing.Point(246, 346)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(365, 22)
        Me.Label146.TabIndex = 136
        Me.Label146.Text = "3-1 劣化対策等級(構造躯体等)"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label145
        '
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label145.Location = New System.Drawing.Point(246, 60)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(365, 22)
        Me.Label145.TabIndex = 126
        Me.Label145.Text = "1-2 耐震等級(構造躯体の損傷防止)"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label144.Location = New System.Drawing.Point(246, 82)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(365, 22)
        Me.Label144.TabIndex = 127
        Me.Label144.Text = "1-3 その他(地震に対する構造躯体の倒壊等防止及び損傷防止)"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label191
        '
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label191.Location = New System.Drawing.Point(246, 324)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(365, 22)
        Me.Label191.TabIndex = 210
        Me.Label191.Text = "2-7 耐火等級(界壁及び界床)"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label143.Location = New System.Drawing.Point(246, 302)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(365, 22)
        Me.Label143.TabIndex = 135
        Me.Label143.Text = "2-6 耐火等級(延焼のおそれのある部分(開口部以外))"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label142.Location = New System.Drawing.Point(246, 104)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(365, 22)
        Me.Label142.TabIndex = 128
        Me.Label142.Text = "1-4 耐風等級(構造躯体の倒壊等防止及び損傷防止)"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label141.Location = New System.Drawing.Point(246, 280)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(365, 22)
        Me.Label141.TabIndex = 134
        Me.Label141.Text = "2-5 耐火等級(延焼のおそれのある部分(開口部))"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label185.Location = New System.Drawing.Point(246, 214)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(365, 22)
        Me.Label185.TabIndex = 195
        Me.Label185.Text = "2-2 感知警報装置設置等級(他住戸火災時)"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label140.Location = New System.Drawing.Point(246, 126)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(365, 22)
        Me.Label140.TabIndex = 129
        Me.Label140.Text = "1-5 耐積雪等級(構造躯耐の倒壊等防止及び損傷防止)"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label139.Location = New System.Drawing.Point(246, 258)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(365, 22)
        Me.Label139.TabIndex = 133
        Me.Label139.Text = "2-4 脱出対策(火災時)"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label138.Location = New System.Drawing.Point(246, 148)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(365, 22)
        Me.Label138.TabIndex = 130
        Me.Label138.Text = "1-6 地盤または杭の許容支持力等及びその設定方法)"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label137.Location = New System.Drawing.Point(246, 192)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(365, 22)
        Me.Label137.TabIndex = 132
        Me.Label137.Text = "2-1 感知警報装置設置等級(自住戸火災時)"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label136.Location = New System.Drawing.Point(246, 170)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(365, 22)
        Me.Label136.TabIndex = 131
        Me.Label136.Text = "1-7 基礎の構造方法及び形式等"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label172.Location = New System.Drawing.Point(611, 16)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(40, 22)
        Me.Label172.TabIndex = 171
        Me.Label172.Text = "選択"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_evaluationPanel
        '
        Me._evaluationPanel.Location = New System.Drawing.Point(12, 34)
        Me._evaluationPanel.Name = "_evaluationPanel"
        Me._evaluationPanel.Size = New System.Drawing.Size(675, 571)
        Me._evaluationPanel.TabIndex = 1
        '
        '_materialGroupBox
        '
        Me._materialGroupBox.Controls.Add(Me.Label6)
        Me._materialGroupBox.Controls.Add(Me.Label7)
        Me._materialGroupBox.Controls.Add(Me._formaldehyde)
        Me._materialGroupBox.Controls.Add(Me._toluene)
        Me._materialGroupBox.Controls.Add(Me._xylene)
        Me._materialGroupBox.Controls.Add(Me._ethylBenzene)
        Me._materialGroupBox.Controls.Add(Me.styrene)
        Me._materialGroupBox.Location = New System.Drawing.Point(12, 95)
        Me._materialGroupBox.Name = "_materialGroupBox"
        Me._materialGroupBox.Size = New System.Drawing.Size(540, 73)
        Me._materialGroupBox.TabIndex = 1
        Me._materialGroupBox.TabStop = False
        Me._materialGroupBox.Text = "特定測定物質の測定"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "・測定を必要とする特定測定物質"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "・測定が選択可能な特定測定物質"
        '
        '_formaldehyde
        '
        Me._formaldehyde.AutoSize = True
        Me._formaldehyde.Location = New System.Drawing.Point(218, 25)
        Me._formaldehyde.Name = "_formaldehyde"
        Me._formaldehyde.Size = New System.Drawing.Size(100, 16)
        Me._formaldehyde.TabIndex = 1
        Me._formaldehyde.Text = "ホルムアルデヒド"
        Me._formaldehyde.UseVisualStyleBackColor = True
        '
        '_toluene
        '
        Me._toluene.AutoSize = True
        Me._toluene.Location = New System.Drawing.Point(218, 50)
        Me._toluene.Name = "_toluene"
        Me._toluene.Size = New System.Drawing.Size(60, 16)
        Me._toluene.TabIndex = 3
        Me._toluene.Text = "トルエン"
        Me._toluene.UseVisualStyleBackColor = True
        '
        '_xylene
        '
        Me._xylene.AutoSize = True
        Me._xylene.Location = New System.Drawing.Point(287, 50)
        Me._xylene.Name = "_xylene"
        Me._xylene.Size = New System.Drawing.Size(62, 16)
        Me._xylene.TabIndex = 4
        Me._xylene.Text = "キシレン"
        Me._xylene.UseVisualStyleBackColor = True
        '
        '_ethylBenzene
        '
        Me._ethylBenzene.AutoSize = True
        Me._ethylBenzene.Location = New System.Drawing.Point(360, 50)
        Me._ethylBenzene.Name = "_ethylBenzene"
        Me._ethylBenzene.Size = New System.Drawing.Size(90, 16)
        Me._ethylBenzene.TabIndex = 5
        Me._ethylBenzene.Text = "エチルベンゼン"
        Me._ethylBenzene.UseVisualStyleBackColor = True
        '
        'styrene
        '
        Me.styrene.AutoSize = True
        Me.styrene.Location = New System.Drawing.Point(464, 50)
        Me.styrene.Name = "styrene"
        Me.styrene.Size = New System.Drawing.Size(60, 16)
        Me.styrene.TabIndex = 6
        Me.styrene.Text = "スチレン"
        Me.styrene.UseVisualStyleBackColor = True
        '
        '_evaluationCheckPanel
        '
        Me._evaluationCheckPanel.Controls.Add(Me._copyDesignToConst)
        Me._evaluationCheckPanel.Controls.Add(Me._evaluationAllUnCheckButton)
        Me._evaluationCheckPanel.Controls.Add(Me._evaluationAllCheckButton)
        Me._evaluationCheckPanel.Location = New System.Drawing.Point(693, 42)
        Me._evaluationCheckPanel.Margin = New System.Windows.Forms.Padding(9, 9, 3, 3)
        Me._evaluationCheckPanel.Name = "_evaluationCheckPanel"
        Me._evaluationCheckPanel.Size = New System.Drawing.Size(138, 108)
        Me._evaluationCheckPanel.TabIndex = 3
        '
        '_copyDesignToConst
        '
        Me._copyDesignToConst.Location = New System.Drawing.Point(3, 80)
        Me._copyDesignToConst.Name = "_copyDesignToConst"
        Me._copyDesignToConst.Size = New System.Drawing.Size(133, 25)
        Me._copyDesignToConst.TabIndex = 4
        Me._copyDesignToConst.TabStop = False
        Me._copyDesignToConst.Text = "設計の選択項目をコピー"
        Me._copyDesignToConst.UseVisualStyleBackColor = True
        Me._copyDesignToConst.Visible = False
        '
        '_evaluationAllUnCheckButton
        '
        Me._evaluationAllUnCheckButton.Location = New System.Drawing.Point(3, 34)
        Me._evaluationAllUnCheckButton.Name = "_evaluationAllUnCheckButton"
        Me._evaluationAllUnCheckButton.Size = New System.Drawing.Size(60, 25)
        Me._evaluationAllUnCheckButton.TabIndex = 1
        Me._evaluationAllUnCheckButton.TabStop = False
        Me._evaluationAllUnCheckButton.Text = "全解除"
        Me._evaluationAllUnCheckButton.UseVisualStyleBackColor = True
        '
        '_evaluationAllCheckButton
        '
        Me._evaluationAllCheckButton.Location = New System.Drawing.Point(3, 3)
        Me._evaluationAllCheckButton.Name = "_evaluationAllCheckButton"
        Me._evaluationAllCheckButton.Size = New System.Drawing.Size(60, 25)
        Me._evaluationAllCheckButton.TabIndex = 0
        Me._evaluationAllCheckButton.TabStop = False
        Me._evaluationAllCheckButton.Text = "全選択"
        Me._evaluationAllCheckButton.UseVisualStyleBackColor = True
        '
        '_evaluationNotesColorLabel
        '
        Me._evaluationNotesColorLabel.BackColor = System.Drawing.Color.LightCyan
        Me._evaluationNotesColorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._evaluationNotesColorLabel.Location = New System.Drawing.Point(214, 9)
        Me._evaluationNotesColorLabel.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me._evaluationNotesColorLabel.Name = "_evaluationNotesColorLabel"
        Me._evaluationNotesColorLabel.Size = New System.Drawing.Size(40, 15)
        Me._evaluationNotesColorLabel.TabIndex = 0
        '
        '_evaluationNotesLabel
        '
        Me._evaluationNotesLabel.AutoSize = True
        Me._evaluationNotesLabel.Location = New System.Drawing.Point(257, 10)
        Me._evaluationNotesLabel.Name = "_evaluationNotesLabel"
        Me._evaluationNotesLabel.Size = New System.Drawing.Size(115, 12)
        Me._evaluationNotesLabel.TabIndex = 1
        Me._evaluationNotesLabel.Text = "は選択必須項目です。"
        Me._evaluationNotesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_liquefactionGroupBox
        '
        Me._liquefactionGroupBox.Controls.Add(Me._offerYesPanel)
        Me._liquefactionGroupBox.Controls.Add(Me._offerNo)
        Me._liquefactionGroupBox.Controls.Add(Me._offerYes)
        Me._liquefactionGroupBox.Location = New System.Drawing.Point(12, 6)
        Me._liquefactionGroupBox.Name = "_liquefactionGroupBox"
        Me._liquefactionGroupBox.Size = New System.Drawing.Size(401, 83)
        Me._liquefactionGroupBox.TabIndex = 0
        Me._liquefactionGroupBox.TabStop = False
        Me._liquefactionGroupBox.Text = "地盤の液状化に関する情報提供"
        '
        '_offerYesPanel
        '
        Me._offerYesPanel.Controls.Add(Me._sameAsDesign)
        Me._offerYesPanel.Controls.Add(Me._byDocument)
        Me._offerYesPanel.Enabled = False
        Me._offerYesPanel.Location = New System.Drawing.Point(34, 35)
        Me._offerYesPanel.Name = "_offerYesPanel"
        Me._offerYesPanel.Size = New System.Drawing.Size(226, 44)
        Me._offerYesPanel.TabIndex = 313
        '
        '_sameAsDesign
        '
        Me._sameAsDesign.AutoSize = True
        Me._sameAsDesign.Location = New System.Drawing.Point(3, 26)
        Me._sameAsDesign.Name = "_sameAsDesign"
        Me._sameAsDesign.Size = New System.Drawing.Size(192, 16)
        Me._sameAsDesign.TabIndex = 7
        Me._sameAsDesign.Text = "情報提供の内容は設計評価と同じ"
        Me._sameAsDesign.UseVisualStyleBackColor = True
        '
        '_byDocument
        '
        Me._byDocument.AutoSize = True
        Me._byDocument.Location = New System.Drawing.Point(3, 5)
        Me._byDocument.Name = "_byDocument"
        Me._byDocument.Size = New System.Drawing.Size(214, 16)
        Me._byDocument.TabIndex = 6
        Me._byDocument.Text = "情報提供の内容は申出書（別添）による"
        Me._byDocument.UseVisualStyleBackColor = True
        '
        '_offerNo
        '
        Me._offerNo.AutoSize = True
        Me._offerNo.Location = New System.Drawing.Point(263, 17)
        Me._offerNo.Name = "_offerNo"
        Me._offerNo.Size = New System.Drawing.Size(122, 16)
        Me._offerNo.TabIndex = 1
        Me._offerNo.TabStop = True
        Me._offerNo.Text = "情報提供を行わない"
        Me._offerNo.UseVisualStyleBackColor = True
        '
        '_offerYes
        '
        Me._offerYes.AutoSize = True
        Me._offerYes.Location = New System.Drawing.Point(16, 17)
        Me._offerYes.Name = "_offerYes"
        Me._offerYes.Size = New System.Drawing.Size(99, 16)
        Me._offerYes.TabIndex = 0
        Me._offerYes.TabStop = True
        Me._offerYes.Text = "情報提供を行う"
        Me._offerYes.UseVisualStyleBackColor = True
        '
        '_headPanel
        '
        Me._headPanel.Controls.Add(Me.Label40)
        Me._headPanel.Controls.Add(Me.Label13)
        Me._headPanel.Controls.Add(Me._evaluationNotesColorLabel)
        Me._headPanel.Controls.Add(Me._evaluationNotesLabel)
        Me._headPanel.Location = New System.Drawing.Point(0, 0)
        Me._headPanel.Name = "_headPanel"
        Me._headPanel.Size = New System.Drawing.Size(687, 32)
        Me._headPanel.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(386, 9)
        Me.Label40.Margin = New System.Windows.Forms.Padding(8, 0, 3, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 15)
        Me.Label40.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(428, 11)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(256, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "5-1、5-2のいずれか又は両方が選択必須項目です。"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_otherPanel
        '
        Me._otherPanel.Controls.Add(Me.Label14)
        Me._otherPanel.Controls.Add(Me._materialGroupBox)
        Me._otherPanel.Controls.Add(Me._liquefactionGroupBox)
        Me._otherPanel.Location = New System.Drawing.Point(0, 608)
        Me._otherPanel.Name = "_otherPanel"
        Me._otherPanel.Size = New System.Drawing.Size(687, 183)
        Me._otherPanel.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(418, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(197, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "※どちらかに必ずチェックを入れてください。"
        '
        'SelectionDisplayItemWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1486, 827)
        Me.Controls.Add(Me._otherPanel)
        Me.Controls.Add(Me._headPanel)
        Me.Controls.Add(Me._paletteTabControl)
        Me.Controls.Add(Me._evaluationPanel)
        Me.Controls.Add(Me._evaluationCheckPanel)
        Me.Name = "SelectionDisplayItemWorkPage"
        Me.Text = "SelectionDisplayItemWorkPage"
        Me._paletteTabControl.ResumeLayout(False)
        Me._standAlonePage.ResumeLayout(False)
        Me._standAlonePanel.ResumeLayout(False)
        Me._standAlonePanel.PerformLayout()
        Me._standAloneMount.ResumeLayout(False)
        Me._standAloneMount.PerformLayout()
        Me._panelK7to.ResumeLayout(False)
        Me._panelK7to.PerformLayout()
        Me._dwellingPage.ResumeLayout(False)
        Me._dwellingPanel.ResumeLayout(False)
        Me._dwellingPanel.PerformLayout()
        Me._dwellingMount.ResumeLayout(False)
        Me._dwellingMount.PerformLayout()
        Me._panelH7to.ResumeLayout(False)
        Me._panelH7to.PerformLayout()
        Me._materialGroupBox.ResumeLayout(False)
        Me._materialGroupBox.PerformLayout()
        Me._evaluationCheckPanel.ResumeLayout(False)
        Me._liquefactionGroupBox.ResumeLayout(False)
        Me._liquefactionGroupBox.PerformLayout()
        Me._offerYesPanel.ResumeLayout(False)
        Me._offerYesPanel.PerformLayout()
        Me._headPanel.ResumeLayout(False)
        Me._headPanel.PerformLayout()
        Me._otherPanel.ResumeLayout(False)
        Me._otherPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace

Namespace ZALRETRA
Partial Class StartModifyWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._fileNameGroupBox = New System.Windows.Forms.GroupBox()
        Me._browsButton = New System.Windows.Forms.Button()
        Me._fileNameTextBox = New System.Windows.Forms.TextBox()
        Me._startModifyButton = New System.Windows.Forms.Button()
        Me._fileNamePanel = New System.Windows.Forms.Panel()
        Me._aboutNew = New System.Windows.Forms.RadioButton()
        Me._aboutCurrent = New System.Windows.Forms.RadioButton()
        Me._bodyPanel = New System.Windows.Forms.Panel()
        Me._commandPanel = New System.Windows.Forms.Panel()
        Me._stackTabControl = New System.Windows.Forms.TabControl()
        Me._designTabPage = New System.Windows.Forms.TabPage()
        Me._designPanel = New System.Windows.Forms.Panel()
        Me._paletteTabControl = New System.Windows.Forms.TabControl()
        Me._standAlonePage = New System.Windows.Forms.TabPage()
        Me._separateContainer = New System.Windows.Forms.Panel()
        Me._separate5_1del = New System.Windows.Forms.CheckBox()
        Me._separate2_6del = New System.Windows.Forms.CheckBox()
        Me._separate7_1del = New System.Windows.Forms.CheckBox()
        Me._separate2_5del = New System.Windows.Forms.CheckBox()
        Me._separate2_4del = New System.Windows.Forms.CheckBox()
        Me._separate2_1del = New System.Windows.Forms.CheckBox()
        Me._separate1_4del = New System.Windows.Forms.CheckBox()
        Me._separate1_5del = New System.Windows.Forms.CheckBox()
        Me._separate1_2del = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me._separate10_1del = New System.Windows.Forms.CheckBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me._separate9_1del = New System.Windows.Forms.CheckBox()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me._separate8_4del = New System.Windows.Forms.CheckBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me._separate6_2del = New System.Windows.Forms.CheckBox()
        Me._separate7_2del = New System.Windows.Forms.CheckBox()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me._separate6_1del = New System.Windows.Forms.CheckBox()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me._separate5_2del = New System.Windows.Forms.CheckBox()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me._separate10_1 = New System.Windows.Forms.CheckBox()
        Me._separate5_1new = New System.Windows.Forms.CheckBox()
        Me._separate9_1 = New System.Windows.Forms.CheckBox()
        Me._separate4_1new = New System.Windows.Forms.CheckBox()
        Me._separate8_4 = New System.Windows.Forms.CheckBox()
        Me._separate3_1new = New System.Windows.Forms.CheckBox()
        Me._separate7_2 = New System.Windows.Forms.CheckBox()
        Me._separate2_6new = New System.Windows.Forms.CheckBox()
        Me._separate7_1new = New System.Windows.Forms.CheckBox()
        Me._separate2_5new = New System.Windows.Forms.CheckBox()
        Me._separate7_1 = New System.Windows.Forms.CheckBox()
        Me._separate2_4new = New System.Windows.Forms.CheckBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me._separate2_1new = New System.Windows.Forms.CheckBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me._separate1_3new = New System.Windows.Forms.CheckBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me._separate1_7new = New System.Windows.Forms.CheckBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me._separate1_6new = New System.Windows.Forms.CheckBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me._separate1_4new = New System.Windows.Forms.CheckBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me._separate1_5new = New System.Windows.Forms.CheckBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me._separate1_2new = New System.Windows.Forms.CheckBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me._separate1_1new = New System.Windows.Forms.CheckBox()
        Me._separate10_1new = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me._separate9_1new = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me._separate8_4new = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me._separate6_2new = New System.Windows.Forms.CheckBox()
        Me._separate7_2new = New System.Windows.Forms.CheckBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me._separate6_1new = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me._separate5_2new = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me._separate5_1 = New System.Windows.Forms.CheckBox()
        Me._separate4_1 = New System.Windows.Forms.CheckBox()
        Me._separate3_1 = New System.Windows.Forms.CheckBox()
        Me._separate2_6 = New System.Windows.Forms.CheckBox()
        Me._separate2_5 = New System.Windows.Forms.CheckBox()
        Me._separate2_4 = New System.Windows.Forms.CheckBox()
        Me._separate2_1 = New System.Windows.Forms.CheckBox()
        Me._separate1_3 = New System.Windows.Forms.CheckBox()
        Me._separate1_7 = New System.Windows.Forms.CheckBox()
        Me._separate1_6 = New System.Windows.Forms.CheckBox()
        Me._separate1_4 = New System.Windows.Forms.CheckBox()
        Me._separate1_5 = New System.Windows.Forms.CheckBox()
        Me._separate1_2 = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me._separate1_1 = New System.Windows.Forms.CheckBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me._separate6_2 = New System.Windows.Forms.CheckBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me._separate6_1 = New System.Windows.Forms.CheckBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me._separate5_2 = New System.Windows.Forms.CheckBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me._box6_1 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me._box6_2 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me._title6 = New System.Windows.Forms.Label()
        Me._title6_2 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me._title6_1 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me._dwellingPage = New System.Windows.Forms.TabPage()
        Me._dwellingContainer = New System.Windows.Forms.Panel()
        Me._dwelling7_2del = New System.Windows.Forms.CheckBox()
        Me.Label227 = New System.Windows.Forms.Label()
        Me._dwelling2_4del = New System.Windows.Forms.CheckBox()
        Me._dwelling2_1del = New System.Windows.Forms.CheckBox()
        Me._dwelling1_5del = New System.Windows.Forms.CheckBox()
        Me._dwelling1_4del = New System.Windows.Forms.CheckBox()
        Me._dwelling1_2del = New System.Windows.Forms.CheckBox()
        Me._dwelling2_3del = New System.Windows.Forms.CheckBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me._dwelling9_2del = New System.Windows.Forms.CheckBox()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me._dwelling2_7del = New System.Windows.Forms.CheckBox()
        Me.Label232 = New System.Windows.Forms.Label()
        Me._dwelling8_4del = New System.Windows.Forms.CheckBox()
        Me._dwelling2_2del = New System.Windows.Forms.CheckBox()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me._dwelling8_3del = New System.Windows.Forms.CheckBox()
        Me._dwelling6_2del = New System.Windows.Forms.CheckBox()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.label468 = New System.Windows.Forms.Label()
        Me._dwelling6_1del = New System.Windows.Forms.CheckBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me._dwelling8_1del = New System.Windows.Forms.CheckBox()
        Me._dwelling5_2del = New System.Windows.Forms.CheckBox()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me._dwelling5_1del = New System.Windows.Forms.CheckBox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me._dwelling10_1del = New System.Windows.Forms.CheckBox()
        Me.Label243 = New System.Windows.Forms.Label()
        Me._dwelling9_1del = New System.Windows.Forms.CheckBox()
        Me._dwelling2_6del = New System.Windows.Forms.CheckBox()
        Me.Label244 = New System.Windows.Forms.Label()
        Me._dwelling8_2del = New System.Windows.Forms.CheckBox()
        Me._dwelling2_5del = New System.Windows.Forms.CheckBox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me._dwelling7_1del = New System.Windows.Forms.CheckBox()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Label258 = New System.Windows.Forms.Label()
        Me._dwelling10_1 = New System.Windows.Forms.CheckBox()
        Me._dwelling9_2 = New System.Windows.Forms.CheckBox()
        Me._dwelling9_1 = New System.Windows.Forms.CheckBox()
        Me._dwelling8_4 = New System.Windows.Forms.CheckBox()
        Me._dwelling8_3 = New System.Windows.Forms.CheckBox()
        Me._dwelling8_2 = New System.Windows.Forms.CheckBox()
        Me._dwelling7_2new = New System.Windows.Forms.CheckBox()
        Me.Label195 = New System.Windows.Forms.Label()
        Me._dwelling8_1 = New System.Windows.Forms.CheckBox()
        Me._dwelling2_4new = New System.Windows.Forms.CheckBox()
        Me._dwelling7_2 = New System.Windows.Forms.CheckBox()
        Me._dwelling2_1new = New System.Windows.Forms.CheckBox()
        Me._dwelling7_1 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_7new = New System.Windows.Forms.CheckBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me._dwelling1_6new = New System.Windows.Forms.CheckBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me._dwelling1_5new = New System.Windows.Forms.CheckBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me._dwelling1_4new = New System.Windows.Forms.CheckBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me._dwelling1_3new = New System.Windows.Forms.CheckBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me._dwelling1_2new = New System.Windows.Forms.CheckBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me._dwelling2_3new = New System.Windows.Forms.CheckBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me._dwelling4_3new = New System.Windows.Forms.CheckBox()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me._dwelling9_2new = New System.Windows.Forms.CheckBox()
        Me._dwelling4_2new = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me._dwelling2_7new = New System.Windows.Forms.CheckBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me._dwelling8_4new = New System.Windows.Forms.CheckBox()
        Me._dwelling2_2new = New System.Windows.Forms.CheckBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me._dwelling1_1new = New System.Windows.Forms.CheckBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me._dwelling8_3new = New System.Windows.Forms.CheckBox()
        Me._dwelling6_2new = New System.Windows.Forms.CheckBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me._dwelling6_1new = New System.Windows.Forms.CheckBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me._dwelling8_1new = New System.Windows.Forms.CheckBox()
        Me._dwelling5_2new = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me._dwelling5_1new = New System.Windows.Forms.CheckBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me._dwelling4_1new = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me._dwelling10_1new = New System.Windows.Forms.CheckBox()
        Me._dwelling3_1new = New System.Windows.Forms.CheckBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me._dwelling9_1new = New System.Windows.Forms.CheckBox()
        Me._dwelling2_6new = New System.Windows.Forms.CheckBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me._dwelling8_2new = New System.Windows.Forms.CheckBox()
        Me._dwelling2_5new = New System.Windows.Forms.CheckBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me._dwelling7_1new = New System.Windows.Forms.CheckBox()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me._dwelling2_4 = New System.Windows.Forms.CheckBox()
        Me._dwelling2_1 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_7 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_6 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_5 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_4 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_3 = New System.Windows.Forms.CheckBox()
        Me._dwelling1_2 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me._dwelling2_3 = New System.Windows.Forms.CheckBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me._dwelling4_3 = New System.Windows.Forms.CheckBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me._dwelling4_2 = New System.Windows.Forms.CheckBox()
        Me._titleH6 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me._dwelling2_7 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me._titleH6_2 = New System.Windows.Forms.Label()
        Me._titleH6_1 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me._dwelling2_2 = New System.Windows.Forms.CheckBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me._dwelling1_1 = New System.Windows.Forms.CheckBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me._dwelling6_2 = New System.Windows.Forms.CheckBox()
        Me.Label181 = New System.Windows.Forms.Label()
        Me._dwelling6_1 = New System.Windows.Forms.CheckBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me._dwelling5_2 = New System.Windows.Forms.CheckBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me._dwelling5_1 = New System.Windows.Forms.CheckBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me._dwelling4_1 = New System.Windows.Forms.CheckBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me._dwelling3_1 = New System.Windows.Forms.CheckBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me._dwelling2_6 = New System.Windows.Forms.CheckBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me._dwelling2_5 = New System.Windows.Forms.CheckBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me._liquefactionGroupBox = New System.Windows.Forms.GroupBox()
        Me._offerYesPanel = New System.Windows.Forms.Panel()
        Me._sameAsDesign = New System.Windows.Forms.RadioButton()
        Me._byDocument = New System.Windows.Forms.RadioButton()
        Me._offerNo = New System.Windows.Forms.RadioButton()
        Me._offerYes = New System.Windows.Forms.RadioButton()
        Me._baseContainer = New System.Windows.Forms.Panel()
        Me._itemContainer = New System.Windows.Forms.Panel()
        Me._hasModifyPanel = New System.Windows.Forms.Panel()
        Me._designHasNotChange = New System.Windows.Forms.RadioButton()
        Me._designHasChange = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me._designUnitChange = New System.Windows.Forms.CheckBox()
        Me._constructionTabPage = New System.Windows.Forms.TabPage()
        Me._constructionPanel = New System.Windows.Forms.Panel()
        Me._liquefactionConstructionGroupBox = New System.Windows.Forms.GroupBox()
        Me._offerYesConstructionPanel = New System.Windows.Forms.Panel()
        Me._sameAsDesignConstruction = New System.Windows.Forms.RadioButton()
        Me._byDocumentConstruction = New System.Windows.Forms.RadioButton()
        Me._offerNoConstruction = New System.Windows.Forms.RadioButton()
        Me._offerYesConstruction = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me._constructionChange = New System.Windows.Forms.CheckBox()
        Me._longTermTabPage = New System.Windows.Forms.TabPage()
        Me._longTermPanel = New System.Windows.Forms.Panel()
        Me._selectPanel = New System.Windows.Forms.Panel()
        Me._panelH = New System.Windows.Forms.Panel()
        Me._longTerm6 = New System.Windows.Forms.CheckBox()
        Me._longTerm5 = New System.Windows.Forms.CheckBox()
        Me._longTerm3 = New System.Windows.Forms.CheckBox()
        Me._longTerm4 = New System.Windows.Forms.CheckBox()
        Me._panelK = New System.Windows.Forms.Panel()
        Me._longTerm1 = New System.Windows.Forms.CheckBox()
        Me._longTerm2 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me._constructionPerson = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me._constructionNumber = New System.Windows.Forms.TextBox()
        Me._constructionDate = New System.Windows.Forms.DateTimePicker()
        Me._constructionCompany = New System.Windows.Forms.ComboBox()
        Me._constructionOutline1 = New System.Windows.Forms.TextBox()
        Me._constructionOutline2 = New System.Windows.Forms.TextBox()
        Me._constructionOutline3 = New System.Windows.Forms.TextBox()
        Me._longTermOutline5 = New System.Windows.Forms.TextBox()
        Me._longTermPerson = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me._longTermNumber = New System.Windows.Forms.TextBox()
        Me._longTermDate = New System.Windows.Forms.DateTimePicker()
        Me._longTermOutline1 = New System.Windows.Forms.TextBox()
        Me._longTermOutline2 = New System.Windows.Forms.TextBox()
        Me._longTermOutline3 = New System.Windows.Forms.TextBox()
        Me._longTermOutline4 = New System.Windows.Forms.TextBox()
        Me._designPerson = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me._designNumber = New System.Windows.Forms.TextBox()
        Me._designDate = New System.Windows.Forms.DateTimePicker()
        Me._designCompany = New System.Windows.Forms.ComboBox()
        Me._designOutline1 = New System.Windows.Forms.TextBox()
        Me._designOutline2 = New System.Windows.Forms.TextBox()
        Me._designOutline3 = New System.Windows.Forms.TextBox()
        Me._designOutline4 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._lngSek = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me._longSek6 = New System.Windows.Forms.CheckBox()
        Me._longSek5 = New System.Windows.Forms.CheckBox()
        Me._longSek3 = New System.Windows.Forms.CheckBox()
        Me._longSek4 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me._longSek1 = New System.Windows.Forms.CheckBox()
        Me._longSek2 = New System.Windows.Forms.CheckBox()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me._fileNameGroupBox.SuspendLayout()
        Me._fileNamePanel.SuspendLayout()
        Me._commandPanel.SuspendLayout()
        Me._stackTabControl.SuspendLayout()
        Me._designTabPage.SuspendLayout()
        Me._designPanel.SuspendLayout()
        Me._paletteTabControl.SuspendLayout()
        Me._standAlonePage.SuspendLayout()
        Me._separateContainer.SuspendLayout()
        Me._dwellingPage.SuspendLayout()
        Me._dwellingContainer.SuspendLayout()
        Me._liquefactionGroupBox.SuspendLayout()
        Me._offerYesPanel.SuspendLayout()
        Me._baseContainer.SuspendLayout()
        Me._hasModifyPanel.SuspendLayout()
        Me._constructionTabPage.SuspendLayout()
        Me._constructionPanel.SuspendLayout()
        Me._liquefactionConstructionGroupBox.SuspendLayout()
        Me._offerYesConstructionPanel.SuspendLayout()
        Me._longTermTabPage.SuspendLayout()
        Me._longTermPanel.SuspendLayout()
        Me._selectPanel.SuspendLayout()
        Me._panelH.SuspendLayout()
        Me._panelK.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        '_fileNameGroupBox
        '
        Me._fileNameGroupBox.Controls.Add(Me._browsButton)
        Me._fileNameGroupBox.Controls.Add(Me._fileNameTextBox)
        Me._fileNameGroupBox.Location = New System.Drawing.Point(12, 17)
        Me._fileNameGroupBox.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._fileNameGroupBox.Name = "_fileNameGroupBox"
        Me._fileNameGroupBox.Size = New System.Drawing.Size(669, 46)
        Me._fileNameGroupBox.TabIndex = 0
        Me._fileNameGroupBox.TabStop = False
        Me._fileNameGroupBox.Text = "作成する変更設計のファイル名:"
        '
        '_browsButton
        '
        Me._browsButton.Location = New System.Drawing.Point(637, 18)
        Me._browsButton.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me._browsButton.Name = "_browsButton"
        Me._browsButton.Size = New System.Drawing.Size(21, 19)
        Me._browsButton.TabIndex = 2
        Me._browsButton.Text = "..."
        Me._browsButton.UseVisualStyleBackColor = True
        '
        '_fileNameTextBox
        '
        Me._fileNameTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._fileNameTextBox.Location = New System.Drawing.Point(11, 18)
        Me._fileNameTextBox.Margin = New System.Windows.Forms.Padding(8, 6, 0, 3)
        Me._fileNameTextBox.Name = "_fileNameTextBox"
        Me._fileNameTextBox.Size = New System.Drawing.Size(623, 19)
        Me._fileNameTextBox.TabIndex = 0
        '
        '_startModifyButton
        '
        Me._startModifyButton.Location = New System.Drawing.Point(563, 2)
        Me._startModifyButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me._startModifyButton.Name = "_startModifyButton"
        Me._startModifyButton.Size = New System.Drawing.Size(169, 39)
        Me._startModifyButton.TabIndex = 65
        Me._startModifyButton.Text = "変更申請を開始する"
        Me._startModifyButton.UseVisualStyleBackColor = True
        '
        '_fileNamePanel
        '
        Me._fileNamePanel.Controls.Add(Me._aboutNew)
        Me._fileNamePanel.Controls.Add(Me._aboutCurrent)
        Me._fileNamePanel.Controls.Add(Me._fileNameGroupBox)
        Me._fileNamePanel.Location = New System.Drawing.Point(0, 0)
        Me._fileNamePanel.Name = "_fileNamePanel"
        Me._fileNamePanel.Size = New System.Drawing.Size(850, 128)
        Me._fileNamePanel.TabIndex = 67
        '
        '_aboutNew
        '
        Me._aboutNew.AutoSize = True
        Me._aboutNew.Location = New System.Drawing.Point(23, 100)
        Me._aboutNew.Name = "_aboutNew"
        Me._aboutNew.Size = New System.Drawing.Size(171, 16)
        Me._aboutNew.TabIndex = 2
        Me._aboutNew.TabStop = True
        Me._aboutNew.Text = "2回目の変更（元に戻せません）"
        Me._aboutNew.UseVisualStyleBackColor = True
        '
        '_aboutCurrent
        '
        Me._aboutCurrent.AutoSize = True
        Me._aboutCurrent.Location = New System.Drawing.Point(23, 78)
        Me._aboutCurrent.Name = "_aboutCurrent"
        Me._aboutCurrent.Size = New System.Drawing.Size(121, 16)
        Me._aboutCurrent.TabIndex = 1
        Me._aboutCurrent.TabStop = True
        Me._aboutCurrent.Text = "1回目の変更の編集"
        Me._aboutCurrent.UseVisualStyleBackColor = True
        '
        '_bodyPanel
        '
        Me._bodyPanel.Location = New System.Drawing.Point(0, 134)
        Me._bodyPanel.Name = "_bodyPanel"
        Me._bodyPanel.Size = New System.Drawing.Size(850, 14)
        Me._bodyPanel.TabIndex = 68
        '
        '_commandPanel
        '
        Me._commandPanel.Controls.Add(Me._startModifyButton)
        Me._commandPanel.Location = New System.Drawing.Point(0, 154)
        Me._commandPanel.Name = "_commandPanel"
        Me._commandPanel.Size = New System.Drawing.Size(850, 50)
        Me._commandPanel.TabIndex = 69
        '
        '_stackTabControl
        '
        Me._stackTabControl.Controls.Add(Me._designTabPage)
        Me._stackTabControl.Controls.Add(Me._constructionTabPage)
        Me._stackTabControl.Controls.Add(Me._longTermTabPage)
        Me._stackTabControl.Controls.Add(Me.TabPage1)
        Me._stackTabControl.Location = New System.Drawing.Point(0, 210)
        Me._stackTabControl.Name = "_stackTabControl"
        Me._stackTabControl.SelectedIndex = 0
        Me._stackTabControl.Size = New System.Drawing.Size(955, 1020)
        Me._stackTabControl.TabIndex = 70
        Me._stackTabControl.Visible = False
        '
        '_designTabPage
        '
        Me._designTabPage.BackColor = System.Drawing.SystemColors.Control
        Me._designTabPage.Controls.Add(Me._designPanel)
        Me._designTabPage.Location = New System.Drawing.Point(4, 22)
        Me._designTabPage.Name = "_designTabPage"
        Me._designTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._designTabPage.Size = New System.Drawing.Size(947, 994)
        Me._designTabPage.TabIndex = 0
        Me._designTabPage.Text = "設計"
        '
        '_designPanel
        '
        Me._designPanel.Controls.Add(Me.Panel1)
        Me._designPanel.Controls.Add(Me._paletteTabControl)
        Me._designPanel.Controls.Add(Me._liquefactionGroupBox)
        Me._designPanel.Controls.Add(Me._baseContainer)
        Me._designPanel.Controls.Add(Me.Label1)
        Me._designPanel.Controls.Add(Me.Label11)
        Me._designPanel.Controls.Add(Me.Label8)
        Me._designPanel.Controls.Add(Me._designUnitChange)
        Me._designPanel.Location = New System.Drawing.Point(6, 6)
        Me._designPanel.Name = "_designPanel"
        Me._designPanel.Size = New System.Drawing.Size(935, 984)
        Me._designPanel.TabIndex = 32
        '
        '_paletteTabControl
        '
        Me._paletteTabControl.Controls.Add(Me._standAlonePage)
        Me._paletteTabControl.Controls.Add(Me._dwellingPage)
        Me._paletteTabControl.Location = New System.Drawing.Point(190, 172)
        Me._paletteTabControl.Name = "_paletteTabControl"
        Me._paletteTabControl.SelectedIndex = 0
        Me._paletteTabControl.Size = New System.Drawing.Size(759, 741)
        Me._paletteTabControl.TabIndex = 308
        Me._paletteTabControl.Visible = False
        '
        '_standAlonePage
        '
        Me._standAlonePage.BackColor = System.Drawing.SystemColors.Control
        Me._standAlonePage.Controls.Add(Me._separateContainer)
        Me._standAlonePage.Location = New System.Drawing.Point(4, 22)
        Me._standAlonePage.Name = "_standAlonePage"
        Me._standAlonePage.Padding = New System.Windows.Forms.Padding(3)
        Me._standAlonePage.Size = New System.Drawing.Size(751, 715)
        Me._standAlonePage.TabIndex = 0
        Me._standAlonePage.Text = "一戸建ての住宅"
        '
        '_separateContainer
        '
        Me._separateContainer.Controls.Add(Me._separate5_1del)
        Me._separateContainer.Controls.Add(Me._separate2_6del)
        Me._separateContainer.Controls.Add(Me._separate7_1del)
        Me._separateContainer.Controls.Add(Me._separate2_5del)
        Me._separateContainer.Controls.Add(Me._separate2_4del)
        Me._separateContainer.Controls.Add(Me._separate2_1del)
        Me._separateContainer.Controls.Add(Me._separate1_4del)
        Me._separateContainer.Controls.Add(Me._separate1_5del)
        Me._separateContainer.Controls.Add(Me._separate1_2del)
        Me._separateContainer.Controls.Add(Me.Label60)
        Me._separateContainer.Controls.Add(Me.Label130)
        Me._separateContainer.Controls.Add(Me._separate10_1del)
        Me._separateContainer.Controls.Add(Me.Label151)
        Me._separateContainer.Controls.Add(Me.Label152)
        Me._separateContainer.Controls.Add(Me._separate9_1del)
        Me._separateContainer.Controls.Add(Me.Label208)
        Me._separateContainer.Controls.Add(Me.Label209)
        Me._separateContainer.Controls.Add(Me.Label210)
        Me._separateContainer.Controls.Add(Me.Label211)
        Me._separateContainer.Controls.Add(Me.Label212)
        Me._separateContainer.Controls.Add(Me._separate8_4del)
        Me._separateContainer.Controls.Add(Me.Label213)
        Me._separateContainer.Controls.Add(Me.Label214)
        Me._separateContainer.Controls.Add(Me.Label215)
        Me._separateContainer.Controls.Add(Me.Label216)
        Me._separateContainer.Controls.Add(Me._separate6_2del)
        Me._separateContainer.Controls.Add(Me._separate7_2del)
        Me._separateContainer.Controls.Add(Me.Label217)
        Me._separateContainer.Controls.Add(Me.Label218)
        Me._separateContainer.Controls.Add(Me._separate6_1del)
        Me._separateContainer.Controls.Add(Me.Label219)
        Me._separateContainer.Controls.Add(Me.Label220)
        Me._separateContainer.Controls.Add(Me._separate5_2del)
        Me._separateContainer.Controls.Add(Me.Label221)
        Me._separateContainer.Controls.Add(Me.Label222)
        Me._separateContainer.Controls.Add(Me.Label223)
        Me._separateContainer.Controls.Add(Me.Label224)
        Me._separateContainer.Controls.Add(Me.Label225)
        Me._separateContainer.Controls.Add(Me.Label226)
        Me._separateContainer.Controls.Add(Me._separate10_1)
        Me._separateContainer.Controls.Add(Me._separate5_1new)
        Me._separateContainer.Controls.Add(Me._separate9_1)
        Me._separateContainer.Controls.Add(Me._separate4_1new)
        Me._separateContainer.Controls.Add(Me._separate8_4)
        Me._separateContainer.Controls.Add(Me._separate3_1new)
        Me._separateContainer.Controls.Add(Me._separate7_2)
        Me._separateContainer.Controls.Add(Me._separate2_6new)
        Me._separateContainer.Controls.Add(Me._separate7_1new)
        Me._separateContainer.Controls.Add(Me._separate2_5new)
        Me._separateContainer.Controls.Add(Me._separate7_1)
        Me._separateContainer.Controls.Add(Me._separate2_4new)
        Me._separateContainer.Controls.Add(Me.Label107)
        Me._separateContainer.Controls.Add(Me.Label72)
        Me._separateContainer.Controls.Add(Me._separate2_1new)
        Me._separateContainer.Controls.Add(Me.Label113)
        Me._separateContainer.Controls.Add(Me._separate1_3new)
        Me._separateContainer.Controls.Add(Me.Label111)
        Me._separateContainer.Controls.Add(Me._separate1_7new)
        Me._separateContainer.Controls.Add(Me.Label109)
        Me._separateContainer.Controls.Add(Me._separate1_6new)
        Me._separateContainer.Controls.Add(Me.Label68)
        Me._separateContainer.Controls.Add(Me._separate1_4new)
        Me._separateContainer.Controls.Add(Me.Label69)
        Me._separateContainer.Controls.Add(Me._separate1_5new)
        Me._separateContainer.Controls.Add(Me.Label70)
        Me._separateContainer.Controls.Add(Me._separate1_2new)
        Me._separateContainer.Controls.Add(Me.Label71)
        Me._separateContainer.Controls.Add(Me.Label38)
        Me._separateContainer.Controls.Add(Me.Label102)
        Me._separateContainer.Controls.Add(Me.Label39)
        Me._separateContainer.Controls.Add(Me.Label100)
        Me._separateContainer.Controls.Add(Me._separate1_1new)
        Me._separateContainer.Controls.Add(Me._separate10_1new)
        Me._separateContainer.Controls.Add(Me.Label40)
        Me._separateContainer.Controls.Add(Me.Label98)
        Me._separateContainer.Controls.Add(Me.Label41)
        Me._separateContainer.Controls.Add(Me._separate9_1new)
        Me._separateContainer.Controls.Add(Me.Label42)
        Me._separateContainer.Controls.Add(Me.Label96)
        Me._separateContainer.Controls.Add(Me.Label45)
        Me._separateContainer.Controls.Add(Me.Label94)
        Me._separateContainer.Controls.Add(Me.Label47)
        Me._separateContainer.Controls.Add(Me.Label51)
        Me._separateContainer.Controls.Add(Me.Label49)
        Me._separateContainer.Controls.Add(Me._separate8_4new)
        Me._separateContainer.Controls.Add(Me.Label50)
        Me._separateContainer.Controls.Add(Me.Label48)
        Me._separateContainer.Controls.Add(Me.Label52)
        Me._separateContainer.Controls.Add(Me.Label46)
        Me._separateContainer.Controls.Add(Me._separate6_2new)
        Me._separateContainer.Controls.Add(Me._separate7_2new)
        Me._separateContainer.Controls.Add(Me.Label53)
        Me._separateContainer.Controls.Add(Me.Label44)
        Me._separateContainer.Controls.Add(Me._separate6_1new)
        Me._separateContainer.Controls.Add(Me.Label43)
        Me._separateContainer.Controls.Add(Me.Label54)
        Me._separateContainer.Controls.Add(Me._separate5_2new)
        Me._separateContainer.Controls.Add(Me.Label55)
        Me._separateContainer.Controls.Add(Me.Label56)
        Me._separateContainer.Controls.Add(Me.Label57)
        Me._separateContainer.Controls.Add(Me.Label58)
        Me._separateContainer.Controls.Add(Me.Label59)
        Me._separateContainer.Controls.Add(Me._separate5_1)
        Me._separateContainer.Controls.Add(Me._separate4_1)
        Me._separateContainer.Controls.Add(Me._separate3_1)
        Me._separateContainer.Controls.Add(Me._separate2_6)
        Me._separateContainer.Controls.Add(Me._separate2_5)
        Me._separateContainer.Controls.Add(Me._separate2_4)
        Me._separateContainer.Controls.Add(Me._separate2_1)
        Me._separateContainer.Controls.Add(Me._separate1_3)
        Me._separateContainer.Controls.Add(Me._separate1_7)
        Me._separateContainer.Controls.Add(Me._separate1_6)
        Me._separateContainer.Controls.Add(Me._separate1_4)
        Me._separateContainer.Controls.Add(Me._separate1_5)
        Me._separateContainer.Controls.Add(Me._separate1_2)
        Me._separateContainer.Controls.Add(Me.Label93)
        Me._separateContainer.Controls.Add(Me.Label37)
        Me._separateContainer.Controls.Add(Me.Label87)
        Me._separateContainer.Controls.Add(Me.Label88)
        Me._separateContainer.Controls.Add(Me._separate1_1)
        Me._separateContainer.Controls.Add(Me.Label86)
        Me._separateContainer.Controls.Add(Me.Label89)
        Me._separateContainer.Controls.Add(Me.Label127)
        Me._separateContainer.Controls.Add(Me.Label85)
        Me._separateContainer.Controls.Add(Me.Label126)
        Me._separateContainer.Controls.Add(Me.Label90)
        Me._separateContainer.Controls.Add(Me.Label125)
        Me._separateContainer.Controls.Add(Me.Label84)
        Me._separateContainer.Controls.Add(Me.Label124)
        Me._separateContainer.Controls.Add(Me.Label83)
        Me._separateContainer.Controls.Add(Me.Label91)
        Me._separateContainer.Controls.Add(Me.Label123)
        Me._separateContainer.Controls.Add(Me.Label82)
        Me._separateContainer.Controls.Add(Me._separate6_2)
        Me._separateContainer.Controls.Add(Me.Label92)
        Me._separateContainer.Controls.Add(Me.Label122)
        Me._separateContainer.Controls.Add(Me.Label81)
        Me._separateContainer.Controls.Add(Me._separate6_1)
        Me._separateContainer.Controls.Add(Me.Label79)
        Me._separateContainer.Controls.Add(Me.Label121)
        Me._separateContainer.Controls.Add(Me.Label95)
        Me._separateContainer.Controls.Add(Me._separate5_2)
        Me._separateContainer.Controls.Add(Me.Label78)
        Me._separateContainer.Controls.Add(Me.Label120)
        Me._separateContainer.Controls.Add(Me.Label77)
        Me._separateContainer.Controls.Add(Me.Label97)
        Me._separateContainer.Controls.Add(Me.Label119)
        Me._separateContainer.Controls.Add(Me.Label76)
        Me._separateContainer.Controls.Add(Me._box6_1)
        Me._separateContainer.Controls.Add(Me.Label117)
        Me._separateContainer.Controls.Add(Me.Label99)
        Me._separateContainer.Controls.Add(Me._box6_2)
        Me._separateContainer.Controls.Add(Me.Label116)
        Me._separateContainer.Controls.Add(Me.Label101)
        Me._separateContainer.Controls.Add(Me.Label115)
        Me._separateContainer.Controls.Add(Me.Label103)
        Me._separateContainer.Controls.Add(Me.Label114)
        Me._separateContainer.Controls.Add(Me._title6)
        Me._separateContainer.Controls.Add(Me._title6_2)
        Me._separateContainer.Controls.Add(Me.Label112)
        Me._separateContainer.Controls.Add(Me._title6_1)
        Me._separateContainer.Controls.Add(Me.Label110)
        Me._separateContainer.Location = New System.Drawing.Point(0, 0)
        Me._separateContainer.Name = "_separateContainer"
        Me._separateContainer.Size = New System.Drawing.Size(745, 511)
        Me._separateContainer.TabIndex = 308
        '
        '_separate5_1del
        '
        Me._separate5_1del.AutoSize = True
        Me._separate5_1del.Location = New System.Drawing.Point(694, 313)
        Me._separate5_1del.Name = "_separate5_1del"
        Me._separate5_1del.Size = New System.Drawing.Size(15, 14)
        Me._separate5_1del.TabIndex = 33
        Me._separate5_1del.UseVisualStyleBackColor = True
        '
        '_separate2_6del
        '
        Me._separate2_6del.AutoSize = True
        Me._separate2_6del.Location = New System.Drawing.Point(694, 247)
        Me._separate2_6del.Name = "_separate2_6del"
        Me._separate2_6del.Size = New System.Drawing.Size(15, 14)
        Me._separate2_6del.TabIndex = 27
        Me._separate2_6del.UseVisualStyleBackColor = True
        '
        '_separate7_1del
        '
        Me._separate7_1del.AutoSize = True
        Me._separate7_1del.Location = New System.Drawing.Point(694, 401)
        Me._separate7_1del.Name = "_separate7_1del"
        Me._separate7_1del.Size = New System.Drawing.Size(15, 14)
        Me._separate7_1del.TabIndex = 41
        Me._separate7_1del.UseVisualStyleBackColor = True
        '
        '_separate2_5del
        '
        Me._separate2_5del.AutoSize = True
        Me._separate2_5del.Location = New System.Drawing.Point(694, 225)
        Me._separate2_5del.Name = "_separate2_5del"
        Me._separate2_5del.Size = New System.Drawing.Size(15, 14)
        Me._separate2_5del.TabIndex = 25
        Me._separate2_5del.UseVisualStyleBackColor = True
        '
        '_separate2_4del
        '
        Me._separate2_4del.AutoSize = True
        Me._separate2_4del.Location = New System.Drawing.Point(694, 203)
        Me._separate2_4del.Name = "_separate2_4del"
        Me._separate2_4del.Size = New System.Drawing.Size(15, 14)
        Me._separate2_4del.TabIndex = 23
        Me._separate2_4del.UseVisualStyleBackColor = True
        '
        '_separate2_1del
        '
        Me._separate2_1del.AutoSize = True
        Me._separate2_1del.Location = New System.Drawing.Point(694, 181)
        Me._separate2_1del.Name = "_separate2_1del"
        Me._separate2_1del.Size = New System.Drawing.Size(15, 14)
        Me._separate2_1del.TabIndex = 21
        Me._separate2_1del.UseVisualStyleBackColor = True
        '
        '_separate1_4del
        '
        Me._separate1_4del.AutoSize = True
        Me._separate1_4del.Location = New System.Drawing.Point(694, 93)
        Me._separate1_4del.Name = "_separate1_4del"
        Me._separate1_4del.Size = New System.Drawing.Size(15, 14)
        Me._separate1_4del.TabIndex = 13
        Me._separate1_4del.UseVisualStyleBackColor = True
        '
        '_separate1_5del
        '
        Me._separate1_5del.AutoSize = True
        Me._separate1_5del.Location = New System.Drawing.Point(694, 115)
        Me._separate1_5del.Name = "_separate1_5del"
        Me._separate1_5del.Size = New System.Drawing.Size(15, 14)
        Me._separate1_5del.TabIndex = 15
        Me._separate1_5del.UseVisualStyleBackColor = True
        '
        '_separate1_2del
        '
        Me._separate1_2del.AutoSize = True
        Me._separate1_2del.Location = New System.Drawing.Point(694, 49)
        Me._separate1_2del.Name = "_separate1_2del"
        Me._separate1_2del.Size = New System.Drawing.Size(15, 14)
        Me._separate1_2del.TabIndex = 9
        Me._separate1_2del.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.White
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label60.Location = New System.Drawing.Point(681, 110)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(40, 22)
        Me.Label60.TabIndex = 381
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.White
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label130.Location = New System.Drawing.Point(681, 88)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(40, 22)
        Me.Label130.TabIndex = 380
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_separate10_1del
        '
        Me._separate10_1del.AutoSize = True
        Me._separate10_1del.Location = New System.Drawing.Point(694, 489)
        Me._separate10_1del.Name = "_separate10_1del"
        Me._separate10_1del.Size = New System.Drawing.Size(15, 14)
        Me._separate10_1del.TabIndex = 49
        Me._separate10_1del.UseVisualStyleBackColor = True
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.SystemColors.Control
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label151.Location = New System.Drawing.Point(681, 132)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(40, 22)
        Me.Label151.TabIndex = 382
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.SystemColors.Control
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label152.Location = New System.Drawing.Point(681, 66)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(40, 22)
        Me.Label152.TabIndex = 379
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_separate9_1del
        '
        Me._separate9_1del.AutoSize = True
        Me._separate9_1del.Location = New System.Drawing.Point(694, 467)
        Me._separate9_1del.Name = "_separate9_1del"
        Me._separate9_1del.Size = New System.Drawing.Size(15, 14)
        Me._separate9_1del.TabIndex = 47
        Me._separate9_1del.UseVisualStyleBackColor = True
        '
        'Label208
        '
        Me.Label208.BackColor = System.Drawing.SystemColors.Control
        Me.Label208.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label208.Location = New System.Drawing.Point(681, 154)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(40, 22)
        Me.Label208.TabIndex = 383
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label209
        '
        Me.Label209.BackColor = System.Drawing.Color.White
        Me.Label209.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label209.Location = New System.Drawing.Point(681, 44)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(40, 22)
        Me.Label209.TabIndex = 378
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.Color.White
        Me.Label210.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label210.Location = New System.Drawing.Point(681, 176)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(40, 22)
        Me.Label210.TabIndex = 384
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.Color.White
        Me.Label211.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label211.Location = New System.Drawing.Point(681, 396)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(40, 22)
        Me.Label211.TabIndex = 394
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.Color.White
        Me.Label212.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label212.Location = New System.Drawing.Point(681, 198)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(40, 22)
        Me.Label212.TabIndex = 385
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_separate8_4del
        '
        Me._separate8_4del.AutoSize = True
        Me._separate8_4del.Location = New System.Drawing.Point(694, 445)
        Me._separate8_4del.Name = "_separate8_4del"
        Me._separate8_4del.Size = New System.Drawing.Size(15, 14)
        Me._separate8_4del.TabIndex = 45
        Me._separate8_4del.UseVisualStyleBackColor = True
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.SystemColors.Control
        Me.Label213.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label213.Location = New System.Drawing.Point(681, 22)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(40, 22)
        Me.Label213.TabIndex = 377
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.Color.White
        Me.Label214.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label214.Location = New System.Drawing.Point(681, 484)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(40, 22)
        Me.Label214.TabIndex = 398
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label215
        '
        Me.Label215.BackColor = System.Drawing.Color.White
        Me.Label215.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label215.Location = New System.Drawing.Point(681, 220)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(40, 22)
        Me.Label215.TabIndex = 386
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label216
        '
        Me.Label216.BackColor = System.Drawing.Color.White
        Me.Label216.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label216.Location = New System.Drawing.Point(681, 462)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(40, 22)
        Me.Label216.TabIndex = 397
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_separate6_2del
        '
        Me._separate6_2del.AutoSize = True
        Me._separate6_2del.Location = New System.Drawing.Point(694, 379)
        Me._separate6_2del.Name = "_separate6_2del"
        Me._separate6_2del.Size = New System.Drawing.Size(15, 14)
        Me._separate6_2del.TabIndex = 39
        Me._separate6_2del.UseVisualStyleBackColor = True
        '
        '_separate7_2del
        '
        Me._separate7_2del.AutoSize = True
        Me._separate7_2del.Location = New System.Drawing.Point(694, 423)
        Me._separate7_2del.Name = "_separate7_2del"
        Me._separate7_2del.Size = New System.Drawing.Size(15, 14)
        Me._separate7_2del.TabIndex = 43
        Me._separate7_2del.UseVisualStyleBackColor = True
        '
        'Label217
        '
        Me.Label217.BackColor = System.Drawing.Color.White
        Me.Label217.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label217.Location = New System.Drawing.Point(681, 242)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(40, 22)
        Me.Label217.TabIndex = 387
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label218
        '
        Me.Label218.BackColor = System.Drawing.Color.White
        Me.Label218.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label218.Location = New System.Drawing.Point(681, 440)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(40, 22)
        Me.Label218.TabIndex = 396
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_separate6_1del
        '
        Me._separate6_1del.AutoSize = True
        Me._separate6_1del.Location = New System.Drawing.Point(694, 357)
        Me._separate6_1del.Name = "_separate6_1del"
        Me._separate6_1del.Size = New System.Drawing.Size(15, 14)
        Me._separate6_1del.TabIndex = 37
        Me._separate6_1del.UseVisualStyleBackColor = True
        '
        'Label219
        '
        Me.Label219.BackColor = System.Drawing.Color.White
        Me.Label219.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label219.Location = New System.Drawing.Point(681, 418)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(40, 22)
        Me.Label219.TabIndex = 395
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label220
        '
        Me.Label220.BackColor = System.Drawing.SystemColors.Control
        Me.Label220.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label220.Location = New System.Drawing.Point(681, 264)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(40, 22)
        Me.Label220.TabIndex = 388
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_separate5_2del
        '
        Me._separate5_2del.AutoSize = True
        Me._separate5_2del.Location = New System.Drawing.Point(694, 335)
        Me._separate5_2del.Name = "_separate5_2del"
        Me._separate5_2del.Size = New System.Drawing.Size(15, 14)
        Me._separate5_2del.TabIndex = 35
        Me._separate5_2del.UseVisualStyleBackColor = True
        '
        'Label221
        '
        Me.Label221.BackColor = System.Drawing.SystemColors.Control
        Me.Label221.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label221.Location = New System.Drawing.Point(681, 286)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(40, 22)
        Me.Label221.TabIndex = 389
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label222
        '
        Me.Label222.BackColor = System.Drawing.Color.White
        Me.Label222.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace

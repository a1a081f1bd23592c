Namespace ZALRETRA
Partial Class StartModifyWorkPage
	Inherits WorkPageFormBase
	Friend WithEvents _fileNameGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _browsButton As System.Windows.Forms.Button
    Friend WithEvents _fileNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _startModifyButton As System.Windows.Forms.Button
    Friend WithEvents _fileNamePanel As System.Windows.Forms.Panel
    Friend WithEvents _bodyPanel As System.Windows.Forms.Panel
    Friend WithEvents _commandPanel As System.Windows.Forms.Panel
    Friend WithEvents _stackTabControl As System.Windows.Forms.TabControl
    Friend WithEvents _designTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _designPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents _designUnitChange As System.Windows.Forms.CheckBox
    Friend WithEvents _constructionTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _constructionPanel As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents _constructionChange As System.Windows.Forms.CheckBox
    Friend WithEvents _longTermTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _longTermPanel As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents _longTerm2 As System.Windows.Forms.CheckBox
    Friend WithEvents _longTerm1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents _aboutNew As System.Windows.Forms.RadioButton
    Friend WithEvents _aboutCurrent As System.Windows.Forms.RadioButton
    Friend WithEvents _panelH As System.Windows.Forms.Panel
    Friend WithEvents _longTerm6 As System.Windows.Forms.CheckBox
    Friend WithEvents _longTerm5 As System.Windows.Forms.CheckBox
    Friend WithEvents _longTerm3 As System.Windows.Forms.CheckBox
    Friend WithEvents _longTerm4 As System.Windows.Forms.CheckBox
    Friend WithEvents _panelK As System.Windows.Forms.Panel
    Friend WithEvents _selectPanel As System.Windows.Forms.Panel
    Friend WithEvents _paletteTabControl As System.Windows.Forms.TabControl
    Friend WithEvents _standAlonePage As System.Windows.Forms.TabPage
    Friend WithEvents _separateContainer As System.Windows.Forms.Panel
    Friend WithEvents _separate5_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate4_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate3_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate2_6new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate2_5new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate2_4new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate2_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate1_3new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate1_7new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate1_6new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate1_4new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate1_5new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate1_2new As System.Windows.Forms.CheckBox
    Friend WithEvents _separate10_1new As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents _separate9_1new As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents _separate1_1new As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents _separate8_4new As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents _separate7_2new As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label

End Class
End Namespace

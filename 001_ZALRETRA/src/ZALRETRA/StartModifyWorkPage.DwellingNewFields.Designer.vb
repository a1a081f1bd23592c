Namespace ZALRETRA
Partial Class StartModifyWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    Friend WithEvents _separate6_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents _separate5_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents _box6_1 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents _box6_2 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents _title6 As System.Windows.Forms.Label
    Friend WithEvents _title6_2 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents _title6_1 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents _dwellingPage As System.Windows.Forms.TabPage
    Friend WithEvents _dwellingContainer As System.Windows.Forms.Panel
    Friend WithEvents _dwelling2_4new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_7new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_6new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_5new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_4new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_3new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_2new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_3new As System.Windows.Forms.CheckBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents _dwelling4_3new As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents _dwelling4_2new As System.Windows.Forms.CheckBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents _dwelling9_2new As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents _dwelling2_7new As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_4new As System.Windows.Forms.CheckBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_3new As System.Windows.Forms.CheckBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_1new As System.Windows.Forms.CheckBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents _dwelling2_2new As System.Windows.Forms.CheckBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents _dwelling1_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling10_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling9_1new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling8_2new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling7_2new As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling7_1new As System.Windows.Forms.CheckBox
End Class
End Namespace

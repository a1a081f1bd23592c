Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits ZALRETRA.WorkPageFormBase

    Friend WithEvents _rank8_3_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank8_3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank8_3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox78 As System.Windows.Forms.GroupBox
    Friend WithEvents _number8_3_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number8_3_2 As System.Windows.Forms.TextBox
    Friend WithEvents _method1_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox77 As System.Windows.Forms.GroupBox
    Friend WithEvents _method8_3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox74 As System.Windows.Forms.GroupBox
    Friend WithEvents _method8_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents _method8_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox64 As System.Windows.Forms.GroupBox
    Friend WithEvents _method8_4_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method8_4_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents _method10_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method10_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method10_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method10_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents _method9_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method9_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method9_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method9_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox53 As System.Windows.Forms.GroupBox
    Friend WithEvents _method7_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method7_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method7_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method7_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox50 As System.Windows.Forms.GroupBox
    Friend WithEvents _method7_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method7_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method7_1_2 As System.Windows.Forms.CheckBox
End Class
End Namespace

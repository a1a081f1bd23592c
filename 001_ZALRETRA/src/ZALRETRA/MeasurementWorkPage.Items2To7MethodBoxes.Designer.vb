Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    Friend WithEvents _method7_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents _method6_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method6_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method6_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method6_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents _method6_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method6_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method6_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method6_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents _method5_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method5_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method5_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method5_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents _method4_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents _method3_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method3_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method3_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method3_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents _method2_7_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_7_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_7_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_7_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents _method2_3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents _method2_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents _method2_1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox79 As System.Windows.Forms.GroupBox
End Class
End Namespace

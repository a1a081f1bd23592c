Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    Friend WithEvents _method2_4_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_4_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _rank2_4_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _rank2_4_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _rank2_4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _rank2_4_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents _method2_5_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_5_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_5_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_5_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents _method2_6_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_6_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_6_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method2_6_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents _method1_7_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_7_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_7_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_7_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents _method1_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents _method1_6_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_6_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_6_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_6_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents _method1_3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents _method1_5_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_5_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_5_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_5_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents _method1_4_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_4_3 As System.Windows.Forms.CheckBox
End Class
End Namespace

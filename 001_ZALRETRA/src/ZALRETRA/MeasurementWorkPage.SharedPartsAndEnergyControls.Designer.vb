Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    Friend WithEvents _method1_4_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method1_4_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _container5_2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox80 As System.Windows.Forms.GroupBox
    Friend WithEvents _method5_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method5_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method5_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method5_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _header5_2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox81 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank5_2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox82 As System.Windows.Forms.GroupBox
    Friend WithEvents _number5_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container9_2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox83 As System.Windows.Forms.GroupBox
    Friend WithEvents _method9_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method9_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method9_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method9_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _header9_2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox84 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank9_2_6 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank9_2_5 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank9_2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank9_2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank9_2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank9_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox85 As System.Windows.Forms.GroupBox
    Friend WithEvents _number9_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number9_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container4_3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox89 As System.Windows.Forms.GroupBox
    Friend WithEvents _method4_3_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_3_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_3_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _header4_3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox90 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank4_3_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank4_3_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank4_3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank4_3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox91 As System.Windows.Forms.GroupBox
    Friend WithEvents _number4_3_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number4_3_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container4_2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox86 As System.Windows.Forms.GroupBox
    Friend WithEvents _method4_2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _method4_2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _header4_2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox87 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank4_2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank4_2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank4_2_2 As System.Windows.Forms.RadioButton
End Class
End Namespace

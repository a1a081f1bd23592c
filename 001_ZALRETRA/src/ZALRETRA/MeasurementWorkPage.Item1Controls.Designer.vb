Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _number1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_1_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_1_2 As System.Windows.Forms.TextBox
    Friend WithEvents _method1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank1_1_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_1_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _header1_1 As System.Windows.Forms.Label
    Friend WithEvents _container1_1 As System.Windows.Forms.Panel
    Friend WithEvents _container1_2 As System.Windows.Forms.Panel
    Friend WithEvents _header1_2 As System.Windows.Forms.Label
    Friend WithEvents _rank1_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank1_2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _number1_2 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container1 As System.Windows.Forms.Panel
    Friend WithEvents _container1_details As System.Windows.Forms.Panel
    Friend WithEvents _container1_7 As System.Windows.Forms.Panel
    Friend WithEvents _header1_7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_7_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_7_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container1_6 As System.Windows.Forms.Panel
    Friend WithEvents _header1_6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_6_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_6_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container1_3 As System.Windows.Forms.Panel
    Friend WithEvents _header1_3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank1_3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_3_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_3_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container1_5 As System.Windows.Forms.Panel
    Friend WithEvents _header1_5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank1_5_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_5_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_5_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_5_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_5_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container1_4 As System.Windows.Forms.Panel
    Friend WithEvents _header1_4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank1_4_2 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank1_4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_4_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_4_2 As System.Windows.Forms.TextBox
    Friend WithEvents _container2 As System.Windows.Forms.Panel
    Friend WithEvents _header2 As System.Windows.Forms.Label
    Friend WithEvents _container2_details As System.Windows.Forms.Panel
    Friend WithEvents _container2_1 As System.Windows.Forms.Panel
    Friend WithEvents _header2_1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents _rank2_1_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank2_1_3 As System.Windows.Forms.RadioButton

End Class
End Namespace

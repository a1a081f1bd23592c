Namespace ZALRETRA
Partial Class StartModifyWorkPage
    Inherits WorkPageFormBase


    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents _separate5_2del As System.Windows.Forms.CheckBox
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents _dwelling7_2del As System.Windows.Forms.CheckBox
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents _dwelling2_4del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_1del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_5del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_4del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling1_2del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_3del As System.Windows.Forms.CheckBox
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents _dwelling9_2del As System.Windows.Forms.CheckBox
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents _dwelling2_7del As System.Windows.Forms.CheckBox
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_4del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_2del As System.Windows.Forms.CheckBox
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_3del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling6_2del As System.Windows.Forms.CheckBox
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents label468 As System.Windows.Forms.Label
    Friend WithEvents _dwelling6_1del As System.Windows.Forms.CheckBox
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_1del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling5_2del As System.Windows.Forms.CheckBox
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents _dwelling5_1del As System.Windows.Forms.CheckBox
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents _dwelling10_1del As System.Windows.Forms.CheckBox
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents _dwelling9_1del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_6del As System.Windows.Forms.CheckBox
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents _dwelling8_2del As System.Windows.Forms.CheckBox
    Friend WithEvents _dwelling2_5del As System.Windows.Forms.CheckBox
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents _dwelling7_1del As System.Windows.Forms.CheckBox
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
End Class
End Namespace

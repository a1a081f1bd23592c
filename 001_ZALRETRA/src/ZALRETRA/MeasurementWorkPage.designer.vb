Namespace ZALRETRA
Partial Class MeasurementWorkPage
    Inherits WorkPageFormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me._measurementNote = New System.Windows.Forms.Panel
        Me.Panel24 = New System.Windows.Forms.Panel
        Me._note8_2_2 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me._note8_2_1 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me._head8_2 = New System.Windows.Forms.Label
        Me._separatePanel2 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._note8_1_3 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me._note8_1_2 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me._note8_1_5 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me._note8_1_1 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me._head8_1 = New System.Windows.Forms.Label
        Me._separatePanel1 = New System.Windows.Forms.Panel
        Me._notePanelD = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me._notePanelC = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me._notePanelB = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me._notePanelA = New System.Windows.Forms.Panel
        Me._noteA = New System.Windows.Forms.Label
        Me._noteHeaderPanel = New System.Windows.Forms.Panel
        Me._noteHeader = New System.Windows.Forms.Label
        Me._container8 = New System.Windows.Forms.Panel
        Me._header8 = New System.Windows.Forms.Label
        Me._container8_details = New System.Windows.Forms.Panel
        Me._container8_3 = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox77 = New System.Windows.Forms.GroupBox
        Me._method8_3_4 = New System.Windows.Forms.CheckBox
        Me._method8_3_3 = New System.Windows.Forms.CheckBox
        Me._method8_3_2 = New System.Windows.Forms.CheckBox
        Me._method8_3_1 = New System.Windows.Forms.CheckBox
        Me._header8_3 = New System.Windows.Forms.Label
        Me.GroupBox76 = New System.Windows.Forms.GroupBox
        Me._rank8_3_5 = New System.Windows.Forms.RadioButton
        Me._rank8_3_4 = New System.Windows.Forms.RadioButton
        Me._rank8_3_3 = New System.Windows.Forms.RadioButton
        Me._rank8_3_2 = New System.Windows.Forms.RadioButton
        Me._rank8_3_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox78 = New System.Windows.Forms.GroupBox
        Me._number8_3_1 = New System.Windows.Forms.TextBox
        Me._number8_3_2 = New System.Windows.Forms.TextBox
        Me._container8_2 = New System.Windows.Forms.Panel
        Me.Label61 = New System.Windows.Forms.Label
        Me.GroupBox74 = New System.Windows.Forms.GroupBox
        Me._method8_2_4 = New System.Windows.Forms.CheckBox
        Me._method8_2_3 = New System.Windows.Forms.CheckBox
        Me._method8_2_2 = New System.Windows.Forms.CheckBox
        Me._method8_2_1 = New System.Windows.Forms.CheckBox
        Me._header8_2 = New System.Windows.Forms.Label
        Me.GroupBox73 = New System.Windows.Forms.GroupBox
        Me._rank8_2_3 = New System.Windows.Forms.RadioButton
        Me._rank8_2_2 = New System.Windows.Forms.RadioButton
        Me._rank8_2_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox75 = New System.Windows.Forms.GroupBox
        Me._number8_2_1 = New System.Windows.Forms.TextBox
        Me._number8_2_2 = New System.Windows.Forms.TextBox
        Me._container8_1 = New System.Windows.Forms.Panel
        Me.Label60 = New System.Windows.Forms.Label
        Me.GroupBox62 = New System.Windows.Forms.GroupBox
        Me._method8_1_4 = New System.Windows.Forms.CheckBox
        Me._method8_1_3 = New System.Windows.Forms.CheckBox
        Me._method8_1_2 = New System.Windows.Forms.CheckBox
        Me._method8_1_1 = New System.Windows.Forms.CheckBox
        Me._header8_1 = New System.Windows.Forms.Label
        Me.GroupBox61 = New System.Windows.Forms.GroupBox
        Me._rank8_1_5 = New System.Windows.Forms.RadioButton
        Me._rank8_1_4 = New System.Windows.Forms.RadioButton
        Me._rank8_1_3 = New System.Windows.Forms.RadioButton
        Me._rank8_1_2 = New System.Windows.Forms.RadioButton
        Me._rank8_1_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox72 = New System.Windows.Forms.GroupBox
        Me._number8_1_1 = New System.Windows.Forms.TextBox
        Me._number8_1_2 = New System.Windows.Forms.TextBox
        Me._container8_4 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox64 = New System.Windows.Forms.GroupBox
        Me._method8_4_4 = New System.Windows.Forms.CheckBox
        Me._method8_4_3 = New System.Windows.Forms.CheckBox
        Me._method8_4_2 = New System.Windows.Forms.CheckBox
        Me._method8_4_1 = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox68 = New System.Windows.Forms.GroupBox
        Me._rank8_4w_4 = New System.Windows.Forms.RadioButton
        Me._rank8_4w_3 = New System.Windows.Forms.RadioButton
        Me._rank8_4w_2 = New System.Windows.Forms.RadioButton
        Me._rank8_4w_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox67 = New System.Windows.Forms.GroupBox
        Me._rank8_4s_4 = New System.Windows.Forms.RadioButton
        Me._rank8_4s_3 = New System.Windows.Forms.RadioButton
        Me._rank8_4s_2 = New System.Windows.Forms.RadioButton
        Me._rank8_4s_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox66 = New System.Windows.Forms.GroupBox
        Me._rank8_4e_4 = New System.Windows.Forms.RadioButton
        Me._rank8_4e_3 = New System.Windows.Forms.RadioButton
        Me._rank8_4e_2 = New System.Windows.Forms.RadioButton
        Me._rank8_4e_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox63 = New System.Windows.Forms.GroupBox
        Me._rank8_4n_4 = New System.Windows.Forms.RadioButton
        Me._rank8_4n_3 = New System.Windows.Forms.RadioButton
        Me._rank8_4n_2 = New System.Windows.Forms.RadioButton
        Me._rank8_4n_1 = New System.Windows.Forms.RadioButton
        Me._header8_8 = New System.Windows.Forms.Label
        Me.GroupBox65 = New System.Windows.Forms.GroupBox
        Me._number8_4_7 = New System.Windows.Forms.TextBox
        Me._number8_4_8 = New System.Windows.Forms.TextBox
        Me._number8_4_5 = New System.Windows.Forms.TextBox
        Me._number8_4_6 = New System.Windows.Forms.TextBox
        Me._number8_4_3 = New System.Windows.Forms.TextBox
        Me._number8_4_4 = New System.Windows.Forms.TextBox
        Me._number8_4_1 = New System.Windows.Forms.TextBox
        Me._number8_4_2 = New System.Windows.Forms.TextBox
        Me._container10 = New System.Windows.Forms.Panel
        Me._header10 = New System.Windows.Forms.Label
        Me._container10_details = New System.Windows.Forms.Panel
        Me._container10_1 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.GroupBox57 = New System.Windows.Forms.GroupBox
        Me._method10_1_4 = New System.Windows.Forms.CheckBox
        Me._method10_1_3 = New System.Windows.Forms.CheckBox
        Me._method10_1_2 = New System.Windows.Forms.CheckBox
        Me._method10_1_1 = New System.Windows.Forms.CheckBox
        Me._header10_1 = New System.Windows.Forms.Label
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me._number10_1_1 = New System.Windows.Forms.TextBox
        Me._number10_1_2 = New System.Windows.Forms.TextBox
        Me._container9 = New System.Windows.Forms.Panel
        Me._header9 = New System.Windows.Forms.Label
        Me._container9_details = New System.Windows.Forms.Panel
        Me._container9_2 = New System.Windows.Forms.Panel
        Me.Label58 = New System.Windows.Forms.Label
        Me.GroupBox83 = New System.Windows.Forms.GroupBox
        Me._method9_2_4 = New System.Windows.Forms.CheckBox
        Me._method9_2_3 = New System.Windows.Forms.CheckBox
        Me._method9_2_2 = New System.Windows.Forms.CheckBox
        Me._method9_2_1 = New System.Windows.Forms.CheckBox
        Me._header9_2 = New System.Windows.Forms.Label
        Me.GroupBox84 = New System.Windows.Forms.GroupBox
        Me._rank9_2_6 = New System.Windows.Forms.RadioButton
        Me._rank9_2_5 = New System.Windows.Forms.RadioButton
        Me._rank9_2_4 = New System.Windows.Forms.RadioButton
        Me._rank9_2_3 = New System.Windows.Forms.RadioButton
        Me._rank9_2_2 = New System.Windows.Forms.RadioButton
        Me._rank9_2_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox85 = New System.Windows.Forms.GroupBox
        Me._number9_2_1 = New System.Windows.Forms.TextBox
        Me._number9_2_2 = New System.Windows.Forms.TextBox
        Me._container9_1 = New System.Windows.Forms.Panel
        Me.Label57 = New System.Windows.Forms.Label
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me._method9_1_4 = New System.Windows.Forms.CheckBox
        Me._method9_1_3 = New System.Windows.Forms.CheckBox
        Me._method9_1_2 = New System.Windows.Forms.CheckBox
        Me._method9_1_1 = New System.Windows.Forms.CheckBox
        Me._header9_1 = New System.Windows.Forms.Label
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me._rank9_1_5 = New System.Windows.Forms.RadioButton
        Me._rank9_1_4 = New System.Windows.Forms.RadioButton
        Me._rank9_1_3 = New System.Windows.Forms.RadioButton
        Me._rank9_1_2 = New System.Windows.Forms.RadioButton
        Me._rank9_1_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox52 = New System.Windows.Forms.GroupBox
        Me._number9_1_1 = New System.Windows.Forms.TextBox
        Me._number9_1_2 = New System.Windows.Forms.TextBox
        Me._container7 = New System.Windows.Forms.Panel
        Me._header7 = New System.Windows.Forms.Label
        Me._container7_details = New System.Windows.Forms.Panel
        Me._container7_2 = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox53 = New System.Windows.Forms.GroupBox
        Me._method7_2_4 = New System.Windows.Forms.CheckBox
        Me._method7_2_3 = New System.Windows.Forms.CheckBox
        Me._method7_2_2 = New System.Windows.Forms.CheckBox
        Me._method7_2_1 = New System.Windows.Forms.CheckBox
        Me._header7_2 = New System.Windows.Forms.Label
        Me.GroupBox51 = New System.Windows.Forms.GroupBox
        Me._number7_2_1 = New System.Windows.Forms.TextBox
        Me._number7_2_2 = New System.Windows.Forms.TextBox
        Me._container7_1 = New System.Windows.Forms.Panel
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox50 = New System.Windows.Forms.GroupBox
        Me._method7_1_4 = New System.Windows.Forms.CheckBox
        Me._method7_1_3 = New System.Windows.Forms.CheckBox
        Me._method7_1_2 = New System.Windows.Forms.CheckBox
        Me._method7_1_1 = New System.Windows.Forms.CheckBox
        Me._header7_1 = New System.Windows.Forms.Label
        Me.GroupBox54 = New System.Windows.Forms.GroupBox
        Me._number7_1_1 = New System.Windows.Forms.TextBox
        Me._number7_1_2 = New System.Windows.Forms.TextBox
        Me._container6 = New System.Windows.Forms.Panel
        Me._header6 = New System.Windows.Forms.Label
        Me._container6_details = New System.Windows.Forms.Panel
        Me._container6_2 = New System.Windows.Forms.Panel
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me._method6_2_4 = New System.Windows.Forms.CheckBox
        Me._method6_2_3 = New System.Windows.Forms.CheckBox
        Me._method6_2_2 = New System.Windows.Forms.CheckBox
        Me._method6_2_1 = New System.Windows.Forms.CheckBox
        Me._header6_2 = New System.Windows.Forms.Label
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me._number6_2_1 = New System.Windows.Forms.TextBox
        Me._number6_2_2 = New System.Windows.Forms.TextBox
        Me._container6_1 = New System.Windows.Forms.Panel
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me._method6_1_4 = New System.Windows.Forms.CheckBox
        Me._method6_1_3 = New System.Windows.Forms.CheckBox
        Me._method6_1_2 = New System.Windows.Forms.CheckBox
        Me._method6_1_1 = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me._rank6_1t_3 = New System.Windows.Forms.RadioButton
        Me._rank6_1t_2 = New System.Windows.Forms.RadioButton
        Me._rank6_1t_1 = New System.Windows.Forms.RadioButton
        Me.Label30 = New System.Windows.Forms.Label
        Me._header6_1 = New System.Windows.Forms.Label
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me._rank6_1n_4 = New System.Windows.Forms.RadioButton
        Me._rank6_1n_3 = New System.Windows.Forms.RadioButton
        Me._rank6_1n_2 = New System.Windows.Forms.RadioButton
        Me._rank6_1n_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me._number6_1_1 = New System.Windows.Forms.TextBox
        Me._number6_1_2 = New System.Windows.Forms.TextBox
        Me._container5 = New System.Windows.Forms.Panel
        Me._header5 = New System.Windows.Forms.Label
        Me._container5_details = New System.Windows.Forms.Panel
        Me._container5_2 = New System.Windows.Forms.Panel
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox80 = New System.Windows.Forms.GroupBox
        Me._method5_2_4 = New System.Windows.Forms.CheckBox
        Me._method5_2_3 = New System.Windows.Forms.CheckBox
        Me._method5_2_2 = New System.Windows.Forms.CheckBox
        Me._method5_2_1 = New System.Windows.Forms.CheckBox
        Me._header5_2 = New System.Windows.Forms.Label
        Me.GroupBox81 = New System.Windows.Forms.GroupBox
        Me._rank5_2_6 = New System.Windows.Forms.RadioButton
        Me._rank5_2_5 = New System.Windows.Forms.RadioButton
        Me._rank5_2_4 = New System.Windows.Forms.RadioButton
        Me._rank5_2_3 = New System.Windows.Forms.RadioButton
        Me._rank5_2_2 = New System.Windows.Forms.RadioButton
        Me._rank5_2_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox82 = New System.Windows.Forms.GroupBox
        Me._number5_2_8 = New System.Windows.Forms.TextBox
        Me._number5_2_7 = New System.Windows.Forms.TextBox
        Me._number5_2_6 = New System.Windows.Forms.TextBox
        Me._number5_2_5 = New System.Windows.Forms.TextBox
        Me._number5_2_4 = New System.Windows.Forms.TextBox
        Me._number5_2_3 = New System.Windows.Forms.TextBox
        Me._number5_2_1 = New System.Windows.Forms.TextBox
        Me._number5_2_2 = New System.Windows.Forms.TextBox
        Me._container5_1 = New System.Windows.Forms.Panel
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me._method5_1_4 = New System.Windows.Forms.CheckBox
        Me._method5_1_3 = New System.Windows.Forms.CheckBox
        Me._method5_1_2 = New System.Windows.Forms.CheckBox
        Me._method5_1_1 = New System.Windows.Forms.CheckBox
        Me._header5_1 = New System.Windows.Forms.Label
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me._rank5_1_7 = New System.Windows.Forms.RadioButton
        Me._rank5_1_6 = New System.Windows.Forms.RadioButton
        Me._rank5_1_5 = New System.Windows.Forms.RadioButton
        Me._rank5_1_4 = New System.Windows.Forms.RadioButton
        Me._rank5_1_3 = New System.Windows.Forms.RadioButton
        Me._rank5_1_2 = New System.Windows.Forms.RadioButton
        Me._rank5_1_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me._number5_1_8 = New System.Windows.Forms.TextBox
        Me._number5_1_7 = New System.Windows.Forms.TextBox
        Me._number5_1_6 = New System.Windows.Forms.TextBox
        Me._number5_1_5 = New System.Windows.Forms.TextBox
        Me._number5_1_4 = New System.Windows.Forms.TextBox
        Me._number5_1_3 = New System.Windows.Forms.TextBox
        Me._number5_1_1 = New System.Windows.Forms.TextBox
        Me._number5_1_2 = New System.Windows.Forms.TextBox
        Me._container4 = New System.Windows.Forms.Panel
        Me._header4 = New System.Windows.Forms.Label
        Me._container4_details = New System.Windows.Forms.Panel
        Me._container4_3 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox89 = New System.Windows.Forms.GroupBox
        Me._method4_3_4 = New System.Windows.Forms.CheckBox
        Me._method4_3_3 = New System.Windows.Forms.CheckBox
        Me._method4_3_2 = New System.Windows.Forms.CheckBox
        Me._method4_3_1 = New System.Windows.Forms.CheckBox
        Me._header4_3 = New System.Windows.Forms.Label
        Me.GroupBox90 = New System.Windows.Forms.GroupBox
        Me._rank4_3_4 = New System.Windows.Forms.RadioButton
        Me._rank4_3_3 = New System.Windows.Forms.RadioButton
        Me._rank4_3_2 = New System.Windows.Forms.RadioButton
        Me._rank4_3_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox91 = New System.Windows.Forms.GroupBox
        Me._number4_3_1 = New System.Windows.Forms.TextBox
        Me._number4_3_2 = New System.Windows.Forms.TextBox
        Me._container4_2 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.GroupBox86 = New System.Windows.Forms.GroupBox
        Me._method4_2_4 = New System.Windows.Forms.CheckBox
        Me._method4_2_3 = New System.Windows.Forms.CheckBox
        Me._method4_2_2 = New System.Windows.Forms.CheckBox
        Me._method4_2_1 = New System.Windows.Forms.CheckBox
        Me._header4_2 = New System.Windows.Forms.Label
        Me.GroupBox87 = New System.Windows.Forms.GroupBox
        Me._rank4_2_4 = New System.Windows.Forms.RadioButton
        Me._rank4_2_3 = New System.Windows.Forms.RadioButton
        Me._rank4_2_2 = New System.Windows.Forms.RadioButton
        Me._rank4_2_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox88 = New System.Windows.Forms.GroupBox
        Me._number4_2_1 = New System.Windows.Forms.TextBox
        Me._number4_2_2 = New System.Windows.Forms.TextBox
        Me._container4_1 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me._method4_1_4 = New System.Windows.Forms.CheckBox
        Me._method4_1_3 = New System.Windows.Forms.CheckBox
        Me._method4_1_2 = New System.Windows.Forms.CheckBox
        Me._method4_1_1 = New System.Windows.Forms.CheckBox
        Me._header4_1 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me._rank4_1_3 = New System.Windows.Forms.RadioButton
        Me._rank4_1_2 = New System.Windows.Forms.RadioButton
        Me._rank4_1_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me._number4_1_1 = New System.Windows.Forms.TextBox
        Me._number4_1_2 = New System.Windows.Forms.TextBox
        Me._container3 = New System.Windows.Forms.Panel
        Me._header3 = New System.Windows.Forms.Label
        Me._container3_details = New System.Windows.Forms.Panel
        Me._container3_1 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me._method3_1_4 = New System.Windows.Forms.CheckBox
        Me._method3_1_3 = New System.Windows.Forms.CheckBox
        Me._method3_1_2 = New System.Windows.Forms.CheckBox
        Me._method3_1_1 = New System.Windows.Forms.CheckBox
        Me._header3_1 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me._rank3_1_3 = New System.Windows.Forms.RadioButton
        Me._rank3_1_2 = New System.Windows.Forms.RadioButton
        Me._rank3_1_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me._number3_1_4 = New System.Windows.Forms.TextBox
        Me._number3_1_3 = New System.Windows.Forms.TextBox
        Me._number3_1_1 = New System.Windows.Forms.TextBox
        Me._number3_1_2 = New System.Windows.Forms.TextBox
        Me._tail = New System.Windows.Forms.Label
        Me._container2 = New System.Windows.Forms.Panel
        Me._header2 = New System.Windows.Forms.Label
        Me._container2_details = New System.Windows.Forms.Panel
        Me._container2_7 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox59 = New System.Windows.Forms.GroupBox
        Me._method2_7_4 = New System.Windows.Forms.CheckBox
        Me._method2_7_3 = New System.Windows.Forms.CheckBox
        Me._method2_7_2 = New System.Windows.Forms.CheckBox
        Me._method2_7_1 = New System.Windows.Forms.CheckBox
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me._rank2_7_5 = New System.Windows.Forms.RadioButton
        Me._rank2_7_4 = New System.Windows.Forms.RadioButton
        Me._rank2_7_3 = New System.Windows.Forms.RadioButton
        Me._rank2_7_2 = New System.Windows.Forms.RadioButton
        Me._rank2_7_1 = New System.Windows.Forms.RadioButton
        Me._header2_7 = New System.Windows.Forms.Label
        Me.GroupBox60 = New System.Windows.Forms.GroupBox
        Me._number2_7_1 = New System.Windows.Forms.TextBox
        Me._number2_7_2 = New System.Windows.Forms.TextBox
        Me._container2_3 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me._method2_3_4 = New System.Windows.Forms.CheckBox
        Me._method2_3_3 = New System.Windows.Forms.CheckBox
        Me._method2_3_2 = New System.Windows.Forms.CheckBox
        Me._method2_3_1 = New System.Windows.Forms.CheckBox
        Me._header2_3 = New System.Windows.Forms.Label
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me._rank2_3_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox55 = New System.Windows.Forms.GroupBox
        Me._number2_3_1 = New System.Windows.Forms.TextBox
        Me._number2_3_2 = New System.Windows.Forms.TextBox
        Me._container2_5 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me._method2_5_4 = New System.Windows.Forms.CheckBox
        Me._method2_5_3 = New System.Windows.Forms.CheckBox
        Me._method2_5_2 = New System.Windows.Forms.CheckBox
        Me._method2_5_1 = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me._rank2_5_4 = New System.Windows.Forms.RadioButton
        Me._rank2_5_3 = New System.Windows.Forms.RadioButton
        Me._rank2_5_2 = New System.Windows.Forms.RadioButton
        Me._rank2_5_1 = New System.Windows.Forms.RadioButton
        Me._header2_5 = New System.Windows.Forms.Label
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me._number2_5_1 = New System.Windows.Forms.TextBox
        Me._number2_5_2 = New System.Windows.Forms.TextBox
        Me._container2_2 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me._method2_2_4 = New System.Windows.Forms.CheckBox
        Me._method2_2_3 = New System.Windows.Forms.CheckBox
        Me._method2_2_2 = New System.Windows.Forms.CheckBox
        Me._method2_2_1 = New System.Windows.Forms.CheckBox
        Me._header2_2 = New System.Windows.Forms.Label
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me._rank2_2_5 = New System.Windows.Forms.RadioButton
        Me._rank2_2_4 = New System.Windows.Forms.RadioButton
        Me._rank2_2_3 = New System.Windows.Forms.RadioButton
        Me._rank2_2_2 = New System.Windows.Forms.RadioButton
        Me._rank2_2_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me._number2_2_1 = New System.Windows.Forms.TextBox
        Me._number2_2_2 = New System.Windows.Forms.TextBox
        Me._container2_1 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me._method2_1_4 = New System.Windows.Forms.CheckBox
        Me._method2_1_3 = New System.Windows.Forms.CheckBox
        Me._method2_1_2 = New System.Windows.Forms.CheckBox
        Me._method2_1_1 = New System.Windows.Forms.CheckBox
        Me._header2_1 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me._rank2_1_4 = New System.Windows.Forms.RadioButton
        Me._rank2_1_3 = New System.Windows.Forms.RadioButton
        Me._rank2_1_2 = New System.Windows.Forms.RadioButton
        Me._rank2_1_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me._number2_1_1 = New System.Windows.Forms.TextBox
        Me._number2_1_2 = New System.Windows.Forms.TextBox
        Me._container2_4 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.GroupBox79 = New System.Windows.Forms.GroupBox
        Me._method2_4_4 = New System.Windows.Forms.CheckBox
        Me._method2_4_3 = New System.Windows.Forms.CheckBox
        Me._method2_4_2 = New System.Windows.Forms.CheckBox
        Me._method2_4_1 = New System.Windows.Forms.CheckBox
        Me._header2_4 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me._rank2_4_4 = New System.Windows.Forms.CheckBox
        Me._rank2_4_3 = New System.Windows.Forms.CheckBox
        Me._rank2_4_2 = New System.Windows.Forms.CheckBox
        Me._rank2_4_1 = New System.Windows.Forms.CheckBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me._number2_4_1 = New System.Windows.Forms.TextBox
        Me._number2_4_2 = New System.Windows.Forms.TextBox
        Me._container2_6 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me._method2_6_4 = New System.Windows.Forms.CheckBox
        Me._method2_6_3 = New System.Windows.Forms.CheckBox
        Me._method2_6_2 = New System.Windows.Forms.CheckBox
        Me._method2_6_1 = New System.Windows.Forms.CheckBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me._rank2_6_5 = New System.Windows.Forms.RadioButton
        Me._rank2_6_4 = New System.Windows.Forms.RadioButton
        Me._rank2_6_3 = New System.Windows.Forms.RadioButton
        Me._rank2_6_2 = New System.Windows.Forms.RadioButton
        Me._rank2_6_1 = New System.Windows.Forms.RadioButton
        Me._header2_6 = New System.Windows.Forms.Label
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me._number2_6_1 = New System.Windows.Forms.TextBox
        Me._number2_6_2 = New System.Windows.Forms.TextBox
        Me._container1 = New System.Windows.Forms.Panel
        Me._header1 = New System.Windows.Forms.Label
        Me._container1_details = New System.Windows.Forms.Panel
        Me._container1_1 = New System.Windows.Forms.Panel
        Me.lblShin1_1 = New System.Windows.Forms.Label
        Me._header1_1 = New System.Windows.Forms.Label
        Me._rank1_1 = New System.Windows.Forms.GroupBox
        Me._rank1_1_4 = New System.Windows.Forms.RadioButton
        Me._rank1_1_3 = New System.Windows.Forms.RadioButton
        Me._rank1_1_2 = New System.Windows.Forms.RadioButton
        Me._rank1_1_1 = New System.Windows.Forms.RadioButton
        Me._method1_1 = New System.Windows.Forms.GroupBox
        Me._method1_1_4 = New System.Windows.Forms.CheckBox
        Me._method1_1_3 = New System.Windows.Forms.CheckBox
        Me._method1_1_2 = New System.Windows.Forms.CheckBox
        Me._method1_1_1 = New System.Windows.Forms.CheckBox
        Me._number1_1 = New System.Windows.Forms.GroupBox
        Me._number1_1_1 = New System.Windows.Forms.TextBox
        Me._number1_1_2 = New System.Windows.Forms.TextBox
        Me._container1_7 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me._method1_7_4 = New System.Windows.Forms.CheckBox
        Me._method1_7_3 = New System.Windows.Forms.CheckBox
        Me._method1_7_2 = New System.Windows.Forms.CheckBox
        Me._method1_7_1 = New System.Windows.Forms.CheckBox
        Me._header1_7 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me._number1_7_1 = New System.Windows.Forms.TextBox
        Me._number1_7_2 = New System.Windows.Forms.TextBox
        Me._container1_5 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me._method1_5_4 = New System.Windows.Forms.CheckBox
        Me._method1_5_3 = New System.Windows.Forms.CheckBox
        Me._method1_5_2 = New System.Windows.Forms.CheckBox
        Me._method1_5_1 = New System.Windows.Forms.CheckBox
        Me._header1_5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me._rank1_5_3 = New System.Windows.Forms.RadioButton
        Me._rank1_5_2 = New System.Windows.Forms.RadioButton
        Me._rank1_5_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me._number1_5_1 = New System.Windows.Forms.TextBox
        Me._number1_5_2 = New System.Windows.Forms.TextBox
        Me._container1_2 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me._method1_2_4 = New System.Windows.Forms.CheckBox
        Me._method1_2_3 = New System.Windows.Forms.CheckBox
        Me._method1_2_2 = New System.Windows.Forms.CheckBox
        Me._method1_2_1 = New System.Windows.Forms.CheckBox
        Me._header1_2 = New System.Windows.Forms.Label
        Me._rank1_2 = New System.Windows.Forms.GroupBox
        Me._rank1_2_4 = New System.Windows.Forms.RadioButton
        Me._rank1_2_3 = New System.Windows.Forms.RadioButton
        Me._rank1_2_2 = New System.Windows.Forms.RadioButton
        Me._rank1_2_1 = New System.Windows.Forms.RadioButton
        Me._number1_2 = New System.Windows.Forms.GroupBox
        Me._number1_2_1 = New System.Windows.Forms.TextBox
        Me._number1_2_2 = New System.Windows.Forms.TextBox
        Me._container1_6 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me._method1_6_4 = New System.Windows.Forms.CheckBox
        Me._method1_6_3 = New System.Windows.Forms.CheckBox
        Me._method1_6_2 = New System.Windows.Forms.CheckBox
        Me._method1_6_1 = New System.Windows.Forms.CheckBox
        Me._header1_6 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me._number1_6_1 = New System.Windows.Forms.TextBox
        Me._number1_6_2 = New System.Windows.Forms.TextBox
        Me._container1_3 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me._method1_3_4 = New System.Windows.Forms.CheckBox
        Me._method1_3_3 = New System.Windows.Forms.CheckBox
        Me._method1_3_2 = New System.Windows.Forms.CheckBox
        Me._method1_3_1 = New System.Windows.Forms.CheckBox
        Me._header1_3 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me._rank1_3_2 = New System.Windows.Forms.RadioButton
        Me._rank1_3_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me._number1_3_1 = New System.Windows.Forms.TextBox
        Me._number1_3_2 = New System.Windows.Forms.TextBox
        Me._container1_4 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me._method1_4_4 = New System.Windows.Forms.CheckBox
        Me._method1_4_3 = New System.Windows.Forms.CheckBox
        Me._method1_4_2 = New System.Windows.Forms.CheckBox
        Me._method1_4_1 = New System.Windows.Forms.CheckBox
        Me._header1_4 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me._rank1_4_2 = New System.Windows.Forms.RadioButton
        Me._rank1_4_1 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me._number1_4_1 = New System.Windows.Forms.TextBox
        Me._number1_4_2 = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me._measurementNote.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me._notePanelD.SuspendLayout()
        Me._notePanelC.SuspendLayout()
        Me._notePanelB.SuspendLayout()
        Me._notePanelA.SuspendLayout()
        Me._noteHeaderPanel.SuspendLayout()
        Me._container8.SuspendLayout()
        Me._container8_details.SuspendLayout()
        Me._container8_3.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        Me.GroupBox78.SuspendLayout()
        Me._container8_2.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me._container8_1.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox72.SuspendLayout()
        Me._container8_4.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me._container10.SuspendLayout()
        Me._container10_details.SuspendLayout()
        Me._container10_1.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me._container9.SuspendLayout()
        Me._container9_details.SuspendLayout()
        Me._container9_2.SuspendLayout()
        Me.GroupBox83.SuspendLayout()
        Me.GroupBox84.SuspendLayout()
        Me.GroupBox85.SuspendLayout()
        Me._container9_1.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me._container7.SuspendLayout()
        Me._container7_details.SuspendLayout()
        Me._container7_2.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me._container7_1.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me._container6.SuspendLayout()
        Me._container6_details.SuspendLayout()
        Me._container6_2.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me._container6_1.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me._container5.SuspendLayout()
        Me._container5_details.SuspendLayout()
        Me._container5_2.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        Me.GroupBox82.SuspendLayout()
        Me._container5_1.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me._container4.SuspendLayout()
        Me._container4_details.SuspendLayout()
        Me._container4_3.SuspendLayout()
        Me.GroupBox89.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        Me._container4_2.SuspendLayout()
        Me.GroupBox86.SuspendLayout()
        Me.GroupBox87.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        Me._container4_1.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me._container3.SuspendLayout()
        Me._container3_details.SuspendLayout()
        Me._container3_1.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me._container2.SuspendLayout()
        Me._container2_details.SuspendLayout()
        Me._container2_7.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me._container2_3.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me._container2_5.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me._container2_2.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me._container2_1.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me._container2_4.SuspendLayout()
        Me.GroupBox79.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me._container2_6.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me._container1.SuspendLayout()
        Me._container1_details.SuspendLayout()
        Me._container1_1.SuspendLayout()
        Me._rank1_1.SuspendLayout()
        Me._method1_1.SuspendLayout()
        Me._number1_1.SuspendLayout()
        Me._container1_7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me._container1_5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me._container1_2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me._rank1_2.SuspendLayout()
        Me._number1_2.SuspendLayout()
        Me._container1_6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me._container1_3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me._container1_4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me._measurementNote)
        Me.Panel1.Controls.Add(Me._container8)
        Me.Panel1.Controls.Add(Me._container10)
        Me.Panel1.Controls.Add(Me._container9)
        Me.Panel1.Controls.Add(Me._container7)
        Me.Panel1.Controls.Add(Me._container6)
        Me.Panel1.Controls.Add(Me._container5)
        Me.Panel1.Controls.Add(Me._container4)
        Me.Panel1.Controls.Add(Me._container3)
        Me.Panel1.Controls.Add(Me._tail)
        Me.Panel1.Controls.Add(Me._container2)
        Me.Panel1.Controls.Add(Me._container1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1056, 935)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Panel12)
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Controls.Add(Me.Panel14)
        Me.Panel3.Controls.Add(Me.Panel15)
        Me.Panel3.Controls.Add(Me.Panel16)
        Me.Panel3.Controls.Add(Me.Panel17)
        Me.Panel3.Controls.Add(Me.Panel18)
        Me.Panel3.Controls.Add(Me.Panel19)
        Me.Panel3.Location = New System.Drawing.Point(830, 557)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 343)
        Me.Panel3.TabIndex = 192
        Me.Panel3.Visible = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 270)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(198, 65)
        Me.Panel9.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 65)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "規格化された型式の住宅の部分又は住宅で国土交通大臣が定めるものの製造又は新築をするものについて、当該型式住宅部分等の製造者としての認証をおこなうこと"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 252)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(198, 18)
        Me.Panel12.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Ｄ 型式住宅部分等製造者の認証"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label10)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 189)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(198, 63)
        Me.Panel13.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(198, 63)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "住宅又はその部分で国土交通大臣が定めるものの型式について評価方法基準に従って評価し、当該型式が日本住宅性能表示基準に従って表示すべき性能を有する旨を認定すること"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label11)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 171)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(198, 18)
        Me.Panel14.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(198, 18)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Ｃ 住宅型式性能認定"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label12)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 96)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(198, 75)
        Me.Panel15.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(198, 75)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "日本住宅性能表示基準に従って表示すべき性能に関し、評価方法基準に従った方法に代えて、特別の" & _
            "建築材料若しくは構造方法に応じて又は特別の試験方法若しくは計算方法を用いて評価する方法を認定する" & _
            "こと"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 78)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(198, 18)
        Me.Panel16.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(198, 18)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Ｂ 特別評価方法認定"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label14)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 48)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(198, 30)
        Me.Panel17.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(198, 30)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "日本住宅性能表示基準に従って表示すべき性能に関する評価の方法の基準"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label15)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(0, 30)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(198, 18)
        Me.Panel18.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(198, 18)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Ａ 評価方法基準"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label16)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(198, 30)
        Me.Panel19.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(198, 30)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "評価方法の種類"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_measurementNote
        '
        Me._measurementNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._measurementNote.Controls.Add(Me.Panel24)
        Me._measurementNote.Controls.Add(Me.Panel25)
        Me._measurementNote.Controls.Add(Me.Panel26)
        Me._measurementNote.Controls.Add(Me._separatePanel2)
        Me._measurementNote.Controls.Add(Me.Panel2)
        Me._measurementNote.Controls.Add(Me.Panel20)
        Me._measurementNote.Controls.Add(Me.Panel21)
        Me._measurementNote.Controls.Add(Me.Panel22)
        Me._measurementNote.Controls.Add(Me.Panel23)
        Me._measurementNote.Controls.Add(Me._separatePanel1)
        Me._measurementNote.Controls.Add(Me._notePanelD)
        Me._measurementNote.Controls.Add(Me._notePanelC)
        Me._measurementNote.Controls.Add(Me._notePanelB)
        Me._measurementNote.Controls.Add(Me._notePanelA)
        Me._measurementNote.Controls.Add(Me._noteHeaderPanel)
        Me._measurementNote.Location = New System.Drawing.Point(830, 13)
        Me._measurementNote.Name = "_measurementNote"
        Me._measurementNote.Size = New System.Drawing.Size(200, 331)
        Me._measurementNote.TabIndex = 189
        Me._measurementNote.Visible = False
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me._note8_2_2)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 300)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(198, 18)
        Me.Panel24.TabIndex = 13
        '
        '_note8_2_2
        '
        Me._note8_2_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._note8_2_2.Location = New System.Drawing.Point(0, 0)
        Me._note8_2_2.Name = "_note8_2_2"
        Me._note8_2_2.Size = New System.Drawing.Size(198, 18)
        Me._note8_2_2.TabIndex = 0
        Me._note8_2_2.Text = "ロ：軽量床衝撃音レベル低減量"
        Me._note8_2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me._note8_2_1)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel25.Location = New System.Drawing.Point(0, 282)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(198, 18)
        Me.Panel25.TabIndex = 12
        '
        '_note8_2_1
        '
        Me._note8_2_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._note8_2_1.Location = New System.Drawing.Point(0, 0)
        Me._note8_2_1.Name = "_note8_2_1"
        Me._note8_2_1.Size = New System.Drawing.Size(198, 18)
        Me._note8_2_1.TabIndex = 0
        Me._note8_2_1.Text = "イ：軽量床衝撃音対策等級"
        Me._note8_2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me._head8_2)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(0, 252)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(198, 30)
        Me.Panel26.TabIndex = 11
        '
        '_head8_2
        '
        Me._head8_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._head8_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._head8_2.ForeColor = System.Drawing.Color.White
        Me._head8_2.Location = New System.Drawing.Point(0, 0)
        Me._head8_2.Name = "_head8_2"
        Me._head8_2.Size = New System.Drawing.Size(198, 30)
        Me._head8_2.TabIndex = 1
        Me._head8_2.Text = "軽量床衝撃音対策"
        Me._head8_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_separatePanel2
        '
        Me._separatePanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me._separatePanel2.Location = New System.Drawing.Point(0, 234)
        Me._separatePanel2.Name = "_separatePanel2"
        Me._separatePanel2.Size = New System.Drawing.Size(198, 18)
        Me._separatePanel2.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me._note8_1_3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 216)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(198, 18)
        Me.Panel2.TabIndex = 10
        '
        '_note8_1_3
        '
        Me._note8_1_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._note8_1_3.Location = New System.Drawing.Point(0, 0)
        Me._note8_1_3.Name = "_note8_1_3"
        Me._note8_1_3.Size = New System.Drawing.Size(198, 18)
        Me._note8_1_3.TabIndex = 0
        Me._note8_1_3.Text = "ロ-2：相当スラブ厚（木造）"
        Me._note8_1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me._note8_1_2)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 198)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(198, 18)
        Me.Panel20.TabIndex = 9
        '
        '_note8_1_2
        '
        Me._note8_1_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._note8_1_2.Location = New System.Drawing.Point(0, 0)
        Me._note8_1_2.Name = "_note8_1_2"
        Me._note8_1_2.Size = New System.Drawing.Size(198, 18)
        Me._note8_1_2.TabIndex = 0
        Me._note8_1_2.Text = "ロ-1：相当スラブ厚"
        Me._note8_1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me._note8_1_5)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 168)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(198, 30)
        Me.Panel21.TabIndex = 8
        '
        '_note8_1_5
        '
        Me._note8_1_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me._note8_1_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._note8_1_5.Location = New System.Drawing.Point(0, 0)
        Me._note8_1_5.Name = "_note8_1_5"
        Me._note8_1_5.Size = New System.Drawing.Size(198, 30)
        Me._note8_1_5.TabIndex = 0
        Me._note8_1_5.Text = "イ-2：重量床衝撃音対策等級" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　（等級換算ス" & _
            "ラブ厚）"
        Me._note8_1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me._note8_1_1)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 150)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(198, 18)
        Me.Panel22.TabIndex = 7
        '
        '_note8_1_1
        '
        Me._note8_1_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._note8_1_1.Location = New System.Drawing.Point(0, 0)
        Me._note8_1_1.Name = "_note8_1_1"
        Me._note8_1_1.Size = New System.Drawing.Size(198, 18)
        Me._note8_1_1.TabIndex = 0
        Me._note8_1_1.Text = "イ-1：重量床衝撃音対策等級"
        Me._note8_1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me._head8_1)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Location = New System.Drawing.Point(0, 120)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(198, 30)
        Me.Panel23.TabIndex = 6
        '
        '_head8_1
        '
        Me._head8_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._head8_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._head8_1.ForeColor = System.Drawing.Color.White
        Me._head8_1.Location = New System.Drawing.Point(0, 0)
        Me._head8_1.Name = "_head8_1"
        Me._head8_1.Size = New System.Drawing.Size(198, 30)
        Me._head8_1.TabIndex = 1
        Me._head8_1.Text = "重量床衝撃音対策"
        Me._head8_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_separatePanel1
        '
        Me._separatePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me._separatePanel1.Location = New System.Drawing.Point(0, 102)
        Me._separatePanel1.Name = "_separatePanel1"
        Me._separatePanel1.Size = New System.Drawing.Size(198, 18)
        Me._separatePanel1.TabIndex = 5
        '
        '_notePanelD
        '
        Me._notePanelD.Controls.Add(Me.Label20)
        Me._notePanelD.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelD.Location = New System.Drawing.Point(0, 84)
        Me._notePanelD.Name = "_notePanelD"
        Me._notePanelD.Size = New System.Drawing.Size(198, 18)
        Me._notePanelD.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(198, 18)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Ｄ 型式住宅部分等製造者の認証"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelC
        '
        Me._notePanelC.Controls.Add(Me.Label18)
        Me._notePanelC.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelC.Location = New System.Drawing.Point(0, 66)
        Me._notePanelC.Name = "_notePanelC"
        Me._notePanelC.Size = New System.Drawing.Size(198, 18)
        Me._notePanelC.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(198, 18)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Ｃ 住宅型式性能認定"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelB
        '
        Me._notePanelB.Controls.Add(Me.Label17)
        Me._notePanelB.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelB.Location = New System.Drawing.Point(0, 48)
        Me._notePanelB.Name = "_notePanelB"
        Me._notePanelB.Size = New System.Drawing.Size(198, 18)
        Me._notePanelB.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(198, 18)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Ｂ 特別評価方法認定"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelA
        '
        Me._notePanelA.Controls.Add(Me._noteA)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub


End Class
End Namespace

Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UseSituation
    Inherits ZALRETRA.WorkPageFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._header1 = New System.Windows.Forms.Label()
        Me._container1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._number1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me._number1_5 = New System.Windows.Forms.TextBox()
        Me._number1_4 = New System.Windows.Forms.TextBox()
        Me._number1_3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._number1_1 = New System.Windows.Forms.TextBox()
        Me._number1_2 = New System.Windows.Forms.TextBox()
        Me._header1_1 = New System.Windows.Forms.Label()
        Me._container2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me._number2 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me._number2_5 = New System.Windows.Forms.TextBox()
        Me._number2_4 = New System.Windows.Forms.TextBox()
        Me._number2_3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me._number2_1 = New System.Windows.Forms.TextBox()
        Me._number2_2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me._header2 = New System.Windows.Forms.Label()
        Me._container4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me._number4 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me._number4_5 = New System.Windows.Forms.TextBox()
        Me._number4_4 = New System.Windows.Forms.TextBox()
        Me._number4_3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me._number4_1 = New System.Windows.Forms.TextBox()
        Me._number4_2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me._header4 = New System.Windows.Forms.Label()
        Me._container6 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me._number7_2_4 = New System.Windows.Forms.TextBox()
        Me._number7_2_3 = New System.Windows.Forms.TextBox()
        Me._number7_2_2 = New System.Windows.Forms.TextBox()
        Me._number7_5 = New System.Windows.Forms.TextBox()
        Me._number7_4 = New System.Windows.Forms.TextBox()
        Me._number7_3 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me._number7_1 = New System.Windows.Forms.TextBox()
        Me._number7_2_1 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me._number6 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me._number6_2_4 = New System.Windows.Forms.TextBox()
        Me._number6_2_3 = New System.Windows.Forms.TextBox()
        Me._number6_2_2 = New System.Windows.Forms.TextBox()
        Me._number6_5 = New System.Windows.Forms.TextBox()
        Me._number6_4 = New System.Windows.Forms.TextBox()
        Me._number6_3 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me._number6_1 = New System.Windows.Forms.TextBox()
        Me._number6_2_1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me._header6 = New System.Windows.Forms.Label()
        Me._tail = New System.Windows.Forms.Label()
        Me._useSituationNote = New System.Windows.Forms.Panel()
        Me._notePanelE = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me._notePanelD = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me._notePanelC = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me._notePanelB = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me._notePanelA = New System.Windows.Forms.Panel()
        Me._noteA = New System.Windows.Forms.Label()
        Me._noteHeaderPanel = New System.Windows.Forms.Panel()
        Me._noteHeader = New System.Windows.Forms.Label()
        Me._container1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me._number1.SuspendLayout()
        Me._container2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me._number2.SuspendLayout()
        Me._container4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me._number4.SuspendLayout()
        Me._container6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me._number6.SuspendLayout()
        Me._useSituationNote.SuspendLayout()
        Me._notePanelE.SuspendLayout()
        Me._notePanelD.SuspendLayout()
        Me._notePanelC.SuspendLayout()
        Me._notePanelB.SuspendLayout()
        Me._notePanelA.SuspendLayout()
        Me._noteHeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        '_header1
        '
        Me._header1.BackColor = System.Drawing.Color.Green
        Me._header1.ForeColor = System.Drawing.SystemColors.Window
        Me._header1.Location = New System.Drawing.Point(0, 0)
        Me._header1.Name = "_header1"
        Me._header1.Padding = New System.Windows.Forms.Padding(4)
        Me._header1.Size = New System.Drawing.Size(812, 20)
        Me._header1.TabIndex = 90
        Me._header1.Text = "１．構造躯体の劣化対策"
        '
        '_container1
        '
        Me._container1.Controls.Add(Me.Panel2)
        Me._container1.Controls.Add(Me._header1)
        Me._container1.Location = New System.Drawing.Point(12, 12)
        Me._container1.Name = "_container1"
        Me._container1.Size = New System.Drawing.Size(812, 196)
        Me._container1.TabIndex = 91
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me._number1)
        Me.Panel2.Controls.Add(Me._header1_1)
        Me.Panel2.Location = New System.Drawing.Point(19, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(637, 170)
        Me.Panel2.TabIndex = 91
        '
        '_number1
        '
        Me._number1.Controls.Add(Me.Label12)
        Me._number1.Controls.Add(Me._number1_5)
        Me._number1.Controls.Add(Me._number1_4)
        Me._number1.Controls.Add(Me._number1_3)
        Me._number1.Controls.Add(Me.Label5)
        Me._number1.Controls.Add(Me.Label4)
        Me._number1.Controls.Add(Me.Label3)
        Me._number1.Controls.Add(Me.Label2)
        Me._number1.Controls.Add(Me.Label1)
        Me._number1.Controls.Add(Me._number1_1)
        Me._number1.Controls.Add(Me._number1_2)
        Me._number1.Location = New System.Drawing.Point(34, 22)
        Me._number1.Name = "_number1"
        Me._number1.Size = New System.Drawing.Size(588, 144)
        Me._number1.TabIndex = 148
        Me._number1.TabStop = False
        Me._number1.Text = "認定番号等"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(15, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(4)
        Me.Label12.Size = New System.Drawing.Size(359, 20)
        Me.Label12.TabIndex = 146
        Me.Label12.Text = "※複数種類の「認定書等」がある場合はカンマ「，」で区切って記入"
        '
        '_number1_5
        '
        Me._number1_5.BackColor = System.Drawing.SystemColors.Info
        Me._number1_5.Location = New System.Drawing.Point(73, 115)
        Me._number1_5.Name = "_number1_5"
        Me._number1_5.Size = New System.Drawing.Size(508, 19)
        Me._number1_5.TabIndex = 4
        '
        '_number1_4
        '
        Me._number1_4.BackColor = System.Drawing.SystemColors.Info
        Me._number1_4.Location = New System.Drawing.Point(73, 94)
        Me._number1_4.Name = "_number1_4"
        Me._number1_4.Size = New System.Drawing.Size(508, 19)
        Me._number1_4.TabIndex = 3
        '
        '_number1_3
        '
        Me._number1_3.BackColor = System.Drawing.SystemColors.Info
        Me._number1_3.Location = New System.Drawing.Point(73, 73)
        Me._number1_3.Name = "_number1_3"
        Me._number1_3.Size = New System.Drawing.Size(508, 19)
        Me._number1_3.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(17, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 19)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "証明書"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(17, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 19)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "確認書"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(17, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 19)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "認証書"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(17, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 19)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "型　式"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(17, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 19)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "特　認"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_number1_1
        '
        Me._number1_1.BackColor = System.Drawing.SystemColors.Info
        Me._number1_1.Location = New System.Drawing.Point(73, 31)
        Me._number1_1.Name = "_number1_1"
        Me._number1_1.Size = New System.Drawing.Size(508, 19)
        Me._number1_1.TabIndex = 0
        '
        '_number1_2
        '
        Me._number1_2.BackColor = System.Drawing.SystemColors.Info
        Me._number1_2.Location = New System.Drawing.Point(73, 52)
        Me._number1_2.Name = "_number1_2"
        Me._number1_2.Size = New System.Drawing.Size(508, 19)
        Me._number1_2.TabIndex = 1
        '
        '_header1_1
        '
        Me._header1_1.AutoSize = True
        Me._header1_1.BackColor = System.Drawing.Color.White
        Me._header1_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._header1_1.ForeColor = System.Drawing.Color.Green
        Me._header1_1.Location = New System.Drawing.Point(1, 1)
        Me._header1_1.Name = "_header1_1"
        Me._header1_1.Padding = New System.Windows.Forms.Padding(4)
        Me._header1_1.Size = New System.Drawing.Size(170, 20)
        Me._header1_1.TabIndex = 145
        Me._header1_1.Text = "劣化対策等級（構造躯体等）"
        '
        '_container2
        '
        Me._container2.Controls.Add(Me.Panel4)
        Me._container2.Controls.Add(Me._header2)
        Me._container2.Location = New System.Drawing.Point(12, 214)
        Me._container2.Name = "_container2"
        Me._container2.Size = New System.Drawing.Size(812, 196)
        Me._container2.TabIndex = 92
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me._number2)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Location = New System.Drawing.Point(19, 23)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(637, 170)
        Me.Panel4.TabIndex = 91
        '
        '_number2
        '
        Me._number2.Controls.Add(Me.Label19)
        Me._number2.Controls.Add(Me._number2_5)
        Me._number2.Controls.Add(Me._number2_4)
        Me._number2.Controls.Add(Me._number2_3)
        Me._number2.Controls.Add(Me.Label6)
        Me._number2.Controls.Add(Me.Label7)
        Me._number2.Controls.Add(Me.Label8)
        Me._number2.Controls.Add(Me.Label9)
        Me._number2.Controls.Add(Me.Label10)
        Me._number2.Controls.Add(Me._number2_1)
        Me._number2.Controls.Add(Me._number2_2)
        Me._number2.Location = New System.Drawing.Point(34, 22)
        Me._number2.Name = "_number2"
        Me._number2.Size = New System.Drawing.Size(588, 144)
        Me._number2.TabIndex = 148
        Me._number2.TabStop = False
        Me._number2.Text = "認定番号等"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(15, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(4)
        Me.Label19.Size = New System.Drawing.Size(359, 20)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "※複数種類の「認定書等」がある場合はカンマ「，」で区切って記入"
        '
        '_number2_5
        '
        Me._number2_5.BackColor = System.Drawing.SystemColors.Info
        Me._number2_5.Location = New System.Drawing.Point(73, 115)
        Me._number2_5.Name = "_number2_5"
        Me._number2_5.Size = New System.Drawing.Size(508, 19)
        Me._number2_5.TabIndex = 4
        '
        '_number2_4
        '
        Me._number2_4.BackColor = System.Drawing.SystemColors.Info
        Me._number2_4.Location = New System.Drawing.Point(73, 94)
        Me._number2_4.Name = "_number2_4"
        Me._number2_4.Size = New System.Drawing.Size(508, 19)
        Me._number2_4.TabIndex = 3
        '
        '_number2_3
        '
        Me._number2_3.BackColor = System.Drawing.SystemColors.Info
        Me._number2_3.Location = New System.Drawing.Point(73, 73)
        Me._number2_3.Name = "_number2_3"
        Me._number2_3.Size = New System.Drawing.Size(508, 19)
        Me._number2_3.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(17, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 19)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "証明書"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(17, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 19)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "確認書"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(17, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 19)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "認証書"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(17, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 19)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "型　式"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(17, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 19)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "特　認"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_number2_1
        '
        Me._number2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number2_1.Location = New System.Drawing.Point(73, 31)
        Me._number2_1.Name = "_number2_1"
        Me._number2_1.Size = New System.Drawing.Size(508, 19)
        Me._number2_1.TabIndex = 0
        '
        '_number2_2
        '
        Me._number2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number2_2.Location = New System.Drawing.Point(73, 52)
        Me._number2_2.Name = "_number2_2"
        Me._number2_2.Size = New System.Drawing.Size(508, 19)
        Me._number2_2.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(1, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(4)
        Me.Label11.Size = New System.Drawing.Size(144, 20)
        Me.Label11.TabIndex = 145
        Me.Label11.Text = "耐震等級（倒壊等防止）"
        '
        '_header2
        '
        Me._header2.BackColor = System.Drawing.Color.Green
        Me._header2.ForeColor = System.Drawing.SystemColors.Window
        Me._header2.Location = New System.Drawing.Point(0, 0)
        Me._header2.Name = "_header2"
        Me._header2.Padding = New System.Windows.Forms.Padding(4)
        Me._header2.Size = New System.Drawing.Size(812, 20)
        Me._header2.TabIndex = 90
        Me._header2.Text = "２．耐震性"
        '
        '_container4
        '
        Me._container4.Controls.Add(Me.Panel6)
        Me._container4.Controls.Add(Me._header4)
        Me._container4.Location = New System.Drawing.Point(12, 416)
        Me._container4.Name = "_container4"
        Me._container4.Size = New System.Drawing.Size(812, 196)
        Me._container4.TabIndex = 93
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me._number4)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Location = New System.Drawing.Point(19, 23)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(637, 170)
        Me.Panel6.TabIndex = 91
        '
        '_number4
        '
        Me._number4.Controls.Add(Me.Label26)
        Me._number4.Controls.Add(Me._number4_5)
        Me._number4.Controls.Add(Me._number4_4)
        Me._number4.Controls.Add(Me._number4_3)
        Me._number4.Controls.Add(Me.Label13)
        Me._number4.Controls.Add(Me.Label14)
        Me._number4.Controls.Add(Me.Label15)
        Me._number4.Controls.Add(Me.Label16)
        Me._number4.Controls.Add(Me.Label17)
        Me._number4.Controls.Add(Me._number4_1)
        Me._number4.Controls.Add(Me._number4_2)
        Me._number4.Location = New System.Drawing.Point(34, 22)
        Me._number4.Name = "_number4"
        Me._number4.Size = New System.Drawing.Size(588, 144)
        Me._number4.TabIndex = 148
        Me._number4.TabStop = False
        Me._number4.Text = "認定番号等"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(15, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(4)
        Me.Label26.Size = New System.Drawing.Size(359, 20)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "※複数種類の「認定書等」がある場合はカンマ「，」で区切って記入"
        '
        '_number4_5
        '
        Me._number4_5.BackColor = System.Drawing.SystemColors.Info
        Me._number4_5.Location = New System.Drawing.Point(73, 115)
        Me._number4_5.Name = "_number4_5"
        Me._number4_5.Size = New System.Drawing.Size(508, 19)
        Me._number4_5.TabIndex = 4
        '
        '_number4_4
        '
        Me._number4_4.BackColor = System.Drawing.SystemColors.Info
        Me._number4_4.Location = New System.Drawing.Point(73, 94)
        Me._number4_4.Name = "_number4_4"
        Me._number4_4.Size = New System.Drawing.Size(508, 19)
        Me._number4_4.TabIndex = 3
        '
        '_number4_3
        '
        Me._number4_3.BackColor = System.Drawing.SystemColors.Info
        Me._number4_3.Location = New System.Drawing.Point(73, 73)
        Me._number4_3.Name = "_number4_3"
        Me._number4_3.Size = New System.Drawing.Size(508, 19)
        Me._number4_3.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(17, 115)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 19)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "証明書"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(17, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 19)
        Me.Label14.TabIndex = 107
        Me.Label14.Text = "確認書"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(17, 73)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 19)
        Me.Label15.TabIndex = 106
        Me.Label15.Text = "認証書"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(17, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 19)
        Me.Label16.TabIndex = 105
        Me.Label16.Text = "型　式"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(17, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 19)
        Me.Label17.TabIndex = 104
        Me.Label17.Text = "特　認"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_number4_1
        '
        Me._number4_1.BackColor = System.Drawing.SystemColors.Info
        Me._number4_1.Location = New System.Drawing.Point(73, 31)
        Me._number4_1.Name = "_number4_1"
        Me._number4_1.Size = New System.Drawing.Size(508, 19)
        Me._number4_1.TabIndex = 0
        '
        '_number4_2
        '
        Me._number4_2.BackColor = System.Drawing.SystemColors.Info
        Me._number4_2.Location = New System.Drawing.Point(73, 52)
        Me._number4_2.Name = "_number4_2"
        Me._number4_2.Size = New System.Drawing.Size(508, 19)
        Me._number4_2.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(1, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(4)
        Me.Label18.Size = New System.Drawing.Size(183, 20)
        Me.Label18.TabIndex = 145
        Me.Label18.Text = "維持管理対策等級（専用配管）"
        '
        '_header4
        '
        Me._header4.BackColor = System.Drawing.Color.Green
        Me._header4.ForeColor = System.Drawing.SystemColors.Window
        Me._header4.Location = New System.Drawing.Point(0, 0)
        Me._header4.Name = "_header4"
        Me._header4.Padding = New System.Windows.Forms.Padding(4)
        Me._header4.Size = New System.Drawing.Size(812, 20)
        Me._header4.TabIndex = 90
        Me._header4.Text = "４．維持管理・更新の容易性"
        '
        '_container6
        '
        Me._container6.Controls.Add(Me.Panel1)
        Me._container6.Controls.Add(Me.Panel8)
        Me._container6.Controls.Add(Me._header6)
        Me._container6.Location = New System.Drawing.Point(12, 618)
        Me._container6.Name = "_container6"
        Me._container6.Size = New System.Drawing.Size(812, 504)
        Me._container6.TabIndex = 94
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Location = New System.Drawing.Point(19, 261)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(637, 236)
        Me.Panel1.TabIndex = 92
        Me.Panel1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me._number7_2_4)
        Me.GroupBox1.Controls.Add(Me._number7_2_3)
        Me.GroupBox1.Controls.Add(Me._number7_2_2)
        Me.GroupBox1.Controls.Add(Me._number7_5)
        Me.GroupBox1.Controls.Add(Me._number7_4)
        Me.GroupBox1.Controls.Add(Me._number7_3)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me._number7_1)
        Me.GroupBox1.Controls.Add(Me._number7_2_1)
        Me.GroupBox1.Location = New System.Drawing.Point(34, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(588, 210)
        Me.GroupBox1.TabIndex = 148
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "認定番号等"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(15, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(4)
        Me.Label30.Size = New System.Drawing.Size(359, 20)
        Me.Label30.TabIndex = 147
        Me.Label30.Text = "※複数種類の「認定書等」がある場合はカンマ「，」で区切って記入"
        '
        '_number7_2_4
        '
        Me._number7_2_4.BackColor = System.Drawing.SystemColors.Info
        Me._number7_2_4.Location = New System.Drawing.Point(73, 115)
        Me._number7_2_4.Name = "_number7_2_4"
        Me._number7_2_4.Size = New System.Drawing.Size(508, 19)
        Me._number7_2_4.TabIndex = 4
        '
        '_number7_2_3
        '
        Me._number7_2_3.BackColor = System.Drawing.SystemColors.Info
        Me._number7_2_3.Location = New System.Drawing.Point(73, 94)
        Me._number7_2_3.Name = "_number7_2_3"
        Me._number7_2_3.Size = New System.Drawing.Size(508, 19)
        Me._number7_2_3.TabIndex = 3
        '
        '_number7_2_2
        '
        Me._number7_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number7_2_2.Location = New System.Drawing.Point(73, 73)
        Me._number7_2_2.Name = "_number7_2_2"
        Me._number7_2_2.Size = New System.Drawing.Size(508, 19)
        Me._number7_2_2.TabIndex = 2
        '
        '_number7_5
        '
        Me._number7_5.BackColor = System.Drawing.SystemColors.Info
        Me._number7_5.Location = New System.Drawing.Point(73, 178)
        Me._number7_5.Name = "_number7_5"
        Me._number7_5.Size = New System.Drawing.Size(508, 19)
        Me._number7_5.TabIndex = 7
        '
        '_number7_4
        '
        Me._number7_4.BackColor = System.Drawing.SystemColors.Info
        Me._number7_4.Location = New System.Drawing.Point(73, 157)
        Me._number7_4.Name = "_number7_4"
        Me._number7_4.Size = New System.Drawing.Size(508, 19)
        Me._number7_4.TabIndex = 6
        '
        '_number7_3
        '
        Me._number7_3.BackColor = System.Drawing.SystemColors.Info
        Me._number7_3.Location = New System.Drawing.Point(73, 136)
        Me._number7_3.Name = "_number7_3"
        Me._number7_3.Size = New System.Drawing.Size(508, 19)
        Me._number7_3.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(17, 178)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(50, 19)
        Me.Label31.TabIndex = 108
        Me.Label31.Text = "証明書"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(17, 157)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 19)
        Me.Label32.TabIndex = 107
        Me.Label32.Text = "確認書"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(17, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 19)
        Me.Label33.TabIndex = 106
        Me.Label33.Text = "認証書"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(17, 52)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 82)
        Me.Label34.TabIndex = 105
        Me.Label34.Text = "型　式"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(17, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(50, 19)
        Me.Label36.TabIndex = 104
        Me.Label36.Text = "特　認"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_number7_1
        '
        Me._number7_1.BackColor = System.Drawing.SystemColors.Info
        Me._number7_1.Location = New System.Drawing.Point(73, 31)
        Me._number7_1.Name = "_number7_1"
        Me._number7_1.Size = New System.Drawing.Size(508, 19)
        Me._number7_1.TabIndex = 0
        '
        '_number7_2_1
        '
        Me._number7_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number7_2_1.Location = New System.Drawing.Point(73, 52)
        Me._number7_2_1.Name = "_number7_2_1"
        Me._number7_2_1.Size = New System.Drawing.Size(508, 19)
        Me._number7_2_1.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Green
        Me.Label38.Location = New System.Drawing.Point(1, 1)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(4)
        Me.Label38.Size = New System.Drawing.Size(158, 20)
        Me.Label38.TabIndex = 145
        Me.Label38.Text = "一次エネルギー消費量等級"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me._number6)
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Location = New System.Drawing.Point(19, 23)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(637, 236)
        Me.Panel8.TabIndex = 91
        '
        '_number6
        '
        Me._number6.Controls.Add(Me.Label27)
        Me._number6.Controls.Add(Me._number6_2_4)
        Me._number6.Controls.Add(Me._number6_2_3)
        Me._number6.Controls.Add(Me._number6_2_2)
        Me._number6.Controls.Add(Me._number6_5)
        Me._number6.Controls.Add(Me._number6_4)
        Me._number6.Controls.Add(Me._number6_3)
        Me._number6.Controls.Add(Me.Label20)
        Me._number6.Controls.Add(Me.Label21)
        Me._number6.Controls.Add(Me.Label22)
        Me._number6.Controls.Add(Me.Label23)
        Me._number6.Controls.Add(Me.Label24)
        Me._number6.Controls.Add(Me._number6_1)
        Me._number6.Controls.Add(Me._number6_2_1)
        Me._number6.Location = New System.Drawing.Point(34, 22)
        Me._number6.Name = "_number6"
        Me._number6.Size = New System.Drawing.Size(588, 210)
        Me._number6.TabIndex = 148
        Me._number6.TabStop = False
        Me._number6.Text = "認定番号等"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(15, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(4)
        Me.Label27.Size = New System.Drawing.Size(359, 20)
        Me.Label27.TabIndex = 147
        Me.Label27.Text = "※複数種類の「認定書等」がある場合はカンマ「，」で区切って記入"
        '
        '_number6_2_4
        '
        Me._number6_2_4.BackColor = System.Drawing.SystemColors.Info
        Me._number6_2_4.Location = New System.Drawing.Point(73, 115)
        Me._number6_2_4.Name = "_number6_2_4"
        Me._number6_2_4.Size = New System.Drawing.Size(508, 19)
        Me._number6_2_4.TabIndex = 4
        '
        '_number6_2_3
        '
        Me._number6_2_3.BackColor = System.Drawing.SystemColors.Info
        Me._number6_2_3.Location = New System.Drawing.Point(73, 94)
        Me._number6_2_3.Name = "_number6_2_3"
        Me._number6_2_3.Size = New System.Drawing.Size(508, 19)
        Me._number6_2_3.TabIndex = 3
        '
        '_number6_2_2
        '
        Me._number6_2_2.BackColor = System.Drawing.SystemColors.Info
        Me._number6_2_2.Location = New System.Drawing.Point(73, 73)
        Me._number6_2_2.Name = "_number6_2_2"
        Me._number6_2_2.Size = New System.Drawing.Size(508, 19)
        Me._number6_2_2.TabIndex = 2
        '
        '_number6_5
        '
        Me._number6_5.BackColor = System.Drawing.SystemColors.Info
        Me._number6_5.Location = New System.Drawing.Point(73, 178)
        Me._number6_5.Name = "_number6_5"
        Me._number6_5.Size = New System.Drawing.Size(508, 19)
        Me._number6_5.TabIndex = 7
        '
        '_number6_4
        '
        Me._number6_4.BackColor = System.Drawing.SystemColors.Info
        Me._number6_4.Location = New System.Drawing.Point(73, 157)
        Me._number6_4.Name = "_number6_4"
        Me._number6_4.Size = New System.Drawing.Size(508, 19)
        Me._number6_4.TabIndex = 6
        '
        '_number6_3
        '
        Me._number6_3.BackColor = System.Drawing.SystemColors.Info
        Me._number6_3.Location = New System.Drawing.Point(73, 136)
        Me._number6_3.Name = "_number6_3"
        Me._number6_3.Size = New System.Drawing.Size(508, 19)
        Me._number6_3.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(17, 178)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 19)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "証明書"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(17, 157)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 19)
        Me.Label21.TabIndex = 107
        Me.Label21.Text = "確認書"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(17, 136)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 19)
        Me.Label22.TabIndex = 106
        Me.Label22.Text = "認証書"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(17, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 82)
        Me.Label23.TabIndex = 105
        Me.Label23.Text = "型　式"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(17, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 19)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = "特　認"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_number6_1
        '
        Me._number6_1.BackColor = System.Drawing.SystemColors.Info
        Me._number6_1.Location = New System.Drawing.Point(73, 31)
        Me._number6_1.Name = "_number6_1"
        Me._number6_1.Size = New System.Drawing.Size(508, 19)
        Me._number6_1.TabIndex = 0
        '
        '_number6_2_1
        '
        Me._number6_2_1.BackColor = System.Drawing.SystemColors.Info
        Me._number6_2_1.Location = New System.Drawing.Point(73, 52)
        Me._number6_2_1.Name = "_number6_2_1"
        Me._number6_2_1.Size = New System.Drawing.Size(508, 19)
        Me._number6_2_1.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(1, 1)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(4)
        Me.Label25.Size = New System.Drawing.Size(104, 20)
        Me.Label25.TabIndex = 145
        Me.Label25.Text = "断熱等性能等級"
        '
        '_header6
        '
        Me._header6.BackColor = System.Drawing.Color.Green
        Me._header6.ForeColor = System.Drawing.SystemColors.Window
        Me._header6.Location = New System.Drawing.Point(0, 0)
        Me._header6.Name = "_header6"
        Me._header6.Padding = New System.Windows.Forms.Padding(4)
        Me._header6.Size = New System.Drawing.Size(812, 20)
        Me._header6.TabIndex = 90
        Me._header6.Text = "６．省エネルギー対策"
        '
        '_tail
        '
        Me._tail.BackColor = System.Drawing.Color.White
        Me._tail.Location = New System.Drawing.Point(10, 1123)
        Me._tail.Name = "_tail"
        Me._tail.Size = New System.Drawing.Size(25, 21)
        Me._tail.TabIndex = 178
        Me._tail.Text = " "
        '
        '_useSituationNote
        '
        Me._useSituationNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._useSituationNote.Controls.Add(Me._notePanelE)
        Me._useSituationNote.Controls.Add(Me._notePanelD)
        Me._useSituationNote.Controls.Add(Me._notePanelC)
        Me._useSituationNote.Controls.Add(Me._notePanelB)
        Me._useSituationNote.Controls.Add(Me._notePanelA)
        Me._useSituationNote.Controls.Add(Me._noteHeaderPanel)
        Me._useSituationNote.Location = New System.Drawing.Point(830, 12)
        Me._useSituationNote.Name = "_useSituationNote"
        Me._useSituationNote.Size = New System.Drawing.Size(206, 127)
        Me._useSituationNote.TabIndex = 190
        Me._useSituationNote.Visible = False
        '
        '_notePanelE
        '
        Me._notePanelE.Controls.Add(Me.Label28)
        Me._notePanelE.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelE.Location = New System.Drawing.Point(0, 102)
        Me._notePanelE.Name = "_notePanelE"
        Me._notePanelE.Size = New System.Drawing.Size(204, 18)
        Me._notePanelE.TabIndex = 5
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(204, 18)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "証明書：同等性確認の結果の証明書"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelD
        '
        Me._notePanelD.Controls.Add(Me.Label35)
        Me._notePanelD.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelD.Location = New System.Drawing.Point(0, 84)
        Me._notePanelD.Name = "_notePanelD"
        Me._notePanelD.Size = New System.Drawing.Size(204, 18)
        Me._notePanelD.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(204, 18)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "確認書：住宅型式性能確認書"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelC
        '
        Me._notePanelC.Controls.Add(Me.Label29)
        Me._notePanelC.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelC.Location = New System.Drawing.Point(0, 66)
        Me._notePanelC.Name = "_notePanelC"
        Me._notePanelC.Size = New System.Drawing.Size(204, 18)
        Me._notePanelC.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(204, 18)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "認証書：型式住宅部分等製造者認証書"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelB
        '
        Me._notePanelB.Controls.Add(Me.Label37)
        Me._notePanelB.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelB.Location = New System.Drawing.Point(0, 48)
        Me._notePanelB.Name = "_notePanelB"
        Me._notePanelB.Size = New System.Drawing.Size(204, 18)
        Me._notePanelB.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(204, 18)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "型　式：住宅型式性能認定書"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_notePanelA
        '
        Me._notePanelA.Controls.Add(Me._noteA)
        Me._notePanelA.Dock = System.Windows.Forms.DockStyle.Top
        Me._notePanelA.Location = New System.Drawing.Point(0, 30)
        Me._notePanelA.Name = "_notePanelA"
        Me._notePanelA.Size = New System.Drawing.Size(204, 18)
        Me._notePanelA.TabIndex = 1
        '
        '_noteA
        '
        Me._noteA.Dock = System.Windows.Forms.DockStyle.Fill
        Me._noteA.Location = New System.Drawing.Point(0, 0)
        Me._noteA.Name = "_noteA"
        Me._noteA.Size = New System.Drawing.Size(204, 18)
        Me._noteA.TabIndex = 0
        Me._noteA.Text = "特　認：特別評価方法認定書"
        Me._noteA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_noteHeaderPanel
        '
        Me._noteHeaderPanel.Controls.Add(Me._noteHeader)
        Me._noteHeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me._noteHeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me._noteHeaderPanel.Name = "_noteHeaderPanel"
        Me._noteHeaderPanel.Size = New System.Drawing.Size(204, 30)
        Me._noteHeaderPanel.TabIndex = 0
        '
        '_noteHeader
        '
        Me._noteHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._noteHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me._noteHeader.ForeColor = System.Drawing.Color.White
        Me._noteHeader.Location = New System.Drawing.Point(0, 0)
        Me._noteHeader.Name = "_noteHeader"
        Me._noteHeader.Size = New System.Drawing.Size(204, 30)
        Me._noteHeader.TabIndex = 1
        Me._noteHeader.Text = "認定書等の種類"
        Me._noteHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UseSituation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1060, 743)
        Me.Controls.Add(Me._useSituationNote)
        Me.Controls.Add(Me._tail)
        Me.Controls.Add(Me._container6)
        Me.Controls.Add(Me._container4)
        Me.Controls.Add(Me._container2)
        Me.Controls.Add(Me._container1)
        Me.Name = "UseSituation"
        Me.Text = "UseSituation"
        Me._container1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me._number1.ResumeLayout(False)
        Me._number1.PerformLayout()
        Me._container2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me._number2.ResumeLayout(False)
        Me._number2.PerformLayout()
        Me._container4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me._number4.ResumeLayout(False)
        Me._number4.PerformLayout()
        Me._container6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me._number6.ResumeLayout(False)
        Me._number6.PerformLayout()
        Me._useSituationNote.ResumeLayout(False)
        Me._notePanelE.ResumeLayout(False)
        Me._notePanelD.ResumeLayout(False)
        Me._notePanelC.ResumeLayout(False)
        Me._notePanelB.ResumeLayout(False)
        Me._notePanelA.ResumeLayout(False)
        Me._noteHeaderPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _header1 As System.Windows.Forms.Label
    Friend WithEvents _container1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _header1_1 As System.Windows.Forms.Label
    Friend WithEvents _number1 As System.Windows.Forms.GroupBox
    Friend WithEvents _number1_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_2 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number1_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _container2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents _number2 As System.Windows.Forms.GroupBox
    Friend WithEvents _number2_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number2_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number2_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents _number2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number2_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents _header2 As System.Windows.Forms.Label
    Friend WithEvents _container4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents _number4 As System.Windows.Forms.GroupBox
    Friend WithEvents _number4_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number4_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number4_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents _number4_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number4_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents _header4 As System.Windows.Forms.Label
    Friend WithEvents _container6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents _number6 As System.Windows.Forms.GroupBox
    Friend WithEvents _number6_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number6_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number6_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents _number6_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number6_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents _header6 As System.Windows.Forms.Label
    Friend WithEvents _tail As System.Windows.Forms.Label
    Friend WithEvents _number6_2_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number6_2_3 As System.Windows.Forms.TextBox
    Friend WithEvents _number6_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents _useSituationNote As System.Windows.Forms.Panel
    Friend WithEvents _notePanelE As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents _notePanelD As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents _notePanelC As System.Windows.Forms.Panel
    Friend WithEvents _notePanelB As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents _notePanelA As System.Windows.Forms.Panel
    Friend WithEvents _noteA As System.Windows.Forms.Label
    Friend WithEvents _noteHeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents _noteHeader As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents _number7_2_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number7_2_3 As System.Windows.Forms.TextBox
    Friend WithEvents _number7_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents _number7_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number7_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number7_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents _number7_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number7_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
End Class
End Namespace

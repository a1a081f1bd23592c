Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBuildingWorkPage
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._blankPanel = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me._kubunAri = New System.Windows.Forms.RadioButton
        Me._kubunNasi = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me._floor1 = New System.Windows.Forms.TextBox
        Me._area2 = New ZALRETRA.TextBoxEx
        Me._area5 = New ZALRETRA.TextBoxEx
        Me._area3 = New ZALRETRA.TextBoxEx
        Me.Label45 = New System.Windows.Forms.Label
        Me._area1 = New ZALRETRA.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me._area4 = New ZALRETRA.TextBoxEx
        Me.Label36 = New System.Windows.Forms.Label
        Me._floor3 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me._floor5 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me._floor4 = New System.Windows.Forms.TextBox
        Me._floor2 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me._applicationDate = New System.Windows.Forms.Integration.ElementHost
        Me.DatePickerEx2 = New ZALRETRA.DatePickerEx
        Me._startDate = New System.Windows.Forms.Integration.ElementHost
        Me.DatePickerEx1 = New ZALRETRA.DatePickerEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblKaiComment = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._lowerFloor = New ZALRETRA.TextBoxEx
        Me._upperFloor = New ZALRETRA.TextBoxEx
        Me._highestEaves = New ZALRETRA.TextBoxEx
        Me._highest = New ZALRETRA.TextBoxEx
        Me._totalArea = New ZALRETRA.TextBoxEx
        Me._constructionArea = New ZALRETRA.TextBoxEx
        Me._lotArea = New ZALRETRA.TextBoxEx
        Me._partLabel = New System.Windows.Forms.Label
        Me._structureLabel = New System.Windows.Forms.Label
        Me._tailSpace = New System.Windows.Forms.Label
        Me._memo3 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me._memo2 = New System.Windows.Forms.TextBox
        Me._memo1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me._addressPref = New System.Windows.Forms.ComboBox
        Me._other3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me._other2 = New System.Windows.Forms.TextBox
        Me._addressCity = New System.Windows.Forms.TextBox
        Me._other1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me._addressTown = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me._condominium = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me._issuedHouse = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me._addressNumber = New System.Windows.Forms.TextBox
        Me._rentHouse = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me._ownHouse = New System.Windows.Forms.CheckBox
        Me._thermalRegion = New System.Windows.Forms.ComboBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me._regionButton = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me._partText = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me._structureText = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me._targetUnit = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me._part = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me._structure = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me._firePreventiveNone = New System.Windows.Forms.CheckBox
        Me._totalUnit = New System.Windows.Forms.TextBox
        Me._displayPref = New System.Windows.Forms.ComboBox
        Me._firePreventiveSemi = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me._displayCity = New System.Windows.Forms.TextBox
        Me._firePreventive = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me._cityPlanOutside = New System.Windows.Forms.RadioButton
        Me._cityPlanQuasi = New System.Windows.Forms.RadioButton
        Me._cityPlanNotSet = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me._cityPlanControl = New System.Windows.Forms.RadioButton
        Me._cityPlanUrbanization = New System.Windows.Forms.RadioButton
        Me._displayTown = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me._displayNumber = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me._infoLabel = New System.Windows.Forms.Label
        Me._blankPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_blankPanel
        '
        Me._blankPanel.AutoScroll = True
        Me._blankPanel.Controls.Add(Me.Panel3)
        Me._blankPanel.Controls.Add(Me.Panel2)
        Me._blankPanel.Controls.Add(Me.GroupBox1)
        Me._blankPanel.Controls.Add(Me.lblKaiComment)
        Me._blankPanel.Controls.Add(Me.Label2)
        Me._blankPanel.Controls.Add(Me.Label1)
        Me._blankPanel.Controls.Add(Me.Label6)
        Me._blankPanel.Controls.Add(Me._lowerFloor)
        Me._blankPanel.Controls.Add(Me._upperFloor)
        Me._blankPanel.Controls.Add(Me._highestEaves)
        Me._blankPanel.Controls.Add(Me._highest)
        Me._blankPanel.Controls.Add(Me._totalArea)
        Me._blankPanel.Controls.Add(Me._constructionArea)
        Me._blankPanel.Controls.Add(Me._lotArea)
        Me._blankPanel.Controls.Add(Me._partLabel)
        Me._blankPanel.Controls.Add(Me._structureLabel)
        Me._blankPanel.Controls.Add(Me._tailSpace)
        Me._blankPanel.Controls.Add(Me._memo3)
        Me._blankPanel.Controls.Add(Me.Label11)
        Me._blankPanel.Controls.Add(Me._memo2)
        Me._blankPanel.Controls.Add(Me._memo1)
        Me._blankPanel.Controls.Add(Me.Label12)
        Me._blankPanel.Controls.Add(Me.Label67)
        Me._blankPanel.Controls.Add(Me._addressPref)
        Me._blankPanel.Controls.Add(Me._other3)
        Me._blankPanel.Controls.Add(Me.Label13)
        Me._blankPanel.Controls.Add(Me._other2)
        Me._blankPanel.Controls.Add(Me._addressCity)
        Me._blankPanel.Controls.Add(Me._other1)
        Me._blankPanel.Controls.Add(Me.Label14)
        Me._blankPanel.Controls.Add(Me.Label66)
        Me._blankPanel.Controls.Add(Me._addressTown)
        Me._blankPanel.Controls.Add(Me.Label39)
        Me._blankPanel.Controls.Add(Me._condominium)
        Me._blankPanel.Controls.Add(Me.Label15)
        Me._blankPanel.Controls.Add(Me.Label51)
        Me._blankPanel.Controls.Add(Me._issuedHouse)
        Me._blankPanel.Controls.Add(Me.Label32)
        Me._blankPanel.Controls.Add(Me._addressNumber)
        Me._blankPanel.Controls.Add(Me._rentHouse)
        Me._blankPanel.Controls.Add(Me.Label33)
        Me._blankPanel.Controls.Add(Me.Label16)
        Me._blankPanel.Controls.Add(Me.Label52)
        Me._blankPanel.Controls.Add(Me._ownHouse)
        Me._blankPanel.Controls.Add(Me._thermalRegion)
        Me._blankPanel.Controls.Add(Me.Label54)
        Me._blankPanel.Controls.Add(Me.Label65)
        Me._blankPanel.Controls.Add(Me.Label34)
        Me._blankPanel.Controls.Add(Me.Label64)
        Me._blankPanel.Controls.Add(Me._regionButton)
        Me._blankPanel.Controls.Add(Me.Label29)
        Me._blankPanel.Controls.Add(Me.Label63)
        Me._blankPanel.Controls.Add(Me.Label53)
        Me._blankPanel.Controls.Add(Me.Label49)
        Me._blankPanel.Controls.Add(Me.Label30)
        Me._blankPanel.Controls.Add(Me._partText)
        Me._blankPanel.Controls.Add(Me.Label55)
        Me._blankPanel.Controls.Add(Me.Label17)
        Me._blankPanel.Controls.Add(Me._structureText)
        Me._blankPanel.Controls.Add(Me.Label56)
        Me._blankPanel.Controls.Add(Me._targetUnit)
        Me._blankPanel.Controls.Add(Me.Label31)
        Me._blankPanel.Controls.Add(Me._part)
        Me._blankPanel.Controls.Add(Me.Label28)
        Me._blankPanel.Controls.Add(Me.Label58)
        Me._blankPanel.Controls.Add(Me.Label62)
        Me._blankPanel.Controls.Add(Me.Label27)
        Me._blankPanel.Controls.Add(Me.Label50)
        Me._blankPanel.Controls.Add(Me.Label59)
        Me._blankPanel.Controls.Add(Me._structure)
        Me._blankPanel.Controls.Add(Me.Label21)
        Me._blankPanel.Controls.Add(Me.Label61)
        Me._blankPanel.Controls.Add(Me.Label57)
        Me._blankPanel.Controls.Add(Me.Label26)
        Me._blankPanel.Controls.Add(Me.Label48)
        Me._blankPanel.Controls.Add(Me.Label60)
        Me._blankPanel.Controls.Add(Me.Label22)
        Me._blankPanel.Controls.Add(Me._firePreventiveNone)
        Me._blankPanel.Controls.Add(Me._totalUnit)
        Me._blankPanel.Controls.Add(Me._displayPref)
        Me._blankPanel.Controls.Add(Me._firePreventiveSemi)
        Me._blankPanel.Controls.Add(Me.Label42)
        Me._blankPanel.Controls.Add(Me._displayCity)
        Me._blankPanel.Controls.Add(Me._firePreventive)
        Me._blankPanel.Controls.Add(Me.Label38)
        Me._blankPanel.Controls.Add(Me.Label25)
        Me._blankPanel.Controls.Add(Me.Label20)
        Me._blankPanel.Controls.Add(Me.GroupBox5)
        Me._blankPanel.Controls.Add(Me._displayTown)
        Me._blankPanel.Controls.Add(Me.Label23)
        Me._blankPanel.Controls.Add(Me.Label19)
        Me._blankPanel.Controls.Add(Me._displayNumber)
        Me._blankPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._blankPanel.Location = New System.Drawing.Point(0, 35)
        Me._blankPanel.Name = "_blankPanel"
        Me._blankPanel.Size = New System.Drawing.Size(1046, 669)
        Me._blankPanel.TabIndex = 85
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me._kubunAri)
        Me.Panel3.Controls.Add(Me._kubunNasi)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Location = New System.Drawing.Point(12, 790)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(665, 35)
        Me.Panel3.TabIndex = 112
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(261, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(281, 12)
        Me.Label10.TabIndex = 275
        Me.Label10.Text = "※区分所有住宅：二以上の区分所有者が存する住宅"
        '
        '_kubunAri
        '
        Me._kubunAri.AutoSize = True
        Me._kubunAri.Location = New System.Drawing.Point(194, 6)
        Me._kubunAri.Name = "_kubunAri"
        Me._kubunAri.Size = New System.Drawing.Size(35, 16)
        Me._kubunAri.TabIndex = 112
        Me._kubunAri.TabStop = True
        Me._kubunAri.Text = "有"
        Me._kubunAri.UseVisualStyleBackColor = True
        '
        '_kubunNasi
        '
        Me._kubunNasi.AutoSize = True
        Me._kubunNasi.Location = New System.Drawing.Point(126, 6)
        Me._kubunNasi.Name = "_kubunNasi"
        Me._kubunNasi.Size = New System.Drawing.Size(35, 16)
        Me._kubunNasi.TabIndex = 112
        Me._kubunNasi.TabStop = True
        Me._kubunNasi.Text = "無"
        Me._kubunNasi.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 271
        Me.Label3.Text = "区分所有住宅の"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(43, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 12)
        Me.Label9.TabIndex = 274
        Me.Label9.Text = "該当の有無："
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me._floor1)
        Me.Panel2.Controls.Add(Me._area2)
        Me.Panel2.Controls.Add(Me._area5)
        Me.Panel2.Controls.Add(Me._area3)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me._area1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me._area4)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me._floor3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me._floor5)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me._floor4)
        Me.Panel2.Controls.Add(Me._floor2)
        Me.Panel2.Location = New System.Drawing.Point(135, 537)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(804, 20)
        Me.Panel2.TabIndex = 270
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(0, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(11, 12)
        Me.Label35.TabIndex = 59
        Me.Label35.Text = "（"
        '
        '_floor1
        '
        Me._floor1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._floor1.Location = New System.Drawing.Point(15, 0)
        Me._floor1.Name = "_floor1"
        Me._floor1.Size = New System.Drawing.Size(27, 19)
        Me._floor1.TabIndex = 60
        Me._floor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_area2
        '
        Me._area2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._area2.Location = New System.Drawing.Point(195, 0)
        Me._area2.Name = "_area2"
        Me._area2.Size = New System.Drawing.Size(58, 19)
        Me._area2.TabIndex = 66
        Me._area2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_area5
        '
        Me._area5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._area5.Location = New System.Drawing.Point(600, 0)
        Me._area5.Name = "_area5"
        Me._area5.Size = New System.Drawing.Size(58, 19)
        Me._area5.TabIndex = 264
        Me._area5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_area3
        '
        Me._area3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._area3.Location = New System.Drawing.Point(330, 0)
        Me._area3.Name = "_area3"
        Me._area3.Size = New System.Drawing.Size(58, 19)
        Me._area3.TabIndex = 70
        Me._area3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(676, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(11, 12)
        Me.Label45.TabIndex = 76
        Me.Label45.Text = "）"
        '
        '_area1
        '
        Me._area1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._area1.Location = New System.Drawing.Point(61, 0)
        Me._area1.Name = "_area1"
        Me._area1.Size = New System.Drawing.Size(58, 19)
        Me._area1.TabIndex = 62
        Me._area1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(660, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 265
        Me.Label4.Text = "㎡"
        '
        '_area4
        '
        Me._area4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._area4.Location = New System.Drawing.Point(465, 0)
        Me._area4.Name = "_area4"
        Me._area4.Size = New System.Drawing.Size(58, 19)
        Me._area4.TabIndex = 74
        Me._area4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(43, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "階"
        '
        '_floor3
        '
        Me._floor3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._floor3.Location = New System.Drawing.Point(285, 0)
        Me._floor3.Name = "_floor3"
        Me._floor3.Size = New System.Drawing.Size(27, 19)
        Me._floor3.TabIndex = 68
        Me._floor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(583, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 263
        Me.Label5.Text = "階"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(313, 4)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 12)
        Me.Label44.TabIndex = 69
        Me.Label44.Text = "階"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(525, 4)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 75
        Me.Label46.Text = "㎡"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(255, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 67
        Me.Label40.Text = "㎡"
        '
        '_floor5
        '
        Me._floor5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._floor5.Location = New System.Drawing.Point(555, 0)
        Me._floor5.Name = "_floor5"
        Me._floor5.Size = New System.Drawing.Size(27, 19)
        Me._floor5.TabIndex = 262
        Me._floor5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(390, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 12)
        Me.Label43.TabIndex = 71
        Me.Label43.Text = "㎡"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(120, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 63
        Me.Label37.Text = "㎡"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(178, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 12)
        Me.Label41.TabIndex = 65
        Me.Label41.Text = "階"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(448, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(17, 12)
        Me.Label47.TabIndex = 73
        Me.Label47.Text = "階"
        '
        '_floor4
        '
        Me._floor4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._floor4.Location = New System.Drawing.Point(420, 0)
        Me._floor4.Name = "_floor4"
        Me._floor4.Size = New System.Drawing.Size(27, 19)
        Me._floor4.TabIndex = 72
        Me._floor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_floor2
        '
        Me._floor2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._floor2.Location = New System.Drawing.Point(150, 0)
        Me._floor2.Name = "_floor2"
        Me._floor2.Size = New System.Drawing.Size(27, 19)
        Me._floor2.TabIndex = 64
        Me._floor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me._applicationDate)
        Me.GroupBox1.Controls.Add(Me._startDate)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(135, 688)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 65)
        Me.GroupBox1.TabIndex = 268
        Me.GroupBox1.TabStop = False
        '
        '_applicationDate
        '
        Me._applicationDate.Location = New System.Drawing.Point(222, 39)
        Me._applicationDate.Name = "_applicationDate"
        Me._applicationDate.Size = New System.Drawing.Size(152, 19)
        Me._applicationDate.TabIndex = 271
        Me._applicationDate.Child = Me.DatePickerEx2
        '
        '_startDate
        '
        Me._startDate.Location = New System.Drawing.Point(222, 14)
        Me._startDate.Name = "_startDate"
        Me._startDate.Size = New System.Drawing.Size(152, 19)
        Me._startDate.TabIndex = 269
        Me._startDate.Child = Me.DatePickerEx1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 12)
        Me.Label8.TabIndex = 270
        Me.Label8.Text = "認定申請予定日："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(203, 12)
        Me.Label7.TabIndex = 268
        Me.Label7.Text = "建築に関する工事の着手の予定年月日："
        '
        'lblKaiComment
        '
        Me.lblKaiComment.AutoSize = True
        Me.lblKaiComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaiComment.ForeColor = System.Drawing.Color.Red
        Me.lblKaiComment.Location = New System.Drawing.Point(204, 560)
        Me.lblKaiComment.Name = "lblKaiComment"
        Me.lblKaiComment.Size = New System.Drawing.Size(401, 12)
        Me.lblKaiComment.TabIndex = 261
        Me.lblKaiComment.Text = "※認定申請書に記載される床面積です。必要に応じて入力してください。"
        Me.lblKaiComment.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(192, 246)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(425, 12)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "※住所は都道府県、市区郡、区町村、番地それぞれの欄に入力してください。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(192, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(425, 12)
        Me.Label1.TabIndex = 259
        Me.Label1.Text = "※住所は都道府県、市区郡、区町村、番地それぞれの欄に入力してください。"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(12, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 25)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "※未決定の場合　は空欄とする"
        '
        '_lowerFloor
        '
        Me._lowerFloor.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._lowerFloor.Location = New System.Drawing.Point(354, 640)
        Me._lowerFloor.Name = "_lowerFloor"
        Me._lowerFloor.Size = New System.Drawing.Size(27, 19)
        Me._lowerFloor.TabIndex = 97
        Me._lowerFloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_upperFloor
        '
        Me._upperFloor.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._upperFloor.Location = New System.Drawing.Point(231, 640)
        Me._upperFloor.Name = "_upperFloor"
        Me._upperFloor.Size = New System.Drawing.Size(27, 19)
        Me._upperFloor.TabIndex = 94
        Me._upperFloor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_highestEaves
        '
        Me._highestEaves.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._highestEaves.Location = New System.Drawing.Point(402, 610)
        Me._highestEaves.Name = "_highestEaves"
        Me._highestEaves.Size = New System.Drawing.Size(58, 19)
        Me._highestEaves.TabIndex = 89
        Me._highestEaves.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_highest
        '
        Me._highest.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._highest.Location = New System.Drawing.Point(200, 610)
        Me._highest.Name = "_highest"
        Me._highest.Size = New System.Drawing.Size(58, 19)
        Me._highest.TabIndex = 86
        Me._highest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_totalArea
        '
        Me._totalArea.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._totalArea.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._totalArea.Location = New System.Drawing.Point(137, 509)
        Me._totalArea.Name = "_totalArea"
        Me._totalArea.Size = New System.Drawing.Size(126, 21)
        Me._totalArea.TabIndex = 56
        Me._totalArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_constructionArea
        '
        Me._constructionArea.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._constructionArea.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._constructionArea.Location = New System.Drawing.Point(137, 477)
        Me._constructionArea.Name = "_constructionArea"
        Me._constructionArea.Size = New System.Drawing.Size(126, 21)
        Me._constructionArea.TabIndex = 52
        Me._constructionArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lotArea
        '
        Me._lotArea.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lotArea.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._lotArea.Location = New System.Drawing.Point(137, 443)
        Me._lotArea.Name = "_lotArea"
        Me._lotArea.Size = New System.Drawing.Size(126, 21)
        Me._lotArea.TabIndex = 48
        Me._lotArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_partLabel
        '
        Me._partLabel.ForeColor = System.Drawing.Color.Blue
        Me._partLabel.Location = New System.Drawing.Point(410, 670)
        Me._partLabel.Name = "_partLabel"
        Me._partLabel.Size = New System.Drawing.Size(192, 12)
        Me._partLabel.TabIndex = 122
        Me._partLabel.Text = "-"
        '
        '_structureLabel
        '
        Me._structureLabel.ForeColor = System.Drawing.Color.Blue
        Me._structureLabel.Location = New System.Drawing.Point(170, 670)
        Me._structureLabel.Name = "_structureLabel"
        Me._structureLabel.Size = New System.Drawing.Size(192, 12)
        Me._structureLabel.TabIndex = 121
        Me._structureLabel.Text = "-"
        '
        '_tailSpace
        '
        Me._tailSpace.Location = New System.Drawing.Point(18, 970)
        Me._tailSpace.Name = "_tailSpace"
        Me._tailSpace.Size = New System.Drawing.Size(13, 12)
        Me._tailSpace.TabIndex = 120
        '
        '_memo3
        '
        Me._memo3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._memo3.Location = New System.Drawing.Point(138, 947)
        Me._memo3.Name = "_memo3"
        Me._memo3.Size = New System.Drawing.Size(516, 19)
        Me._memo3.TabIndex = 119
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "地名地番："
        '
        '_memo2
        '
        Me._memo2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._memo2.Location = New System.Drawing.Point(138, 927)
        Me._memo2.Name = "_memo2"
        Me._memo2.Size = New System.Drawing.Size(516, 19)
        Me._memo2.TabIndex = 118
        '
        '_memo1
        '
        Me._memo1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._memo1.Location = New System.Drawing.Point(138, 906)
        Me._memo1.Name = "_memo1"
        Me._memo1.Size = New System.Drawing.Size(516, 19)
        Me._memo1.TabIndex = 117
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(135, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "都道府県"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 909)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 12)
        Me.Label67.TabIndex = 116
        Me.Label67.Text = "備考："
        '
        '_addressPref
        '
        Me._addressPref.FormattingEnabled = True
        Me._addressPref.Location = New System.Drawing.Point(194, 9)
        Me._addressPref.Name = "_addressPref"
        Me._addressPref.Size = New System.Drawing.Size(101, 20)
        Me._addressPref.TabIndex = 21
        '
        '_other3
        '
        Me._other3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._other3.Location = New System.Drawing.Point(138, 875)
        Me._other3.Name = "_other3"
        Me._other3.Size = New System.Drawing.Size(516, 19)
        Me._other3.TabIndex = 115
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(319, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "市区郡"
        '
        '_other2
        '
        Me._other2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._other2.Location = New System.Drawing.Point(138, 855)
        Me._other2.Name = "_other2"
        Me._other2.Size = New System.Drawing.Size(516, 19)
        Me._other2.TabIndex = 114
        '
        '_addressCity
        '
        Me._addressCity.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._addressCity.Location = New System.Drawing.Point(366, 9)
        Me._addressCity.Name = "_addressCity"
        Me._addressCity.Size = New System.Drawing.Size(233, 19)
        Me._addressCity.TabIndex = 23
        '
        '_other1
        '
        Me._other1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._other1.Location = New System.Drawing.Point(138, 835)
        Me._other1.Name = "_other1"
        Me._other1.Size = New System.Drawing.Size(516, 19)
        Me._other1.TabIndex = 113
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(135, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "区町村"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(12, 838)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(112, 12)
        Me.Label66.TabIndex = 112
        Me.Label66.Text = "その他必要な事項等："
        '
        '_addressTown
        '
        Me._addressTown.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._addressTown.Location = New System.Drawing.Point(194, 36)
        Me._addressTown.Name = "_addressTown"
        Me._addressTown.Size = New System.Drawing.Size(459, 19)
        Me._addressTown.TabIndex = 25
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 613)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(89, 12)
        Me.Label39.TabIndex = 84
        Me.Label39.Text = "建築物の高さ等："
        '
        '_condominium
        '
        Me._condominium.AutoSize = True
        Me._condominium.Location = New System.Drawing.Point(365, 760)
        Me._condominium.Name = "_condominium"
        Me._condominium.Size = New System.Drawing.Size(72, 16)
        Me._condominium.TabIndex = 111
        Me._condominium.Text = "分譲住宅"
        Me._condominium.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(135, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "番地"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(135, 613)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(59, 12)
        Me.Label51.TabIndex = 85
        Me.Label51.Text = "最高の高さ"
        '
        '_issuedHouse
        '
        Me._issuedHouse.AutoSize = True
        Me._issuedHouse.Location = New System.Drawing.Point(276, 760)
        Me._issuedHouse.Name = "_issuedHouse"
        Me._issuedHouse.Size = New System.Drawing.Size(72, 16)
        Me._issuedHouse.TabIndex = 110
        Me._issuedHouse.Text = "給与住宅"
        Me._issuedHouse.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(295, 512)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 12)
        Me.Label32.TabIndex = 58
        Me.Label32.Text = "(小数点以下2桁)"
        '
        '_addressNumber
        '
        Me._addressNumber.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._addressNumber.Location = New System.Drawing.Point(194, 62)
        Me._addressNumber.Name = "_addressNumber"
        Me._addressNumber.Size = New System.Drawing.Size(459, 19)
        Me._addressNumber.TabIndex = 27
        '
        '_rentHouse
        '
        Me._rentHouse.AutoSize = True
        Me._rentHouse.Location = New System.Drawing.Point(206, 760)
        Me._rentHouse.Name = "_rentHouse"
        Me._rentHouse.Size = New System.Drawing.Size(48, 16)
        Me._rentHouse.TabIndex = 109
        Me._rentHouse.Text = "貸家"
        Me._rentHouse.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(269, 512)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 57
        Me.Label33.Text = "㎡"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(135, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 12)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "温熱環境 地域区分"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(264, 613)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(16, 12)
        Me.Label52.TabIndex = 87
        Me.Label52.Text = "ｍ"
        '
        '_ownHouse
        '
        Me._ownHouse.AutoSize = True
        Me._ownHouse.Location = New System.Drawing.Point(137, 760)
        Me._ownHouse.Name = "_ownHouse"
        Me._ownHouse.Size = New System.Drawing.Size(48, 16)
        Me._ownHouse.TabIndex = 108
        Me._ownHouse.Text = "持家"
        Me._ownHouse.UseVisualStyleBackColor = True
        '
        '_thermalRegion
        '
        Me._thermalRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._thermalRegion.FormattingEnabled = True
        Me._thermalRegion.Location = New System.Drawing.Point(246, 107)
        Me._thermalRegion.Name = "_thermalRegion"
        Me._thermalRegion.Size = New System.Drawing.Size(101, 20)
        Me._thermalRegion.TabIndex = 29
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(319, 613)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(81, 12)
        Me.Label54.TabIndex = 88
        Me.Label54.Text = "最高の軒の高さ"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(12, 764)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(59, 12)
        Me.Label65.TabIndex = 107
        Me.Label65.Text = "利用関係："
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 512)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 12)
        Me.Label34.TabIndex = 55
        Me.Label34.Text = "延べ面積："
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(527, 495)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(173, 12)
        Me.Label64.TabIndex = 106
        Me.Label64.Text = "　したうえで上記に入力してください。"
        Me.Label64.Visible = False
        '
        '_regionButton
        '
        Me._regionButton.Location = New System.Drawing.Point(355, 107)
        Me._regionButton.Name = "_regionButton"
        Me._regionButton.Size = New System.Drawing.Size(84, 24)
        Me._regionButton.TabIndex = 30
        Me._regionButton.Text = "地域選択..."
        Me._regionButton.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(295, 480)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 12)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "(小数点以下2桁)"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(522, 480)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(379, 12)
        Me.Label63.TabIndex = 105
        Me.Label63.Text = "※申請書に記載する構造種別を選択肢以外とする場合は、プルダウンにて選択"
        Me.Label63.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(466, 613)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 12)
        Me.Label53.TabIndex = 90
        Me.Label53.Text = "ｍ"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(472, 581)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 83
        Me.Label49.Text = "戸"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(269, 480)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 53
        Me.Label30.Text = "㎡"
        '
        '_partText
        '
        Me._partText.Location = New System.Drawing.Point(524, 458)
        Me._partText.Name = "_partText"
        Me._partText.Size = New System.Drawing.Size(185, 19)
        Me._partText.TabIndex = 104
        Me._partText.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(488, 613)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(91, 12)
        Me.Label55.TabIndex = 91
        Me.Label55.Text = "(小数点以下3桁)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 142)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 12)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "(住居表示)"
        '
        '_structureText
        '
        Me._structureText.Location = New System.Drawing.Point(524, 422)
        Me._structureText.Name = "_structureText"
        Me._structureText.Size = New System.Drawing.Size(185, 19)
        Me._structureText.TabIndex = 103
        Me._structureText.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(135, 643)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 12)
        Me.Label56.TabIndex = 92
        Me.Label56.Text = "階数"
        '
        '_targetUnit
        '
        Me._targetUnit.BackColor = System.Drawing.SystemColors.Control
        Me._targetUnit.Enabled = False
        Me._targetUnit.Location = New System.Drawing.Point(406, 578)
        Me._targetUnit.Name = "_targetUnit"
        Me._targetUnit.Size = New System.Drawing.Size(58, 19)
        Me._targetUnit.TabIndex = 82
        Me._targetUnit.Text = "1"
        Me._targetUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 480)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 12)
        Me.Label31.TabIndex = 51
        Me.Label31.Text = "建築面積："
        '
        '_part
        '
        Me._part.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._part.FormattingEnabled = True
        Me._part.Location = New System.Drawing.Point(524, 442)
        Me._part.Name = "_part"
        Me._part.Size = New System.Drawing.Size(101, 20)
        Me._part.TabIndex = 102
        Me._part.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(295, 445)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 12)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "(小数点以下2桁)"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(198, 644)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 12)
        Me.Label58.TabIndex = 93
        Me.Label58.Text = "地上"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(375, 670)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 101
        Me.Label62.Text = "一部"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(269, 445)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "㎡"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(321, 581)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(77, 12)
        Me.Label50.TabIndex = 81
        Me.Label50.Text = "評価対象住戸"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(264, 644)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(17, 12)
        Me.Label59.TabIndex = 95
        Me.Label59.Text = "階"
        '
        '_structure
        '
        Me._structure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._structure.FormattingEnabled = True
        Me._structure.Location = New System.Drawing.Point(524, 406)
        Me._structure.Name = "_structure"
        Me._structure.Size = New System.Drawing.Size(101, 20)
        Me._structure.TabIndex = 100
        Me._structure.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(319, 171)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "市区郡"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(319, 644)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 96
        Me.Label61.Text = "地下"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(135, 670)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 12)
        Me.Label57.TabIndex = 99
        Me.Label57.Text = "構造"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 445)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 12)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "敷地面積："
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(258, 581)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(17, 12)
        Me.Label48.TabIndex = 80
        Me.Label48.Text = "戸"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(387, 644)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(17, 12)
        Me.Label60.TabIndex = 98
        Me.Label60.Text = "階"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(135, 171)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "都道府県"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_firePreventiveNone
        '
        Me._firePreventiveNone.AutoSize = True
        Me._firePreventiveNone.Location = New System.Drawing.Point(327, 410)
        Me._firePreventiveNone.Name = "_firePreventiveNone"
        Me._firePreventiveNone.Size = New System.Drawing.Size(67, 16)
        Me._firePreventiveNone.TabIndex = 46
        Me._firePreventiveNone.Text = "指定なし"
        Me._firePreventiveNone.UseVisualStyleBackColor = True
        '
        '_totalUnit
        '
        Me._totalUnit.BackColor = System.Drawing.SystemColors.Control
        Me._totalUnit.Enabled = False
        Me._totalUnit.Location = New System.Drawing.Point(194, 578)
        Me._totalUnit.Name = "_totalUnit"
        Me._totalUnit.Size = New System.Drawing.Size(58, 19)
        Me._totalUnit.TabIndex = 79
        Me._totalUnit.Text = "1"
        Me._totalUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_displayPref
        '
        Me._displayPref.FormattingEnabled = True
        Me._displayPref.Location = New System.Drawing.Point(194, 168)
        Me._displayPref.Name = "_displayPref"
        Me._displayPref.Size = New System.Drawing.Size(101, 20)
        Me._displayPref.TabIndex = 34
        '
        '_firePreventiveSemi
        '
        Me._firePreventiveSemi.AutoSize = True
        Me._firePreventiveSemi.Location = New System.Drawing.Point(228, 410)
        Me._firePreventiveSemi.Name = "_firePreventiveSemi"
        Me._firePreventiveSemi.Size = New System.Drawing.Size(84, 16)
        Me._firePreventiveSemi.TabIndex = 45
        Me._firePreventiveSemi.Text = "準防火地域"
        Me._firePreventiveSemi.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(135, 581)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 12)
        Me.Label42.TabIndex = 78
        Me.Label42.Text = "建物全体"
        '
        '_displayCity
        '
        Me._displayCity.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._displayCity.Location = New System.Drawing.Point(366, 168)
        Me._displayCity.Name = "_displayCity"
        Me._displayCity.Size = New System.Drawing.Size(233, 19)
        Me._displayCity.TabIndex = 36
        '
        '_firePreventive
        '
        Me._firePreventive.AutoSize = True
        Me._firePreventive.Location = New System.Drawing.Point(137, 410)
        Me._firePreventive.Name = "_firePreventive"
        Me._firePreventive.Size = New System.Drawing.Size(72, 16)
        Me._firePreventive.TabIndex = 44
        Me._firePreventive.Text = "防火地域"
        Me._firePreventive.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 581)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 12)
        Me.Label38.TabIndex = 77
        Me.Label38.Text = "住戸の数："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 411)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 12)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "防火地域："
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(135, 198)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "区町村"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me._cityPlanOutside)
        Me.GroupBox5.Controls.Add(Me._cityPlanQuasi)
        Me.GroupBox5.Controls.Add(Me._cityPlanNotSet)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me._cityPlanControl)
        Me.GroupBox5.Controls.Add(Me._cityPlanUrbanization)
        Me.GroupBox5.Location = New System.Drawing.Point(137, 269)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(516, 126)
        Me.GroupBox5.TabIndex = 42
        Me.GroupBox5.TabStop = False
        '
        '_cityPlanOutside
        '
        Me._cityPlanOutside.AutoSize = True
        Me._cityPlanOutside.Location = New System.Drawing.Point(12, 101)
        Me._cityPlanOutside.Name = "_cityPlanOutside"
        Me._cityPlanOutside.Size = New System.Drawing.Size(213, 16)
        Me._cityPlanOutside.TabIndex = 4
        Me._cityPlanOutside.TabStop = True
        Me._cityPlanOutside.Text = "都市計画区域及び準都市計画区域外"
        Me._cityPlanOutside.UseVisualStyleBackColor = True
        '
        '_cityPlanQuasi
        '
        Me._cityPlanQuasi.AutoSize = True
        Me._cityPlanQuasi.Location = New System.Drawing.Point(12, 69)
        Me._cityPlanQuasi.Name = "_cityPlanQuasi"
        Me._cityPlanQuasi.Size = New System.Drawing.Size(119, 16)
        Me._cityPlanQuasi.TabIndex = 3
        Me._cityPlanQuasi.TabStop = True
        Me._cityPlanQuasi.Text = "準都市計画区域内"
        Me._cityPlanQuasi.UseVisualStyleBackColor = True
        '
        '_cityPlanNotSet
        '
        Me._cityPlanNotSet.AutoSize = True
        Me._cityPlanNotSet.Location = New System.Drawing.Point(347, 30)
        Me._cityPlanNotSet.Name = "_cityPlanNotSet"
        Me._cityPlanNotSet.Size = New System.Drawing.Size(107, 16)
        Me._cityPlanNotSet.TabIndex = 2
        Me._cityPlanNotSet.TabStop = True
        Me._cityPlanNotSet.Text = "区域区分未設定"
        Me._cityPlanNotSet.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 12)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "都市計画区内"
        '
        '_cityPlanControl
        '
        Me._cityPlanControl.AutoSize = True
        Me._cityPlanControl.Location = New System.Drawing.Point(218, 30)
        Me._cityPlanControl.Name = "_cityPlanControl"
        Me._cityPlanControl.Size = New System.Drawing.Size(107, 16)
        Me._cityPlanControl.TabIndex = 1
        Me._cityPlanControl.TabStop = True
        Me._cityPlanControl.Text = "市街化調整区域"
        Me._cityPlanControl.UseVisualStyleBackColor = True
        '
        '_cityPlanUrbanization
        '
        Me._cityPlanUrbanization.AutoSize = True
        Me._cityPlanUrbanization.Location = New System.Drawing.Point(89, 30)
        Me._cityPlanUrbanization.Name = "_cityPlanUrbanization"
        Me._cityPlanUrbanization.Size = New System.Drawing.Size(83, 16)
        Me._cityPlanUrbanization.TabIndex = 0
        Me._cityPlanUrbanization.TabStop = True
        Me._cityPlanUrbanization.Text = "市街化区域"
        Me._cityPlanUrbanization.UseVisualStyleBackColor = True
        '
        '_displayTown
        '
        Me._displayTown.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._displayTown.Location = New System.Drawing.Point(194, 198)
        Me._displayTown.Name = "_displayTown"
        Me._displayTown.Size = New System.Drawing.Size(459, 19)
        Me._displayTown.TabIndex = 38
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 284)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 12)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "都市計画区域："
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(135, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "番地"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_displayNumber
        '
        Me._displayNumber.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._displayNumber.Location = New System.Drawing.Point(194, 224)
        Me._displayNumber.Name = "_displayNumber"
        Me._displayNumber.Size = New System.Drawing.Size(459, 19)
        Me._displayNumber.TabIndex = 40
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._infoLabel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1046, 35)
        Me.Panel1.TabIndex = 86
        '
        '_infoLabel
        '
        Me._infoLabel.AutoSize = True
        Me._infoLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._infoLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._infoLabel.Location = New System.Drawing.Point(12, 9)
        Me._infoLabel.Name = "_infoLabel"
        Me._infoLabel.Size = New System.Drawing.Size(683, 12)
        Me._infoLabel.TabIndex = 0
        Me._infoLabel.Text = "この情報は、設計評価・建設評価・長期優良住宅すべてにおいて共通となっており、いずれの画面で入力してもすべてに" & _
            "反映されます"
        '
        'AboutBuildingWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1046, 704)
        Me.Controls.Add(Me._blankPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "AboutBuildingWorkPage"
        Me.Text = "AboutBuildingWorkPage"
        Me._blankPanel.ResumeLayout(False)
        Me._blankPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _blankPanel As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents _floor4 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents _floor3 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents _floor2 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents _floor1 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents _firePreventiveNone As System.Windows.Forms.CheckBox
    Friend WithEvents _firePreventiveSemi As System.Windows.Forms.CheckBox
    Friend WithEvents _firePreventive As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents _cityPlanOutside As System.Windows.Forms.RadioButton
    Friend WithEvents _cityPlanQuasi As System.Windows.Forms.RadioButton
    Friend WithEvents _cityPlanNotSet As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents _cityPlanControl As System.Windows.Forms.RadioButton
    Friend WithEvents _cityPlanUrbanization As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents _displayNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents _displayTown As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents _displayCity As System.Windows.Forms.TextBox
    Friend WithEvents _displayPref As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents _regionButton As System.Windows.Forms.Button
    Friend WithEvents _thermalRegion As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents _addressNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents _addressTown As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents _addressCity As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents _addressPref As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents _memo3 As System.Windows.Forms.TextBox
    Friend WithEvents _memo2 As System.Windows.Forms.TextBox
    Friend WithEvents _memo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents _other3 As System.Windows.Forms.TextBox
    Friend WithEvents _other2 As System.Windows.Forms.TextBox
    Friend WithEvents _other1 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents _condominium As System.Windows.Forms.CheckBox
    Friend WithEvents _issuedHouse As System.Windows.Forms.CheckBox
    Friend WithEvents _rentHouse As System.Windows.Forms.CheckBox
    Friend WithEvents _ownHouse As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents _targetUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents _totalUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents _partText As System.Windows.Forms.TextBox
    Friend WithEvents _structureText As System.Windows.Forms.TextBox
    Friend WithEvents _part As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents _structure As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents _tailSpace As System.Windows.Forms.Label
    Friend WithEvents _structureLabel As System.Windows.Forms.Label
    Friend WithEvents _partLabel As System.Windows.Forms.Label
    Friend WithEvents _lotArea As ZALRETRA.TextBoxEx
    Friend WithEvents _totalArea As ZALRETRA.TextBoxEx
    Friend WithEvents _constructionArea As ZALRETRA.TextBoxEx
    Friend WithEvents _area4 As ZALRETRA.TextBoxEx
    Friend WithEvents _area3 As ZALRETRA.TextBoxEx
    Friend WithEvents _area2 As ZALRETRA.TextBoxEx
    Friend WithEvents _area1 As ZALRETRA.TextBoxEx
    Friend WithEvents _highestEaves As ZALRETRA.TextBoxEx
    Friend WithEvents _highest As ZALRETRA.TextBoxEx
    Friend WithEvents _lowerFloor As ZALRETRA.TextBoxEx
    Friend WithEvents _upperFloor As ZALRETRA.TextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _infoLabel As System.Windows.Forms.Label
    Friend WithEvents lblKaiComment As System.Windows.Forms.Label
    Friend WithEvents _area5 As ZALRETRA.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents _floor5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ' ElementHost / DatePickerEx are declared As Object so the class loads where WPF is absent (Mono); members are late-bound.
    Friend WithEvents _startDate As Object
    Friend DatePickerEx1 As Object
    Friend WithEvents _applicationDate As Object
    Friend DatePickerEx2 As Object
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _kubunAri As System.Windows.Forms.RadioButton
    Friend WithEvents _kubunNasi As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
End Namespace

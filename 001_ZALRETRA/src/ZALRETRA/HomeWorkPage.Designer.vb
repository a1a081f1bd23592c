Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HomeWorkPage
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._headerLabelTarget = New System.Windows.Forms.Label()
        Me._designSelected = New System.Windows.Forms.CheckBox()
        Me._constructionSelected = New System.Windows.Forms.CheckBox()
        Me._longTermSelected = New System.Windows.Forms.CheckBox()
        Me._andLongTerm = New System.Windows.Forms.CheckBox()
        Me._headerLabelDate = New System.Windows.Forms.Label()
        Me._dateLabel = New System.Windows.Forms.Label()
        Me._applicationDtStyle = New System.Windows.Forms.ComboBox()
        Me._headerLabelBuilding = New System.Windows.Forms.Label()
        Me._subjectNameLabel = New System.Windows.Forms.Label()
        Me._subjectName = New System.Windows.Forms.TextBox()
        Me._methodLabel = New System.Windows.Forms.Label()
        Me._methodPanel = New System.Windows.Forms.Panel()
        Me._detachedHouse = New System.Windows.Forms.RadioButton()
        Me._combinedHouse = New System.Windows.Forms.RadioButton()
        Me._structureLabel = New System.Windows.Forms.Label()
        Me._structure = New System.Windows.Forms.ComboBox()
        Me._partLabel = New System.Windows.Forms.Label()
        Me._part = New System.Windows.Forms.ComboBox()
        Me._headerLabelReceipt = New System.Windows.Forms.Label()
        Me._designReceiptLabel = New System.Windows.Forms.Label()
        Me._designReceiptNumber = New System.Windows.Forms.TextBox()
        Me._longTermReceiptLabel = New System.Windows.Forms.Label()
        Me._longTermReceiptNumber = New System.Windows.Forms.TextBox()
        Me._headerLabelDisplay = New System.Windows.Forms.Label()
        Me._warekiDate = New System.Windows.Forms.CheckBox()
        Me._methodPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        '_headerLabelTarget
        '
        Me._headerLabelTarget.AutoSize = True
        Me._headerLabelTarget.Location = New System.Drawing.Point(20, 20)
        Me._headerLabelTarget.Name = "_headerLabelTarget"
        Me._headerLabelTarget.Size = New System.Drawing.Size(120, 12)
        Me._headerLabelTarget.TabIndex = 0
        Me._headerLabelTarget.Text = "申請対象"
        '
        '_designSelected
        '
        Me._designSelected.AutoSize = True
        Me._designSelected.Location = New System.Drawing.Point(40, 44)
        Me._designSelected.Name = "_designSelected"
        Me._designSelected.Size = New System.Drawing.Size(220, 16)
        Me._designSelected.TabIndex = 1
        Me._designSelected.Text = "設計住宅性能評価"
        Me._designSelected.UseVisualStyleBackColor = True
        '
        '_constructionSelected
        '
        Me._constructionSelected.AutoSize = True
        Me._constructionSelected.Location = New System.Drawing.Point(40, 68)
        Me._constructionSelected.Name = "_constructionSelected"
        Me._constructionSelected.Size = New System.Drawing.Size(220, 16)
        Me._constructionSelected.TabIndex = 2
        Me._constructionSelected.Text = "建設住宅性能評価"
        Me._constructionSelected.UseVisualStyleBackColor = True
        '
        '_longTermSelected
        '
        Me._longTermSelected.AutoSize = True
        Me._longTermSelected.Location = New System.Drawing.Point(40, 92)
        Me._longTermSelected.Name = "_longTermSelected"
        Me._longTermSelected.Size = New System.Drawing.Size(300, 16)
        Me._longTermSelected.TabIndex = 3
        Me._longTermSelected.Text = "長期使用構造等の確認（長期優良住宅）"
        Me._longTermSelected.UseVisualStyleBackColor = True
        '
        '_andLongTerm
        '
        Me._andLongTerm.AutoSize = True
        Me._andLongTerm.Location = New System.Drawing.Point(60, 116)
        Me._andLongTerm.Name = "_andLongTerm"
        Me._andLongTerm.Size = New System.Drawing.Size(220, 16)
        Me._andLongTerm.TabIndex = 4
        Me._andLongTerm.Text = "評価・長期一体申請"
        Me._andLongTerm.UseVisualStyleBackColor = True
        '
        '_headerLabelDate
        '
        Me._headerLabelDate.AutoSize = True
        Me._headerLabelDate.Location = New System.Drawing.Point(20, 152)
        Me._headerLabelDate.Name = "_headerLabelDate"
        Me._headerLabelDate.Size = New System.Drawing.Size(120, 12)
        Me._headerLabelDate.TabIndex = 5
        Me._headerLabelDate.Text = "申請予定時期"
        '
        '_dateLabel
        '
        Me._dateLabel.AutoSize = True
        Me._dateLabel.Location = New System.Drawing.Point(40, 179)
        Me._dateLabel.Name = "_dateLabel"
        Me._dateLabel.Size = New System.Drawing.Size(100, 12)
        Me._dateLabel.TabIndex = 6
        Me._dateLabel.Text = "申請日が"
        '
        '_applicationDtStyle
        '
        Me._applicationDtStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._applicationDtStyle.FormattingEnabled = True
        Me._applicationDtStyle.Location = New System.Drawing.Point(160, 176)
        Me._applicationDtStyle.Name = "_applicationDtStyle"
        Me._applicationDtStyle.Size = New System.Drawing.Size(200, 20)
        Me._applicationDtStyle.TabIndex = 7
        '
        '_headerLabelBuilding
        '
        Me._headerLabelBuilding.AutoSize = True
        Me._headerLabelBuilding.Location = New System.Drawing.Point(20, 214)
        Me._headerLabelBuilding.Name = "_headerLabelBuilding"
        Me._headerLabelBuilding.Size = New System.Drawing.Size(120, 12)
        Me._headerLabelBuilding.TabIndex = 8
        Me._headerLabelBuilding.Text = "建築物"
        '
        '_subjectNameLabel
        '
        Me._subjectNameLabel.AutoSize = True
        Me._subjectNameLabel.Location = New System.Drawing.Point(40, 241)
        Me._subjectNameLabel.Name = "_subjectNameLabel"
        Me._subjectNameLabel.Size = New System.Drawing.Size(100, 12)
        Me._subjectNameLabel.TabIndex = 9
        Me._subjectNameLabel.Text = "建築物の名称"
        '
        '_subjectName
        '
        Me._subjectName.Location = New System.Drawing.Point(160, 238)
        Me._subjectName.Name = "_subjectName"
        Me._subjectName.Size = New System.Drawing.Size(400, 19)
        Me._subjectName.TabIndex = 10
        '
        '_methodLabel
        '
        Me._methodLabel.AutoSize = True
        Me._methodLabel.Location = New System.Drawing.Point(40, 269)
        Me._methodLabel.Name = "_methodLabel"
        Me._methodLabel.Size = New System.Drawing.Size(100, 12)
        Me._methodLabel.TabIndex = 11
        Me._methodLabel.Text = "建て方"
        '
        '_methodPanel
        '
        Me._methodPanel.Controls.Add(Me._detachedHouse)
        Me._methodPanel.Controls.Add(Me._combinedHouse)
        Me._methodPanel.Location = New System.Drawing.Point(160, 264)
        Me._methodPanel.Name = "_methodPanel"
        Me._methodPanel.Size = New System.Drawing.Size(300, 24)
        Me._methodPanel.TabIndex = 12
        '
        '_detachedHouse
        '
        Me._detachedHouse.AutoSize = True
        Me._detachedHouse.Location = New System.Drawing.Point(0, 4)
        Me._detachedHouse.Name = "_detachedHouse"
        Me._detachedHouse.Size = New System.Drawing.Size(100, 16)
        Me._detachedHouse.TabIndex = 13
        Me._detachedHouse.Text = "戸建て住宅"
        Me._detachedHouse.UseVisualStyleBackColor = True
        '
        '_combinedHouse
        '
        Me._combinedHouse.AutoSize = True
        Me._combinedHouse.Location = New System.Drawing.Point(120, 4)
        Me._combinedHouse.Name = "_combinedHouse"
        Me._combinedHouse.Size = New System.Drawing.Size(100, 16)
        Me._combinedHouse.TabIndex = 14
        Me._combinedHouse.Text = "併用住宅"
        Me._combinedHouse.UseVisualStyleBackColor = True
        '
        '_structureLabel
        '
        Me._structureLabel.AutoSize = True
        Me._structureLabel.Location = New System.Drawing.Point(40, 299)
        Me._structureLabel.Name = "_structureLabel"
        Me._structureLabel.Size = New System.Drawing.Size(100, 12)
        Me._structureLabel.TabIndex = 15
        Me._structureLabel.Text = "構造"
        '
        '_structure
        '
        Me._structure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._structure.FormattingEnabled = True
        Me._structure.Location = New System.Drawing.Point(160, 296)
        Me._structure.Name = "_structure"
        Me._structure.Size = New System.Drawing.Size(200, 20)
        Me._structure.TabIndex = 16
        '
        '_partLabel
        '
        Me._partLabel.AutoSize = True
        Me._partLabel.Location = New System.Drawing.Point(40, 327)
        Me._partLabel.Name = "_partLabel"
        Me._partLabel.Size = New System.Drawing.Size(100, 12)
        Me._partLabel.TabIndex = 17
        Me._partLabel.Text = "一部の構造"
        '
        '_part
        '
        Me._part.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._part.FormattingEnabled = True
        Me._part.Location = New System.Drawing.Point(160, 324)
        Me._part.Name = "_part"
        Me._part.Size = New System.Drawing.Size(200, 20)
        Me._part.TabIndex = 18
        '
        '_headerLabelReceipt
        '
        Me._headerLabelReceipt.AutoSize = True
        Me._headerLabelReceipt.Location = New System.Drawing.Point(20, 362)
        Me._headerLabelReceipt.Name = "_headerLabelReceipt"
        Me._headerLabelReceipt.Size = New System.Drawing.Size(120, 12)
        Me._headerLabelReceipt.TabIndex = 19
        Me._headerLabelReceipt.Text = "受付番号"
        '
        '_designReceiptLabel
        '
        Me._designReceiptLabel.AutoSize = True
        Me._designReceiptLabel.Location = New System.Drawing.Point(40, 389)
        Me._designReceiptLabel.Name = "_designReceiptLabel"
        Me._designReceiptLabel.Size = New System.Drawing.Size(100, 12)
        Me._designReceiptLabel.TabIndex = 20
        Me._designReceiptLabel.Text = "設計"
        '
        '_designReceiptNumber
        '
        Me._designReceiptNumber.MaxLength = 8
        Me._designReceiptNumber.Location = New System.Drawing.Point(160, 386)
        Me._designReceiptNumber.Name = "_designReceiptNumber"
        Me._designReceiptNumber.Size = New System.Drawing.Size(120, 19)
        Me._designReceiptNumber.TabIndex = 21
        '
        '_longTermReceiptLabel
        '
        Me._longTermReceiptLabel.AutoSize = True
        Me._longTermReceiptLabel.Location = New System.Drawing.Point(40, 417)
        Me._longTermReceiptLabel.Name = "_longTermReceiptLabel"
        Me._longTermReceiptLabel.Size = New System.Drawing.Size(100, 12)
        Me._longTermReceiptLabel.TabIndex = 22
        Me._longTermReceiptLabel.Text = "長期"
        '
        '_longTermReceiptNumber
        '
        Me._longTermReceiptNumber.MaxLength = 8
        Me._longTermReceiptNumber.Location = New System.Drawing.Point(160, 414)
        Me._longTermReceiptNumber.Name = "_longTermReceiptNumber"
        Me._longTermReceiptNumber.Size = New System.Drawing.Size(120, 19)
        Me._longTermReceiptNumber.TabIndex = 23
        '
        '_headerLabelDisplay
        '
        Me._headerLabelDisplay.AutoSize = True
        Me._headerLabelDisplay.Location = New System.Drawing.Point(20, 452)
        Me._headerLabelDisplay.Name = "_headerLabelDisplay"
        Me._headerLabelDisplay.Size = New System.Drawing.Size(120, 12)
        Me._headerLabelDisplay.TabIndex = 24
        Me._headerLabelDisplay.Text = "表示"
        '
        '_warekiDate
        '
        Me._warekiDate.AutoSize = True
        Me._warekiDate.Location = New System.Drawing.Point(40, 476)
        Me._warekiDate.Name = "_warekiDate"
        Me._warekiDate.Size = New System.Drawing.Size(220, 16)
        Me._warekiDate.TabIndex = 25
        Me._warekiDate.Text = "日付を和暦で表示する"
        Me._warekiDate.UseVisualStyleBackColor = True
        '
        'HomeWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(600, 520)
        Me.Controls.Add(Me._warekiDate)
        Me.Controls.Add(Me._headerLabelDisplay)
        Me.Controls.Add(Me._longTermReceiptNumber)
        Me.Controls.Add(Me._longTermReceiptLabel)
        Me.Controls.Add(Me._designReceiptNumber)
        Me.Controls.Add(Me._designReceiptLabel)
        Me.Controls.Add(Me._headerLabelReceipt)
        Me.Controls.Add(Me._part)
        Me.Controls.Add(Me._partLabel)
        Me.Controls.Add(Me._structure)
        Me.Controls.Add(Me._structureLabel)
        Me.Controls.Add(Me._methodPanel)
        Me.Controls.Add(Me._methodLabel)
        Me.Controls.Add(Me._subjectName)
        Me.Controls.Add(Me._subjectNameLabel)
        Me.Controls.Add(Me._headerLabelBuilding)
        Me.Controls.Add(Me._applicationDtStyle)
        Me.Controls.Add(Me._dateLabel)
        Me.Controls.Add(Me._headerLabelDate)
        Me.Controls.Add(Me._andLongTerm)
        Me.Controls.Add(Me._longTermSelected)
        Me.Controls.Add(Me._constructionSelected)
        Me.Controls.Add(Me._designSelected)
        Me.Controls.Add(Me._headerLabelTarget)
        Me.Name = "HomeWorkPage"
        Me.Text = "物件情報"
        Me._methodPanel.ResumeLayout(False)
        Me._methodPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend _headerLabelTarget As System.Windows.Forms.Label
    Friend WithEvents _designSelected As System.Windows.Forms.CheckBox
    Friend WithEvents _constructionSelected As System.Windows.Forms.CheckBox
    Friend WithEvents _longTermSelected As System.Windows.Forms.CheckBox
    Friend WithEvents _andLongTerm As System.Windows.Forms.CheckBox
    Friend _headerLabelDate As System.Windows.Forms.Label
    Friend _dateLabel As System.Windows.Forms.Label
    Friend WithEvents _applicationDtStyle As System.Windows.Forms.ComboBox
    Friend _headerLabelBuilding As System.Windows.Forms.Label
    Friend _subjectNameLabel As System.Windows.Forms.Label
    Friend _subjectName As System.Windows.Forms.TextBox
    Friend _methodLabel As System.Windows.Forms.Label
    Friend _methodPanel As System.Windows.Forms.Panel
    Friend _detachedHouse As System.Windows.Forms.RadioButton
    Friend _combinedHouse As System.Windows.Forms.RadioButton
    Friend _structureLabel As System.Windows.Forms.Label
    Friend _structure As System.Windows.Forms.ComboBox
    Friend _partLabel As System.Windows.Forms.Label
    Friend _part As System.Windows.Forms.ComboBox
    Friend _headerLabelReceipt As System.Windows.Forms.Label
    Friend _designReceiptLabel As System.Windows.Forms.Label
    Friend _designReceiptNumber As System.Windows.Forms.TextBox
    Friend _longTermReceiptLabel As System.Windows.Forms.Label
    Friend _longTermReceiptNumber As System.Windows.Forms.TextBox
    Friend _headerLabelDisplay As System.Windows.Forms.Label
    Friend _warekiDate As System.Windows.Forms.CheckBox
End Class
End Namespace

Namespace DialogObjects
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEkijouka
    Inherits DialogObjects.DialogBase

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEkijouka))
        Me.dgvEkijouka = New System.Windows.Forms.DataGridView
        Me.GroupKeyCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataKeyCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IndexCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ValueCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me._deleteRadioButton = New System.Windows.Forms.RadioButton
        Me._updateRadioButton = New System.Windows.Forms.RadioButton
        Me._readRadioButton = New System.Windows.Forms.RadioButton
        Me._btnClose = New System.Windows.Forms.Button
        Me._btnExec = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me._warningLabel = New System.Windows.Forms.Label
        Me._titleLabel = New System.Windows.Forms.Label
        Me._btnCancel = New System.Windows.Forms.Button
        Me._InformationLabel = New System.Windows.Forms.Label
        CType(Me.dgvEkijouka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvEkijouka
        '
        Me.dgvEkijouka.AllowUserToResizeColumns = False
        Me.dgvEkijouka.AllowUserToResizeRows = False
        Me.dgvEkijouka.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvEkijouka.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEkijouka.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GroupKeyCol, Me.DataKeyCol, Me.IndexCol, Me.ValueCol})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEkijouka.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEkijouka.Location = New System.Drawing.Point(31, 84)
        Me.dgvEkijouka.MultiSelect = False
        Me.dgvEkijouka.Name = "dgvEkijouka"
        Me.dgvEkijouka.RowHeadersVisible = False
        Me.dgvEkijouka.RowHeadersWidth = 30
        Me.dgvEkijouka.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEkijouka.RowTemplate.Height = 21
        Me.dgvEkijouka.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEkijouka.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvEkijouka.Size = New System.Drawing.Size(588, 226)
        Me.dgvEkijouka.TabIndex = 4
        '
        'GroupKeyCol
        '
        Me.GroupKeyCol.HeaderText = "グループキー"
        Me.GroupKeyCol.Name = "GroupKeyCol"
        Me.GroupKeyCol.Visible = False
        '
        'DataKeyCol
        '
        Me.DataKeyCol.HeaderText = "データキー"
        Me.DataKeyCol.Name = "DataKeyCol"
        Me.DataKeyCol.Visible = False
        '
        'IndexCol
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.IndexCol.DefaultCellStyle = DataGridViewCellStyle2
        Me.IndexCol.FillWeight = 30.0!
        Me.IndexCol.HeaderText = "No"
        Me.IndexCol.Name = "IndexCol"
        Me.IndexCol.ReadOnly = True
        Me.IndexCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IndexCol.Width = 40
        '
        'ValueCol
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ValueCol.DefaultCellStyle = DataGridViewCellStyle3
        Me.ValueCol.FillWeight = 351.0!
        Me.ValueCol.HeaderText = "項目内容"
        Me.ValueCol.Name = "ValueCol"
        Me.ValueCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ValueCol.Width = 550
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "処理     ："
        '
        '_deleteRadioButton
        '
        Me._deleteRadioButton.AutoSize = True
        Me._deleteRadioButton.Location = New System.Drawing.Point(250, 52)
        Me._deleteRadioButton.Name = "_deleteRadioButton"
        Me._deleteRadioButton.Size = New System.Drawing.Size(47, 16)
        Me._deleteRadioButton.TabIndex = 3
        Me._deleteRadioButton.TabStop = True
        Me._deleteRadioButton.Text = "削除"
        Me._deleteRadioButton.UseVisualStyleBackColor = True
        '
        '_updateRadioButton
        '
        Me._updateRadioButton.AutoSize = True
        Me._updateRadioButton.Location = New System.Drawing.Point(160, 52)
        Me._updateRadioButton.Name = "_updateRadioButton"
        Me._updateRadioButton.Size = New System.Drawing.Size(77, 16)
        Me._updateRadioButton.TabIndex = 2
        Me._updateRadioButton.TabStop = True
        Me._updateRadioButton.Text = "追加・更新"
        Me._updateRadioButton.UseVisualStyleBackColor = True
        '
        '_readRadioButton
        '
        Me._readRadioButton.AutoSize = True
        Me._readRadioButton.Location = New System.Drawing.Point(100, 52)
        Me._readRadioButton.Name = "_readRadioButton"
        Me._readRadioButton.Size = New System.Drawing.Size(47, 16)
        Me._readRadioButton.TabIndex = 1
        Me._readRadioButton.TabStop = True
        Me._readRadioButton.Text = "参照"
        Me._readRadioButton.UseVisualStyleBackColor = True
        '
        '_btnClose
        '
        Me._btnClose.Location = New System.Drawing.Point(544, 323)
        Me._btnClose.Name = "_btnClose"
        Me._btnClose.Size = New System.Drawing.Size(75, 23)
        Me._btnClose.TabIndex = 7
        Me._btnClose.Text = "閉じる"
        Me._btnClose.UseVisualStyleBackColor = True
        '
        '_btnExec
        '
        Me._btnExec.Location = New System.Drawing.Point(320, 323)
        Me._btnExec.Name = "_btnExec"
        Me._btnExec.Size = New System.Drawing.Size(75, 23)
        Me._btnExec.TabIndex = 5
        Me._btnExec.Text = "確定"
        Me._btnExec.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 12)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "項目名　："
        '
        '_warningLabel
        '
        Me._warningLabel.AutoSize = True
        Me._warningLabel.ForeColor = System.Drawing.Color.Red
        Me._warningLabel.Location = New System.Drawing.Point(29, 328)
        Me._warningLabel.Name = "_warningLabel"
        Me._warningLabel.Size = New System.Drawing.Size(188, 12)
        Me._warningLabel.TabIndex = 21
        Me._warningLabel.Text = "※呼び出し元の文章は変更されません"
        Me._warningLabel.Visible = False
        '
        '_titleLabel
        '
        Me._titleLabel.AutoSize = True
        Me._titleLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._titleLabel.Location = New System.Drawing.Point(98, 23)
        Me._titleLabel.Name = "_titleLabel"
        Me._titleLabel.Size = New System.Drawing.Size(80, 13)
        Me._titleLabel.TabIndex = 22
        Me._titleLabel.Text = "液状化マップ"
        '
        '_btnCancel
        '
        Me._btnCancel.Location = New System.Drawing.Point(453, 323)
        Me._btnCancel.Name = "_btnCancel"
        Me._btnCancel.Size = New System.Drawing.Size(75, 23)
        Me._btnCancel.TabIndex = 6
        Me._btnCancel.Text = "キャンセル"
        Me._btnCancel.UseVisualStyleBackColor = True
        Me._btnCancel.Visible = False
        '
        '_InformationLabel
        '
        Me._InformationLabel.AutoSize = True
        Me._InformationLabel.ForeColor = System.Drawing.Color.Blue
        Me._InformationLabel.Location = New System.Drawing.Point(29, 346)
        Me._InformationLabel.Name = "_InformationLabel"
        Me._InformationLabel.Size = New System.Drawing.Size(206, 12)
        Me._InformationLabel.TabIndex = 23
        Me._InformationLabel.Text = "※セル内改行は Shift+Enterで入力します"
        Me._InformationLabel.Visible = False
        '
        'frmEkijouka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 372)
        Me.Controls.Add(Me._InformationLabel)
        Me.Controls.Add(Me._btnCancel)
        Me.Controls.Add(Me._titleLabel)
        Me.Controls.Add(Me._warningLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._btnClose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._deleteRadioButton)
        Me.Controls.Add(Me._btnExec)
        Me.Controls.Add(Me._updateRadioButton)
        Me.Controls.Add(Me._readRadioButton)
        Me.Controls.Add(Me.dgvEkijouka)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEkijouka"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地盤の液状化に関すること　参照・登録"
        CType(Me.dgvEkijouka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvEkijouka As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents _deleteRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _updateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _readRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _btnClose As System.Windows.Forms.Button
    Friend WithEvents _btnExec As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _warningLabel As System.Windows.Forms.Label
    Friend WithEvents _titleLabel As System.Windows.Forms.Label
    Friend WithEvents GroupKeyCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataKeyCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndexCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _btnCancel As System.Windows.Forms.Button
    Friend WithEvents _InformationLabel As System.Windows.Forms.Label
End Class
End Namespace

Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputXMLWorkPage
    Inherits WorkPageFormBase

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
        Me._folderGroupBox = New System.Windows.Forms.GroupBox
        Me._browsButton = New System.Windows.Forms.Button
        Me._fileNameTextBox = New System.Windows.Forms.TextBox
        Me._outputXMLButton = New System.Windows.Forms.Button
        Me._outputXMLStatusLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._openOutputFolderCheckBox = New System.Windows.Forms.CheckBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lblMessage2 = New System.Windows.Forms.Label
        Me.lblMessage3 = New System.Windows.Forms.Label
        Me._folderGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        '_folderGroupBox
        '
        Me._folderGroupBox.Controls.Add(Me._browsButton)
        Me._folderGroupBox.Controls.Add(Me._fileNameTextBox)
        Me._folderGroupBox.Location = New System.Drawing.Point(12, 17)
        Me._folderGroupBox.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._folderGroupBox.Name = "_folderGroupBox"
        Me._folderGroupBox.Size = New System.Drawing.Size(669, 46)
        Me._folderGroupBox.TabIndex = 270
        Me._folderGroupBox.TabStop = False
        Me._folderGroupBox.Text = "出力する申請ファイル名"
        '
        '_browsButton
        '
        Me._browsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._browsButton.Location = New System.Drawing.Point(637, 18)
        Me._browsButton.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me._browsButton.Name = "_browsButton"
        Me._browsButton.Size = New System.Drawing.Size(21, 19)
        Me._browsButton.TabIndex = 1
        Me._browsButton.Text = "..."
        Me._browsButton.UseVisualStyleBackColor = True
        '
        '_fileNameTextBox
        '
        Me._fileNameTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._fileNameTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._fileNameTextBox.Location = New System.Drawing.Point(11, 18)
        Me._fileNameTextBox.Margin = New System.Windows.Forms.Padding(8, 6, 0, 3)
        Me._fileNameTextBox.MaxLength = 255
        Me._fileNameTextBox.Name = "_fileNameTextBox"
        Me._fileNameTextBox.Size = New System.Drawing.Size(623, 19)
        Me._fileNameTextBox.TabIndex = 0
        '
        '_outputXMLButton
        '
        Me._outputXMLButton.Location = New System.Drawing.Point(515, 74)
        Me._outputXMLButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me._outputXMLButton.Name = "_outputXMLButton"
        Me._outputXMLButton.Size = New System.Drawing.Size(169, 39)
        Me._outputXMLButton.TabIndex = 271
        Me._outputXMLButton.Text = "申請ファイルを作成する"
        Me._outputXMLButton.UseVisualStyleBackColor = True
        '
        '_outputXMLStatusLabel
        '
        Me._outputXMLStatusLabel.AutoSize = True
        Me._outputXMLStatusLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._outputXMLStatusLabel.ForeColor = System.Drawing.Color.Blue
        Me._outputXMLStatusLabel.Location = New System.Drawing.Point(175, 81)
        Me._outputXMLStatusLabel.Name = "_outputXMLStatusLabel"
        Me._outputXMLStatusLabel.Size = New System.Drawing.Size(29, 16)
        Me._outputXMLStatusLabel.TabIndex = 272
        Me._outputXMLStatusLabel.Text = "???"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 16)
        Me.Label1.TabIndex = 272
        Me.Label1.Text = "申請ファイル作成状況"
        '
        '_openOutputFolderCheckBox
        '
        Me._openOutputFolderCheckBox.AutoSize = True
        Me._openOutputFolderCheckBox.Checked = True
        Me._openOutputFolderCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me._openOutputFolderCheckBox.Location = New System.Drawing.Point(515, 257)
        Me._openOutputFolderCheckBox.Name = "_openOutputFolderCheckBox"
        Me._openOutputFolderCheckBox.Size = New System.Drawing.Size(155, 16)
        Me._openOutputFolderCheckBox.TabIndex = 273
        Me._openOutputFolderCheckBox.Text = "作成後に出力フォルダを開く"
        Me._openOutputFolderCheckBox.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(223, 125)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(0, 15)
        Me.lblMessage.TabIndex = 274
        '
        'lblMessage2
        '
        Me.lblMessage2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage2.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage2.Location = New System.Drawing.Point(223, 171)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.Size = New System.Drawing.Size(54, 15)
        Me.lblMessage2.TabIndex = 276
        '
        'lblMessage3
        '
        Me.lblMessage3.AutoSize = True
        Me.lblMessage3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage3.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage3.Location = New System.Drawing.Point(223, 198)
        Me.lblMessage3.Name = "lblMessage3"
        Me.lblMessage3.Size = New System.Drawing.Size(0, 12)
        Me.lblMessage3.TabIndex = 277
        '
        'OutputXMLWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 543)
        Me.Controls.Add(Me.lblMessage3)
        Me.Controls.Add(Me.lblMessage2)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me._openOutputFolderCheckBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._outputXMLStatusLabel)
        Me.Controls.Add(Me._outputXMLButton)
        Me.Controls.Add(Me._folderGroupBox)
        Me.Name = "OutputXMLWorkPage"
        Me.Text = "OutputXMLWorkPage"
        Me._folderGroupBox.ResumeLayout(False)
        Me._folderGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _folderGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents _browsButton As System.Windows.Forms.Button
    Private WithEvents _fileNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _outputXMLButton As System.Windows.Forms.Button
    Friend WithEvents _outputXMLStatusLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _openOutputFolderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblMessage2 As System.Windows.Forms.Label
    Friend WithEvents lblMessage3 As System.Windows.Forms.Label
End Class
End Namespace

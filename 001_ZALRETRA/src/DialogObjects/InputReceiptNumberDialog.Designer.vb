Namespace DialogObjects
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputReceiptNumberDialog
    Inherits DialogBase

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
        Me._receiptDate = New System.Windows.Forms.DateTimePicker()
        Me._receiptDateLabel = New System.Windows.Forms.Label()
        Me._receiptNumberLabel = New System.Windows.Forms.Label()
        Me._receiptNumberTextBox = New System.Windows.Forms.TextBox()
        Me._cancelButton = New System.Windows.Forms.Button()
        Me._okButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_receiptDate
        '
        Me._receiptDate.Location = New System.Drawing.Point(77, 12)
        Me._receiptDate.Name = "_receiptDate"
        Me._receiptDate.Size = New System.Drawing.Size(152, 19)
        Me._receiptDate.TabIndex = 3
        '
        '_receiptDateLabel
        '
        Me._receiptDateLabel.AutoSize = True
        Me._receiptDateLabel.Location = New System.Drawing.Point(12, 17)
        Me._receiptDateLabel.Name = "_receiptDateLabel"
        Me._receiptDateLabel.Size = New System.Drawing.Size(47, 12)
        Me._receiptDateLabel.TabIndex = 0
        Me._receiptDateLabel.Text = "受付日："
        '
        '_receiptNumberLabel
        '
        Me._receiptNumberLabel.AutoSize = True
        Me._receiptNumberLabel.Location = New System.Drawing.Point(12, 40)
        Me._receiptNumberLabel.Name = "_receiptNumberLabel"
        Me._receiptNumberLabel.Size = New System.Drawing.Size(59, 12)
        Me._receiptNumberLabel.TabIndex = 2
        Me._receiptNumberLabel.Text = "受付番号："
        '
        '_receiptNumberTextBox
        '
        Me._receiptNumberTextBox.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._receiptNumberTextBox.Location = New System.Drawing.Point(77, 37)
        Me._receiptNumberTextBox.MaxLength = 8
        Me._receiptNumberTextBox.Name = "_receiptNumberTextBox"
        Me._receiptNumberTextBox.Size = New System.Drawing.Size(152, 19)
        Me._receiptNumberTextBox.TabIndex = 0
        '
        '_cancelButton
        '
        Me._cancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cancelButton.Location = New System.Drawing.Point(174, 90)
        Me._cancelButton.Margin = New System.Windows.Forms.Padding(3, 16, 0, 0)
        Me._cancelButton.Name = "_cancelButton"
        Me._cancelButton.Size = New System.Drawing.Size(75, 23)
        Me._cancelButton.TabIndex = 2
        Me._cancelButton.Text = "キャンセル"
        Me._cancelButton.UseVisualStyleBackColor = True
        '
        '_okButton
        '
        Me._okButton.Location = New System.Drawing.Point(93, 90)
        Me._okButton.Name = "_okButton"
        Me._okButton.Size = New System.Drawing.Size(75, 23)
        Me._okButton.TabIndex = 1
        Me._okButton.Text = "OK"
        Me._okButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 64)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "※受付番号は8桁の数字で入力してください。"
        '
        'InputReceiptNumberDialog
        '
        Me.AcceptButton = Me._okButton
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me._cancelButton
        Me.ClientSize = New System.Drawing.Size(258, 122)
        Me.Controls.Add(Me._okButton)
        Me.Controls.Add(Me._cancelButton)
        Me.Controls.Add(Me._receiptNumberTextBox)
        Me.Controls.Add(Me._receiptDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._receiptNumberLabel)
        Me.Controls.Add(Me._receiptDateLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InputReceiptNumberDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "受付番号の入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _receiptDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents _receiptDateLabel As System.Windows.Forms.Label
    Friend WithEvents _receiptNumberLabel As System.Windows.Forms.Label
    Friend WithEvents _receiptNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _okButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace

Namespace DialogObjects
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PersonDialog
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._companyList = New System.Windows.Forms.ListBox()
        Me._inputArea = New System.Windows.Forms.TextBox()
        Me._selectButton = New System.Windows.Forms.Button()
        Me._addButton = New System.Windows.Forms.Button()
        Me._overwriteButton = New System.Windows.Forms.Button()
        Me._closeButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '_companyList
        '
        Me._companyList.FormattingEnabled = True
        Me._companyList.ItemHeight = 12
        Me._companyList.Location = New System.Drawing.Point(12, 12)
        Me._companyList.Name = "_companyList"
        Me._companyList.Size = New System.Drawing.Size(360, 196)
        Me._companyList.TabIndex = 0
        '
        '_inputArea
        '
        Me._inputArea.Multiline = True
        Me._inputArea.ReadOnly = True
        Me._inputArea.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._inputArea.Location = New System.Drawing.Point(12, 218)
        Me._inputArea.Name = "_inputArea"
        Me._inputArea.Size = New System.Drawing.Size(360, 122)
        Me._inputArea.TabIndex = 1
        '
        '_selectButton
        '
        Me._selectButton.Location = New System.Drawing.Point(384, 12)
        Me._selectButton.Name = "_selectButton"
        Me._selectButton.Size = New System.Drawing.Size(90, 23)
        Me._selectButton.TabIndex = 2
        Me._selectButton.Text = "選択"
        Me._selectButton.UseVisualStyleBackColor = True
        '
        '_addButton
        '
        Me._addButton.Location = New System.Drawing.Point(384, 12)
        Me._addButton.Name = "_addButton"
        Me._addButton.Size = New System.Drawing.Size(90, 23)
        Me._addButton.TabIndex = 3
        Me._addButton.Text = "新規登録"
        Me._addButton.UseVisualStyleBackColor = True
        '
        '_overwriteButton
        '
        Me._overwriteButton.Location = New System.Drawing.Point(384, 41)
        Me._overwriteButton.Name = "_overwriteButton"
        Me._overwriteButton.Size = New System.Drawing.Size(90, 23)
        Me._overwriteButton.TabIndex = 4
        Me._overwriteButton.Text = "上書き登録"
        Me._overwriteButton.UseVisualStyleBackColor = True
        '
        '_closeButton
        '
        Me._closeButton.Location = New System.Drawing.Point(384, 317)
        Me._closeButton.Name = "_closeButton"
        Me._closeButton.Size = New System.Drawing.Size(90, 23)
        Me._closeButton.TabIndex = 6
        Me._closeButton.Text = "閉じる"
        Me._closeButton.UseVisualStyleBackColor = True
        '
        'PersonDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me._closeButton
        Me.ClientSize = New System.Drawing.Size(486, 352)
        Me.Controls.Add(Me._closeButton)
        Me.Controls.Add(Me._overwriteButton)
        Me.Controls.Add(Me._addButton)
        Me.Controls.Add(Me._selectButton)
        Me.Controls.Add(Me._inputArea)
        Me.Controls.Add(Me._companyList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PersonDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "登録内容"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _companyList As System.Windows.Forms.ListBox
    Friend WithEvents _inputArea As System.Windows.Forms.TextBox
    Friend WithEvents _selectButton As System.Windows.Forms.Button
    Friend WithEvents _addButton As System.Windows.Forms.Button
    Friend WithEvents _overwriteButton As System.Windows.Forms.Button
    Friend WithEvents _closeButton As System.Windows.Forms.Button
End Class
End Namespace

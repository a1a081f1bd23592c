Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoGenerateWorkPageBase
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
        Me._mainTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me._ymdextendFunction = New System.Windows.Forms.Button()
        Me._extendFunction = New System.Windows.Forms.Button()
        Me._msgFunction1 = New System.Windows.Forms.Button()
        Me._msgFunction2 = New System.Windows.Forms.Button()
        Me._mainTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_mainTabControl
        '
        Me._mainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._mainTabControl.Controls.Add(Me.TabPage1)
        Me._mainTabControl.Location = New System.Drawing.Point(6, 6)
        Me._mainTabControl.Margin = New System.Windows.Forms.Padding(0)
        Me._mainTabControl.Name = "_mainTabControl"
        Me._mainTabControl.Padding = New System.Drawing.Point(6, 4)
        Me._mainTabControl.SelectedIndex = 0
        Me._mainTabControl.Size = New System.Drawing.Size(785, 629)
        Me._mainTabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me._ymdextendFunction)
        Me.TabPage1.Controls.Add(Me._extendFunction)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(777, 601)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '_ymdextendFunction
        '
        Me._ymdextendFunction.Location = New System.Drawing.Point(653, 174)
        Me._ymdextendFunction.Name = "_ymdextendFunction"
        Me._ymdextendFunction.Size = New System.Drawing.Size(118, 27)
        Me._ymdextendFunction.TabIndex = 1
        Me._ymdextendFunction.Text = "依頼書より転記"
        Me._ymdextendFunction.UseVisualStyleBackColor = True
        '
        '_extendFunction
        '
        Me._extendFunction.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._extendFunction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._extendFunction.Location = New System.Drawing.Point(627, 3)
        Me._extendFunction.Name = "_extendFunction"
        Me._extendFunction.Size = New System.Drawing.Size(147, 38)
        Me._extendFunction.TabIndex = 0
        Me._extendFunction.Text = "設計の申出書をコピー"
        Me._extendFunction.UseVisualStyleBackColor = True
        Me._extendFunction.Visible = False
        '
        '_msgFunction1
        '
        Me._msgFunction1.AutoSize = True
        Me._msgFunction1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._msgFunction1.ForeColor = System.Drawing.Color.Blue
        Me._msgFunction1.Location = New System.Drawing.Point(339, 307)
        Me._msgFunction1.Name = "_msgFunction1"
        Me._msgFunction1.Size = New System.Drawing.Size(118, 27)
        Me._msgFunction1.TabIndex = 2
        Me._msgFunction1.Text = "※交付者について"
        Me._msgFunction1.UseVisualStyleBackColor = True
        Me._msgFunction1.Visible = False
        '
        '_msgFunction2
        '
        Me._msgFunction2.AutoSize = True
        Me._msgFunction2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._msgFunction2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._msgFunction2.ForeColor = System.Drawing.Color.Red
        Me._msgFunction2.Location = New System.Drawing.Point(175, 5)
        Me._msgFunction2.Name = "_msgFunction2"
        Me._msgFunction2.Size = New System.Drawing.Size(132, 27)
        Me._msgFunction2.TabIndex = 4
        Me._msgFunction2.Text = "作成上の注意事項"
        Me._msgFunction2.UseVisualStyleBackColor = False
        Me._msgFunction2.Visible = False
        '
        'AutoGenerateWorkPageBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 641)
        Me.Controls.Add(Me._msgFunction2)
        Me.Controls.Add(Me._msgFunction1)
        Me.Controls.Add(Me._mainTabControl)
        Me.Name = "AutoGenerateWorkPageBase"
        Me.Text = "DesignContentsWorkPage"
        Me._mainTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _mainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents _extendFunction As System.Windows.Forms.Button
    Friend WithEvents _ymdextendFunction As System.Windows.Forms.Button
    Public WithEvents _msgFunction1 As System.Windows.Forms.Button
    Public WithEvents _msgFunction2 As System.Windows.Forms.Button
End Class
End Namespace

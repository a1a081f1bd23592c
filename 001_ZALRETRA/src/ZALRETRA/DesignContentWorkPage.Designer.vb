Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DesignContentWorkPage

    Inherits ZALRETRA.AutoGenerateWorkPageBase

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

    'Необходим конструктору форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Замечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOtherMes = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblOtherMes
        '
        Me.lblOtherMes.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOtherMes.ForeColor = System.Drawing.Color.Red
        Me.lblOtherMes.Location = New System.Drawing.Point(371, 8)
        Me.lblOtherMes.Name = "lblOtherMes"
        Me.lblOtherMes.Size = New System.Drawing.Size(344, 18)
        Me.lblOtherMes.TabIndex = 6
        Me.lblOtherMes.Text = "※その他は参考です。必要に応じてご使用ください。"
        Me.lblOtherMes.Visible = False
        '
        'DesignContentWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 641)
        Me.Controls.Add(Me.lblOtherMes)
        Me.Name = "DesignContentWorkPage"
        Me.Text = "DesignContentWorkPage"
        Me.Controls.SetChildIndex(Me._msgFunction1, 0)
        Me.Controls.SetChildIndex(Me._msgFunction2, 0)
        Me.Controls.SetChildIndex(Me.lblOtherMes, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOtherMes As System.Windows.Forms.Label
End Class
End Namespace

Namespace ZALRETRA
Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)

    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.copyrightLabel = New System.Windows.Forms.Label
        Me._fenlanixInHouseModeLabel = New System.Windows.Forms.Label
        Me._waitTimer = New System.Windows.Forms.Timer(Me.components)
        Me._underConstructionLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'copyrightLabel
        '
        Me.copyrightLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.copyrightLabel.BackColor = System.Drawing.Color.Transparent
        Me.copyrightLabel.Location = New System.Drawing.Point(8, 198)
        Me.copyrightLabel.Name = "copyrightLabel"
        Me.copyrightLabel.Size = New System.Drawing.Size(424, 26)
        Me.copyrightLabel.TabIndex = 0
        Me.copyrightLabel.Text = "copyright"
        Me.copyrightLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_fenlanixInHouseModeLabel
        '
        Me._fenlanixInHouseModeLabel.AutoSize = True
        Me._fenlanixInHouseModeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._fenlanixInHouseModeLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._fenlanixInHouseModeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me._fenlanixInHouseModeLabel.Location = New System.Drawing.Point(350, 9)
        Me._fenlanixInHouseModeLabel.Name = "_fenlanixInHouseModeLabel"
        Me._fenlanixInHouseModeLabel.Size = New System.Drawing.Size(78, 18)
        Me._fenlanixInHouseModeLabel.TabIndex = 1
        Me._fenlanixInHouseModeLabel.Text = "管理者用"
        '
        '_waitTimer
        '
        '
        '_underConstructionLabel
        '
        Me._underConstructionLabel.BackColor = System.Drawing.Color.Yellow
        Me._underConstructionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._underConstructionLabel.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._underConstructionLabel.ForeColor = System.Drawing.Color.Red
        Me._underConstructionLabel.Location = New System.Drawing.Point(131, 92)
        Me._underConstructionLabel.Name = "_underConstructionLabel"
        Me._underConstructionLabel.Size = New System.Drawing.Size(176, 48)
        Me._underConstructionLabel.TabIndex = 3
        Me._underConstructionLabel.Text = "開発中暫定版"
        Me._underConstructionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._underConstructionLabel.Visible = False
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(440, 230)
        Me.Controls.Add(Me._underConstructionLabel)
        Me.Controls.Add(Me._fenlanixInHouseModeLabel)
        Me.Controls.Add(Me.copyrightLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _waitTimer As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer = Nothing
    Private copyrightLabel As System.Windows.Forms.Label
    Friend WithEvents _underConstructionLabel As System.Windows.Forms.Label
    Private _fenlanixInHouseModeLabel As System.Windows.Forms.Label
End Class
End Namespace

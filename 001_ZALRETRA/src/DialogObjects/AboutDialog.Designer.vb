Namespace DialogObjects

    Partial Class AboutDialog
        Inherits DialogBase

        'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Windows フォーム ディレクターで必要です。
        Private components As System.ComponentModel.IContainer = Nothing

        'メモ: 以下のプロシージャは Windows フォーム ディレクターで必要です。
        'Windows フォーム ディレクターを使用して変更できます。  
        'コード エディターを使って変更しないでください。
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me._mainImagePictureBox = New System.Windows.Forms.PictureBox()
            Me._versionLabel = New System.Windows.Forms.Label()
            Me._okButton = New System.Windows.Forms.Button()
            CType(Me._mainImagePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            '_mainImagePictureBox
            '
            Me._mainImagePictureBox.ErrorImage = My.Resources.Resources.戸建申請ツールスプラッシュ画像
            Me._mainImagePictureBox.Location = New System.Drawing.Point(0, -3)
            Me._mainImagePictureBox.Name = "_mainImagePictureBox"
            Me._mainImagePictureBox.Size = New System.Drawing.Size(440, 228)
            Me._mainImagePictureBox.TabIndex = 5
            Me._mainImagePictureBox.TabStop = False
            '
            '_versionLabel
            '
            Me._versionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me._versionLabel.BackColor = System.Drawing.Color.Transparent
            Me._versionLabel.Location = New System.Drawing.Point(12, 237)
            Me._versionLabel.Name = "_versionLabel"
            Me._versionLabel.Size = New System.Drawing.Size(122, 24)
            Me._versionLabel.TabIndex = 3
            Me._versionLabel.Text = "Version : "
            Me._versionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            '_okButton
            '
            Me._okButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me._okButton.DialogResult = System.Windows.Forms.DialogResult.OK
            Me._okButton.Location = New System.Drawing.Point(309, 261)
            Me._okButton.Name = "_okButton"
            Me._okButton.Size = New System.Drawing.Size(89, 21)
            Me._okButton.TabIndex = 1
            Me._okButton.Text = "OK"
            Me._okButton.UseVisualStyleBackColor = True
            '
            'AboutDialog
            '
            Me.AcceptButton = Me._okButton
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.CancelButton = Me._okButton
            Me.ClientSize = New System.Drawing.Size(441, 292)
            Me.Controls.Add(Me._mainImagePictureBox)
            Me.Controls.Add(Me._versionLabel)
            Me.Controls.Add(Me._okButton)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "AboutDialog"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "バージョン情報"
            CType(Me._mainImagePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents _mainImagePictureBox As System.Windows.Forms.PictureBox
        Friend WithEvents _versionLabel As System.Windows.Forms.Label
        Friend WithEvents _okButton As System.Windows.Forms.Button

    End Class

End Namespace

Namespace DialogObjects
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegionDialog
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
        Me._prefectureLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._energySavingRegionTypeListBox = New System.Windows.Forms.ListBox()
        Me._municipalityTextBox = New System.Windows.Forms.TextBox()
        Me._searchNextButton = New System.Windows.Forms.Button()
        Me._searchPreviousButton = New System.Windows.Forms.Button()
        Me._searchMunicipalityTextBox = New System.Windows.Forms.TextBox()
        Me._cancelButton = New System.Windows.Forms.Button()
        Me._okButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_prefectureLabel
        '
        Me._prefectureLabel.AutoSize = True
        Me._prefectureLabel.Location = New System.Drawing.Point(97, 9)
        Me._prefectureLabel.Name = "_prefectureLabel"
        Me._prefectureLabel.Size = New System.Drawing.Size(11, 12)
        Me._prefectureLabel.TabIndex = 23
        Me._prefectureLabel.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 12)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "都道府県:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(122, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "市区町村:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "地域区分:"
        '
        '_energySavingRegionTypeListBox
        '
        Me._energySavingRegionTypeListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._energySavingRegionTypeListBox.FormattingEnabled = True
        Me._energySavingRegionTypeListBox.ItemHeight = 12
        Me._energySavingRegionTypeListBox.Location = New System.Drawing.Point(12, 73)
        Me._energySavingRegionTypeListBox.Name = "_energySavingRegionTypeListBox"
        Me._energySavingRegionTypeListBox.Size = New System.Drawing.Size(100, 316)
        Me._energySavingRegionTypeListBox.TabIndex = 15
        '
        '_municipalityTextBox
        '
        Me._municipalityTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._municipalityTextBox.Location = New System.Drawing.Point(124, 73)
        Me._municipalityTextBox.Multiline = True
        Me._municipalityTextBox.Name = "_municipalityTextBox"
        Me._municipalityTextBox.ReadOnly = True
        Me._municipalityTextBox.Size = New System.Drawing.Size(380, 316)
        Me._municipalityTextBox.TabIndex = 16
        Me._municipalityTextBox.TabStop = False
        '
        '_searchNextButton
        '
        Me._searchNextButton.Location = New System.Drawing.Point(351, 29)
        Me._searchNextButton.Name = "_searchNextButton"
        Me._searchNextButton.Size = New System.Drawing.Size(61, 21)
        Me._searchNextButton.TabIndex = 14
        Me._searchNextButton.Text = "次へ"
        Me._searchNextButton.UseVisualStyleBackColor = True
        '
        '_searchPreviousButton
        '
        Me._searchPreviousButton.Location = New System.Drawing.Point(284, 29)
        Me._searchPreviousButton.Name = "_searchPreviousButton"
        Me._searchPreviousButton.Size = New System.Drawing.Size(61, 21)
        Me._searchPreviousButton.TabIndex = 13
        Me._searchPreviousButton.Text = "前へ"
        Me._searchPreviousButton.UseVisualStyleBackColor = True
        '
        '_searchMunicipalityTextBox
        '
        Me._searchMunicipalityTextBox.Location = New System.Drawing.Point(97, 30)
        Me._searchMunicipalityTextBox.Name = "_searchMunicipalityTextBox"
        Me._searchMunicipalityTextBox.Size = New System.Drawing.Size(181, 19)
        Me._searchMunicipalityTextBox.TabIndex = 12
        '
        '_cancelButton
        '
        Me._cancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cancelButton.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cancelButton.Location = New System.Drawing.Point(416, 398)
        Me._cancelButton.Name = "_cancelButton"
        Me._cancelButton.Size = New System.Drawing.Size(88, 32)
        Me._cancelButton.TabIndex = 18
        Me._cancelButton.Text = "キャンセル"
        Me._cancelButton.UseVisualStyleBackColor = True
        '
        '_okButton
        '
        Me._okButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._okButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me._okButton.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._okButton.Location = New System.Drawing.Point(322, 398)
        Me._okButton.Name = "_okButton"
        Me._okButton.Size = New System.Drawing.Size(88, 32)
        Me._okButton.TabIndex = 17
        Me._okButton.Text = "OK"
        Me._okButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "市区町村検索:"
        '
        'frmRegionDlg
        '
        Me.AcceptButton = Me._okButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me._cancelButton
        Me.ClientSize = New System.Drawing.Size(516, 442)
        Me.Controls.Add(Me._prefectureLabel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._energySavingRegionTypeListBox)
        Me.Controls.Add(Me._municipalityTextBox)
        Me.Controls.Add(Me._searchNextButton)
        Me.Controls.Add(Me._searchPreviousButton)
        Me.Controls.Add(Me._searchMunicipalityTextBox)
        Me.Controls.Add(Me._cancelButton)
        Me.Controls.Add(Me._okButton)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "frmRegionDlg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "省エネルギー基準地域区分の参照"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _prefectureLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents _energySavingRegionTypeListBox As System.Windows.Forms.ListBox
    Friend WithEvents _municipalityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _searchNextButton As System.Windows.Forms.Button
    Friend WithEvents _searchPreviousButton As System.Windows.Forms.Button
    Friend WithEvents _searchMunicipalityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _okButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace

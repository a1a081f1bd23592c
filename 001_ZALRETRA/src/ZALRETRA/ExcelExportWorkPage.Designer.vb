Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExcelExportWorkPage
    Inherits WorkPageFormBase

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._folderGroupBox = New System.Windows.Forms.GroupBox()
        Me._exportFolderPathRefButton = New System.Windows.Forms.Button()
        Me._exportFolderPathTextBox = New System.Windows.Forms.TextBox()
        Me._itemTree = New System.Windows.Forms.TreeView()
        Me._exportButton = New System.Windows.Forms.Button()
        Me._openOutputFolderCheckBox = New System.Windows.Forms.CheckBox()
        Me._excelVer12WarningLabel = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me._folderGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_folderGroupBox
        '
        Me._folderGroupBox.Controls.Add(Me._exportFolderPathRefButton)
        Me._folderGroupBox.Controls.Add(Me._exportFolderPathTextBox)
        Me._folderGroupBox.Location = New System.Drawing.Point(12, 17)
        Me._folderGroupBox.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._folderGroupBox.Name = "_folderGroupBox"
        Me._folderGroupBox.Size = New System.Drawing.Size(669, 46)
        Me._folderGroupBox.TabIndex = 0
        Me._folderGroupBox.TabStop = False
        Me._folderGroupBox.Text = "出力フォルダ"
        '
        '_exportFolderPathRefButton
        '
        Me._exportFolderPathRefButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._exportFolderPathRefButton.Location = New System.Drawing.Point(637, 18)
        Me._exportFolderPathRefButton.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me._exportFolderPathRefButton.Name = "_exportFolderPathRefButton"
        Me._exportFolderPathRefButton.Size = New System.Drawing.Size(21, 19)
        Me._exportFolderPathRefButton.TabIndex = 1
        Me._exportFolderPathRefButton.Text = "..."
        Me._exportFolderPathRefButton.UseVisualStyleBackColor = True
        '
        '_exportFolderPathTextBox
        '
        Me._exportFolderPathTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._exportFolderPathTextBox.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._exportFolderPathTextBox.Location = New System.Drawing.Point(11, 18)
        Me._exportFolderPathTextBox.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me._exportFolderPathTextBox.MaxLength = 255
        Me._exportFolderPathTextBox.Name = "_exportFolderPathTextBox"
        Me._exportFolderPathTextBox.Size = New System.Drawing.Size(623, 19)
        Me._exportFolderPathTextBox.TabIndex = 0
        '
        '_itemTree
        '
        Me._itemTree.CheckBoxes = True
        Me._itemTree.ItemHeight = 18
        Me._itemTree.Location = New System.Drawing.Point(15, 23)
        Me._itemTree.Margin = New System.Windows.Forms.Padding(12, 8, 12, 12)
        Me._itemTree.Name = "_itemTree"
        Me._itemTree.Size = New System.Drawing.Size(450, 412)
        Me._itemTree.TabIndex = 0
        '
        '_exportButton
        '
        Me._exportButton.Image = Global.My.Resources.Resources.Excel
        Me._exportButton.Location = New System.Drawing.Point(515, 74)
        Me._exportButton.Margin = New System.Windows.Forms.Padding(12, 8, 3, 3)
        Me._exportButton.Name = "_exportButton"
        Me._exportButton.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me._exportButton.Size = New System.Drawing.Size(148, 39)
        Me._exportButton.TabIndex = 2
        Me._exportButton.Text = " チェックした申請書を作成する"
        Me._exportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        '_openOutputFolderCheckBox
        '
        Me._openOutputFolderCheckBox.AutoSize = True
        Me._openOutputFolderCheckBox.Checked = True
        Me._openOutputFolderCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me._openOutputFolderCheckBox.Location = New System.Drawing.Point(515, 124)
        Me._openOutputFolderCheckBox.Name = "_openOutputFolderCheckBox"
        Me._openOutputFolderCheckBox.Size = New System.Drawing.Size(155, 16)
        Me._openOutputFolderCheckBox.TabIndex = 3
        Me._openOutputFolderCheckBox.Text = "作成後に出力フォルダを開く"
        Me._openOutputFolderCheckBox.UseVisualStyleBackColor = True
        '
        '_excelVer12WarningLabel
        '
        Me._excelVer12WarningLabel.AutoSize = True
        Me._excelVer12WarningLabel.ForeColor = System.Drawing.Color.Red
        Me._excelVer12WarningLabel.Location = New System.Drawing.Point(12, 533)
        Me._excelVer12WarningLabel.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me._excelVer12WarningLabel.Name = "_excelVer12WarningLabel"
        Me._excelVer12WarningLabel.Size = New System.Drawing.Size(351, 24)
        Me._excelVer12WarningLabel.TabIndex = 4
        Me._excelVer12WarningLabel.Text = "※Microsoft Excel2007をご使用の場合、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　｢施工状況報告書」に設定された「条件付き書式」は全てクリアされます。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me._itemTree)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.GroupBox1.MaximumSize = New System.Drawing.Size(400, 450)
        Me.GroupBox1.MinimumSize = New System.Drawing.Size(480, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 450)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "出力帳票一覧:"
        '
        'ExcelExportWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 555)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._excelVer12WarningLabel)
        Me.Controls.Add(Me._folderGroupBox)
        Me.Controls.Add(Me._exportButton)
        Me.Controls.Add(Me._openOutputFolderCheckBox)
        Me.Name = "ExcelExportWorkPage"
        Me.Text = "ExcelExportWorkPage"
        Me._folderGroupBox.ResumeLayout(False)
        Me._folderGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _folderGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents _exportFolderPathRefButton As System.Windows.Forms.Button
    Private WithEvents _exportFolderPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _itemTree As System.Windows.Forms.TreeView
    Friend WithEvents _exportButton As System.Windows.Forms.Button
    Friend WithEvents _openOutputFolderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _excelVer12WarningLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
End Namespace

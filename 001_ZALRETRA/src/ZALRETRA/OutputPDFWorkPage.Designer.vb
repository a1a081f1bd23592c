Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputPDFWorkPage
    Inherits ZALRETRA.WorkPageFormBase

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._pdfTreeView = New TreeViewEx()
        Me._outputPDFButton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me._folderGroupBox = New System.Windows.Forms.GroupBox()
        Me._exportFolderPathRefButton = New System.Windows.Forms.Button()
        Me._exportFolderPathTextBox = New System.Windows.Forms.TextBox()
        Me._openPDFCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoGyosei = New System.Windows.Forms.RadioButton()
        Me.rdoFENLANIX = New System.Windows.Forms.RadioButton()
        Me.pnlAndLng = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lbl_errmsg = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me._folderGroupBox.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlAndLng.SuspendLayout()
        Me.SuspendLayout()
        '
        '_pdfTreeView
        '
        Me._pdfTreeView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me._pdfTreeView.CheckBoxes = True
        Me._pdfTreeView.ItemHeight = 18
        Me._pdfTreeView.Location = New System.Drawing.Point(15, 23)
        Me._pdfTreeView.Margin = New System.Windows.Forms.Padding(12, 8, 12, 12)
        Me._pdfTreeView.Name = "_pdfTreeView"
        Me._pdfTreeView.Size = New System.Drawing.Size(450, 412)
        Me._pdfTreeView.TabIndex = 55
        '
        '_outputPDFButton
        '
        Me._outputPDFButton.Image = Global.My.Resources.Resources.pdficon_small
        Me._outputPDFButton.Location = New System.Drawing.Point(515, 74)
        Me._outputPDFButton.Margin = New System.Windows.Forms.Padding(12, 8, 3, 3)
        Me._outputPDFButton.Name = "_outputPDFButton"
        Me._outputPDFButton.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me._outputPDFButton.Size = New System.Drawing.Size(148, 39)
        Me._outputPDFButton.TabIndex = 66
        Me._outputPDFButton.Text = " チェックした帳票のPDFを作成する"
        Me._outputPDFButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me._outputPDFButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me._pdfTreeView)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.GroupBox1.MaximumSize = New System.Drawing.Size(400, 450)
        Me.GroupBox1.MinimumSize = New System.Drawing.Size(480, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 450)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "出力帳票一覧:"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(133, 16)
        Me.RadioButton1.TabIndex = 69
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "一つのファイルにまとめる"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Location = New System.Drawing.Point(512, 406)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(6, 8, 3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(180, 90)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PDF出力ファイル設定"
        Me.GroupBox2.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 62)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(87, 16)
        Me.RadioButton3.TabIndex = 69
        Me.RadioButton3.Text = "全て分割する"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton2.TabIndex = 69
        Me.RadioButton2.Text = "フォルダごとにまとめる"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        '_folderGroupBox
        '
        Me._folderGroupBox.Controls.Add(Me._exportFolderPathRefButton)
        Me._folderGroupBox.Controls.Add(Me._exportFolderPathTextBox)
        Me._folderGroupBox.Location = New System.Drawing.Point(12, 17)
        Me._folderGroupBox.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._folderGroupBox.Name = "_folderGroupBox"
        Me._folderGroupBox.Size = New System.Drawing.Size(669, 46)
        Me._folderGroupBox.TabIndex = 269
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
        '_openPDFCheckBox
        '
        Me._openPDFCheckBox.AutoSize = True
        Me._openPDFCheckBox.Checked = True
        Me._openPDFCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me._openPDFCheckBox.Location = New System.Drawing.Point(515, 124)
        Me._openPDFCheckBox.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me._openPDFCheckBox.Name = "_openPDFCheckBox"
        Me._openPDFCheckBox.Size = New System.Drawing.Size(152, 16)
        Me._openPDFCheckBox.TabIndex = 270
        Me._openPDFCheckBox.Text = "作成後にPDFファイルを開く"
        Me._openPDFCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoGyosei)
        Me.GroupBox3.Controls.Add(Me.rdoFENLANIX)
        Me.GroupBox3.Location = New System.Drawing.Point(512, 233)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(6, 8, 3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(171, 65)
        Me.GroupBox3.TabIndex = 271
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PDF出力ファイル設定"
        Me.GroupBox3.Visible = False
        '
        'rdoGyosei
        '
        Me.rdoGyosei.AutoSize = True
        Me.rdoGyosei.Location = New System.Drawing.Point(23, 40)
        Me.rdoGyosei.Name = "rdoGyosei"
        Me.rdoGyosei.Size = New System.Drawing.Size(130, 16)
        Me.rdoGyosei.TabIndex = 69
        Me.rdoGyosei.Text = "行政用(必要に応じて)"
        Me.rdoGyosei.UseVisualStyleBackColor = True
        '
        'rdoFENLANIX
        '
        Me.rdoFENLANIX.AutoSize = True
        Me.rdoFENLANIX.Checked = True
        Me.rdoFENLANIX.Location = New System.Drawing.Point(23, 18)
        Me.rdoFENLANIX.Name = "rdoFENLANIX"
        Me.rdoFENLANIX.Size = New System.Drawing.Size(85, 16)
        Me.rdoFENLANIX.TabIndex = 69
        Me.rdoFENLANIX.TabStop = True
        Me.rdoFENLANIX.Text = "ERI用(必須)"
        Me.rdoFENLANIX.UseVisualStyleBackColor = True
        '
        'pnlAndLng
        '
        Me.pnlAndLng.Controls.Add(Me.Label2)
        Me.pnlAndLng.Controls.Add(Me.Label1)
        Me.pnlAndLng.Location = New System.Drawing.Point(498, 304)
        Me.pnlAndLng.Name = "pnlAndLng"
        Me.pnlAndLng.Size = New System.Drawing.Size(194, 72)
        Me.pnlAndLng.TabIndex = 274
        Me.pnlAndLng.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(13, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 12)
        Me.Label2.TabIndex = 275
        Me.Label2.Text = "の内容も入力、出力してください。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(0, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 12)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "※評価・長期一体申請の場合は長期"
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(512, 159)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(0, 15)
        Me.lblMessage.TabIndex = 275
        '
        'lbl_errmsg
        '
        Me.lbl_errmsg.AutoSize = True
        Me.lbl_errmsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_errmsg.ForeColor = System.Drawing.Color.Blue
        Me.lbl_errmsg.Location = New System.Drawing.Point(512, 193)
        Me.lbl_errmsg.Name = "lbl_errmsg"
        Me.lbl_errmsg.Size = New System.Drawing.Size(0, 12)
        Me.lbl_errmsg.TabIndex = 276
        '
        'OutputPDFWorkPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 536)
        Me.Controls.Add(Me.lbl_errmsg)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.pnlAndLng)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me._openPDFCheckBox)
        Me.Controls.Add(Me._folderGroupBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._outputPDFButton)
        Me.Name = "OutputPDFWorkPage"
        Me.Text = "OutputPDFWorkPage"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me._folderGroupBox.ResumeLayout(False)
        Me._folderGroupBox.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlAndLng.ResumeLayout(False)
        Me.pnlAndLng.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _outputPDFButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents _folderGroupBox As System.Windows.Forms.GroupBox
    Private WithEvents _exportFolderPathRefButton As System.Windows.Forms.Button
    Private WithEvents _exportFolderPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _openPDFCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoGyosei As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFENLANIX As System.Windows.Forms.RadioButton
    Friend WithEvents _pdfTreeView As TreeViewEx
    Friend WithEvents pnlAndLng As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lbl_errmsg As System.Windows.Forms.Label
End Class
End Namespace

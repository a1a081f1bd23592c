Namespace ZALRETRA
Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    Friend WithEvents _statusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents _menuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents _fileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _newToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _openToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _saveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _exitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _optionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _helpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _aboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _newToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _openToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _saveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents accessHistryStartSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _clientAreaPanePanel As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _modeDesignToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _modeConstructionToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _modeLongTermToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _saveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents _nonDocumentPanel As System.Windows.Forms.Panel
    Friend WithEvents _historyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _helpToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _dummyTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents _helpFENLANIXWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _helpToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _documentPanel As System.Windows.Forms.Panel
    Friend WithEvents _mainSpritContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents _workPagePanePanel As System.Windows.Forms.Panel
    Friend WithEvents _projectInformationToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _projectNameTitleToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _projectNameToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _buildMethodTitleToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _buidMethodToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _structureTitleToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _structureToolStripLabel As System.Windows.Forms.ToolStripLabel
    Private WithEvents _workPagesToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents _freeContentsPanel As System.Windows.Forms.Panel
    Friend WithEvents _closeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _scaleToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents _scaleToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _currentModePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _modifyPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _projectInformationGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _structureTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _projectNameTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _constructionMethodTitleLabel As System.Windows.Forms.Label
    Friend WithEvents _projectNameLabel As System.Windows.Forms.Label
    Friend WithEvents _constructionMethodLabel As System.Windows.Forms.Label
    Friend WithEvents _structureLabel As System.Windows.Forms.Label
    Friend WithEvents _modelTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _structureTypeLabel As System.Windows.Forms.Label
    Friend WithEvents _qualityGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents rdoQualityInspect As System.Windows.Forms.RadioButton
    Friend WithEvents _qualityButton As System.Windows.Forms.Button
    Friend WithEvents btnNumQuality As System.Windows.Forms.Button
    Friend WithEvents rdoQualityInspectModify As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
End Namespace

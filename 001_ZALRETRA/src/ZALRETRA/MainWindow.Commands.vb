' Connects menu items, toolbar buttons and plain buttons to command objects kept in their Tag,
' runs a command on click, and then refreshes the title, the mode buttons, the tool strip state
' and the save controls. Opening goes through OpenDocument, which stores the current page and asks
' DocumentCloseValidation about unsaved changes. It then loads either a new or template document,
' by way of a temporary file, or an existing file, and resets the last selected page of every
' mode. RefreshOperationMode keeps OperationMode within what the active document's properties
' allow. PostOpenDocument defers an open to WndProc through a posted window message. The
' isOpenDocument flag, set by OpenDocument and cleared and read by the click handlers, decides
' when save controls are switched off, and Option Compare Text makes all string comparisons here
' case-insensitive.
Option Compare Text

Imports ZALRETRA.UserControlObjects
Imports ZALRETRA.WorkPageObjects
Imports Belsara.BaseCollections
Imports Belsara.FixedDataObjects

Namespace ZALRETRA
Partial Public Class MainWindow
	Inherits System.Windows.Forms.Form

#Region " メンバー変数 "

#End Region

#Region " メソッド "

	''' <summary>
	''' Returns True when the caller may go on to replace or close the active document: there is no
	''' active document, it has no unsaved changes, the user chose Yes and Save succeeded, or the
	''' user chose No in the three-button form. With yesno True only Yes/No is offered, and No then
	''' counts as a refusal, so it returns False. For example, yesno False with No gives True and
	''' the changes are left unsaved.
	''' </summary>
	Public Function DocumentCloseValidation(Optional ByVal yesno As Boolean = False) As Boolean
		DocumentCloseValidation = True
		If Me._documents.ActiveItem Is Nothing = False AndAlso Me._documents.ActiveItem.Saved = False Then
			Dim msg As String = "'" & Me._documents.ActiveItem.Text & "' の内容が変更されています。" & Environment.NewLine & Environment.NewLine & _
			"変更を保存しますか?"
			Dim dy As DialogResult = DialogResult.Cancel
			If yesno = False Then
				dy = MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
			Else
				dy = MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
			End If
			Select Case dy
				Case DialogResult.Yes
					' In long-term mode the template's AfterEdit runs for the last selected page
					' before Save, so the page's edits are applied before the file is written.
					If OperationMode.Equals(MainWindow.OperationModeKeys.長期優良) Then
						_root.ActiveDocument.TemplateLongTerm.AfterEdit(Me._lastSelectedWorkPageKeys.Item(OperationMode))
					End If
					' The file lock is released for the save and taken again afterward, whether or
					' not Save succeeded.
					Me._documents.ActiveItem.UnLockDocumentFile()
					If Me._documents.ActiveItem.Save() = False Then
						DocumentCloseValidation = False
					End If
					Me._documents.ActiveItem.LockDocumentFile()
				Case DialogResult.No
					If yesno Then
						DocumentCloseValidation = False
					End If
				Case DialogResult.Cancel
					DocumentCloseValidation = False
			End Select
		End If
	End Function

	''' <summary>
	''' 最近ファイルメニュークリック
	''' </summary>
	Private Sub fileAccessHistryMenuItem_Click(sender As System.Object, e As System.EventArgs)
		MenuClickPreRoutine()

		Dim m As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
		' The menu item's Tag holds the file path; passing newFile False makes a missing file
		' produce a warning instead of a new document.
		Me.OpenDocument(CStr(m.Tag), False)
	End Sub

	''' <summary>
	''' コマンドをコントロールのタグ、処理へ結び付け
	''' </summary>
	Protected Sub InitializeMenuAndToolButtons()
		' Click handlers read the command back from Tag, so a control whose Tag is not a Command
		' does nothing when clicked. One command can sit on several controls, for example New on
		' the menu item, the toolbar button and btnNew.
		Me._newToolStripMenuItem.Tag = _root.Commands.New

		Me._openToolStripMenuItem.Tag = _root.Commands.Open
		Me._closeToolStripMenuItem.Tag = _root.Commands.Close
		Me._saveToolStripButton.Tag = _root.Commands.Save
		Me._saveAsToolStripMenuItem.Tag = _root.Commands.SaveAs

		Me._exitToolStripMenuItem.Tag = _root.Commands.Exit
		Me._optionToolStripMenuItem.Tag = _root.Commands.Option

		Me._helpFENLANIXWebsiteToolStripMenuItem.Tag = _root.Commands.HomePage
		Me._agencySearchToolStripMenuItem.Tag = _root.Commands.AgencySearch
		Me._historyToolStripMenuItem.Tag = _root.Commands.History
		Me._manualToolStripMenuItem.Tag = _root.Commands.OpenManual
		Me._aboutToolStripMenuItem.Tag = _root.Commands.About

		''ツールバー
		Me._newToolStripButton.Tag = _root.Commands.New
		Me._openToolStripButton.Tag = _root.Commands.Open
		Me._saveToolStripMenuItem.Tag = _root.Commands.Save

		Me._AuthorizedNumberToolStripButton.Tag = _root.Commands.AuthorizedNumber
		Me._referToolStripButton.Tag = _root.Commands.Reference
		Me._BelsToolStripButton.Tag = _root.Commands.Bels
		Me._ERIENEToolStripButton.Tag = _root.Commands.ERIENE
		Me._LiquefactionButton.Tag = _root.Commands.Liquefaction


		' btnNew and btnOpen are plain Buttons, not items of _toolStripItems, so they are wired
		' here directly.
		Me.btnNew.Tag = _root.Commands.New
		AddHandler Me.btnNew.Click, AddressOf _menuButton_Click
		Me.btnOpen.Tag = _root.Commands.Open
		AddHandler Me.btnOpen.Click, AddressOf _menuButton_Click

		''ZoomIn
		Me._zoomInToolStripButton.Tag = _root.Commands.ZoomIn
		Me._zoomOutToolStripButton.Tag = _root.Commands.ZoomOut

		''印刷
		Me._outputPDFToolStripButton.Tag = _root.Commands.OutputPDFSinglePage

		''イベントの紐付け
		For Each item As ToolStripItem In _toolStripItems
			' The handler depends on the item type: menu items go to _menuItem_Click, tool buttons
			' to toolButton_Click, and split buttons to _menuButton_Click. Other item types get no
			' handler.
			If TypeOf (item) Is ToolStripMenuItem Then
				Dim mitem As ToolStripMenuItem = CType(item, ToolStripMenuItem)
				AddHandler mitem.Click, AddressOf _menuItem_Click
			ElseIf TypeOf (item) Is ToolStripButton Then
				Dim titem As ToolStripButton = CType(item, ToolStripButton)
				AddHandler titem.Click, AddressOf toolButton_Click
			ElseIf TypeOf (item) Is ToolStripSplitButton Then
				If TypeOf (item) Is ToolStripButton OrElse TypeOf (item) Is ToolStripSplitButton Then
					Dim titem As ToolStripItem = CType(item, ToolStripItem)
					AddHandler titem.Click, AddressOf _menuButton_Click
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' 全てのツールストリップの表示・有効を更新します
	''' </summary>
	Public Sub RefreshToolStripItems()
		CommandObjects.Command.RefreshToolStripItems(Me._toolStripItems)
	End Sub

	''' <summary>
	''' メニュー項目押下
	''' </summary>
	Private Sub _menuItem_Click(sender As System.Object, e As System.EventArgs)
		' The command comes from the Tag of either a Button or a ToolStripItem. It runs only when
		' it is visible and enabled and the active work page allows leaving. _closed is checked
		' afterwards because a command can close the window, and refreshing a closed form must be
		' avoided.
		Dim cmd As CommandObjects.Command = Nothing
		If TypeOf sender Is System.Windows.Forms.Button Then
			Dim wk As Button = TryCast(sender, Button)
			If wk IsNot Nothing AndAlso wk.Tag IsNot Nothing AndAlso TypeOf wk.Tag Is CommandObjects.Command Then
				cmd = CType(wk.Tag, CommandObjects.Command)
			End If
		Else
			Dim wk As System.Windows.Forms.ToolStripItem = TryCast(sender, System.Windows.Forms.ToolStripItem)
			If wk IsNot Nothing AndAlso wk.Tag IsNot Nothing AndAlso TypeOf wk.Tag Is CommandObjects.Command Then
				cmd = CType(wk.Tag, CommandObjects.Command)
			End If
		End If
		If cmd IsNot Nothing AndAlso cmd.Visible AndAlso cmd.Enabled Then
			''移動をサポート
			If Me.BeforeMoveActiveWorkPage(cmd) = False Then Exit Sub
			''クリック処理
			cmd.Click()
			If _closed = False Then
				Me.RefreshTitle()
				Me.RefreshToolStripItems()
			End If
		End If

		' This runs even when the command was not executed (hidden, disabled or refused by the
		' page), and isOpenDocument then holds whatever the last OpenDocument left there.
		If cmd IsNot Nothing Then
			' Save controls are turned off after "新規作成" or when the last open left no document
			' open. Clicks from the save and save-as menu items are left out.
			If (cmd.Text = "新規作成" OrElse isOpenDocument = False) AndAlso sender.name <> "_saveToolStripMenuItem" AndAlso sender.name <> "_saveAsToolStripMenuItem" Then
				enableSave(False)
			End If
		End If
	End Sub

	''' <summary>
	''' 移動をサポートするコマンドを行う場合の事前処理
	''' </summary>
	''' <param name="cmd"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function BeforeMoveActiveWorkPage(cmd As CommandObjects.Command) As Boolean
		' Returns False only when the command is none of option, about, history or home page, a
		' document is active, it has an active work page, and that page's CanLeave returns False.
		' Those four commands never ask the page. For example, Save on a page whose CanLeave is
		' False returns False and the click is dropped.
		BeforeMoveActiveWorkPage = True
		If TypeOf (cmd) IsNot CommandObjects.OptionCommand AndAlso _
 TypeOf (cmd) IsNot CommandObjects.AboutCommand AndAlso _
 TypeOf (cmd) IsNot CommandObjects.HistoryCommand AndAlso _
 TypeOf (cmd) IsNot CommandObjects.HomePageCommand AndAlso _
 _root.ActiveDocument IsNot Nothing Then
			''注意:
			''ワークページが未生成でコマンドを実行する場合がある。
			If _root.ActiveWorkPage IsNot Nothing Then
				If _root.ActiveWorkPage.CanLeave() = False Then Return False
			End If
		End If
	End Function

	''' <summary>
	''' ツールバー ボタン押下
	''' </summary>
	Private Sub toolButton_Click(sender As System.Object, e As System.EventArgs)
		' Before the command runs, the current mode's template gets AfterEdit for its last
		' selected page: design and long-term only, construction has no such step. Afterwards the
		' title, mode and tool strip are refreshed.
		Dim item As ToolStripItem = TryCast(sender, ToolStripItem)
		If item IsNot Nothing AndAlso item.Tag IsNot Nothing AndAlso Not item.Tag.GetType Is GetType(String) Then
			''移動をサポート
			If Me.BeforeMoveActiveWorkPage(CType(item.Tag, CommandObjects.Command)) Then
				Select Case OperationMode
					Case MainWindow.OperationModeKeys.設計評価
						_root.ActiveDocument.TemplateDesign.AfterEdit(Me._lastSelectedWorkPageKeys.Item(OperationMode))
					Case MainWindow.OperationModeKeys.長期優良
						_root.ActiveDocument.TemplateLongTerm.AfterEdit(Me._lastSelectedWorkPageKeys.Item(OperationMode))
				End Select

				' OpenDocument sets this to True when it ends with a document open. Clearing it before
				' Click means that afterwards it shows whether this command ran such an open.
				Me.isOpenDocument = False

				''クリック処理
				CType(item.Tag, CommandObjects.Command).Click()
				If _closed = False Then
					Me.RefreshTitle()
					RefreshOperationMode()
					Me.RefreshToolStripItems()
					' Save stays off after a new document, an open that left no document open, or any
					' command that ran no open. The save button itself is left out.
					If (sender Is _newToolStripButton Or Me.isOpenDocument = False) And Not sender Is _saveToolStripButton Then
						enableSave(False)
					End If
				End If


				' OperationMode is read after Click here, so this follows any mode change the
				' command itself made.
				If OperationMode.Equals(MainWindow.OperationModeKeys.長期優良) Then
					_root.ActiveDocument.TemplateLongTerm.AfterEdit(Me._lastSelectedWorkPageKeys.Item(OperationMode))

					If _closed = False Then
						Me.RefreshTitle()
						RefreshOperationMode()
						Me.RefreshToolStripItems()
						If (sender Is _newToolStripButton Or Me.isOpenDocument = False) And Not sender Is _saveToolStripButton Then
							enableSave(False)
						End If
					End If
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' メニューボタン押下
	''' </summary>
	Private Sub _menuButton_Click(sender As System.Object, e As System.EventArgs)
		' Unlike the other two handlers, this one has no leave check, no Visible/Enabled check and
		' no save-control handling; the tagged command simply runs.
		Dim btn As Button = TryCast(sender, Button)
		If btn IsNot Nothing AndAlso btn.Tag IsNot Nothing AndAlso Not btn.Tag.GetType Is GetType(String) Then
			CType(btn.Tag, CommandObjects.Command).Click()

			If _closed = False Then
				Me.RefreshTitle()
				RefreshOperationMode()
				Me.RefreshToolStripItems()
			End If
		End If
	End Sub

	''' <summary>
	''' 保存メニュー/ボタンの遷移制御
	''' </summary>
	''' <remarks></remarks>
	Private Sub enableSave(ByVal isEnabled As Boolean)
		' The save button, save menu item and save-as menu item are always switched together.
		Me._saveToolStripButton.Enabled = isEnabled
		Me._saveToolStripMenuItem.Enabled = isEnabled
		Me._saveAsToolStripMenuItem.Enabled = isEnabled
	End Sub

	''' <summary>
	''' 作業パスの状態を更新します
	''' </summary>
	Public Sub RefreshOperationMode(Optional ByVal wp As WorkPage = Nothing)
		' Mode buttons follow the document's selection flags. An invalid current mode falls back
		' in a fixed order: design, then construction, then long-term, else 申請対象未選択. For example,
		' mode 長期優良 with only IsConstructionSelected True becomes 建設評価.
		If _root.ActiveDocument IsNot Nothing Then
			_modeDesignToolStripButton.Enabled = _root.ActiveDocument.Properties.IsDesignSelected
			_modeConstructionToolStripButton.Enabled = _root.ActiveDocument.Properties.IsConstructionSelected
			_modeLongTermToolStripButton.Enabled = _root.ActiveDocument.Properties.IsLongTermSelected
		Else
			_modeDesignToolStripButton.Enabled = False
			_modeConstructionToolStripButton.Enabled = False
			_modeLongTermToolStripButton.Enabled = False
		End If

		If _root.ActiveDocument Is Nothing Then
			Me.OperationMode = MainWindow.OperationModeKeys.物件未選択
		Else
			Dim invalidOP As Boolean = False

			Select Case OperationMode
				Case MainWindow.OperationModeKeys.設計評価
					invalidOP = Not _root.ActiveDocument.Properties.IsDesignSelected
				Case MainWindow.OperationModeKeys.建設評価
					invalidOP = Not _root.ActiveDocument.Properties.IsConstructionSelected
				Case MainWindow.OperationModeKeys.長期優良
					invalidOP = Not _root.ActiveDocument.Properties.IsLongTermSelected
				Case Else
					' Any other mode, such as 物件未選択 right after OpenDocument, counts as invalid,
					' so an open document is always moved to its first allowed mode.
					invalidOP = True
			End Select
			''現在の状態が禁止されていれば、状態の移行を行う
			If invalidOP Then
				If _modeDesignToolStripButton.Enabled Then
					Me.OperationMode = MainWindow.OperationModeKeys.設計評価
				ElseIf _modeConstructionToolStripButton.Enabled Then
					Me.OperationMode = MainWindow.OperationModeKeys.建設評価
				ElseIf _modeLongTermToolStripButton.Enabled Then
					Me.OperationMode = MainWindow.OperationModeKeys.長期優良
				Else
					Me.OperationMode = MainWindow.OperationModeKeys.申請対象未選択
				End If
			End If

			ControlExcelExportToolStripMenuItem()
			ControlToolStripItems()
		End If

		Me.RefreshTitle()
		Me.RefreshProjectInformation()
		' Save is switched on at the end every time, so callers that want it off call
		' enableSave(False) after this, as the click handlers and OpenDocument do.
		Me.enableSave(True)
	End Sub

	''' <summary>
	''' アプリケーション名称(バージョン付き)をリフレッシュ
	''' </summary>
	Public Sub RefreshTitle()
		' The title is the assembly's product attribute, then a dash suffix for the mode when a
		' document is open, then " (ver." with Application.ProductVersion. For 長期優良 the suffix
		' depends on ApplicationDtStyle: 旧基準 gives one text, any other style the other. The icon
		' also switches on whether a document is open.
		Dim t As String = CType(System.Attribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly, GetType(System.Reflection.AssemblyProductAttribute)), System.Reflection.AssemblyProductAttribute).Product
		If _root.ActiveDocument IsNot Nothing Then
			Select Case Me.OperationMode
				Case MainWindow.OperationModeKeys.設計評価
					t &= " - 設計性能評価"
				Case MainWindow.OperationModeKeys.建設評価
					t &= " - 建設住宅評価"
				Case MainWindow.OperationModeKeys.長期優良
					If _root.ActiveDocument.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.旧基準 Then
						t &= " - 長期優良住宅(技術的審査)"
					Else
						t &= " - 長期確認(長期使用構造等の確認)"
					End If
			End Select
			Me.Icon = My.Resources.ZALRETRA_Doc
		Else
			Me.Icon = My.Resources.戸建申請ツール
		End If
		t &= " (ver." & Application.ProductVersion & ")"
		Me.Text = t
	End Sub

	''' <summary>
	''' プロジェクト情報を現在の状態に更新します
	''' </summary>
	Private Sub RefreshProjectInformation()
		' None values are shown as "-". With no document, this also disables all mode buttons and
		' sets 物件未選択, like RefreshOperationMode.
		If _root.ActiveDocument IsNot Nothing Then
			Me._projectNameToolStripLabel.Text = _root.ActiveDocument.Properties.SubjectName
			If _root.ActiveDocument.Properties.ConstructionMethod <> DocumentObjects.ConstructionMethodKeys.None Then
				Me._buidMethodToolStripLabel.Text = _root.ActiveDocument.Properties.ConstructionMethod.ToString
			Else
				Me._buidMethodToolStripLabel.Text = "-"
			End If
			If _root.ActiveDocument.Overview.GetConstructionDetailType <> Belsara.FixedDataObjects.ConstructionDetailTypeKeys.None Then
				Me._structureToolStripLabel.Text = FixedDatas.ConstructionDetailTypes.Item(_root.ActiveDocument.Overview.GetConstructionDetailType).Text
			Else
				Me._structureToolStripLabel.Text = "-"
			End If
		Else
			Me._projectNameToolStripLabel.Text = "-"
			Me._buidMethodToolStripLabel.Text = "-"
			Me._structureToolStripLabel.Text = "-"
			_modeDesignToolStripButton.Enabled = False
			_modeConstructionToolStripButton.Enabled = False
			_modeLongTermToolStripButton.Enabled = False
			Me.OperationMode = MainWindow.OperationModeKeys.物件未選択
		End If
	End Sub

	Public Sub RefreshButtonState()
		Dim h As DocumentObjects.Document = _root.ActiveDocument
		RefreshProjectInformation()
	End Sub


	''' <summary>
	''' ファイルを開きます。
	''' </summary>
	''' <param name="filePath">ファイルパス</param>
	''' <param name="newFile">新規ファイルの場合、True</param>
	''' <returns>成功の時、True</returns>
	Public Function OpenDocument(ByVal filePath As String, ByVal newFile As Boolean) As Boolean
		Dim result As Boolean = False

		' The active page is stored first, so its edits are in the document before the Saved check
		' below and before the save prompt.
		If _root.ActiveDocument IsNot Nothing Then
			If _root.ActiveDocument.ActiveWorkPage IsNot Nothing Then
				_root.ActiveDocument.ActiveWorkPage.StorePage()
			End If
		End If

		' Reopening the path of the active document (compared case-insensitively) returns False
		' with no prompt only when it is saved. An unsaved one goes on to the prompt and, if
		' changes are discarded, is read again from disk.
		If filePath.Length > 0 AndAlso _root.ActiveDocument IsNot Nothing AndAlso LCase(_root.ActiveDocument.FilePath) = LCase(filePath) AndAlso _root.ActiveDocument.Saved Then
			''同一ドキュメント
			Return False
		End If

		' When the user cancels or the save fails, nothing is opened and result stays False.
		If Me.DocumentCloseValidation() <> False Then
			If _root.ActiveDocument IsNot Nothing Then
				_root.ActiveDocument.UnLockDocumentFile()
			End If
			Dim doc As DocumentObjects.Document = Nothing

			If newFile Then
				' A new document is saved to a fresh temporary file, closed and opened again from
				' that file, and its FilePath is then cleared. The user therefore sees a document
				' without a path, while its data come from the temporary file. If AddFile returns
				' Nothing, the added document is used as it is.
				doc = Me._documents.Add()

				''注)Document.Save内でRootからTemporaryFiles.AddFile-RegisteredTemporaryFileDataを利用する
				Dim tf As TemporaryFile = Me._root.TemporaryFiles.AddFile()
				If tf IsNot Nothing Then
					''内部の不測の事態対応
					Me._documents.NameNumber -= 1
					doc.FilePath = tf.FullPath
					doc.TempFilePath = tf.FullPath
					''共通設定
					If (_root.CommonData.RegisteredCompanies.Count = 0) Then
						' Common settings are imported from ZALRETRA_Common.ini only while no
						' companies are registered yet.
						doc.ApplicationSummary.ImportOldVersionData(_root, _root.AppConfig.CommonFilePath & "\ZALRETRA_Common.ini")
					End If
					doc.Save()
					doc.Close(False)

					''保存ファイルを読み込み
					doc.TempFilePath = tf.FullPath
					doc = _documents.Open(tf.FullPath, tf.FullPath)
					''新規ファイル
					doc.FilePath = ""
				End If
			Else
				' An empty path or an existing file is opened. A result with an empty FilePath
				' counts as a template open and gets the same temporary-file round trip as a new
				' document. A missing file only shows a warning, and doc stays Nothing.
				If _
					filePath = "" Or _
					IO.File.Exists(filePath) Then
					doc = Me._documents.Open(filePath, "")
					If Not IsNothing(doc) AndAlso doc.FilePath.Length = 0 Then
						''新規状態(テンプレートオープン)
						Dim tf As TemporaryFile = Me._root.TemporaryFiles.AddFile()
						If tf IsNot Nothing Then
							''内部の不測の事態対応
							Me._documents.NameNumber -= 1
							doc.FilePath = tf.FullPath
							doc.TempFilePath = tf.FullPath
							doc.Save()
							doc.Close(False)

							''保存ファイルを読み込み
							doc.TempFilePath = tf.FullPath
							doc = _documents.Open(tf.FullPath, tf.FullPath)
							''新規ファイル
							doc.FilePath = ""
						End If
					End If
				Else
					System.Windows.Forms.MessageBox.Show("ファイルが見つかりません。" & Environment.NewLine & Environment.NewLine & "ファイル名: '" & filePath & "'", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
				End If
			End If
			' The old document is replaced in order: its page form is closed, it is unlocked and
			' closed, and the window is reset to ルート/物件未選択. Then the new document becomes active
			' and is marked saved. Every mode's last page is reset to Home before
			' RefreshOperationMode, because the mode handlers look these keys up by mode.
			If Not doc Is Nothing Then
				Me.Cursor = Cursors.WaitCursor
				If _documents.ActiveItem Is Nothing = False Then
					If _root.ActiveDocument.ActiveWorkPage Is Nothing = False Then
						_root.ActiveDocument.ActiveWorkPage.WorkPageForm.Close()
					End If
					_root.ActiveDocument.UnLockDocumentFile()
					_root.ActiveDocument.Close(False)

					Me.MainWindowState = MainWindowStateKeys.ルート
					Me.OperationMode = MainWindow.OperationModeKeys.物件未選択
				End If

				_documents.ActiveItem = doc
				_documents.ActiveItem.Saved = True

				_lastSelectedWorkPageKeys.Clear()
				_lastSelectedWorkPageKeys.Add(MainWindow.OperationModeKeys.設計評価, WorkPageKeys.Home)
				_lastSelectedWorkPageKeys.Add(MainWindow.OperationModeKeys.建設評価, WorkPageKeys.Home)
				_lastSelectedWorkPageKeys.Add(MainWindow.OperationModeKeys.長期優良, WorkPageKeys.Home)

				RefreshOperationMode()
				Me.RefreshToolStripItems()

				' RefreshOperationMode has just switched save on; a new file turns it off again,
				' while an opened file keeps it on.
				Me.enableSave(Not newFile)
				Me.RefreshButtonState()

				result = True
				Me.Cursor = Cursors.Default
			End If
		End If
		' A cancelled or failed open still counts as open while the current document stays open.
		isOpenDocument = result OrElse _root.ActiveDocument IsNot Nothing
		Return result
	End Function

	''' <summary>
	''' メインメニュー、固有メニュー表示の切り替え
	''' </summary>
	''' <param name="isMainMenu"></param>
	''' <remarks></remarks>
	Public Sub SwitchMainMenu(ByVal isMainMenu As Boolean)
	End Sub


	''' <summary>
	''' 選択肢によっては属する他の箇所を選択不可にする
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub EnableControl(sender As System.Object, e As System.EventArgs)
		' Only a button that becomes checked disables groups, and unchecking never enables them
		' again here. rdoPlanningModify and rdoBuildingModify disable _qualityGroupBox,
		' rdoQualityInspectModify disables both evaluation groups, and other names change nothing.
		Dim ob As RadioButton = CType(sender, RadioButton)
		Dim Flag As Boolean = ob.Checked
		Dim Name As String = ob.Name
		Select Case Name

			''''設計住宅
			Case Me.rdoPlanning.Name
				''この処理は元々不要だったので趣向的なものです
			Case Me.rdoPlanningModify.Name
				''ボタンからの発生の場合のみ処理する
				If Flag = True Then
					''項目の全独自処理
					Me._qualityGroupBox.Enabled = False
				End If
				''''建設住宅
			Case Me.rdoBuilding.Name
			Case Me.rdoBuildingModify.Name
				''ボタンからの発生の場合のみ処理する
				If Flag = True Then
					''項目の全独自処理
					Me._qualityGroupBox.Enabled = False
				End If
				''''工事監理
			Case Me.rdoQualityInspect.Name
			Case Me.rdoQualityInspectModify.Name
				''ボタンからの発生の場合のみ処理する
				If Flag = True Then
					''項目の全独自処理
					Me._evalPlanningGroupBox.Enabled = False
					Me._evalBildingGroupBox.Enabled = False
				End If
		End Select
	End Sub

	Private Sub On_ModeToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles _modeDesignToolStripButton.Click, _modeConstructionToolStripButton.Click, _modeLongTermToolStripButton.Click

		' Clicking the active mode only checks its button again. A real change first calls
		' AfterEdit for the old mode (design and long-term only). It then syncs the new mode's
		' template to its last page, activates that page and refreshes. For example, 設計評価 to 建設評価
		' runs TemplateDesign.AfterEdit, then SyncConstruction, then activates the construction
		' key's page.
		Dim tempMode As OperationModeKeys = OperationMode

		If sender Is _modeDesignToolStripButton Then
			OperationMode = OperationModeKeys.設計評価
		ElseIf sender Is _modeConstructionToolStripButton Then
			OperationMode = OperationModeKeys.建設評価
		ElseIf sender Is _modeLongTermToolStripButton Then
			OperationMode = OperationModeKeys.長期優良
		End If
		If OperationMode = tempMode Then
			Select Case OperationMode
				Case OperationModeKeys.設計評価
					_modeDesignToolStripButton.Checked = True
				Case OperationModeKeys.建設評価
					_modeConstructionToolStripButton.Checked = True
				Case OperationModeKeys.長期優良
					_modeLongTermToolStripButton.Checked = True
				Case Else

			End Select
		Else
			Select Case tempMode
				Case OperationModeKeys.設計評価
					_root.ActiveDocument.TemplateDesign.AfterEdit(Me._lastSelectedWorkPageKeys.Item(tempMode))
				Case OperationModeKeys.長期優良
					_root.ActiveDocument.TemplateLongTerm.AfterEdit(Me._lastSelectedWorkPageKeys.Item(tempMode))
			End Select
			Select Case _operationMode
				Case OperationModeKeys.設計評価
					_root.ActiveDocument.IndicationDesign.SetDefaultSelection()
					_root.ActiveDocument.TemplateDesign.SyncDesign(Me._lastSelectedWorkPageKeys.Item(Me._operationMode))
				Case OperationModeKeys.建設評価
					_root.ActiveDocument.TemplateConstruction.SyncConstruction(Me._lastSelectedWorkPageKeys.Item(Me._operationMode))
				Case OperationModeKeys.長期優良
					_root.ActiveDocument.TemplateLongTerm.SyncLongTerm(Me._lastSelectedWorkPageKeys.Item(Me._operationMode))
				Case Else
			End Select

			''ビューの切り替え
			_root.ActiveDocument.WorkPages(Me._lastSelectedWorkPageKeys.Item(_operationMode)).Activate(True)

			Me.RefreshOperationMode()
		End If
	End Sub

	Private Sub _designStartModifyButton_Click(sender As System.Object, e As System.EventArgs)

		' Modify design needs the design XML to exist. While the document has no FilePath the save
		' prompt repeats, so leaving SaveAs without a path asks again; No ends it. After
		' confirmation it only sets IsModifiedDesign and shows the marker picture box.
		If _root.ActiveDocument.Properties.IsDesignCreatedXML = False Then
			MessageBox.Show("申請ファイルが作成されていません。" & Microsoft.VisualBasic.ControlChars.CrLf & "変更設計申請は設計評価の申請ファイルを作成後に開始してください。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
		Else
			Do While _root.ActiveDocument.FilePath.Length = 0
				If MessageBox.Show("変更設計を開始するには物件ファイルを保存してください。", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
					_root.ActiveDocument.SaveAs()
				Else
					Exit Sub
				End If
			Loop
			If MessageBox.Show(_root.ActiveDocument.FilePath & Microsoft.VisualBasic.ControlChars.CrLf & "をコピーして変更設計申請用の物件ファイルを作成します。" & Microsoft.VisualBasic.ControlChars.CrLf & "よろしいですか?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
				_root.ActiveDocument.Properties.IsModifiedDesign = True
				_modifyPictureBox.Visible = True
			End If
		End If
	End Sub

	Private Sub _scaleToolStripComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _scaleToolStripComboBox.SelectedIndexChanged
		' The scale is applied only when the active page's form is an AutoGenerateWorkPageBase;
		' other pages ignore the combo box.
		If Me._root.ActiveWorkPage IsNot Nothing AndAlso TypeOf (Me._root.ActiveWorkPage.WorkPageForm) Is UserControlObjects.AutoGenerateWorkPageBase Then
			CType(Me._root.ActiveWorkPage.WorkPageForm, UserControlObjects.AutoGenerateWorkPageBase).ScaleValue = Me.ScaleValue
			Me.RefreshToolStripItems()
		End If
	End Sub
	''' <summary>
	''' 資料操作中のスケール値を取得
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public ReadOnly Property ScaleValue() As Double
		Get
			' Falls back to 1.0 when nothing is selected or the selected item is not a ZoomItem.
			Dim result As Double = 1.0
			If Me._scaleToolStripComboBox.SelectedItem IsNot Nothing AndAlso TypeOf (Me._scaleToolStripComboBox.SelectedItem) Is MainWindow.ZoomItem Then
				result = CType(Me._scaleToolStripComboBox.SelectedItem, MainWindow.ZoomItem).ScaleValue
			End If
			Return result
		End Get
	End Property

	Public ReadOnly Property ZoomComboBox As ToolStripComboBox
		Get
			Return Me._scaleToolStripComboBox
		End Get
	End Property

	Protected Property NextOpenFilePath() As String
	''' <summary>
	''' The path is stored and WM_OPENDOCUMENT is posted to this window. PostMessage returns at
	''' once, so the open runs later when the message loop hands the message to WndProc, after the
	''' caller has returned.
	''' </summary>
	Public Sub PostOpenDocument(ByVal filePath As String)
		''ルートへオープン依頼すると処理が二重発生するためメインウインドウへコマンドを発行する仕組みに変更
		'注意:_rootから直接OpenDocumentメソッドを呼ぶとイベントが2重に発行され不具合が発生する(原因不明)
		_root.MainWindow.NextOpenFilePath = filePath
		PostMessage(Me.Handle, WM_OPENDOCUMENT, IntPtr.Zero, IntPtr.Zero)
	End Sub
	Protected Overrides Sub WndProc( _
		ByRef m As System.Windows.Forms.Message)
		Select Case m.Msg
			Case WM_OPENDOCUMENT
				' With no document left open, the window is reset to root with no project selected
				' before the queued open runs. An open document keeps its mode unless OpenDocument
				' replaces it, which resets the window itself.
				If _root.ActiveDocument Is Nothing Then
					Me.MainWindowState = MainWindowStateKeys.ルート
					Me.OperationMode = MainWindow.OperationModeKeys.物件未選択
				End If
				' The stored path is cleared after use so that a later message cannot open it
				' again.
				Me.OpenDocument(NextOpenFilePath, False)
				NextOpenFilePath = ""
			Case Else
				MyBase.WndProc(m)
		End Select
	End Sub

	Private Sub _mainSpritContainer_SplitterMoved(sender As System.Object, e As System.Windows.Forms.SplitterEventArgs) Handles _mainSpritContainer.SplitterMoved
		RefreshImageLabelSize()
	End Sub
	''' <summary>
	''' パネル位置部分のイメージを更新
	''' </summary>
	Protected Sub RefreshImageLabelSize()

		''パネルコンテナーのサイズ変更後に呼び出すことで有効
		If Me._workPagesToolStrip.Items.Count > 0 Then
			' The first item takes the strip's width and keeps the resource image's aspect ratio.
			' For example, an image of 200x100 with a strip 300 wide gives 300 * (100 / 200) = 150
			' for the height. This only works after the container has been resized, hence the
			' SplitterMoved call.
			Dim np As New Size(My.Resources.設計住宅性能評価.Size)
			np.Width = Me._workPagesToolStrip.Width
			np.Height = CInt(np.Width * (My.Resources.設計住宅性能評価.Height / My.Resources.設計住宅性能評価.Width))
			Me._workPagesToolStrip.Items(0).Size = np
		End If
	End Sub
	''' <summary>
	''' エクセル出力の初期セットを行う
	''' </summary>
	Private Sub ControlExcelExportToolStripMenuItem()
		Select Case Me.OperationMode

		End Select
	End Sub


	Private Sub ControlToolStripItems()
	End Sub

#End Region

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Components are released only on an explicit dispose, and the base Dispose runs in
		' Finally so it still runs when components.Dispose throws.
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

End Class
End Namespace

' Holds one user master document: three collections of registered companies, authorized book
' numbers and liquefaction data, read from and written to an XML file whose root element carries
' DataID and DataVersion attributes. Open copies the file to a temporary file, parses it and
' checks the root name and ID. LoadDocument then hands each child of the Datas element to the
' matching collection. SaveDocument builds the same layout and writes it to a temporary file
' before copying that over the target. The owning CommonDatas tracks the active document, which
' Activate and Dispose keep in step, and Close saves when asked and then disposes.
Option Compare Text

Imports ZALRETRA
Imports Belsara.BaseCollections
Imports Belsara.Utilitys
Imports System.Windows.Forms

Namespace CommonDataObjects
#Region "リスト"
''' <summary>
''' マスターファイルの設定リスト<br/>
''' 設定が１つのファイル
''' </summary>
''' <remarks></remarks>
<Serializable>
Public Class CommonData
	Inherits CountKeyObjectItemBase(Of CommonDatas, CommonData)

	''' <summary>
	''' Set only while Activate runs; the owner's ActiveItem setter calls Activate on the new item,
	''' and this flag together with the owner's own guard stops that call from looping back.
	''' </summary>
	Protected activating As Boolean = False
	Protected _title As String = ""
	Protected _versionNum As String = ""
	Protected _text As String = ""
	Protected _filePath As String = ""
	Protected _fileReadOnly As Boolean = False
	''' <summary>
	''' Changed only by Close: Close(False) makes it True so Dispose skips the write-back. It is not
	''' serialized, so a deserialized document starts with it False.
	''' </summary>
	<NonSerialized> Private _discardOnDispose As Boolean = False

	Public Shared ReadOnly DefaultFileExtension As String = ".eriasu" '拡張子
	Public Shared ReadOnly Version_1_00_0000 As String = "1.00.0000" 'このバージョン以降で保存

	Public Shared ReadOnly CommonFileName As String = "ZALRETRA Common File"
	Public Shared ReadOnly AuthorizedNumberMasterFile As String = "ZALRETRA_Ninsyou.ini"

	Private _registeredCompanies As RegisteredCompanyCollection = Nothing
	Private _authorizeBookNumbers As AuthorizedBookNumberCollection = Nothing
	Private _aboutLiquefaction As AboutLiquefactionCollection = Nothing

	''' <summary>
	''' Each collection receives this document as its owner; Saved = True goes through the
	''' overridden setter and only stores _saved.
	''' </summary>
	Public Sub New(ByVal ownerCollection As CommonDatas, ByVal key As Integer)
		MyBase.New(ownerCollection, key)

		_registeredCompanies = New RegisteredCompanyCollection(Me)
		_authorizeBookNumbers = New AuthorizedBookNumberCollection(Me)
		_aboutLiquefaction = New AboutLiquefactionCollection(Me)

		Me.Saved = True
	End Sub

	''' <summary>
	''' An explicit dispose writes the document back to its current path, when it has one and
	''' Close(False) did not ask to discard changes, before detaching it, and Close reaches this
	''' through Dispose(True).
	''' </summary>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' _disposed is a base-class field; once it is True nothing in this method runs again.
		If Not _disposed Then
			' The finalizer path (disposing False) and a document that never had a path both skip
			' the write.
			If disposing AndAlso Not _discardOnDispose AndAlso _filePath.Length <> 0 Then
				Me.SaveDocument(_filePath)
			End If

			' Clearing the owner's active item raises ActiveItemChanged with a Nothing document,
			' so the owner no longer points at this document.
			If OwnerCollection.ActiveItem Is Me Then
				_ownerCollection.ActiveItem = Nothing
			End If

			MyBase.Dispose(disposing)
		End If
	End Sub

	Public Overridable ReadOnly Property Root() As Root
		Get
			Return _ownerCollection.Root
		End Get
	End Property

	Public Overridable Sub Activate()
		' Setting the owner's ActiveItem calls back into Activate; at that moment the owner has
		' not yet stored Me and activating is True, so the nested call returns at once.
		If Not (OwnerCollection.ActiveItem Is Me) AndAlso Not activating Then
			activating = True
			_ownerCollection.ActiveItem = Me
			activating = False
		End If
	End Sub

	''' <summary>
	''' Fields are assigned directly rather than through the FilePath and Text setters, so neither
	''' clears the other and _saved is left as it was.
	''' </summary>
	Public Overrides Sub Import(ByVal item As CommonData)
		MyBase.Import(item)

		_title = item._title
		_versionNum = item._versionNum
		_text = item.Text
		_filePath = item.FilePath

	End Sub

	Public Property FilePath() As String
		Get
			Return _filePath
		End Get
		Set(ByVal value As String)
			' Under Option Compare Text this comparison ignores case, so a path that differs only
			' in letter case counts as unchanged.
			If _filePath <> value Then
				_filePath = value
				' Example: "C:\Data\a.eriasu" sets Text to "a.eriasu"; _text is written directly
				' so the Text setter does not clear the path just set.
				_text = IO.Path.GetFileName(_filePath)
				_saved = False
			End If
		End Set
	End Property

	Public Property Text() As String
		Get
			Return _text
		End Get
		Set(ByVal value As String)
			If _text <> value Then
				_text = value
				' Renaming detaches the document from its file, so the next Save goes through
				' SaveAs.
				_filePath = ""
				_saved = False
			End If
		End Set
	End Property

	''' <summary>
	''' Read from the original file's attributes in Open and reset to False after a successful
	''' SaveDocument; Save will not write while it is True.
	''' </summary>
	Public ReadOnly Property FileReadOnly() As Boolean
		Get
			Return _fileReadOnly
		End Get
	End Property

	Public Overrides Property Saved() As Boolean
		Get
			Return True
		End Get
		Set(ByVal value As Boolean)
			_saved = value
		End Set
	End Property

	Public ReadOnly Property RegisteredCompanies() As RegisteredCompanyCollection
		Get
			Return _registeredCompanies
		End Get
	End Property

	Public ReadOnly Property AuthorizedBookNumbers() As AuthorizedBookNumberCollection
		Get
			Return _authorizeBookNumbers
		End Get
	End Property

	Public ReadOnly Property AboutLiquefaction() As AboutLiquefactionCollection
		Get
			Return _aboutLiquefaction
		End Get
	End Property

	''' <summary>
	''' プロジェクトファイルを開く
	''' </summary>
	''' <param name="filePath"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Friend Overloads Function Open(ByVal filePath As String) As Boolean
		' Each failure picks an OpenErrorType, but the caller sees only True or False. The checks
		' run in order: the file exists, the temporary copy is made, the copy is not empty, the
		' XML parses, and the root name and ID are accepted.
		Dim errType As OpenErrorType = OpenErrorType.Success
		Dim tempFile As TemporaryFile = Nothing

		If IO.File.Exists(filePath) Then
			' Checked on the original, because the temporary copy has its attributes reset to
			' Normal.
			_fileReadOnly = XmlTools.IsFileReadOnly(filePath)

			tempFile = Me.CopyTemporaryFile(filePath)
			If Not tempFile Is Nothing Then
				Dim info As IO.FileInfo = New IO.FileInfo(tempFile.FullPath)
				If info.Length > 0 Then

					Dim xmlDoc As Xml.XmlDocument = XmlTools.LoadXml(tempFile.FullPath)
					If Not xmlDoc Is Nothing Then

						Dim fileDataInfo As New FileTypeInfo()
						If GetFileDataInfo(xmlDoc, fileDataInfo) Then
							If Me.CanLoad(fileDataInfo) Then
								' Only the root name and ID decide whether loading happens;
								' DataVersion is passed on without being compared, and sections
								' LoadDocument cannot read are listed in its message box while
								' Open still returns True.
								Me.LoadDocument(fileDataInfo.DataVersion, xmlDoc)
							Else
								errType = OpenErrorType.FileTypeError
							End If
						Else
							errType = OpenErrorType.FileTypeError
						End If
					Else
						errType = OpenErrorType.LoadError
					End If
				Else
					errType = OpenErrorType.FileEmptyError
				End If
			Else
				errType = OpenErrorType.TemporaryCopyError
			End If
		Else
			errType = OpenErrorType.NonFileError
		End If

		' The path is recorded whatever the outcome; when Open returns False, CommonDatas.Open
		' drops this document instead of adding it.
		Me.FilePath = filePath

		If Not tempFile Is Nothing Then
			tempFile.OwnerCollection.Remove(tempFile)
			tempFile = Nothing
		End If

		If errType <> OpenErrorType.Success Then Return False
		Return True
	End Function

	''' <summary>
	''' Copy overwrites any file already at the temporary path, and the attributes are reset so a
	''' read-only source does not give a read-only copy. Any exception removes the temporary entry
	''' and returns Nothing, which Open reports as TemporaryCopyError.
	''' </summary>
	Protected Function CopyTemporaryFile(ByVal sourceFilePath As String) As TemporaryFile
		Dim tempFile As TemporaryFile = Nothing
		Try
			tempFile = Me.Root.TemporaryFiles.AddFile
			IO.File.Copy(sourceFilePath, tempFile.FullPath, True)
			IO.File.SetAttributes(tempFile.FullPath, IO.FileAttributes.Normal)
		Catch
			If Not tempFile Is Nothing Then
				tempFile.OwnerCollection.Remove(tempFile)
				tempFile = Nothing
			End If
		End Try

		Return tempFile
	End Function

	Protected Structure FileTypeInfo
		Public RootName As String
		Public DataID As String
		Public DataVersion As String
	End Structure

	''' <summary>
	''' ドキュメントの種類の情報を取得
	''' </summary>
	''' <param name="xmlDocument"></param>
	''' <param name="fileDataInfo"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Protected Function GetFileDataInfo(ByVal xmlDocument As Xml.XmlDocument, ByRef fileDataInfo As FileTypeInfo) As Boolean
		' A missing attribute makes Attributes(name) return Nothing, so reading Value throws; that
		' case and a missing document element both land in the Catch, which clears the structure
		' and returns False.
		Dim success As Boolean = True

		Try
			fileDataInfo.RootName = xmlDocument.DocumentElement.Name
			fileDataInfo.DataID = xmlDocument.DocumentElement.Attributes(FileTypes.IDName).Value
			fileDataInfo.DataVersion = xmlDocument.DocumentElement.Attributes(FileTypes.VersionName).Value
		Catch
			fileDataInfo = Nothing
			success = False
		End Try

		Return success
	End Function

	''' <summary>
	''' ロード可能かを確認
	''' </summary>
	''' <param name="fileDataInfo"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Protected Function CanLoad(ByVal fileDataInfo As FileTypeInfo) As Boolean
		Dim result As Boolean = False

		' Option Compare Text makes both comparisons case-insensitive: a root named
		' "usermasterdocument" with DataID "zalretra" is accepted.
		If fileDataInfo.RootName = FileTypes.RootName AndAlso fileDataInfo.DataID = FileTypes.ID Then
			result = True
		End If

		Return result
	End Function

	Protected Enum OpenErrorType
		Success
		NonFileError
		TemporaryCopyError
		LoadError
		FileTypeError
		ConvertError
		FileEmptyError
	End Enum

	''' <summary>
	''' ファイルタイプ
	''' </summary>
	''' <remarks></remarks>
	Protected NotInheritable Class FileTypes
		''' <summary>
		''' SaveDocument writes these values and CanLoad checks them; Version is written to every
		''' saved file but is not checked on load.
		''' </summary>
		Public Shared ReadOnly RootName As String = "UserMasterDocument"
		Public Shared ReadOnly IDName As String = "DataID"
		Public Shared ReadOnly ID As String = "ZALRETRA"
		Public Shared ReadOnly VersionName As String = "DataVersion"
		Public Shared ReadOnly Version As String = "0.90.0001"
		Private Sub New()
		End Sub
	End Class

	''' <summary>
	''' ノード名
	''' </summary>
	''' <remarks></remarks>
	Public NotInheritable Class XmlNodeName
		''' <summary>
		''' Element names shared by SaveDocument and LoadDocument; renaming one means files saved
		''' earlier no longer load that section.
		''' </summary>
		Public Shared ReadOnly Datas As String = "Datas"
		Public Shared ReadOnly ControlConfigs As String = "ControlConfigs"
		Public Shared ReadOnly Values As String = "Values"
		Public Shared ReadOnly 申請者 As String = "申請者"
		Public Shared ReadOnly 認定書番号 As String = "認定書番号"
		''' <summary>
		''' Declared without As, so it is typed Object; SaveDocument converts it with CType before
		''' CreateElement.
		''' </summary>
		Public Shared ReadOnly 地盤の液状化に関する事 = "地盤の液状化に関する事"
		Private Sub New()
		End Sub
	End Class

	Public Function Save() As Boolean
		Dim success As Boolean = False

		' A document with no path, new or renamed, goes to SaveAs; a read-only file only gets the
		' message and Save returns False.
		If _filePath.Length = 0 Then
			success = SaveAs()
		ElseIf Not _fileReadOnly Then 'ファイルの書き込みが許可されている場合
			success = SaveDocument(_filePath)
		Else 'ファイルの書き込みが許可されていない場合
			MessageBox.Show("'" & _filePath & "' は読み取り専用ですので、保存できません。" & Environment.NewLine & _
							"「名前を付けて保存」で新しいファイル名で保存してください。", _
							Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If

		Return success
	End Function

	Public Function SaveAs() As Boolean
		Dim success As Boolean = False

		Dim saveFilePath As String = Me.GetDefaultSaveFilePath()
		Dim saveFileDlg As New SaveFileDialog()
		' The FileOk handler keeps the dialog open while a read-only file is selected, so only a
		' writable path reaches SaveDocument.
		AddHandler saveFileDlg.FileOk, AddressOf SaveFileDialog_FileOk
		saveFileDlg.InitialDirectory = IO.Path.GetDirectoryName(saveFilePath)
		saveFileDlg.FileName = IO.Path.GetFileName(saveFilePath)
		saveFileDlg.DefaultExt = CommonData.DefaultFileExtension
		saveFileDlg.Filter = "ERI住宅性能評価申請書作成ツール（戸建住宅等） ユーザーマスターファイル (*" _
			& CommonData.DefaultFileExtension & ")|*" & CommonData.DefaultFileExtension

		If saveFileDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
			saveFilePath = saveFileDlg.FileName
		Else
			saveFilePath = ""
		End If

		saveFileDlg.Dispose()
		saveFileDlg = Nothing

		If saveFilePath.Length <> 0 Then
			success = Me.SaveDocument(saveFilePath)
		End If

		Return success
	End Function

	Public Function GetDefaultSaveFilePath() As String
		Dim defaultPath As String = ""
		If _filePath.Length = 0 Then
			' Example: CommonFilePath "C:\Data" gives "C:\Data\ZALRETRA Common File", and the next
			' line adds ".eriasu".
			Dim fileName As String = IO.Path.Combine(Me.Root.AppConfig.CommonFilePath, CommonFileName)
			If fileName.Length = 0 Then fileName = _text
			' Path.Combine returns the second path unchanged when it is rooted, so
			' CurrentFolderPath applies only when CommonFilePath is relative.
			defaultPath = IO.Path.Combine(Me.Root.AppConfig.CurrentFolderPath, fileName & DefaultFileExtension)
		Else
			defaultPath = _filePath
		End If

		Return defaultPath
	End Function

	Public Function GetDefaultSaveExcelFilePath() As String
		Dim fileName As String = TextTools.GetValidateFileName("dummy")
		If fileName.Length = 0 Then fileName = _text

		Return IO.Path.Combine(Me.Root.AppConfig.CurrentFolderPath, fileName & DefaultFileExtension)
	End Function

	Private Sub SaveFileDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

		Dim selectedPath As String = DirectCast(sender, SaveFileDialog).FileName

		If XmlTools.IsFileReadOnly(selectedPath) Then
			' Cancel keeps the dialog open so another name can be chosen.
			e.Cancel = True
			MessageBox.Show("'" & selectedPath & "' は読み取り専用ですので、保存できません。", Application.ProductName, _
							MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Return
		End If
	End Sub

#Region "読込処理"
	''' <summary>
	''' ドキュメントを読み込む処理
	''' </summary>
	''' <param name="version">ドキュメントのバージョン</param>
	''' <param name="xmlDocument">読み込み元のXMLドキュメント</param>
	''' <returns>True:読込成功</returns>
	''' <remarks></remarks>
	Protected Function LoadDocument(ByVal version As String, ByVal xmlDocument As Xml.XmlDocument) As Boolean
		Dim notLoaded As New List(Of String) '読み込めなかったデータのリスト

		' Only children of the Datas element are read; other root children and Datas children with
		' unknown names are ignored.
		For Each rootChildNode As Xml.XmlElement In xmlDocument.DocumentElement.ChildNodes
			If rootChildNode.Name = XmlNodeName.Datas Then
				'データの読み込み
				For Each dataNode As Xml.XmlElement In rootChildNode.ChildNodes
					' Each section loads in its own Try, so one failing section does not stop the
					' rest, and its name goes into notLoaded.
					Try
						Select Case dataNode.Name
							Case XmlNodeName.申請者
								_registeredCompanies.LoadXml(dataNode)
							Case XmlNodeName.認定書番号
								_authorizeBookNumbers.LoadXml(dataNode)
							Case XmlNodeName.地盤の液状化に関する事
								_aboutLiquefaction.LoadXml(dataNode)
						End Select
					Catch
						notLoaded.Add(dataNode.Name)
					End Try
				Next
			End If
		Next
		Me.Saved = True

		'エラーメッセージの表示
		If notLoaded.Count <> 0 Then
			Dim message As String = "次のデータは読み込めませんでした。" & Environment.NewLine & Environment.NewLine
			For Each dataName As String In notLoaded
				message &= "'" & dataName & "'" & Environment.NewLine
			Next
			MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If

		' False when any section failed, after the message has listed them.
		If notLoaded.Count <> 0 Then Return False
		Return True
	End Function
#End Region

#Region "保存処理"
	Protected Function SaveDocument(ByVal filePath As String) As Boolean
		' Builds UserMasterDocument with DataID and DataVersion attributes and a Datas element
		' holding the three sections in a fixed order. The XML is written to a temporary file and
		' then copied over the target, and any failure ends in one message and a False result.
		Dim xmlDoc As Xml.XmlDocument = XmlTools.CreateXmlDocument()

		'ルート要素の追加
		Dim rootElem As Xml.XmlElement = xmlDoc.CreateElement(FileTypes.RootName)
		xmlDoc.AppendChild(rootElem)

		'ドキュメントを一意に識別するためのID
		Dim attribToBeAppend As Xml.XmlAttribute = xmlDoc.CreateAttribute(FileTypes.IDName)
		attribToBeAppend.Value = FileTypes.ID
		rootElem.Attributes.Append(attribToBeAppend)

		'作成したエディタのバージョン
		attribToBeAppend = xmlDoc.CreateAttribute(FileTypes.VersionName)
		attribToBeAppend.Value = FileTypes.Version
		rootElem.Attributes.Append(attribToBeAppend)

		Dim datasNode As Xml.XmlElement = xmlDoc.CreateElement(XmlNodeName.Datas)
		Dim elem As Xml.XmlElement = xmlDoc.CreateElement(XmlNodeName.申請者)
		_registeredCompanies.AppendXml(elem)
		XmlTools.AppendElementIsChild(datasNode, elem)

		elem = xmlDoc.CreateElement(XmlNodeName.認定書番号)
		_authorizeBookNumbers.AppendXml(elem)
		XmlTools.AppendElementIsChild(datasNode, elem)

		elem = xmlDoc.CreateElement(CType(XmlNodeName.地盤の液状化に関する事, String))
		_aboutLiquefaction.AppendXml(elem)
		XmlTools.AppendElementIsChild(datasNode, elem)

		XmlTools.AppendElementIsChild(rootElem, datasNode)

		Dim ex As Exception = Nothing
		' If no temporary file can be made, ex is filled in below so the same failure message
		' appears.
		Dim tempFile As TemporaryFile = Me.Root.TemporaryFiles.AddFile()
		If Not tempFile Is Nothing Then
			Try
				xmlDoc.Save(tempFile.FullPath)

				'すでにファイルが存在する場合、上書き可能にする
				Dim targetExists As Boolean = IO.File.Exists(filePath)
				Dim fileAttrib As IO.FileAttributes = IO.FileAttributes.Normal
				' Example: a read-only target is switched to Normal, overwritten, then given its
				' stored ReadOnly attribute back, so the file keeps its attributes across the
				' save.
				If targetExists Then
					fileAttrib = IO.File.GetAttributes(filePath)
					IO.File.SetAttributes(filePath, IO.FileAttributes.Normal)
				End If
				'テンポラリーファイルから目的のファイルへコピー
				IO.File.Copy(tempFile.FullPath, filePath, True)
				'保存が終わったのでファイルは上書き不可の場合には戻す
				If targetExists Then
					IO.File.SetAttributes(filePath, fileAttrib)
				End If
			Catch ex
			End Try

			If ex Is Nothing Then
				' The FilePath setter sets _saved to False when the path changes, so Saved = True
				' has to come after it; a new path also renames Text to the file name.
				Me.FilePath = filePath
				_fileReadOnly = False '正常に保存できたので読み取り専用フラグをリセットする
				Me.Saved = True
			End If

			' The temporary file is removed whether the save succeeded or not.
			If Not tempFile Is Nothing Then
				tempFile.OwnerCollection.Remove(tempFile)
				tempFile = Nothing
			End If
		Else
			ex = New Exception("テンポラリファイルの作成失敗")
		End If

		If Not ex Is Nothing Then
			MessageBox.Show("'" & filePath & "' に保存できませんでした。" & Environment.NewLine _
							 & Environment.NewLine _
							 & ex.Message, _
							Application.ProductName, _
							MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If

		If Not ex Is Nothing Then Return False
		Return True
	End Function
#End Region
	''' <summary>
	''' ドキュメントをクローズする
	''' </summary>
	''' <returns>True:クローズ成功</returns>
	''' <remarks></remarks>
	Public Function Close() As Boolean
		Return Me.Close(True)
	End Function

	''' <summary>
	''' When a save is attempted and fails, the document stays open and Dispose is not called.
	''' </summary>
	Public Function Close(ByVal saveChanges As Boolean) As Boolean
		Dim success As Boolean = True

		If saveChanges AndAlso Not Me.Saved Then
			success = Me.Save()
		End If

		If success Then
			' Close(False) sets the discard flag so Dispose(True) does not write the file;
			' Close(True) lets Dispose write back to the current path again.
			_discardOnDispose = Not saveChanges
			Me.Dispose(True)
		End If

		Return success
	End Function

End Class
#End Region

#Region "イベント"
Public Delegate Sub CommonDatasEventHandler(ByVal sender As Object, ByVal e As CommonDataEventArgs)

''' <summary>
''' DocumentのEventArgs
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class CommonDataEventArgs
	Inherits EventArgs
	''' <summary>
	''' Also passed to ActiveItemChanged, which is declared As EventHandler, so those handlers
	''' receive it as EventArgs and must cast it to read Document.
	''' </summary>
	Protected _document As CommonData = Nothing

	''' <summary>
	''' イベント初期化
	''' </summary>
	''' <param name="document"></param>
	''' <remarks></remarks>
	Public Sub New(ByVal document As CommonData)
		_document = document
	End Sub

	''' <summary>
	''' Document
	''' </summary>
	''' <remarks></remarks>
	Public ReadOnly Property Document() As CommonData
		Get
			Return _document
		End Get
	End Property

End Class
#End Region

End Namespace

' Creates one command object for each menu action and each work page of the main window, and
' defines the File-menu command classes. The Commands constructor stores the Root first and then
' builds every command with itself as owner. The command classes here reach the main window, the
' active document and the dialogs through Me.Root. A work-page command can be found through its
' named field, through a Select Case lookup, or through a dictionary filled at construction, and
' the lookup and the dictionary do not cover the same keys. Each command class gives its label
' through Text, sometimes its availability through Enabled, and its action through Click.
Imports System.Windows.Forms
Imports ZALRETRA

Namespace CommandObjects

	Public Class Commands

#Region "コマンド定義"

		''' <summary>
		''' All fields are ReadOnly, so only the constructor can assign them. Each one it assigns is
		''' created once and shared for as long as this collection lives, so menus and toolbars that
		''' use the same field act on the same command object.
		''' </summary>
		Public ReadOnly [New] As NewCommand = Nothing
        Public ReadOnly Open As OpenCommand = Nothing
        Public ReadOnly Close As CloseCommand = Nothing
        Public ReadOnly Save As SaveCommand = Nothing
        Public ReadOnly SaveAs As SaveAsCommand = Nothing
        ''' <summary>
        ''' Declared as NewCommand, not as a separate type. The constructor builds it with
        ''' isProperty True, which changes only its label, not its action.
        ''' </summary>
        Public ReadOnly ProjectProperty As NewCommand = Nothing
        Public ReadOnly [Exit] As ExitCommand = Nothing
        Public ReadOnly [Option] As OptionCommand = Nothing
        Public ReadOnly LongtermExcelExport As ExcelExportCommand = Nothing
        Public ReadOnly HomePage As HomePageCommand = Nothing
        Public ReadOnly AgencySearch As AgencySearchCommand = Nothing
        Public ReadOnly OpenManual As OpenManualCommand = Nothing
        Public ReadOnly History As HistoryCommand = Nothing
        Public ReadOnly About As AboutCommand = Nothing
        Public ReadOnly AuthorizedNumber As AuthorizedNumberCommand = Nothing
        Public ReadOnly Reference As ReferenceCommand = Nothing
        Public ReadOnly Bels As BelsCommand = Nothing
        Public ReadOnly ERIENE As ERIENECommand = Nothing
        Public ReadOnly Liquefaction As LiquefactionCommand = Nothing
        ''' <summary>
        ''' ZoomIn and ZoomOut are the same class. The constructor tells them apart only by the
        ''' Boolean passed as the third argument.
        ''' </summary>
        Public ReadOnly ZoomIn As ZoomCommand = Nothing
        Public ReadOnly ZoomOut As ZoomCommand = Nothing
        Public ReadOnly OutputPDFSinglePage As OutputPDFSinglePageCommand = Nothing

        ''' <summary>
        ''' Each work-page command is bound to one WorkPageKeys value, given when the constructor
        ''' creates it. The lookup functions below map a key back to these fields.
        ''' </summary>
        Public ReadOnly Main_Planning As WorkPageCommand = Nothing
        Public ReadOnly Main_Building As WorkPageCommand = Nothing
        Public ReadOnly Main_Longlife As WorkPageCommand = Nothing
        Public ReadOnly Home As WorkPageCommand = Nothing
        Public ReadOnly Planning_Property As WorkPageCommand = Nothing
        Public ReadOnly Planning_Person As WorkPageCommand = Nothing
        Public ReadOnly Planning_Selection As WorkPageCommand = Nothing
        Public ReadOnly Planning_ReadVerify As WorkPageCommand = Nothing
        Public ReadOnly Planning_Application As WorkPageCommand = Nothing
        Public ReadOnly Planning_Separate As WorkPageCommand = Nothing
        Public ReadOnly Planning_Attorney As WorkPageCommand = Nothing
        Public ReadOnly Planning_Measurement As WorkPageCommand = Nothing
        Public ReadOnly Planning_MeasurementPdf As WorkPageCommand = Nothing
        Public ReadOnly Planning_Description As WorkPageCommand = Nothing
        Public ReadOnly Planning_SubDescription As WorkPageCommand = Nothing
        '----------------- 建設.
        Public ReadOnly Construction_Application As WorkPageCommand = Nothing
        Public ReadOnly Construction_Attorney As WorkPageCommand = Nothing
        Public ReadOnly Construction_MeasurementPdf As WorkPageCommand = Nothing
        Public ReadOnly ExcelExport As WorkPageCommand = Nothing
        '-----------------　長期.
        Public ReadOnly LongTerm_ExamineRequest As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_ExamineAttorney As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_AuthorizedApplication As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_AuthorizedApplicationAttorney As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_Description As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_DescriptionE As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_DescriptionG As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_SubDescriptionE As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_AuthorizedApplicationG As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_AuthorizedApplicationAttorneyG As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_MeasurementPdfE As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_SubDescription As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_MeasurementPdf As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_ExcelExport As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_ConfirmedApplication As WorkPageCommand = Nothing
        Public ReadOnly LongTerm_ConfirmedApplicationAttorney As WorkPageCommand = Nothing
        '---------------
        Public ReadOnly OutputPDF As WorkPageCommand = Nothing
        Public ReadOnly OutputXML As WorkPageCommand = Nothing
        Public ReadOnly StartModifyDesign As StartModifyCommand = Nothing
        Public ReadOnly StartModifyConstruction As StartModifyCommand = Nothing
        Public ReadOnly StartModifyLongTerm As StartModifyCommand = Nothing

        ''' <summary>
        ''' Maps a work-page key to its command for GetCommandFromWorkPageKey. It holds only the
        ''' keys added at the end of the constructor, not every work-page command declared above.
        ''' </summary>
        Protected _workPageCommandCollection As Dictionary(Of WorkPageKeys, Command) = Nothing
		''' <summary>
		''' Returned by the Root property. Every command reaches the application state through it,
		''' so it must be set before any command runs.
		''' </summary>
		Protected _root As Root = Nothing


		Public Sub New(ByVal root As Root)
			' Set before any command is created, so the Root property already returns this value
			' while the commands are being constructed.
			Me._root = root

			Me.[New] = New NewCommand(Me, My.Resources.NewDocument)
			Me.Open = New OpenCommand(Me, My.Resources.Open)
            Me.Close = New CloseCommand(Me, Nothing)
            Me.Save = New SaveCommand(Me, My.Resources.Save)
			Me.SaveAs = New SaveAsCommand(Me, My.Resources.SaveDocument)
            ' Reuses NewCommand with isProperty True. Its Text becomes the property label, while
            ' Click still calls the same OpenDocument as New.
            Me.ProjectProperty = New NewCommand(Me, My.Resources.Properties, True)
            Me.[Exit] = New ExitCommand(Me, Nothing)
            Me.[Option] = New OptionCommand(Me, Nothing)
            Me.LongtermExcelExport = New ExcelExportCommand(Me, Nothing)
            Me.HomePage = New HomePageCommand(Me, Nothing)
            Me.AgencySearch = New AgencySearchCommand(Me, Nothing)
            Me.OpenManual = New OpenManualCommand(Me, My.Resources.pdficon_small)
            Me.History = New HistoryCommand(Me, My.Resources.DocumentText)
            Me.About = New AboutCommand(Me, Nothing)
            Me.AuthorizedNumber = New AuthorizedNumberCommand(Me, Nothing)
            Me.Reference = New ReferenceCommand(Me, Nothing)
            Me.Bels = New BelsCommand(Me, Nothing)
            Me.ERIENE = New ERIENECommand(Me, Nothing)
            Me.Liquefaction = New LiquefactionCommand(Me, Nothing)
            ' The only difference between ZoomIn and ZoomOut is the third argument, False for
            ' ZoomIn and True for ZoomOut.
            Me.ZoomIn = New ZoomCommand(Me, Nothing, False)
            Me.ZoomOut = New ZoomCommand(Me, Nothing, True)
            Me.OutputPDFSinglePage = New OutputPDFSinglePageCommand(Me, My.Resources.pdficon_small)

            ' Work-page commands get no image. Each receives the WorkPageKeys value it stands for,
            ' which is the same key used for it in the dictionary and in the Select Case below.
            Me.Home = New WorkPageCommand(Me, Nothing, WorkPageKeys.Home)
            Me.Planning_Person = New WorkPageCommand(Me, Nothing, WorkPageKeys.申請者等の概要)
            Me.Planning_Property = New WorkPageCommand(Me, Nothing, WorkPageKeys.申請物件概要)
            Me.Planning_Selection = New WorkPageCommand(Me, Nothing, WorkPageKeys.申請内容の選択等)
            Me.Planning_Measurement = New WorkPageCommand(Me, Nothing, WorkPageKeys.等級評価方法)
            Me.Planning_ReadVerify = New WorkPageCommand(Me, Nothing, WorkPageKeys.建築確認申請物件読込)
            Me.Planning_Application = New WorkPageCommand(Me, Nothing, WorkPageKeys.設計_申請書)
            Me.Planning_Attorney = New WorkPageCommand(Me, Nothing, WorkPageKeys.設計_委任状)
            Me.Planning_MeasurementPdf = New WorkPageCommand(Me, Nothing, WorkPageKeys.設計_評価方法)
            Me.Planning_Description = New WorkPageCommand(Me, Nothing, WorkPageKeys.設計_設計内容説明書)
            Me.Planning_SubDescription = New WorkPageCommand(Me, Nothing, WorkPageKeys.設計_設計内容説明書_混構造)
            Me.Construction_Application = New WorkPageCommand(Me, Nothing, WorkPageKeys.建設_申請書)
            Me.Construction_Attorney = New WorkPageCommand(Me, Nothing, WorkPageKeys.建設_委任状)
            Me.ExcelExport = New WorkPageCommand(Me, Nothing, WorkPageKeys.建設_エクセル出力)
            Me.LongTerm_ExamineRequest = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_技術的審査依頼書)
            Me.LongTerm_ExamineAttorney = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_技術的審査委任状)
            Me.LongTerm_AuthorizedApplication = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_認定申請書)
            Me.LongTerm_AuthorizedApplicationAttorney = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_認定申請委任状)
            Me.LongTerm_MeasurementPdf = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_活用状況)
            Me.LongTerm_Description = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_設計内容説明書)
            Me.LongTerm_DescriptionE = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_設計内容説明書_ERI用)
            Me.LongTerm_DescriptionG = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_設計内容説明書_行政用)
            Me.LongTerm_AuthorizedApplicationG = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_認定申請書_行政用)
            Me.LongTerm_AuthorizedApplicationAttorneyG = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_認定申請委任状_行政用)
            Me.LongTerm_MeasurementPdfE = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_活用状況_ERI用)
            Me.LongTerm_SubDescriptionE = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
            Me.LongTerm_SubDescription = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_設計内容説明書_混構造)
            Me.LongTerm_ConfirmedApplication = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_確認申請書)
            Me.LongTerm_ConfirmedApplicationAttorney = New WorkPageCommand(Me, Nothing, WorkPageKeys.長期_確認申請委任状)
            Me.OutputPDF = New WorkPageCommand(Me, Nothing, WorkPageKeys.PDF出力)
            Me.OutputXML = New WorkPageCommand(Me, Nothing, WorkPageKeys.申請ファイル作成)
            ' The three start-modify commands carry a work-page key and also an operation mode of
            ' the main window: design, construction and long-term respectively.
            Me.StartModifyDesign = New StartModifyCommand(Me, Nothing, WorkPageKeys.変更設計の開始, MainWindow.OperationModeKeys.設計評価)
            Me.StartModifyConstruction = New StartModifyCommand(Me, Nothing, WorkPageKeys.変更建設の開始, MainWindow.OperationModeKeys.建設評価)
            Me.StartModifyLongTerm = New StartModifyCommand(Me, Nothing, WorkPageKeys.変更長期の開始, MainWindow.OperationModeKeys.長期優良)

            ' Dictionary.Add throws ArgumentException if a key is added twice, so each key may
            ' appear only once here. The construction commands, the Excel export command, and the
            ' long-term examine and authorized-application commands (other than the G variants)
            ' are not added. For those keys, GetCommandFromWorkPageKey returns Nothing even though
            ' their fields are set.
            _workPageCommandCollection = New Dictionary(Of WorkPageKeys, Command)
			_workPageCommandCollection.Add(WorkPageKeys.Home, Home)
			_workPageCommandCollection.Add(WorkPageKeys.申請物件概要, Me.Planning_Property)
			_workPageCommandCollection.Add(WorkPageKeys.申請者等の概要, Me.Planning_Person)
			_workPageCommandCollection.Add(WorkPageKeys.等級評価方法, Me.Planning_Measurement)
			_workPageCommandCollection.Add(WorkPageKeys.申請内容の選択等, Me.Planning_Selection)
			_workPageCommandCollection.Add(WorkPageKeys.建築確認申請物件読込, Me.Planning_ReadVerify)
            _workPageCommandCollection.Add(WorkPageKeys.設計_申請書, Me.Planning_Application)
            _workPageCommandCollection.Add(WorkPageKeys.設計_委任状, Me.Planning_Attorney)
            _workPageCommandCollection.Add(WorkPageKeys.設計_評価方法, Me.Planning_MeasurementPdf)
            _workPageCommandCollection.Add(WorkPageKeys.設計_設計内容説明書, Me.Planning_Description)
            _workPageCommandCollection.Add(WorkPageKeys.設計_設計内容説明書_混構造, Me.Planning_SubDescription)
            _workPageCommandCollection.Add(WorkPageKeys.長期_活用状況, Me.LongTerm_MeasurementPdf)
            _workPageCommandCollection.Add(WorkPageKeys.長期_設計内容説明書, Me.LongTerm_Description)
            _workPageCommandCollection.Add(WorkPageKeys.長期_設計内容説明書_混構造, Me.LongTerm_SubDescription)
            _workPageCommandCollection.Add(WorkPageKeys.長期_確認申請書, Me.LongTerm_ConfirmedApplication)
            _workPageCommandCollection.Add(WorkPageKeys.長期_確認申請委任状, Me.LongTerm_ConfirmedApplicationAttorney)
            _workPageCommandCollection.Add(WorkPageKeys.長期_設計内容説明書_ERI用, Me.LongTerm_DescriptionE)
            _workPageCommandCollection.Add(WorkPageKeys.長期_設計内容説明書_行政用, Me.LongTerm_DescriptionG)
            _workPageCommandCollection.Add(WorkPageKeys.長期_設計内容説明書_混構造_ERI用, Me.LongTerm_SubDescriptionE)
            _workPageCommandCollection.Add(WorkPageKeys.長期_活用状況_ERI用, Me.LongTerm_MeasurementPdfE)
            _workPageCommandCollection.Add(WorkPageKeys.長期_認定申請書_行政用, Me.LongTerm_AuthorizedApplicationG)
            _workPageCommandCollection.Add(WorkPageKeys.長期_認定申請委任状_行政用, Me.LongTerm_AuthorizedApplicationAttorneyG)
            _workPageCommandCollection.Add(WorkPageKeys.PDF出力, Me.OutputPDF)
            _workPageCommandCollection.Add(WorkPageKeys.申請ファイル作成, Me.OutputXML)
            _workPageCommandCollection.Add(WorkPageKeys.変更設計の開始, Me.StartModifyDesign)
            _workPageCommandCollection.Add(WorkPageKeys.変更建設の開始, Me.StartModifyConstruction)
            _workPageCommandCollection.Add(WorkPageKeys.変更長期の開始, Me.StartModifyLongTerm)


		End Sub

#End Region

#Region "Public"

		''' <summary>
		''' Maps a key to its field through Select Case rather than the dictionary, so it also
		''' covers keys the dictionary lacks. For example, 建設_申請書 gives Construction_Application
		''' here, while GetCommandFromWorkPageKey gives Nothing. Any key with no Case returns
		''' Nothing, and so does a key whose field the constructor never assigned.
		''' </summary>
		Public Function GetWorkPageCommandFromWorkPageKey(ByVal key As WorkPageKeys) As WorkPageCommand
			' Stays Nothing when no Case matches, and that Nothing is what the caller gets back.
			Dim result As WorkPageCommand = Nothing

			Select Case key
				Case WorkPageKeys.Home
					result = Home
                Case WorkPageKeys.メイン_設計住宅性能評価
                    result = Main_Planning
                Case WorkPageKeys.申請者等の概要
                    result = Planning_Person
                Case WorkPageKeys.申請物件概要
                    result = Planning_Property
                Case WorkPageKeys.申請内容の選択等
                    result = Planning_Selection
                Case WorkPageKeys.等級評価方法
                    result = Planning_Measurement
                Case WorkPageKeys.建築確認申請物件読込
                    result = Planning_ReadVerify
                Case WorkPageKeys.設計_申請書
                    result = Planning_Application
                Case WorkPageKeys.設計_委任状
                    result = Planning_Attorney
                Case WorkPageKeys.設計_評価方法
                    result = Planning_MeasurementPdf
                Case WorkPageKeys.設計_設計内容説明書
                    result = Planning_Description
                Case WorkPageKeys.設計_設計内容説明書_混構造
                    result = Planning_SubDescription
                Case WorkPageKeys.建設_申請書
                    result = Construction_Application
                Case WorkPageKeys.建設_委任状
                    result = Construction_Attorney
                Case WorkPageKeys.建設_エクセル出力
                    result = ExcelExport
                Case WorkPageKeys.長期_技術的審査依頼書
                    result = LongTerm_ExamineRequest
                Case WorkPageKeys.長期_技術的審査委任状
                    result = LongTerm_ExamineAttorney
                Case WorkPageKeys.長期_認定申請書
                    result = LongTerm_AuthorizedApplication
                Case WorkPageKeys.長期_認定申請委任状
                    result = LongTerm_AuthorizedApplicationAttorney
                Case WorkPageKeys.長期_活用状況
                    result = LongTerm_MeasurementPdf
                Case WorkPageKeys.長期_設計内容説明書
                    result = LongTerm_Description
                Case WorkPageKeys.長期_設計内容説明書_ERI用
                    result = LongTerm_DescriptionE
                Case WorkPageKeys.長期_設計内容説明書_行政用
                    result = LongTerm_DescriptionG
                Case WorkPageKeys.長期_認定申請書_行政用
                    result = LongTerm_AuthorizedApplicationG
                Case WorkPageKeys.長期_認定申請委任状_行政用
                    result = LongTerm_AuthorizedApplicationAttorneyG
                Case WorkPageKeys.長期_活用状況_ERI用
                    result = LongTerm_MeasurementPdfE
                Case WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                    result = LongTerm_SubDescriptionE
                Case WorkPageKeys.長期_設計内容説明書_混構造
                    result = LongTerm_SubDescription
                Case WorkPageKeys.長期_確認申請書
                    result = LongTerm_ConfirmedApplication
                Case WorkPageKeys.長期_確認申請委任状
                    result = LongTerm_ConfirmedApplicationAttorney
                Case WorkPageKeys.PDF出力
                    result = OutputPDF
                Case WorkPageKeys.申請ファイル作成
                    result = OutputXML
                Case WorkPageKeys.変更設計の開始
                    result = StartModifyDesign
                Case WorkPageKeys.変更建設の開始
                    result = StartModifyConstruction
                Case WorkPageKeys.変更長期の開始
                    result = StartModifyLongTerm
            End Select

			Return result
		End Function

		''' <summary>
		''' Looks the key up in _workPageCommandCollection and returns it as the base Command type.
		''' Keys absent from the dictionary give Nothing rather than an exception, so callers must
		''' check the result.
		''' </summary>
		Public Function GetCommandFromWorkPageKey(ByVal workPageKey As WorkPageKeys) As Command
			Dim result As Command = Nothing
			' TryGetValue does not throw on a missing key. It returns False and leaves result as
			' Nothing.
			If Me._workPageCommandCollection.TryGetValue(workPageKey, result) Then
				Return result
			Else
				Return Nothing
			End If
		End Function


#End Region

#Region "Common"

		''' <summary>
		''' Exposes the Root passed to the constructor. Command classes in this file use it to reach
		''' MainWindow, ActiveDocument and Dialogs.
		''' </summary>
		Public ReadOnly Property Root() As Root
			Get
				Return Me._root
			End Get
		End Property

#End Region

	End Class

#Region "Commands"

#Region "ファイルメニュー"

    ''' <summary>
    ''' Quits the application by closing the main window. It keeps the base class's Enabled.
    ''' </summary>
    Public Class ExitCommand
        Inherits Command

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub
#Region "Overrides"
        Public Overrides ReadOnly Property Text() As String
            Get
                Return "終了"
            End Get
        End Property

        Public Overrides Sub Click()
            ' Form.Close raises the window's closing events, so any handling attached to them
            ' still runs before the window goes away.
            Me.Root.MainWindow.Close()
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Opens a fixed web page in the default browser, showing a wait cursor on the main window
    ''' while it starts.
    ''' </summary>
    Public Class HomePageCommand
        Inherits Command

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub
#Region "Overrides"

        Public Overrides ReadOnly Property Text() As String
            Get
                Return "日本ERI株式会社 ホームページ"
            End Get
        End Property

        Public Overrides Sub Click()
            ' The main window may be Nothing, so every cursor change below is guarded, while the
            ' browser launch itself does not depend on it.
            Dim mainForm As Form = Me.Root.MainWindow

            If mainForm IsNot Nothing Then
                mainForm.Cursor = Cursors.WaitCursor
            End If
            ' The address is fixed. It is wrapped in double quotes below so that it reaches
            ' xdg-open as one argument.
            Dim url As String = "http://www.housing-review.example/"
            Try
                ' Process.Start starts xdg-open, which hands the address to the default browser and
                ' returns at once. Only a failure to start xdg-open (not installed) raises an
                ' exception, which is caught and shown; a browser that cannot open it is not reported.
                Diagnostics.Process.Start("xdg-open", """" & url & """") ' Mono の Process.Start(URL) は開けないため xdg-open で開く
            Catch ex As Exception
                ' The cursor is reset before the message box so the error dialog is not shown
                ' under a wait cursor.
                If mainForm IsNot Nothing Then
                    mainForm.Cursor = Cursors.Default
                End If
                ' The message shows the address and the exception text, with the application's
                ' product name as the title.
                MessageBox.Show(
                    "'" & url & "' を開くことができませんでした。" & Environment.NewLine _
                        & Environment.NewLine & ex.Message,
                    Application.ProductName,
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
            ' Reached after success and after a caught failure alike, so the wait cursor never
            ' stays on the window.
            If mainForm IsNot Nothing Then
                mainForm.Cursor = Cursors.Default
            End If
        End Sub

#End Region
    End Class
    ''' <summary>
    ''' Serves two menu entries: new document, and project property when built with isProperty True.
    ''' Both call the same OpenDocument; only the label differs.
    ''' </summary>
    Public Class NewCommand
        Inherits Command

        ''' <summary>
        ''' Decides only which label Text returns. It is False unless the three-argument constructor
        ''' sets it.
        ''' </summary>
        Protected _isProperty As Boolean = False

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub

        ''' <summary>
        ''' Used for ProjectProperty. The two-argument constructor leaves _isProperty False.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image, ByVal isProperty As Boolean)
            MyBase.New(ownerCollection, image)
            Me._isProperty = isProperty
        End Sub

#Region "Overrides"

        ''' <summary>
        ''' For example, ProjectProperty, built with True, shows 物件情報, while New, built without the
        ''' flag, shows 新規作成.
        ''' </summary>
        Public Overrides ReadOnly Property Text() As String
            Get
                If Me._isProperty Then
                    Return "物件情報"
                Else
                    Return "新規作成"
                End If
            End Get
        End Property

        ''' <summary>
        ''' Always enabled, even with no active document open, unlike Save and SaveAs.
        ''' </summary>
        Public Overrides ReadOnly Property Enabled() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Passes True as the second argument in both the new and the property cases. OpenCommand
        ''' passes False.
        ''' </summary>
        Public Overrides Sub Click()
            Me.Root.MainWindow.OpenDocument("", True)
        End Sub

#End Region
    End Class
    ''' <summary>
    ''' Opens a document through the main window. It is always enabled.
    ''' </summary>
    Public Class OpenCommand
        Inherits Command

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub

#Region "Overrides"

        Public Overrides ReadOnly Property Text() As String
            Get
                Return "開く"
            End Get
        End Property

        Public Overrides ReadOnly Property Enabled() As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides Sub Click()
            ' Same call as NewCommand.Click except that the Boolean argument is False.
            Me.Root.MainWindow.OpenDocument("", False)
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Shows the option dialog through Root.Dialogs and keeps the base class's Enabled.
    ''' </summary>
    Public Class OptionCommand
        Inherits Command

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub

#Region "Overrides"

        Public Overrides ReadOnly Property Text() As String
            Get
                Return "オプション"
            End Get
        End Property

        Public Overrides Sub Click()
            Me.Root.Dialogs.ShowOptionDialog()
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' Saves the active document under a new name, and puts its previous path back if that save
    ''' does not succeed.
    ''' </summary>
    Public Class SaveAsCommand
        Inherits Command

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub

#Region "Overrides"

        Public Overrides ReadOnly Property Text() As String
            Get
                Return "名前を付けて保存"
            End Get
        End Property

        ''' <summary>
        ''' Disabled when there is no active document. Click relies on this, because it uses
        ''' ActiveDocument without a Nothing check.
        ''' </summary>
        Public Overrides ReadOnly Property Enabled() As Boolean
            Get
                If Me.Root.ActiveDocument Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End Get
        End Property

        ''' <summary>
        ''' Order: remember the path, unlock the file, save as, restore the path on failure, then
        ''' lock again. An exception from SaveAs skips both the path restore and the relock.
        ''' </summary>
        Public Overrides Sub Click()
            ' Kept before the save so that it can be written back if SaveAs returns False.
            Dim oldPath As String = Me.Root.ActiveDocument.FilePath
            Me.Root.ActiveDocument.UnLockDocumentFile()
            'ドキュメントを名前を付けて保存します。
            If Me.Root.ActiveDocument.SaveAs = False Then
                '失敗した場合はパスを戻す
                Me.Root.ActiveDocument.FilePath = oldPath
            End If
            ' Runs whether or not SaveAs succeeded. By this point FilePath holds either the new
            ' path or the restored old one.
            Me.Root.ActiveDocument.LockDocumentFile()
        End Sub

#End Region
    End Class
    ''' <summary>
    ''' Saves the active document in place under its current path, unlocking the file before the
    ''' save and locking it again afterwards.
    ''' </summary>
    Public Class SaveCommand
        Inherits Command

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub

#Region "Overrides"
        Public Overrides ReadOnly Property Text() As String
            Get
                Return "上書き保存"
            End Get
        End Property

        ''' <summary>
        ''' Disabled without an active document. Click depends on this, because it calls
        ''' ActiveDocument with no Nothing check.
        ''' </summary>
        Public Overrides ReadOnly Property Enabled() As Boolean
            Get
                If Me.Root.ActiveDocument Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End Get
        End Property

        ''' <summary>
        ''' Same unlock, save, lock order as SaveAsCommand, but with no path to restore. If Save
        ''' throws, LockDocumentFile is not reached, and Save's result is not checked.
        ''' </summary>
        Public Overrides Sub Click()
            Me.Root.ActiveDocument.UnLockDocumentFile()
            Me.Root.ActiveDocument.Save()
            Me.Root.ActiveDocument.LockDocumentFile()
        End Sub
#End Region
    End Class

#End Region

#End Region

End Namespace

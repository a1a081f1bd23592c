' Acts as the application's root object. The constructor derives the version parts, the per-user
' data folder and an optional file path from the command line. Run then builds the shared services
' in a fixed order: config, temporary files, documents and commands. It retries common-data
' loading until it succeeds or the user gives up, then prepares the external character font,
' splash screen, dialogs and main window. It runs the message loop and finally disposes the
' services. Child objects receive this instance and reach shared state through its properties, so
' most of those properties hold values only while Run is between setup and teardown.
Imports Belsara.BaseCollections


Namespace ZALRETRA
Public Class Root

#Region " Variables"

    ''' <summary>
    ''' Filled only by Initialize from the product version string; the defaults stay empty if
    ''' construction fails.
    ''' </summary>
    Protected _majorVersion As String = ""
    Protected _minorVersion As String = ""

    Protected _localApplicationDataFolderPath As String = ""
    Protected _commandLineFilePath As String = ""
    Protected _activePrinterName As String = ""

    Protected WithEvents _splashScreen As SplashScreen = Nothing

    Protected _helpProvider As System.Windows.Forms.HelpProvider = Nothing
    Protected _temporaryFiles As TemporaryFiles = Nothing
    Protected _appConfig As AppConfig = Nothing
    Protected _commands As CommandObjects.Commands = Nothing
    Protected _documents As DocumentObjects.Documents = Nothing
    Protected _commonDatas As CommonDataObjects.CommonDatas = Nothing
    Protected _dialogs As DialogObjects.Dialogs = Nothing
    Protected _mainWindow As MainWindow = Nothing
    Protected _combinedExternalCharacterFontFiles As String = ""
    Protected _winOsVersion As WinOSVersion
#End Region

#Region " Creator"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal args As String())
        Me.Initialize(args)
    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Protected Sub Initialize(ByVal args As String())
        Dim version As String = System.Windows.Forms.Application.ProductVersion
        Dim firstDotPosition As Integer = version.IndexOf(".")
        Dim secondDotPosition As Integer = version.IndexOf(".", firstDotPosition + 1)

        Me._majorVersion = version.Substring(0, firstDotPosition)
        Me._minorVersion = version.Substring(firstDotPosition + 1, secondDotPosition - firstDotPosition - 1)

        Me._localApplicationDataFolderPath = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        ' Per-user data folder, for example "...\AppData\Local\ZALRETRA". The copied font is written
        ' here.
        Me._localApplicationDataFolderPath = System.IO.Path.Combine(Me._localApplicationDataFolderPath, Root.Constants.ProductShortName)

        ' コマンドラインからのファイルオープン
        If (args.Length > 0) Then
            ' Only the first argument is kept; any further arguments are ignored. Run passes this
            ' path to the MainWindow constructor.
            Me._commandLineFilePath = args(0)
        End If

        Return
    End Sub

    ''' <summary>
    ''' Reads the current user's default external character font path from the registry, copies the
    ''' file into the per-user folder, overwriting any earlier copy, and publishes it as at most one
    ''' family entry. It must run after Initialize has set _localApplicationDataFolderPath.
    ''' </summary>
    Protected Sub InitializeExternalFontfamily()
        Using myKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("EUDC\932")
            Dim fontFamilyNames As New System.Collections.Generic.List(Of String)()

            Dim fontFileName As String = Nothing
            If myKey IsNot Nothing Then
                fontFileName = CStr(myKey.GetValue("SystemDefaultEUDCFont"))
            End If
            Dim copiedFileName As String = fontFileName
            ' File.Exists returns False for Nothing, so a missing key or value skips the copy. The
            ' combined list then stays empty.
            If System.IO.File.Exists(fontFileName) Then
                copiedFileName = System.IO.Path.Combine(Me._localApplicationDataFolderPath, "zalretra.tte")
                Try
                    Dim sourceFileName As String = fontFileName
                    System.IO.File.Copy(fontFileName, copiedFileName, True)
                    fontFileName = copiedFileName
                    ' Entries use the WPF "file#family" form, for example
                    ' "...\ZALRETRA\zalretra.tte#EUDC". The family is TEST only when "DynaGaiji"
                    ' appears after the first character of the source path.
                    If (sourceFileName.IndexOf("DynaGaiji") > 0) Then
                        fontFamilyNames.Add(copiedFileName & "#TEST")
                    Else
                        fontFamilyNames.Add(copiedFileName & "#EUDC")
                    End If
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("外字の取得に失敗しました。" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "外字が表示されない場合があります。", System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End Try

            End If

            ' With one entry there is no separator. With none, the result is the empty string.
            Me._combinedExternalCharacterFontFiles = String.Join(", ", fontFamilyNames.ToArray)

        End Using

    End Sub


    Public ReadOnly Property CombinedExternalCharacterFontFileNames As String
        Get
            Return Me._combinedExternalCharacterFontFiles
        End Get
    End Property

    ''' <summary>
    ''' Startup order matters. Documents and Commands are created before common data, and the font
    ''' and OS version are prepared before the main window that uses them is built.
    ''' </summary>
    Friend Sub Run()
        Belsara.FixedDataObjects.FixedDatas.Load()

        Me._appConfig = New AppConfig(Me._localApplicationDataFolderPath, False)

        Me._temporaryFiles = New Belsara.BaseCollections.TemporaryFiles()
        Me._documents = New DocumentObjects.Documents(Me)
        Me._commands = New CommandObjects.Commands(Me)
        ' Each pass builds a fresh collection. The loop ends as soon as a pass completes without
        ' an exception, which leaves _commonDatas set.
        Do
            Try
                Me._commonDatas = New CommonDataObjects.CommonDatas(Me)

                '始めて起動した場合は、共通データを新規作成する
                Dim commonData As CommonDataObjects.CommonData = Me._commonDatas.Add()

                ' Creates the configured common folder on first run so the default save file can
                ' be created inside it.
                If System.IO.Directory.Exists(Me.AppConfig.CommonFilePath) = False Then
                    System.IO.Directory.CreateDirectory(Me.AppConfig.CommonFilePath)
                End If

                Dim filePath As String = commonData.GetDefaultSaveFilePath()

                If System.IO.File.Exists(filePath) = False Then
                    '空ファイルを作成する
                    System.IO.File.OpenWrite(filePath).Close()
                End If

                commonData.Open(filePath)
                commonData.Activate()
            Catch ex As Exception
                ' Disposes the half-built collection and clears the field. Because it is Nothing
                ' again, the loop condition causes a retry.
                If Not (Me._commonDatas Is Nothing) Then
                    Me._commonDatas.Dispose()
                    Me._commonDatas = Nothing
                End If

                If System.Windows.Forms.DialogResult.Yes <> System.Windows.Forms.MessageBox.Show("共通データのロードに失敗しました。" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "標準の共通データフォルダから開きますか?", System.Windows.Forms.Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) Then
                    System.Windows.Forms.MessageBox.Show("共通データをロードできないためプログラムを終了します。", System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)

                    ' Returns before any window is created, which ends the application.
                    Exit Sub
                End If

                ' Switches to the default common folder. The next pass tries again there, and the
                ' loop repeats for as long as loading fails and the user answers Yes.
                Me._appConfig.ResetCommonFilePath()

            End Try
        Loop While Me._commonDatas Is Nothing

        Me._winOsVersion = New WinOSVersion()
        Me.InitializeExternalFontfamily()

        ' The splash screen is closed later by its own CloseSplashScreen event. Refresh paints it
        ' before the slower dialog and main window construction begins.
        Me._splashScreen = New SplashScreen(2000)
        Me._splashScreen.Show()
        Me._splashScreen.Refresh()

        Me._dialogs = New DialogObjects.Dialogs(Me)

        Me._mainWindow = New MainWindow(Me, Me._commandLineFilePath)
        ' Making the main window the owner keeps the splash screen above it.
        Me._splashScreen.Owner = Me._mainWindow

        ' Blocks until the main window closes.
        System.Windows.Forms.Application.Run(Me._mainWindow)

        ' Teardown disposes the main window first and the temporary files last. Each field is
        ' cleared, so later property reads return Nothing.
        If Not (Me._mainWindow Is Nothing) Then
            Me._mainWindow.Dispose()
            Me._mainWindow = Nothing
        End If
        If Not (Me._documents Is Nothing) Then
            Me._documents.Dispose()
            Me._documents = Nothing
        End If
        If Not (Me._commonDatas Is Nothing) Then
            Me._commonDatas.Dispose()
            Me._commonDatas = Nothing
        End If
        If Not (Me._appConfig Is Nothing) Then
            Me._appConfig.Dispose()
            Me._appConfig = Nothing
        End If
        If Not (Me._temporaryFiles Is Nothing) Then
            Me._temporaryFiles.Dispose()
            Me._temporaryFiles = Nothing
        End If

        Return
    End Sub

#End Region

#Region " EventHandlers"

    ''' <summary>
    ''' Builds the path from the literal folder name rather than from
    ''' _localApplicationDataFolderPath; it names the same folder as long as ProductShortName stays
    ''' "ZALRETRA".
    ''' </summary>
    Public ReadOnly Property GetAppDataFolder As String
        Get
            Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ZALRETRA")
        End Get
    End Property

    Public ReadOnly Property GetUsableExternalCharacterFontFileName As String
        Get
            ' Only combines the folder with a file name. It neither checks that the file exists
            ' nor creates it.
            Return System.IO.Path.Combine(Me.GetAppDataFolder, "ZALRETRA.TTF")
        End Get
    End Property

    ''' <summary>
    ''' スプラッシュスクリーン
    ''' </summary>
    Public Property SplashScreen As SplashScreen
        Get
            Return Me._splashScreen
        End Get
        Set(ByVal value As SplashScreen)
            Me._splashScreen = value
        End Set
    End Property

    ''' <summary>
    ''' 現在のアクティブな共通データオブジェクトを取得します。
    ''' </summary>
    Public ReadOnly Property CommonData As CommonDataObjects.CommonData
        Get
            ' Throws if read before the common-data loop succeeds or after teardown, because
            ' _commonDatas is Nothing then.
            Return Me._commonDatas.ActiveItem
        End Get
    End Property

    Public ReadOnly Property Dialogs As DialogObjects.Dialogs
        Get
            Return Me._dialogs
        End Get
    End Property

    ''' <summary>
    ''' メインウィンドウを取得します。
    ''' </summary>
    Public ReadOnly Property MainWindow As MainWindow
        Get
            Return Me._mainWindow
        End Get
    End Property

    Public ReadOnly Property OsVersion As WinOSVersion
        Get
            Return Me._winOsVersion
        End Get
    End Property

    ''' <summary>
    ''' スプラッシュスクリーンを閉じる
    ''' </summary>
    Private Sub _splashScreen_CloseSplashScreen() Handles _splashScreen.CloseSplashScreen
        ' Clearing the field afterwards makes the SplashScreen property return Nothing once the
        ' splash screen has closed.
        Me._splashScreen.Close()
        Me._splashScreen.Dispose()

        Me._splashScreen = Nothing
        Return
    End Sub

#End Region

#Region " Friends"
    ''' <summary>
    ''' 一時ファイル取得します。
    ''' </summary>
    Friend ReadOnly Property TemporaryFiles() As TemporaryFiles
        Get
            Return Me._temporaryFiles
        End Get
    End Property

#End Region

#Region " Publics"

    ''' <summary>
    ''' アプリケーション情報を取得します。
    ''' </summary>
    Public ReadOnly Property AppConfig() As AppConfig
        Get
            Return Me._appConfig
        End Get
    End Property


    ''' <summary>
    ''' コマンドコレクションを取得します。
    ''' </summary>
    Public ReadOnly Property Commands() As CommandObjects.Commands
        Get
            Return Me._commands
        End Get
    End Property

    ''' <summary>
    ''' ドキュメントコレクションを取得します。
    ''' </summary>
    Public ReadOnly Property Documents() As DocumentObjects.Documents
        Get
            Return Me._documents
        End Get
    End Property

    ''' <summary>
    ''' 現在のアクティブなドキュメントを取得します。
    ''' </summary>
    Public ReadOnly Property ActiveDocument() As DocumentObjects.Document
        Get
            Return Me.Documents.ActiveItem
        End Get
    End Property

#Region " ActiveWorkPage"

    ''' <summary>
    ''' 現在のアクティブな図面を取得します。
    ''' </summary>
    Public ReadOnly Property ActiveWorkPage() As WorkPage
        Get
            ' Returns Nothing when there is no active document.
            Dim _workPage As WorkPage = Nothing

            Dim document As DocumentObjects.Document = Me.ActiveDocument
            If Not document Is Nothing Then
                _workPage = document.ActiveWorkPage
            End If

            Return _workPage
        End Get
    End Property

#End Region

#End Region

#Region " NestedTypes"

#Region " Constants"

    ''' <summary>
    ''' Holds shared constants only. The private constructor prevents instances.
    ''' </summary>
    Public NotInheritable Class Constants
        Public Shared ReadOnly ProductShortName As String = "ZALRETRA"
        Public Shared ReadOnly InstallFolderRegistryName As String = "InstallFolder"

        Private Sub New()
            ' インスタンス化は許可しない
        End Sub
    End Class

#End Region

#End Region

End Class
End Namespace

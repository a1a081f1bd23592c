' Represents one project file in a document collection: it owns the section data objects and the
' work pages, reads them from an XML file, writes them back, and tracks whether the file on disk
' still matches what is in memory. Open copies the file to a temporary file, checks its root name,
' ID and version, locks the original, then passes the parsed XML to LoadDocument, which hands each
' section element to its data object. Save and SaveAs validate and store the active work page
' before SaveDocument builds a new XML tree and writes it through a temporary file. The Saved
' getter saves to a temporary file and compares the text with the last saved file, and the
' FileStream kept in _documentFileLockFs stops other instances from opening the file for writing.
' Option Compare Text makes the string operators and Select Case in this file case-insensitive.
Option Compare Text
Option Explicit On

Imports Belsara.Windows.Forms
Imports System.Xml
Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports System.IO
Imports System.Environment

Imports ZALRETRA
Imports ZALRETRA.ApplicationSummaryKeys

Namespace DocumentObjects

    ''' <summary>
    ''' Document objects
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class Document
        Inherits Belsara.BaseCollections.CountKeyObjectItemBase(Of Documents, Document)

#Region " Local data "

        ''' <summary>
        ''' Re-entrancy guard for Activate. It is true only while the owner collection's ActiveItem
        ''' is being assigned, so a nested Activate call made during that assignment returns at
        ''' once.
        ''' </summary>
        Protected _activating As Boolean = False
        Protected _title As String = ""
        Protected _versionNum As String = ""
        Protected _text As String = ""
        Protected _filePath As String = ""
        ''' <summary>
        ''' When set, the Saved getter compares against this file instead of _filePath, and
        ''' SaveDocument skips the access history when it writes to this path. SaveAs clears it
        ''' after a save.
        ''' </summary>
        Protected _tempFilePath As String = ""

        ''' <summary>
        ''' Set from the file's read-only state in Open and cleared after a successful SaveDocument.
        ''' While true, Save refuses to overwrite, and LockDocumentFile only checks read access
        ''' without holding a stream.
        ''' </summary>
        Private _isReadOnly As Boolean = False
        ''' <summary>
        ''' Stream opened for read/write with FileShare.Read while the document is open and
        ''' writable. Holding it lets other processes read the file but stops them from opening it
        ''' for writing, and a second Open of the same file uses that failure to fall back to
        ''' read-only mode.
        ''' </summary>
        Private _documentFileLockFs As FileStream = Nothing
        ''' <summary>
        ''' True when Open could not lock the file or found it read-only. While true,
        ''' UnLockDocumentFile does nothing, and Close does not re-lock after a cancelled close.
        ''' SaveAs sets it back to false after a successful save.
        ''' </summary>
        Protected _openAtReadOnly As Boolean = False

        Protected _properties As DocumentProperties = Nothing
        Protected _basicInfo As DocumentBasicInfo = Nothing

        ''' <summary>
        ''' Each section object is created in the constructor with this document as its owner.
        ''' SaveDocument writes each one under its own XML element, and LoadDocument reads it back
        ''' from there.
        ''' </summary>
        Protected _overview As DocumentOverview
        Protected _applicationSummary As DocumentApplicationSummary
        Protected _measurement As DocumentMeasurement
        Protected _indicationDesign As DocumentIndication
        Protected _indicationConstruction As DocumentIndication
        Protected _indicationLongTerm As DocumentIndication
        Protected _alteration As DocumentAlteration

        Protected _templateDesign As DocumentTemplateWorkPageDesign
        Protected _templateConstruction As DocumentTemplateWorkPageConstruction
        Protected _templateLongTerm As DocumentTemplateWorkPageLongTerm

        Protected _workPages As WorkPages = Nothing

#End Region

#Region " Shared data "

        ''' <summary>
        ''' ".zalretra" is nine characters. It is used by the save dialog, the default save paths,
        ''' the modified-file names, and GetModifyFileName's test for a file that has not been saved
        ''' yet.
        ''' </summary>
        Public Shared ReadOnly DefaultFileExtension As String = ".zalretra"
        Public Shared ReadOnly Version_1_00_0000 As String = "1.00.0000"
        ''' <summary>
        ''' Version_2_00_0000 becomes FileTypes.Version. It is written into every saved file and is
        ''' also the limit Open checks file versions against.
        ''' </summary>
        Public Shared ReadOnly Version_2_00_0000 As String = "2.00.0000"

#End Region

#Region " Constructor / Destructor "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <param name="ownerCollection"></param>
        ''' <param name="key"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal ownerCollection As Documents, ByVal key As Integer)
            ' The base constructor must run first, because Root and _ownerCollection, used below
            ' to reach the main window, come from the owner collection.
            MyBase.New(ownerCollection, key)

            ' A new document starts in the "new" project mode. LoadDocument restores the same
            ' value when a loaded file has none.
            _properties = New DocumentProperties(Me)
            _properties.ProjectFileMode = ProjectFileModeKeys.新規

            _basicInfo = New DocumentBasicInfo(Me)

            _overview = New DocumentOverview(Me)
            _applicationSummary = New DocumentApplicationSummary(Me)
            _measurement = New DocumentMeasurement(Me)
            _indicationDesign = New DocumentIndication(Me)
            _indicationConstruction = New DocumentIndication(Me)
            _indicationLongTerm = New DocumentIndication(Me)
            _alteration = New DocumentAlteration(Me)

            _templateDesign = New DocumentTemplateWorkPageDesign(Me)
            _templateConstruction = New DocumentTemplateWorkPageConstruction(Me)
            _templateLongTerm = New DocumentTemplateWorkPageLongTerm(Me)

            ' The work page collection is bound to the main window's work page pane, so
            ' Root.MainWindow must already exist when a document is constructed.
            _workPages = New WorkPages(Me, Me.Root.MainWindow.WorkPagePane)

            ' This goes through the Saved setter, which only sets the flag, so an empty new
            ' document starts out as unchanged without running the file comparison.
            Me.Saved = True

        End Sub

        ''' <summary>
        ''' Called by dispose process
        ''' </summary>
        ''' <param name="disposing"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)

            ' Dispose may be called more than once, for example by Close(True) and later by the
            ' collection. The _disposed flag makes every call after the first do nothing.
            If _disposed = False Then

                If disposing = True Then

                    ' Releasing the lock stream lets other processes write the file again. Errors
                    ' from Close are swallowed, and the field is cleared either way.
                    If _documentFileLockFs IsNot Nothing Then
                        Try
                            _documentFileLockFs.Close()
                            _documentFileLockFs.Dispose()
                        Catch error_ As Exception
                        End Try
                        _documentFileLockFs = Nothing
                    End If

                    If Not (_workPages Is Nothing) Then

                        'Delete workpages
                        While _workPages.Count > 0
                            ' The first item is always taken until the collection is empty, so
                            ' removal never skips items while the collection shrinks. Each page is
                            ' removed before it is disposed.
                            Dim workPage As WorkPage = _workPages.ItemAt(0)
                            _workPages.Remove(workPage)
                            workPage.Dispose()
                        End While
                        _workPages.Dispose()

                    End If

                End If

                ' This sits outside the disposing branch, so ActiveWorkPage returns Nothing after
                ' any dispose, and Save, SaveAs and the Saved getter then skip work page
                ' validation.
                _workPages = Nothing

                ' If item is active, deactivate it
                If Me.OwnerCollection.ActiveItem Is Me Then
                    ' Clearing the active item stops the collection from pointing at a disposed
                    ' document.
                    _ownerCollection.ActiveItem = Nothing
                End If

                MyBase.Dispose(disposing)

            End If

        End Sub

#End Region

#Region " Methods "

        ''' <summary>
        ''' Activate document
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Activate()

            ' Make sure we don't loop
            If Me.OwnerCollection.ActiveItem Is Me Then Exit Sub
            ' The first check stops repeated activation of the item that is already active. The
            ' flag check stops recursion while the assignment below is in progress.
            If _activating Then Exit Sub

            _activating = True

            _ownerCollection.ActiveItem = Me

            _activating = False

        End Sub

        ''' <summary>
        ''' Import
        ''' </summary>
        ''' <param name="item"></param>
        ''' <remarks></remarks>
        Public Overrides Sub Import(ByVal item As Document)

            ' The fields are copied directly rather than through the Text and FilePath setters,
            ' because each setter overwrites the other value and marks the document unsaved.
            MyBase.Import(item)

            _title = item._title
            _versionNum = item._versionNum
            _text = item.Text
            _filePath = item.FilePath

        End Sub

        ''' <summary>
        ''' WaitCursor
        ''' </summary>
        ''' <remarks></remarks>
        Protected Sub BeginWaitCursor()

            ' This changes the main window's cursor, unlike the Saved getter, which uses
            ' Cursor.Current. SaveDocument calls EndWaitCursor itself before showing an error, so
            ' the message box does not appear with a wait cursor.
            Root.MainWindow.Cursor = Cursors.WaitCursor

        End Sub

        ''' <summary>
        ''' Cursor
        ''' </summary>
        ''' <remarks></remarks>
        Protected Sub EndWaitCursor()

            Root.MainWindow.Cursor = Cursors.Default

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Gets or sets the Document file path
        ''' </summary>
        ''' <value>Document file path</value>
        ''' <returns>Document file path</returns>
        ''' <remarks></remarks>
        Public Property FilePath() As String

            Get

                Return _filePath

            End Get
            Set(ByVal Value As String)

                ' Example: setting "C:\work\house.zalretra" sets the tab text to "house.zalretra"
                ' and clears the saved flag. Assigning the same path again changes nothing.
                If _filePath <> Value Then

                    _filePath = Value
                    _text = Path.GetFileName(_filePath)

                    ' Flag as not saved
                    _saved = False

                End If

            End Set

        End Property

        ''' <summary>
        ''' Gets or sets the TemporaryDocument file path
        ''' </summary>
        ''' <value>TemporaryDocument file path</value>
        ''' <returns>TempDocument file path</returns>
        ''' <remarks></remarks>
        Public Property TempFilePath() As String
            Get
                Return _tempFilePath
            End Get
            Set(ByVal Value As String)
                _tempFilePath = Value
            End Set
        End Property

        Public ReadOnly Property IsReadOnly() As Boolean
            Get
                Return _isReadOnly
            End Get
        End Property

        ''' <summary>
        ''' Gets or sets the Document tab text
        ''' </summary>
        ''' <value>Document tab text</value>
        ''' <returns>Document tab text</returns>
        ''' <remarks>When a document is saved, this value also specifies the file name.</remarks>
        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal Value As String)
                ' Changing the tab text clears _filePath, so the next Save goes through SaveAs and
                ' asks for a file name.
                If _text <> Value Then

                    _text = Value
                    _filePath = ""

                    ' Flag as not saved
                    _saved = False

                End If
            End Set
        End Property

        ''' <summary>
        ''' The Document has changed since last saved
        ''' </summary>
        ''' <returns>The Document has changed since last saved</returns>
        ''' <remarks>To set the Document as saved, edited call Save() method, this also completes the save process.</remarks>
        Public Overrides Property Saved() As Boolean
            Get
                ' The getter works out its answer from the files rather than returning the stored
                ' flag. It validates the active page (without storing it), assumes saved, writes
                ' the current state to a temporary file and compares it with a copy of the last
                ' saved file. The previous cursor is restored in Finally.
                Dim preCursor As Cursor = Cursor.Current
                Try

                    Cursor.Current = Cursors.WaitCursor

                    If ActiveWorkPage IsNot Nothing Then
                        '作成中のワークページの入力内容バリデート
                        Me.ActiveWorkPage.Validate()
                    End If

                    _saved = True

                    Dim afterTempFile As TemporaryFile = Me._ownerCollection.Root.TemporaryFiles.AddFile()
                    Dim preTempFilePath As String = ""
                    If _tempFilePath.Length > 0 Then
                        ' A duplicate's temporary path takes priority over the real file as the
                        ' baseline, so a copied document is compared against the file it was
                        ' copied from.
                        preTempFilePath = _tempFilePath
                    Else
                        preTempFilePath = _filePath
                    End If

                    ' When no temporary file can be created, or there is no file to compare against,
                    ' no comparison runs and the property reports saved.
                    If afterTempFile IsNot Nothing AndAlso preTempFilePath.Length = 0 Then
                        Me._ownerCollection.Root.TemporaryFiles.Remove(afterTempFile)
                    ElseIf afterTempFile IsNot Nothing Then
                        ' The baseline is copied and set to Normal attributes, so a read-only
                        ' source can still be read and later removed without affecting the
                        ' original.
                        Dim preTempFile As TemporaryFile = Me._ownerCollection.Root.TemporaryFiles.AddFile()
                        File.Copy(preTempFilePath, preTempFile.FullPath, True)
                        File.SetAttributes(preTempFile.FullPath, FileAttributes.Normal)

                        ' cancelAddHistry is True, so this write to the temporary file leaves
                        ' FilePath, the read-only flag and the access history unchanged.
                        SaveDocument(afterTempFile.FullPath, True)

                        ' If either file is missing, for example because SaveDocument failed and
                        ' showed an error, the document is reported as changed.
                        If File.Exists(afterTempFile.FullPath) And File.Exists(preTempFile.FullPath) Then
                            Dim afterStreamReader As StreamReader = Nothing
                            Dim preStreamReader As StreamReader = Nothing
                            Try
                                afterStreamReader = File.OpenText(afterTempFile.FullPath)
                                preStreamReader = File.OpenText(preTempFile.FullPath)

                                Dim afterBuf As String = afterStreamReader.ReadToEnd
                                Dim preBuf As String = preStreamReader.ReadToEnd
                                ' String.Equals does an ordinal comparison, unaffected by Option
                                ' Compare Text, so any character difference counts. That includes
                                ' the VersionOfLastSaved value that SaveDocument stamps from the
                                ' running program's version.
                                If String.Equals(afterBuf, preBuf) = False Then
                                    _saved = False
                                End If
                            Finally
                                If afterStreamReader IsNot Nothing Then
                                    afterStreamReader.Close()
                                    afterStreamReader.Dispose()
                                End If
                                If preStreamReader IsNot Nothing Then
                                    preStreamReader.Close()
                                    preStreamReader.Dispose()
                                End If
                            End Try

                        Else
                            _saved = False
                        End If

                        ' Both temporary files are handed back to the collection on every path
                        ' through the comparison. The baseline copy is also disposed first.
                        If afterTempFile IsNot Nothing Then
                            Me._ownerCollection.Root.TemporaryFiles.Remove(afterTempFile)
                        End If

                        If preTempFile IsNot Nothing Then
                            preTempFile.Dispose()
                            Me._ownerCollection.Root.TemporaryFiles.Remove(preTempFile)
                        End If

                    Else
                        'TemporaryFile作成失敗

                    End If

                Finally
                    ' The cursor is restored even if the copy, the save or a read throws. The
                    ' exception then leaves the getter.
                    Cursor.Current = preCursor
                End Try

                Return _saved
            End Get
            Set(ByVal Value As Boolean)
                ' Setting the flag directly skips the comparison. Open, LoadDocument and the
                ' constructor use this to mark a freshly loaded or created document as unchanged.
                _saved = Value
            End Set
        End Property

        ''' <summary>
        ''' 指定されたパスからオープンする
        ''' </summary>
        ''' <param name="filePath">オープンするファイル</param>
        ''' <remarks></remarks>
        Friend Function Open(ByVal filePath As String) As Boolean

            '初期エラー設定
            Dim errorStatus As OpenErrorType = OpenErrorType.Success

            ' Each step below runs only while errorStatus is still Success, so the first failure
            ' decides the message shown at the end.
            Me.BeginWaitCursor()

            'Open処理
            'ファイルの存在確認
            Dim tempFile As TemporaryFile = Nothing

            If File.Exists(filePath) = False Then
                'NG　ファイル存在なし
                errorStatus = OpenErrorType.NonFileError
            End If

            '読み取り専用かどうかの確認
            If errorStatus = OpenErrorType.Success Then
                ' The read-only state is taken from the original path, not from the temporary
                ' copy, whose attributes CopyTemporaryFile sets to Normal.
                _isReadOnly = XmlTools.IsFileReadOnly(filePath)
            End If

            'テンポラリファイルにコピー
            If errorStatus = OpenErrorType.Success Then
                ' All parsing works on a temporary copy. A null result means the copy could not be
                ' made.
                tempFile = Me.CopyTemporaryFile(filePath)
                If tempFile Is Nothing Then
                    errorStatus = OpenErrorType.TemporaryCopyError
                End If
            End If

            'ロードするドキュメントをXMLにする
            Dim openDocument As XmlDocument = Nothing
            If errorStatus = OpenErrorType.Success Then
                openDocument = New XmlDocument
                Try
                    ' A parse failure shows the exception text and then maps to
                    ' NonCreateTemporary, so the user also sees the temporary-file message.
                    openDocument.Load(tempFile.FullPath)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    openDocument = Nothing
                    errorStatus = OpenErrorType.NonCreateTemporary
                End Try
            End If

            'ファイル種類情報の取得
            Dim fileTypeInf As New FileTypeInfo
            If errorStatus = OpenErrorType.Success Then
                ' Example: a "kodate" file with a Version child "1.00.0000" gets a false return
                ' with RootName and DataVersion set, so no error is set here. The version check
                ' below then gives NotSupportedOlderVersion, because "1" < "2".
                If GetFileDataInfo(openDocument, fileTypeInf) = False Then
                    If fileTypeInf.RootName Is Nothing Then
                        errorStatus = OpenErrorType.FileTypeError
                    Else
                        If fileTypeInf.DataVersion Is Nothing Then
                            '種類は一致してるけど、上記の方法でバージョンが取れない場合は、古いバージョンとして扱う
                            errorStatus = OpenErrorType.NotSupportedOlderVersion
                        End If
                    End If
                ElseIf fileTypeInf.DataID IsNot Nothing AndAlso CanLoad(fileTypeInf) = False Then
                    errorStatus = OpenErrorType.FileTypeError
                End If
            End If

            '参照用ドキュメントかどうかの確認
            Dim isReferenceDocument As Boolean = False
            ' The extension comparison is case-insensitive under Option Compare Text, so ".XML"
            ' also takes the reference path. That path skips the version check and the file lock.
            If IO.Path.GetExtension(filePath) = ".xml" Then
                isReferenceDocument = True
            End If

            If isReferenceDocument = False Then

                ' FileTypes.Version "2.00.0000" splits into "2" and "00". The third part is never
                ' compared.
                Dim referEnabledVersion_BeforeDot As String = Split(FileTypes.Version, ".", , CompareMethod.Text)(0)
                Dim referEnabledVersion_AfterDot As String = Split(FileTypes.Version, ".", , CompareMethod.Text)(1)

                ' A data version with no dot is not checked here. A Nothing version makes InStr
                ' return 0, so it is skipped too.
                If InStr(fileTypeInf.DataVersion, ".", CompareMethod.Text) Then
                    'データが.を持つ場合
                    Dim filedataVersion_BeforeDot As String = Split(fileTypeInf.DataVersion, ".", , CompareMethod.Text)(0)
                    Dim filedataVersion_AfterDot As String = Split(fileTypeInf.DataVersion, ".", , CompareMethod.Text)(1)

                    ' The parts are compared as strings. Example: a file version "2.05.0000"
                    ' against "2.00.0000" has equal first parts, and "05" > "00" gives
                    ' NotSupportedNewerVersion. "1.00.0000" is older because "1" < "2".
                    If filedataVersion_BeforeDot < referEnabledVersion_BeforeDot Then
                        'バージョンが対応している開くことのできるバージョンより小さければ、古いバージョンのため開くことができない
                        errorStatus = OpenErrorType.NotSupportedOlderVersion
                    ElseIf filedataVersion_BeforeDot = referEnabledVersion_BeforeDot Then
                        If filedataVersion_AfterDot > referEnabledVersion_AfterDot Then
                            'バージョンが対応している開くことのできるバージョンより大きければ、新しいバージョンのため開くことができない
                            errorStatus = OpenErrorType.NotSupportedNewerVersion
                        End If
                    ElseIf filedataVersion_BeforeDot > referEnabledVersion_BeforeDot Then
                        errorStatus = OpenErrorType.NotSupportedNewerVersion
                    End If

                End If

                If errorStatus = OpenErrorType.Success Then

                    ' OrElse skips the lock attempt for a read-only file. Either way the document
                    ' enters read-only mode and the notice is shown, but the open continues
                    ' normally.
                    If Me._isReadOnly = True OrElse Me.LockDocumentFile(filePath) = False Then
                        'ロックできなかった場合は既に開かれていると判断し、読み取り専用モードとする
                        '！通常読み取り専用にするのは書き込み権限がないときだが、複数アプリケーションを開けないようにする為の措置として流用
                        '他でオープンされている場合はメッセージを表示するだけで後の処理は通常通り行う
                        _openAtReadOnly = True
                        Dim msg As String = _
                            "物件ファイルは既に他プロセスで開かれているため、" & vbCrLf & _
                            "読み取り専用で開きます。"
                        MessageBox.Show(Me.Root.MainWindow, msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            End If

            'Document内のすべてデータをロードする
            If errorStatus = OpenErrorType.Success Then
                ' Reference XML files are loaded through ReferenceXmlDocument with the data
                ' version read earlier. Native files go to LoadDocument.
                If isReferenceDocument Then
                    Dim referXmlDoc As ReferenceXmlDocument = New ReferenceXmlDocument(Me.Root)
                    If referXmlDoc.ReferDocument(Me, fileTypeInf.DataVersion, openDocument) = False Then
                        errorStatus = OpenErrorType.LoadError
                    End If
                ElseIf LoadDocument(fileTypeInf.DataVersion, openDocument) = False Then
                    errorStatus = OpenErrorType.LoadError
                End If
            End If


            ' The cursor is reset before any message box appears.
            Me.EndWaitCursor()

            'オープン失敗時の対応を行う
            If errorStatus = OpenErrorType.Success Then
                ' The FilePath setter updates the tab text and clears the saved flag, so Saved =
                ' True must follow it to mark the loaded document as unchanged.
                Me.FilePath = filePath
                Me.Saved = True
                ' Opening the duplicate's own temporary path adds no history entry. A reference
                ' document also has its path cleared, so saving it later goes through SaveAs.
                If filePath <> _tempFilePath Then
                    If isReferenceDocument Then
                        'Historyの追加を行わない
                        Me.FilePath = ""
                    Else
                        _ownerCollection.AddFileAccessHistry(filePath)
                    End If
                End If
            Else
                ' Releases any lock taken during this open. In read-only mode UnLockDocumentFile
                ' does nothing, but no stream is held then anyway.
                Me.UnLockDocumentFile()

                Dim errorMessage As String = Nothing

                Select Case errorStatus

                    Case OpenErrorType.NonFileError
                        errorMessage = "ファイルが見つかりません。" & vbNewLine & vbNewLine & _
                                       "ファイル名: '" & filePath & "'"
                    ' The temporary path is shown when a copy was made (parse failure). Otherwise
                    ' the original path is shown.
                    Case OpenErrorType.TemporaryCopyError, OpenErrorType.NonCreateTemporary
                        errorMessage = "テンポラリファイルが作成できませんでした。" & vbNewLine & vbNewLine & _
                                       "ファイル名: '" & If(tempFile IsNot Nothing, tempFile.FullPath, filePath) & "'"
                    Case OpenErrorType.FileTypeError
                        errorMessage = Application.ProductName & "のファイルではありません。" & vbNewLine & vbNewLine & _
                                       "ファイル名: '" & filePath & "'"
                    Case OpenErrorType.LoadError
                        errorMessage = "データのロードに失敗しました。"
                    Case OpenErrorType.ConvertError
                        errorMessage = "コンバートに失敗しました。"
                    ' When no version could be read, a generic unsupported-version message is
                    ' shown. Otherwise the message includes the file's version text.
                    Case OpenErrorType.NotSupportedNewerVersion, OpenErrorType.NotSupportedOlderVersion
                        'バージョンが違うため開けない旨とバージョン表記
                        If fileTypeInf.DataVersion Is Nothing Then
                            errorMessage = "このファイルバージョンのファイルはサポートされていないため、" & vbCr & _
                                           "このプログラムからは開けません。"
                        Else
                            errorMessage = "ファイルバージョン" & fileTypeInf.DataVersion & "のファイルはサポートされていないため、" & vbCr & _
                                           "このプログラムからは開けません。"
                        End If
                End Select

                MessageBox.Show(Me.Root.MainWindow, errorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

            ' The temporary copy is given back to its collection on both success and failure,
            ' because the loaded data no longer needs it.
            If tempFile IsNot Nothing Then
                CType(tempFile.OwnerCollection, TemporaryFiles).Remove(tempFile)
                tempFile = Nothing
            End If

            If errorStatus <> OpenErrorType.Success Then
                Return False
            Else
                Return True
            End If

        End Function

        ''' <summary>
        ''' 指定されたファイルのテンポラリファイルを二つ作成する
        ''' </summary>
        ''' <param name="sourceFilePath">オリジナルファイルパス</param>
        ''' <returns>保存したファイルのTemporaryFile</returns>
        ''' <remarks></remarks>
        Protected Function CopyTemporaryFile(ByVal sourceFilePath As String) As TemporaryFile

            '作成するファイル
            Dim tempFile1 As TemporaryFile = Nothing
            Dim tempFile2 As TemporaryFile = Nothing

            ' Two copies are made: the source goes to the first and the first goes to the second,
            ' each set to Normal attributes. The first is then removed and the second returned. On
            ' any exception, whatever was created is removed and Nothing is returned, which Open
            ' reports as TemporaryCopyError.
            Try

                'テンポラリファイルの作成
                tempFile1 = Root.TemporaryFiles.AddFile()
                tempFile2 = Root.TemporaryFiles.AddFile()
                File.Copy(sourceFilePath, tempFile1.FullPath, True)
                File.SetAttributes(tempFile1.FullPath, FileAttributes.Normal)

                File.Copy(tempFile1.FullPath, tempFile2.FullPath, True)
                File.SetAttributes(tempFile2.FullPath, FileAttributes.Normal)

            Catch

                'エラーしたら消す
                If tempFile2 IsNot Nothing Then
                    CType(tempFile2.OwnerCollection, TemporaryFiles).Remove(tempFile2)
                    tempFile2 = Nothing
                End If
                If tempFile1 IsNot Nothing Then
                    'ファイルも消す方がいい
                    CType(tempFile1.OwnerCollection, TemporaryFiles).Remove(tempFile1)
                    tempFile1 = Nothing
                End If

            End Try

            If tempFile1 IsNot Nothing Then
                CType(tempFile1.OwnerCollection, TemporaryFiles).Remove(tempFile1)
                tempFile1 = Nothing
            End If

            Return tempFile2

        End Function

        ''' <summary>
        ''' Documentファイルに格納されるデータ情報を取得する
        ''' </summary>
        ''' <param name="xmlDocument">ドキュメントがセットされたXmlDocument</param>
        ''' <param name="fileDataInfo">ファイル形式情報を
        ''' </param>
        ''' <returns>取得できた場合True</returns>
        ''' <remarks></remarks>
        Protected Function GetFileDataInfo(ByVal xmlDocument As XmlDocument, ByRef fileDataInfo As FileTypeInfo) As Boolean

            ' Returns true only when both DataID and DataVersion were found, except for the early
            ' return below. The caller also reads RootName and DataVersion from the ByRef
            ' structure when the result is false.
            Dim ret As Boolean = True

            'ファイルタイプ情報取得
            Try

                fileDataInfo.RootName = xmlDocument.DocumentElement.Name

                Select Case fileDataInfo.RootName

                    ' Old-format files keep their version as the text of a child element named
                    ' "Version". The first one found is used.
                    Case "kodate"
                        '1.00.0000
                        Dim nodes As XmlNodeList = xmlDocument.DocumentElement.ChildNodes
                        For Each node As XmlNode In nodes
                            If node.Name = "Version" Then
                                fileDataInfo.DataVersion = node.InnerText
                                Exit For
                            End If
                        Next

                    ' These root names return true at once with no ID or version, which bypasses
                    ' the final check. Open then skips both CanLoad and the version check for
                    ' them.
                    Case "seino_hyoka_sekkei", _
                         "seino_hyoka_henkousekkei", _
                         "seino_hyoka_heiyou_sekkei", _
                         "seino_hyoka_heiyou_henkousekkei", _
                         "seino_hyoka_kensetsu", _
                         "seino_hyoka_henkoukensetsu", _
                         "seino_hyoka_heiyou_kensetsu", _
                         "seino_hyoka_heiyou_henkoukensetsu", _
                         "gijyutu_shinsa", _
                         "henkou_gijyutu_shinsa"

                        '極印などのMockDocument
                        'オーバーライドして対応する必要がある
                        Return True

                    Case Else

                        ' If either attribute is missing, Attributes(name) returns Nothing and
                        ' reading .Value throws, which sends control to the Catch block.
                        fileDataInfo.DataID = xmlDocument.DocumentElement.Attributes(FileTypes.IDName).Value
                        fileDataInfo.DataVersion = xmlDocument.DocumentElement.Attributes(FileTypes.VersionName).Value

                End Select

            Catch

                ' Resetting the ByRef structure leaves RootName as Nothing, which Open reports as
                ' FileTypeError.
                fileDataInfo = Nothing
                ret = False

            End Try

            Select Case fileDataInfo.RootName
                Case Else
                    ' The only branch is Case Else, so this check runs for every path that did not
                    ' return early. A "kodate" file never has a DataID, so it always ends up false
                    ' here.
                    If fileDataInfo.DataID Is Nothing OrElse fileDataInfo.DataVersion Is Nothing Then
                        ret = False
                    End If
            End Select

            Return ret

        End Function

        ''' <summary>
        ''' Both the root element name and the DataID attribute must match FileTypes: "Document" and
        ''' "ZALRETRA", compared case-insensitively.
        ''' </summary>
        Protected Function CanLoad(ByVal fileDataInfo As FileTypeInfo) As Boolean
            Dim ret As Boolean = False
            If fileDataInfo.RootName = FileTypes.RootName AndAlso fileDataInfo.DataID = FileTypes.ID Then
                ret = True
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Save the Document
        ''' </summary>
        ''' <remarks></remarks>
        Public Function Save() As Boolean

            ' Returns false when the user cancels SaveAs, when the file is read-only, or when
            ' SaveDocument fails.
            Dim saveOk As Boolean = False

            '上書き保存か確認
            If _filePath.Length = 0 Then
                '上書き保存ファイル名がない場合は「名前を付けて保存」実行する
                saveOk = Me.SaveAs()

            ElseIf _isReadOnly = False Then
                '上書き保存の場合

                If ActiveWorkPage IsNot Nothing Then
                    '作成中のワークページの入力内容バリデート
                    Me.ActiveWorkPage.Validate()

                    'ワークページのデータのドキュメント格納
                    Me.ActiveWorkPage.StorePage()
                End If

                ' The active page is stored before the wait cursor starts, so what the page holds
                ' is part of what SaveDocument writes.
                Me.BeginWaitCursor()

                'ドキュメントをセーブするプロセス
                saveOk = SaveDocument(_filePath)

                Me.EndWaitCursor()

            Else

                ' A read-only file is never overwritten here. The user is sent to SaveAs with a
                ' new name, and the result stays false.
                MessageBox.Show("'" & _filePath & "' は読み取り専用ですので、保存できません。" & vbNewLine & "「名前を付けて保存」で新しいファイル名で保存してください。", _
                                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

            Return saveOk

        End Function

        ''' <summary>
        ''' 戻り値：成功フラグ
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SaveAs() As Boolean

            ' The page must be validated and stored before the dialog opens, so that the saved
            ' data and the suggested subject-based file name reflect the current input.
            Dim ret As Boolean = False

            '選択されたActiveWorkPageがある場合には、入力内容バリデートする
            If ActiveWorkPage IsNot Nothing Then
                Me.ActiveWorkPage.Validate()
                Me.ActiveWorkPage.StorePage()
            End If

            'すでに開かれていたものが登録されていた場合、それをデフォルトに変える
            Dim currentDocumentFilePath As String = GetDefaultSaveFilePath()
            ' For an amended application the dialog starts from the active document's path.
            ' Otherwise it starts from the default save path.
            If Properties.IsModifiedDesign OrElse Properties.IsModifiedConstruction OrElse Properties.IsModifiedLontTerm Then
                ' For amended documents the dialog starts from the active document's path, so the
                ' new name is suggested in that file's folder.
                currentDocumentFilePath = Me.Root.ActiveDocument.FilePath
            End If

            Dim sfd As New SaveFileDialog()
            ' The FileOk handler keeps the dialog open when the chosen target is read-only, so the
            ' chosen path is always writable or new.
            AddHandler sfd.FileOk, AddressOf Me.SaveFileDialog_FileOk

            sfd.InitialDirectory = Path.GetDirectoryName(currentDocumentFilePath)

            sfd.FileName = Path.GetFileName(currentDocumentFilePath)
            sfd.DefaultExt = DefaultFileExtension
            sfd.Filter = "ERI住宅性能評価申請書作成ツール（戸建住宅等） ファイル (*" & DefaultFileExtension & ")|*" & DefaultFileExtension

            ' A cancelled dialog leaves an empty path, and the method returns false without
            ' writing anything.
            If sfd.ShowDialog = DialogResult.OK Then
                currentDocumentFilePath = sfd.FileName
            Else
                currentDocumentFilePath = ""
            End If

            sfd.Dispose()
            sfd = Nothing

            If currentDocumentFilePath.Length Then

                Me.BeginWaitCursor()

                ret = SaveDocument(currentDocumentFilePath)

                'セーブしたものをロックする
                If ret Then
                    ' UnLockDocumentFile does nothing while _openAtReadOnly is true, so the flag
                    ' must be cleared before LockDocumentFile for a document opened read-only to
                    ' take a new lock on the saved file. The lock is attempted even when the save
                    ' failed.
                    _openAtReadOnly = False
                End If
                LockDocumentFile(currentDocumentFilePath)

                Me.EndWaitCursor()

                '保存完了後、複製後のTempファイルパスをクリア
                _tempFilePath = ""

            End If

            Return ret

        End Function

        ''' <summary>
        ''' デフォルトセーブファイル名を返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function GetDefaultFileName() As String

            ' Falls back to "New Document" when the tab text is empty.
            Dim fileName As String = _text

            If fileName.Length = 0 Then
                fileName = "New Document"
            End If

            Return fileName

        End Function

        Public Function GetDefaultSaveFilePath() As String

            Dim fileName As String = ""

            ' With no file yet, the name is built in this order: first the subject name, then the
            ' tab text or "New Document", each passed through GetValidateFileName, and finally the
            ' raw tab text. The result goes in the configured current folder with the .zalretra
            ' extension.
            If _filePath.Length = 0 Then
                Dim fileBaseName As String = TextTools.GetValidateFileName(Me._properties.SubjectName)
                If fileBaseName.Length = 0 Then
                    fileBaseName = TextTools.GetValidateFileName(Me.GetDefaultFileName)
                End If
                If fileBaseName.Length = 0 Then
                    fileBaseName = _text
                End If

                fileName = Path.Combine(Me.Root.AppConfig.CurrentFolderPath, fileBaseName & DefaultFileExtension)
            Else
                fileName = _filePath
            End If

            Return fileName

        End Function

        ''' <summary>
        ''' Uses the same subject-name, tab-text, raw-text order as GetDefaultSaveFilePath, but
        ''' always places the name in the configured current folder, even when the document already
        ''' has a path. It also uses the project extension.
        ''' </summary>
        Public Function GetDefaultSaveExcelFilePath() As String

            Dim fileName As String = TextTools.GetValidateFileName(Me._properties.SubjectName)

            If fileName.Length = 0 Then
                fileName = TextTools.GetValidateFileName(Me.GetDefaultFileName)
            End If

            If fileName.Length = 0 Then
                fileName = _text
            End If

            Return Path.Combine(Me.Root.AppConfig.CurrentFolderPath, fileName & DefaultFileExtension)

        End Function


        ''' <summary>
        ''' 変更物件保存時の、自動的なファイル名を作成する
        ''' </summary>
        ''' <param name="operationMode"></param>
        ''' <param name="number">そのファイル名が作られた数字</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetModifyFileName(ByVal operationMode As MainWindow.OperationModeKeys, ByVal number As Integer) As String

            Dim fileName As String = ""

            'まだファイルが保存されていない場合、空白で返す
            If _filePath.Length <= DefaultFileExtension.Length Then
                Return fileName
            End If

            'ファイルパスから現在ある住宅名部分を取得する
            Dim fileBaseDirPath As String = Path.GetDirectoryName(_filePath)
            ' An empty subject name is replaced with a fixed placeholder text, so the generated
            ' name is never just a suffix.
            Dim fileBaseName As String = Me._properties.SubjectName
            If fileBaseName.Length = 0 Then
                fileBaseName = "無題"
            End If
            ' The name comes from the subject name, not from the current file name, and is placed
            ' in the current file's folder. For example, subject "A" in design mode with number 2
            ' gives "A_変更設計_2.zalretra" there.
            fileName = Path.Combine(fileBaseDirPath, fileBaseName)

            '変更内容を示す文字列と変更回数を取得する
            Select Case operationMode
                ' A mode not listed here leaves the folder plus subject name with no suffix and no
                ' extension.
                Case MainWindow.OperationModeKeys.設計評価
                    fileName = fileName & "_変更設計_" & number.ToString & DefaultFileExtension
                Case MainWindow.OperationModeKeys.建設評価
                    fileName = fileName & "_変更建設_" & number.ToString & DefaultFileExtension
                Case MainWindow.OperationModeKeys.長期優良
                    fileName = fileName & "_変更長期_" & number.ToString & DefaultFileExtension
            End Select

            Return fileName

        End Function

        ''' <summary>
        ''' 変更物件作成時の物件変換を行う
        ''' </summary>
        ''' <param name="operationMode"></param>
        ''' <remarks></remarks>
        Public Sub ConvertModifyDocument(ByVal operationMode As MainWindow.OperationModeKeys)

            '変更物件のフラグを変更する
            Select Case operationMode
                ' Design and construction amendments both drop long-term data unless the long-term
                ' application is already an amendment. A construction amendment also clears the
                ' design selection and the design template data.
                Case MainWindow.OperationModeKeys.設計評価, MainWindow.OperationModeKeys.建設評価
                    If operationMode = MainWindow.OperationModeKeys.設計評価 Then
                        Me.Properties.IsModifiedDesign = True
                    Else
                        Me.Properties.IsModifiedConstruction = True
                        Me.Properties.IsDesignSelected = False
                        Me.TemplateDesign.DataDictionary.Clear()
                    End If
                    If Me.Properties.IsModifiedLontTerm = False Then
                        Me.Properties.IsLongTermSelected = False
                        Me.TemplateLongTerm.DataDictionary.Clear()
                    End If
                Case MainWindow.OperationModeKeys.長期優良
                    ' A long-term amendment keeps only long-term data. The design and construction
                    ' selections are turned off and their templates emptied.
                    Me.Properties.IsModifiedLontTerm = True
                    Me.Properties.IsDesignSelected = False
                    Me.Properties.IsConstructionSelected = False
                    Me.TemplateDesign.DataDictionary.Clear()
                    Me.TemplateConstruction.DataDictionary.Clear()
            End Select

            'XMLがEXCEL出力済みの場合、再度作らせるために(EXCELフォルダにxmlがある前提)、フラグをFALSEにする
            Me.Properties.IsDesignCreatedXML = False
            Me.Properties.IsLongTermCreatedXML = False
            Me.Properties.IsConstructionCreatedXML = False

        End Sub

        ''' <summary>
        ''' Attached only to the SaveAs dialog. It runs when the user confirms a file name and
        ''' before the dialog closes.
        ''' </summary>
        Private Sub SaveFileDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

            Dim sfd As SaveFileDialog = CType(sender, SaveFileDialog)

            If XmlTools.IsFileReadOnly(sfd.FileName) = True Then
                ' Setting Cancel keeps the dialog open so the user can pick another name after the
                ' message.
                e.Cancel = True
                MessageBox.Show("'" & sfd.FileName & "' は読み取り専用ですので、保存できません。", _
                                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        End Sub

        ''' <summary>
        ''' XmlDocumentからすべてのデータをロードする
        ''' </summary>
        ''' <param name="version"></param>
        ''' <param name="xmlDocument"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Function LoadDocument(ByVal version As String, ByVal xmlDocument As XmlDocument) As Boolean

            '読み込めなかったデータがないか確認するリスト
            Dim noLoadDatas As New List(Of String)


            'データ設定
            For Each dataElement As XmlElement In xmlDocument.DocumentElement.ChildNodes
                ' Only the Datas element is read. Other root children, and unknown names inside
                ' Datas, are ignored without error.
                If dataElement.Name = XmlNodeName.Datas Then
                    For Each infoElement As XmlElement In dataElement.ChildNodes

                        ' Each section is loaded in its own Try, so one failing section is
                        ' recorded by element name and the remaining sections still load.
                        Try
                            Select Case infoElement.Name
                                Case XmlNodeName.BasicInfo
                                    _basicInfo.LoadXml(infoElement)
                                Case XmlNodeName.Properties
                                    _properties.LoadXml(infoElement)
                                    ' A missing or zero project mode in the file is treated as a
                                    ' new project, matching the constructor's default.
                                    If _properties.ProjectFileMode = CType(0, ProjectFileModeKeys) _
                                    Or _properties.ProjectFileMode = ProjectFileModeKeys.None Then
                                        _properties.ProjectFileMode = ProjectFileModeKeys.新規
                                    End If

                                Case XmlNodeName.基本情報
                                    For Each subElement As XmlElement In infoElement.ChildNodes
                                        Select Case subElement.Name
                                            Case _overview.XmlElementName
                                                _overview.LoadXml(subElement)
                                            Case _applicationSummary.XmlElementName
                                                _applicationSummary.LoadXml(subElement)
                                            Case _indicationDesign.XmlElementName & "_設計"
                                                _indicationDesign.LoadXml(subElement)
                                                ' The typical selection depends on the construction
                                                ' method from Properties. SaveDocument writes
                                                ' Properties before 基本情報, so in files it produced
                                                ' the method is already loaded at this point.
                                                _indicationDesign.SetTypicalSelection(_indicationDesign, Me._properties.ConstructionMethod)
                                            Case _indicationDesign.XmlElementName & "_建設"
                                                _indicationConstruction.LoadXml(subElement)
                                            Case _measurement.XmlElementName
                                                _measurement.LoadXml(subElement)
                                        End Select
                                    Next
                                Case XmlNodeName.詳細情報
                                    For Each subElement As XmlElement In infoElement.ChildNodes
                                        Select Case subElement.Name
                                            Case _templateDesign.XmlElementName
                                                _templateDesign.LoadXml(subElement)
                                            Case _templateConstruction.XmlElementName
                                                _templateConstruction.LoadXml(subElement)
                                            Case _templateLongTerm.XmlElementName
                                                _templateLongTerm.LoadXml(subElement)
                                        End Select
                                    Next
                                Case XmlNodeName.変更情報
                                    _alteration.LoadXml(infoElement)
                            End Select

                        Catch
                            ' Only the section's element name is kept. The exception text is
                            ' dropped.
                            noLoadDatas.Add(infoElement.Name)
                        End Try

                    Next
                End If
            Next

            ' The setter only sets the flag, so the loaded state counts as unchanged even if some
            ' sections failed.
            Me.Saved = True

            ' All failed section names are listed in one warning, one quoted name per line.
            If noLoadDatas.Count Then
                Dim msg As String = "次のデータは読み込めませんでした。" & Environment.NewLine & Environment.NewLine
                For Each s As String In noLoadDatas
                    msg = msg & "'" & s & "'" & Environment.NewLine
                Next
                MessageBox.Show(msg, Application.ProductName, _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' Any failed section makes the whole load fail, and Open then reports LoadError even
            ' though the other sections are already in memory.
            If noLoadDatas.Count Then
                Return False
            Else
                Return True
            End If

        End Function


        ''' <summary>
        ''' すべてのデータから指定のファイル名にXmlデータを作成して保存する
        ''' </summary>
        ''' <param name="filePath">指定ファイル名</param>
        ''' <returns></returns>
        ''' <remarks>Save,SaveAsから呼ばれる</remarks>
        Protected Function SaveDocument(ByVal filePath As String, Optional ByVal cancelAddHistry As Boolean = False) As Boolean

            'ドキュメントファイルの作成
            Dim doc As XmlDocument = XmlTools.CreateXmlDocument()
            ' The root element carries DataID "ZALRETRA" and DataVersion "2.00.0000", which
            ' GetFileDataInfo, CanLoad and Open's version check read back.
            Dim rootElement As XmlElement = doc.CreateElement(FileTypes.RootName)
            doc.AppendChild(rootElement)
            Dim idAttribute As XmlAttribute = doc.CreateAttribute(FileTypes.IDName)
            idAttribute.Value = FileTypes.ID
            rootElement.Attributes.Append(idAttribute)
            Dim versionAttribute As XmlAttribute = doc.CreateAttribute(FileTypes.VersionName)
            versionAttribute.Value = FileTypes.Version
            rootElement.Attributes.Append(versionAttribute)

            ' Sections are built under Datas in the order basic_info, Properties, 基本情報, 詳細情報,
            ' 変更情報. LoadDocument relies on Properties coming before 基本情報.
            Dim dataNode As XmlElement = doc.CreateElement(XmlNodeName.Datas)

            '!!!!!!!!!!!!!
            'basic_info, properties, 基本情報／（概要　など）、詳細情報、変更情報 の順番でノードを作成してくと、
            '版によって古い場合でも新しいソフトの古いデータを開く（コンバート）ことができる
            '新しい版でも古いソフトでデータを開くためには、項目を増やしてはいけない
            '!!!!!!!!!!!!!

            'basic_info
            Dim basicInfoNode As XmlElement = XmlTools.AppendElement(dataNode, XmlNodeName.BasicInfo)
            _basicInfo.AppendXml(basicInfoNode)

            'プロパティの作成
            Dim propertiesElement As XmlElement = doc.CreateElement(XmlNodeName.Properties)
            '現在プログラムのバージョン
            _properties.VersionOfLastSaved = Application.ProductVersion
            ' The program version is stamped just before serialization, so the Saved comparison
            ' sees a difference when the stored value came from another version.
            _properties.AppendXml(propertiesElement)
            XmlTools.AppendElementIsChild(dataNode, propertiesElement)

            '基本情報
            Dim appInfElement As XmlElement = doc.CreateElement(XmlNodeName.基本情報)
            '（概要）
            Dim overviewElement As XmlElement = doc.CreateElement(_overview.XmlElementName)
            _overview.AppendXml(overviewElement)
            XmlTools.AppendElementIsChild(appInfElement, overviewElement)
            '（申請者等の概要）
            Dim applicationSummaryElement As XmlElement = doc.CreateElement(_applicationSummary.XmlElementName)
            _applicationSummary.AppendXml(applicationSummaryElement)
            XmlTools.AppendElementIsChild(appInfElement, applicationSummaryElement)
            '（評価方法基準の区分）
            Dim indicationDesignElement As XmlElement = doc.CreateElement(_indicationDesign.XmlElementName & "_設計")
            _indicationDesign.AppendXml(indicationDesignElement)
            XmlTools.AppendElementIsChild(appInfElement, indicationDesignElement)
            '（評価方法基準の区分）
            Dim indicationConstructionElement As XmlElement = doc.CreateElement(_indicationConstruction.XmlElementName & "_建設")
            _indicationConstruction.AppendXml(indicationConstructionElement)
            XmlTools.AppendElementIsChild(appInfElement, indicationConstructionElement)
            '（実測情報）
            Dim measurementElement As XmlElement = doc.CreateElement(_measurement.XmlElementName)
            _measurement.AppendXml(measurementElement)
            XmlTools.AppendElementIsChild(appInfElement, measurementElement)
            XmlTools.AppendElementIsChild(dataNode, appInfElement)


            '詳細情報
            Dim detailInfElement As XmlElement = doc.CreateElement(XmlNodeName.詳細情報)

            '設計
            Dim templateDesignElement As XmlElement = doc.CreateElement(_templateDesign.XmlElementName)
            _templateDesign.AppendXml(templateDesignElement)
            XmlTools.AppendElementIsChild(detailInfElement, templateDesignElement)

            '建設
            Dim templateConstructionElement As XmlElement = doc.CreateElement(_templateConstruction.XmlElementName)
            _templateConstruction.AppendXml(templateConstructionElement)
            XmlTools.AppendElementIsChild(detailInfElement, templateConstructionElement)

            '長期優良住宅
            Dim templateLongTermElement As XmlElement = doc.CreateElement(_templateLongTerm.XmlElementName)
            _templateLongTerm.AppendXml(templateLongTermElement)
            XmlTools.AppendElementIsChild(detailInfElement, templateLongTermElement)

            XmlTools.AppendElementIsChild(dataNode, detailInfElement)

            Dim alterationElement As XmlElement = doc.CreateElement(XmlNodeName.変更情報)
            _alteration.AppendXml(alterationElement)
            XmlTools.AppendElementIsChild(dataNode, alterationElement)

            ' Datas is attached to the root only after every section has been appended.
            XmlTools.AppendElementIsChild(rootElement, dataNode)

            Dim error_ As Exception = Nothing

            ' テンポラリファイル作成
            Dim tempFile As TemporaryFile = Root.TemporaryFiles.AddFile()
            ' Writing goes to a temporary file first, so a serialization error leaves the target
            ' file untouched.
            If tempFile IsNot Nothing Then

                ' テンポラリファイルを、リクエストファイル名にする
                Try

                    ' テンポラリファイルにドキュメントを保存
                    doc.Save(tempFile.FullPath)

                    ' O/Wテンポラリファイルにする
                    Dim attr As FileAttributes = FileAttributes.Normal
                    ' The original attributes are saved and the file is set to Normal so a
                    ' read-only target can be overwritten. They are restored after the copy, so a
                    ' read-only file stays read-only and a new file gets Normal.
                    If File.Exists(filePath) Then
                        ' 既存ファイル(ReadOnly)の元属性を取得
                        attr = File.GetAttributes(filePath)
                        ' 既存ファイルの属性を変える (ReadOnlyのまま上書きできないため)
                        File.SetAttributes(filePath, FileAttributes.Normal)
                    End If

                    ' テンポラリファイルでファイルの上書き
                    File.Copy(tempFile.FullPath, filePath, True)

                    ' 既存ファイルの属性を戻す
                    File.SetAttributes(filePath, attr)

                Catch ex As Exception
                    ' Any exception from writing, changing attributes or copying ends the save and
                    ' is reported below.
                    error_ = ex
                End Try

                ' When cancelAddHistry is true, as in the Saved comparison, the document's path,
                ' read-only flag and history are left as they were.
                If error_ Is Nothing AndAlso Not cancelAddHistry Then
                    Me.FilePath = filePath
                    _isReadOnly = False

                    ' Saving to the duplicate's temporary path does not enter the access history.
                    If filePath <> _tempFilePath Then
                        Me._ownerCollection.AddFileAccessHistry(filePath)
                    End If
                End If

                ' The temporary file is released whether or not the write succeeded.
                If tempFile IsNot Nothing Then
                    CType(tempFile.OwnerCollection, TemporaryFiles).Remove(tempFile)
                    tempFile = Nothing
                End If

            Else

                error_ = New Exception("テンポラリファイルの作成失敗")

            End If

            ' The message includes the target path and the exception text. When no temporary file
            ' could be made, it shows the fixed failure text.
            If error_ IsNot Nothing Then
                Me.EndWaitCursor()
                MessageBox.Show("'" & filePath & "' に保存できませんでした。" & NewLine & NewLine & _
                    error_.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' 通知してOK/NG
            If error_ IsNot Nothing Then
                Return False
            Else
                Return True
            End If

        End Function

        ''' <summary>
        ''' Locks the document's current path. With an empty path nothing is locked and the result
        ''' is true.
        ''' </summary>
        Public Function LockDocumentFile() As Boolean
            Return LockDocumentFile(Me.FilePath)
        End Function

        ''' <summary>
        ''' Returns false when the file cannot be opened as required, which Open treats as the file
        ''' being open in another process.
        ''' </summary>
        Protected Function LockDocumentFile(ByVal filePath As String) As Boolean

            Dim [return] As Boolean = True

            ' Any earlier lock is released first, so switching paths in SaveAs never leaves the
            ' old file locked. This does nothing in read-only mode.
            Me.UnLockDocumentFile()

            If filePath.Length Then

                Try
                    ' Uses the read-only flag from Open or the last save to decide between taking
                    ' a real lock and only checking read access.
                    If IsReadOnly = False Then
                        _documentFileLockFs = New FileStream(filePath, _
                            FileMode.Open, FileAccess.ReadWrite, FileShare.Read)
                    Else
                        ' For a read-only document the stream is opened only to check that the
                        ' file can be read, and is closed at once, so no lock is held.
                        _documentFileLockFs = New FileStream(filePath, _
                            FileMode.Open, FileAccess.Read, FileShare.Read)
                        _documentFileLockFs.Close()
                        _documentFileLockFs = Nothing
                    End If
                Catch error_ As Exception
                    ' Any exception, such as another process already holding a write handle, turns
                    ' into a false result.
                    [return] = False
                End Try

            End If

            Return [return]

        End Function


        ''' <summary>
        ''' Only the lock this instance took is released. In read-only mode there is nothing to
        ''' release, so the call does nothing.
        ''' </summary>
        Public Sub UnLockDocumentFile()

            If _openAtReadOnly = False Then
                If _documentFileLockFs IsNot Nothing Then
                    Try
                        _documentFileLockFs.Close()
                        _documentFileLockFs.Dispose()
                        _documentFileLockFs = Nothing
                    Catch error_ As Exception
                    End Try
                End If
            End If

        End Sub

        ''' <summary>
        ''' すべてのデータから指定のファイル名にXmlデータを作成して保存する
        ''' </summary>
        ''' <param name="filePath">指定ファイル名</param>
        ''' <returns></returns>
        ''' <remarks>Save,SaveAsから呼ばれる</remarks>
        Protected Function SaveDocument_Error(ByVal filePath As String, Optional ByVal cancelAddHistry As Boolean = False) As Boolean

            'ドキュメントファイルの作成
            Dim doc As XmlDocument = XmlTools.CreateXmlDocument()
            Dim rootElement As XmlElement = doc.CreateElement(FileTypes.RootName)
            doc.AppendChild(rootElement)
            Dim idAttribute As XmlAttribute = doc.CreateAttribute(FileTypes.IDName)
            idAttribute.Value = FileTypes.ID
            rootElement.Attributes.Append(idAttribute)
            Dim versionAttribute As XmlAttribute = doc.CreateAttribute(FileTypes.VersionName)
            versionAttribute.Value = FileTypes.Version
            rootElement.Attributes.Append(versionAttribute)

            Dim error_ As Exception = Nothing

            ' テンポラリファイル作成
            Dim tempFile As TemporaryFile = Root.TemporaryFiles.AddFile()
            If tempFile IsNot Nothing Then

                ' テンポラリファイルを、リクエストファイル名にする
                Try

                    ' テンポラリファイルにドキュメントを保存
                    doc.Save(tempFile.FullPath)

                    ' O/Wテンポラリファイルにする
                    Dim attr As FileAttributes = FileAttributes.Normal
                    If File.Exists(filePath) Then
                        ' 既存ファイル(ReadOnly)の元属性を取得
                        attr = File.GetAttributes(filePath)
                        ' 既存ファイルの属性を変える (ReadOnlyのまま上書きできないため)
                        File.SetAttributes(filePath, FileAttributes.Normal)
                    End If

                    File.SetAttributes(filePath, attr)

                Catch ex As Exception
                    error_ = ex
                End Try


                If error_ Is Nothing AndAlso Not cancelAddHistry Then
                    Me.FilePath = filePath
                    _isReadOnly = False
                End If


                If tempFile IsNot Nothing Then
                    CType(tempFile.OwnerCollection, TemporaryFiles).Remove(tempFile)
                    tempFile = Nothing
                End If

            Else

                error_ = New Exception("テンポラリファイルの作成失敗")

            End If

            If error_ IsNot Nothing Then
                Me.EndWaitCursor()
                MessageBox.Show("'" & filePath & "' に保存できませんでした。" & NewLine & NewLine & _
                    error_.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' 通知してOK/NG
            If error_ IsNot Nothing Then
                Return False
            Else
                Return True
            End If

        End Function

        ''' <summary>
        ''' Close the Document
        ''' </summary>
        ''' <remarks></remarks>
        Public Function Close() As Boolean
            ' The lock is released before closing because Close(True) may save, and SaveDocument's
            ' copy over the file would fail while this instance holds a read/write handle on it.
            UnLockDocumentFile()
            Dim result As Boolean = Me.Close(True)
            ' If saving failed or SaveAs was cancelled, the document stays open, so the lock is
            ' taken again unless it was opened read-only.
            If result = False AndAlso _openAtReadOnly = False Then
                LockDocumentFile()
            End If
            Return result
        End Function

        Public Function Close(ByVal saveChanges As Boolean) As Boolean

            Dim result As Boolean = True

            If saveChanges Then
                ' The Saved getter runs the full file comparison here. Only a detected difference
                ' triggers Save, which may go through SaveAs and return false if the user cancels.
                If Me.Saved = False Then
                    result = Me.Save()
                End If
            End If


            ' The document is disposed only when nothing needed saving or the save succeeded.
            ' Otherwise it stays intact and false is returned.
            If result Then
                Me.Dispose(True)
            End If


            Return result

        End Function

#End Region

#Region " Friend Properties "

        ''' <summary>
        ''' Gets the root object
        ''' </summary>
        ''' <value>Root</value>
        ''' <returns>The root object</returns>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property Root() As Root
            Get

                ' Resolved through the owner collection on each call, so it is valid only while
                ' the document belongs to a collection.
                Return _ownerCollection.Root

            End Get
        End Property

#End Region

#Region " Public Properties "

        Public ReadOnly Property BasicInfo As DocumentBasicInfo
            Get
                Return _basicInfo
            End Get
        End Property

        Public ReadOnly Property Properties() As DocumentProperties
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' 作業ページ読み込み
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property WorkPages() As WorkPages
            Get
                Return _workPages
            End Get
        End Property

        ''' <summary>
        ''' 作成中の作業ページ取得
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ActiveWorkPage() As WorkPage
            Get
                ' Returns Nothing after Dispose, because the work page collection is released
                ' there.
                If _workPages Is Nothing Then
                    Return Nothing
                End If
                Return _workPages.ActiveItem
            End Get
        End Property


        Public ReadOnly Property Overview() As DocumentOverview
            Get
                Return _overview
            End Get
        End Property

        Public ReadOnly Property ApplicationSummary() As DocumentApplicationSummary
            Get
                Return _applicationSummary
            End Get
        End Property

        Public ReadOnly Property Mearsurement() As DocumentMeasurement
            Get
                Return _measurement
            End Get
        End Property

        Public ReadOnly Property IndicationDesign() As DocumentIndication
            Get
                Return _indicationDesign
            End Get
        End Property

        Public ReadOnly Property IndicationConstruction() As DocumentIndication
            Get
                Return _indicationConstruction
            End Get
        End Property

        Public ReadOnly Property IndicationLongTerm() As DocumentIndication
            Get
                Return _indicationLongTerm
            End Get
        End Property

        Public ReadOnly Property Alteration() As DocumentAlteration
            Get
                Return _alteration
            End Get
        End Property

        Public ReadOnly Property TemplateDesign() As DocumentTemplateWorkPageDesign
            Get
                Return _templateDesign
            End Get
        End Property

        Public ReadOnly Property TemplateConstruction() As DocumentTemplateWorkPageConstruction
            Get
                Return _templateConstruction
            End Get
        End Property

        Public ReadOnly Property TemplateLongTerm() As DocumentTemplateWorkPageLongTerm
            Get
                Return _templateLongTerm
            End Get
        End Property

#End Region

#Region " Enum & class & func "

        ''' <summary>
        ''' Document file type
        ''' </summary>
        ''' <remarks></remarks>
        Protected NotInheritable Class FileTypes

            ''' <summary>
            ''' The names and values written into the root element and checked when a file is
            ''' opened. Version is also the supported limit for Open's version check.
            ''' </summary>
            Public Shared ReadOnly RootName As String = "Document"
            Public Shared ReadOnly IDName As String = "DataID"
            Public Shared ReadOnly ID As String = "ZALRETRA"
            Public Shared ReadOnly VersionName As String = "DataVersion"
            Public Shared ReadOnly Version As String = Document.Version_2_00_0000

            Private Sub New()

            End Sub

        End Class

        ''' <summary>
        ''' Element names shared by LoadDocument and SaveDocument. A name changed here changes both
        ''' reading and writing, so older files would stop matching.
        ''' </summary>
        Public NotInheritable Class XmlNodeName

            Public Shared ReadOnly Datas As String = "Datas"
            Public Shared ReadOnly ControlConfigs As String = "ControlConfigs"
            Public Shared ReadOnly Properties As String = "Properties"
            Public Shared ReadOnly ModifyStatus As String = "ModifyStatus"
            Public Shared ReadOnly BasicInfo As String = "basic_info"
            Public Shared ReadOnly 基本情報 As String = "基本情報"
            Public Shared ReadOnly 申請者等概要 As String = "申請者等概要"
            Public Shared ReadOnly 評価方法 As String = "評価方法"
            Public Shared ReadOnly 詳細情報 As String = "詳細情報"
            Public Shared ReadOnly 変更情報 As String = "変更情報"
            Public Shared ReadOnly Values As String = "Values"
            Public Shared ReadOnly Items As String = "Items"

            Private Sub New()

            End Sub

        End Class

        ''' <summary>
        ''' Fields stay Nothing when the file does not supply them. Open tells the error cases apart
        ''' by which fields are Nothing.
        ''' </summary>
        Protected Structure FileTypeInfo
            Public RootName As String
            Public DataID As String
            Public DataVersion As String
        End Structure

        ''' <summary>
        ''' Success is the first member, so a default value of this enum means no error.
        ''' </summary>
        Protected Enum OpenErrorType
            Success
            NonFileError
            TemporaryCopyError
            LoadError
            FileTypeError
            ConvertError
            OtherProcessUsing
            NonCreateTemporary
            NotSupportedNewerVersion        'サポートされている開くことのできるバージョンより新しい場合
            NotSupportedOlderVersion        'サポートされている開くことのできるバージョンより古い場合
        End Enum

#End Region

    End Class

End Namespace

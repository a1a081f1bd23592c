' Wraps one ConfigFile, stored as Program.config in the given local application data folder, and
' exposes the program's saved settings as typed properties and helper methods. Each property reads
' through GetValue or GetAttr with a hard-coded default and writes through SetValue or SetAttr, so
' a missing entry yields its default instead of failing. Section and value names come from the
' nested name classes, and per-form data lives under keys that GetControlConfigKeyName builds from
' a form name. The instance owns the ConfigFile: Dispose saves and releases it, and members that
' touch the file then hit a null reference. Option Compare Text makes every String comparison with
' = in this file case-insensitive.
Option Compare Text

Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports System.IO
Imports ZALRETRA
Imports System.Runtime.InteropServices
Imports System.Threading

Namespace ZALRETRA
    ''' <summary>
    ''' Create one instance per local data folder and dispose it to keep changes; in this class only
    ''' Dispose, AddTemporaryFileInfo and RemoveTemporaryFileInfo call Save.
    ''' </summary>
    Public Class AppConfig
        Implements IDisposable

#Region "Consts"
        ''' <summary>ConfigFile名の定数</summary>
        Protected Shared ReadOnly _configFileName As String = "Program.config"
        ''' <summary>コントロール情報を格納するConfigキー名</summary>
        Protected Shared ReadOnly _controlConfigsKeyName As String = "ControlConfigs"

#End Region

#Region "変数"
        ''' <summary>
        ''' Set once Dispose(Boolean) has run, so a second call skips the save and dispose steps.
        ''' </summary>
        Protected disposed As Boolean = False
        ''' <summary>
        ''' Owned by this instance and set to Nothing on disposal, so no property or method may be
        ''' used after Dispose.
        ''' </summary>
        Protected _configFile As ConfigFile = Nothing

        ''' <summary>
        ''' Fallback splitter width, used when no value is stored; see MenuSplitterPaneWidth for
        ''' what a stored but unreadable value gives.
        ''' </summary>
        Protected _menuSplitterPaneWidth As Integer = 216

#End Region

        ''' <summary>
        ''' コストラクタ
        ''' </summary>
        ''' <param name="localApplicationDataFolderPath">アプリケーションローカルデータフォルダ名</param>
        ''' <param name="isNextInstance">次のインスタンスかどうか</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal localApplicationDataFolderPath As String, Optional ByVal isNextInstance As Boolean = False)
            ' The config path is the given folder plus Program.config, and isNextInstance is
            ' passed straight through to ConfigFile.
            Dim configFilePath As String = Path.Combine(localApplicationDataFolderPath, _configFileName)
            Me._configFile = New ConfigFile(configFilePath, isNextInstance)

            'ExternalCharacterFontFileNameのVersionUp処理
            Dim tmp As String = Me.ExternalCharacterFontFileName
            ' Reading and writing back stores the resolved path. When
            ' UseSystemDefaultExternalCharacterFontFile is True or absent, the getter returns the
            ' system Fonts path, so that path replaces any stored name. Otherwise the stored name,
            ' or the same default when none is stored, is written back.
            Me.ExternalCharacterFontFileName = tmp
        End Sub

#Region "Dispose処理"
        ''' <summary>
        ''' このオブジェクトで使用している全てのリソースを解放する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Saves and releases the file through the True path, then suppresses finalization, as
            ' the standard dispose pattern does.
            Me.Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' このオブジェクトで使用している全てのリソースを解放します
        ''' </summary>
        ''' <param name="disposing">終了コード</param>
        ''' <remarks></remarks>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' With disposing False the file is neither saved nor disposed and only the reference
            ' is dropped. Either way the instance is marked disposed, so changes reach disk only
            ' through the True path.
            If Me.disposed = False Then
                '解放処理
                If disposing AndAlso Me._configFile IsNot Nothing Then
                    '保存処理
                    Me._configFile.Save()
                    'リソースを解放する
                    Me._configFile.Dispose()
                End If

                Me._configFile = Nothing
                Me.disposed = True
            End If
        End Sub
#End Region

        ''' <summary>
        ''' Exposes the underlying ConfigFile, which callers need for the sections that have only
        ''' name classes here; it returns Nothing after Dispose.
        ''' </summary>
        Public ReadOnly Property File() As ConfigFile
            Get
                Return Me._configFile
            End Get
        End Property

        ''' <summary>
        ''' Prefixes a name with the ControlConfigs section, so ClearControlConfigs removes
        ''' everything stored through this key, including all form bounds and form values.
        ''' </summary>
        Public Shared Function GetControlConfigKeyName(ByVal keyName As String) As String
            Return AppConfig.CombineKeyName(_controlConfigsKeyName, keyName)
        End Function

        ''' <summary>
        ''' Joins the two names with ConfigFile.KeySeparator between them. For example,
        ''' ControlConfigs and MainForm give ControlConfigs, then the separator, then MainForm.
        ''' Neither part is trimmed or checked.
        ''' </summary>
        Public Shared Function CombineKeyName(ByVal keyName1 As String, ByVal keyName2 As String) As String
            Return keyName1 + ConfigFile.KeySeparator + keyName2
        End Function

        ''' <summary>
        ''' Deletes the whole ControlConfigs section, which holds the saved bounds and values of
        ''' every form.
        ''' </summary>
        Public Sub ClearControlConfigs()
            Me._configFile.DeleteKey(_controlConfigsKeyName)
        End Sub

#Region "最近使用したファイル一覧"
        ''' <summary>
        ''' Recent-file entries are values Item1, Item2 and so on in one section, each built from
        ''' BaseValue plus the number.
        ''' </summary>
        Public Class FileAccessHistryNames
            Public Shared ReadOnly Key As String = "DocumentFileAccessHistrys"
            Public Shared ReadOnly BaseValue As String = "Item"
        End Class

        Public Sub ClearFileAccessHistrys()
            Me._configFile.DeleteKey(FileAccessHistryNames.Key)
        End Sub

        ''' <summary>
        ''' Reads BaseValue plus the number, so 3 reads Item3; a missing entry yields an empty
        ''' string, and the number is not range-checked.
        ''' </summary>
        Public Function GetFileAccessHistry(ByVal number As Integer) As String
            Return Me._configFile.GetValue(FileAccessHistryNames.Key, FileAccessHistryNames.BaseValue + number.ToString, "")
        End Function

        ''' <summary>
        ''' Creates or overwrites the entry for that number; the caller decides the numbering and
        ''' order of the list.
        ''' </summary>
        Public Sub SetFileAccessHistry(ByVal number As Integer, ByVal filePath As String)
            Me._configFile.SetValue(FileAccessHistryNames.Key, FileAccessHistryNames.BaseValue + number.ToString, filePath)
        End Sub
#End Region

#Region "一時ファイル情報"
        ''' <summary>一時ファイル情報</summary>
        Public Class TemporaryFileInfoNames
            ''' <summary>
            ''' Each temporary file is one Item element in this section, carrying Path and Type
            ''' attributes and addressed by its index.
            ''' </summary>
            Public Shared ReadOnly Key As String = "TemporaryFiles"
            Public Shared ReadOnly Item As String = "Item"
            Public Shared ReadOnly Path As String = "Path"
            Public Shared ReadOnly Type As String = "Type"
        End Class
        ''' <summary>
        ''' 一時ファイル情報をConfigから削除する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub ClearTemporaryFileInfo()
            ' Walks the entries from last to first. Each listed path is deleted as a directory
            ' tree or as a file, and failures such as a locked file are swallowed so the remaining
            ' entries are still handled.
            For i As Integer = Me._configFile.GetValueCount(TemporaryFileInfoNames.Key) - 1 To 0 Step -1
                '削除対象のtempから該当ディレクトリを削除
                Dim path As String = Me._configFile.GetAttr(TemporaryFileInfoNames.Key, i, TemporaryFileInfoNames.Path, Nothing)
                If path IsNot Nothing Then
                    If Directory.Exists(path) = True Then
                        'ディレクトリならば
                        Try
                            ' A recursive delete removes the directory together with its contents.
                            Directory.Delete(path, True)
                        Catch
                        End Try
                    ElseIf System.IO.File.Exists(path) = True Then
                        Try
                            System.IO.File.Delete(path)
                        Catch
                        End Try
                    End If
                End If
            Next
            ' The whole section is then removed, including entries whose path could not be deleted
            ' or no longer existed.
            Me._configFile.DeleteKey(TemporaryFileInfoNames.Key)
        End Sub

        ''' <summary>
        ''' 一時ファイル情報をファイルに保存する
        ''' </summary>
        ''' <param name="temporaryFile">一時ファイル情報</param>
        ''' <remarks></remarks>
        Public Sub AddTemporaryFileInfo(ByVal temporaryFile As TemporaryFile)
            ' Delegates using the object's full path and type.
            Me.AddTemporaryFileInfo(temporaryFile.FullPath, temporaryFile.Type)
        End Sub

        ''' <summary>
        ''' 一時ファイル情報をファイルに保存する
        ''' </summary>
        ''' <param name="fullPath">一時フォルダフルパス</param>
        ''' <param name="tempType">一時フォルダタイプ</param>
        ''' <remarks></remarks>
        Public Sub AddTemporaryFileInfo(ByVal fullPath As String, ByVal tempType As TemporaryType)
            'Configへの値を設定する
            Dim attrs As ConfigFile.AttrItem() = {
                New ConfigFile.AttrItem(TemporaryFileInfoNames.Type, tempType.ToString),
                New ConfigFile.AttrItem(TemporaryFileInfoNames.Path, fullPath)
            }

            ' Appends a new Item element on every call, so adding one path twice gives two
            ' entries; RemoveTemporaryFileInfo removes them together.
            Me._configFile.AddValueAttr(TemporaryFileInfoNames.Key, TemporaryFileInfoNames.Item, attrs)
            ' Saved at once, so the record is on disk even if the program ends without Dispose,
            ' and ClearTemporaryFileInfo can find it later.
            Me._configFile.Save()
        End Sub

        ''' <summary>
        ''' 一時ファイル情報をConfigから削除する
        ''' </summary>
        ''' <param name="temporaryFile">一時ファイル情報</param>
        ''' <remarks></remarks>
        Public Sub RemoveTemporaryFileInfo(ByVal temporaryFile As TemporaryFile)
            'Configへの情報を削除する
            Me.RemoveTemporaryFileInfo(temporaryFile.FullPath, temporaryFile.Type)
        End Sub

        ''' <summary>
        ''' 一時ファイル情報をConfigから削除する
        ''' </summary>
        ''' <param name="tempType">一時ファイルタイプ</param>
        ''' <param name="fullPath">一時ファイルフルパス</param>
        ''' <remarks></remarks>
        Public Sub RemoveTemporaryFileInfo(ByVal fullPath As String, ByVal tempType As TemporaryType)
            '該当のパス情報がファイル内に含まれている場合は削除
            For i As Integer = Me._configFile.GetValueCount(TemporaryFileInfoNames.Key) - 1 To 0 Step -1
                ' The loop runs backwards so that DeleteValue at index i leaves the indexes of
                ' unchecked entries valid. A stored Type equal to the ServerFile name maps to
                ' ServerFile; any other text, or a missing attribute, maps to Nothing, which is
                ' the enum's zero value. Only these two values can therefore match tempType.
                Dim fileType As TemporaryType = If(Me._configFile.GetAttr(TemporaryFileInfoNames.Key, i, TemporaryFileInfoNames.Type, Nothing) = TemporaryType.ServerFile.ToString, TemporaryType.ServerFile, Nothing)
                If fileType = tempType Then
                    Dim path As String = Me._configFile.GetAttr(TemporaryFileInfoNames.Key, i, TemporaryFileInfoNames.Path, Nothing)
                    ' Paths match case-insensitively, and every matching entry is deleted, not
                    ' just the first.
                    If path IsNot Nothing AndAlso path.ToLower = fullPath.ToLower Then
                        'Configへの情報を削除する
                        Me._configFile.DeleteValue(TemporaryFileInfoNames.Key, i)
                    End If
                End If
            Next
            ' Saves even when no entry matched.
            Me._configFile.Save()
        End Sub
#End Region

#Region "一般オプション"
        ''' <summary>
        ''' Value names of the GeneralOption section. The private constructor prevents instances,
        ''' and Protected limits use to this class and its subclasses. MenuSplitterPaneWidth also
        ''' stores its value in this section.
        ''' </summary>
        Protected NotInheritable Class GeneralOptionNames
            Public Shared ReadOnly ConfigVersion As String = "ConfigVersion"
            Public Shared ReadOnly Key As String = "GeneralOption"
            Public Shared ReadOnly CurrentFolderPathValue As String = "CurrentFolderPath"
            Public Shared ReadOnly OutputExcelFileNameAddTextValue As String = "OutputExcelFileNameAddText"
            Public Shared ReadOnly ControlConfigSaveValue As String = "ControlConfigSave"
            Public Shared ReadOnly PointTableBuildingTreatmentOutlineSimple As String = "PointTableBuildingTreatmentOutlineSimple"
            Public Shared ReadOnly PointTableBuildingTotalPageSimple As String = "PointTableBuildingTotalPageSimple"
            Public Shared ReadOnly PointTableLightingTotalPageSimple As String = "PointTableLightingTotalPageSimple"
            Public Shared ReadOnly StartingUpdateChecked As String = "StartingUpdateChecked"
            Public Shared ReadOnly Document3StandardValuePrint As String = "Document3StandardValuePrint"

            Public Shared ReadOnly FloatGroupDiagramForm As String = "FloatGroupDiagramForm"

            Public Shared ReadOnly RenewalDecreaseValue As String = "RenewalDecreaseValue"
            Public Shared ReadOnly LightEnvironmentDecreaseValue As String = "LightEnvironmentDecreaseValue"

            Public Shared ReadOnly MenuSplitterPaneWidth As String = "MenuSplitterPaneWidth"
            Public Shared ReadOnly DiagramSplitterPaneWidth As String = "DiagramSplitterPaneWidth"

            Public Shared ReadOnly ExcelExportOpenFolder As String = "ExcelExportOpenFolder"
            Public Shared ReadOnly ExcelAutoZoom As String = "ExcelAutoZoom"
            Public Shared ReadOnly ExcelZoomRevisionValue As String = "ExcelZoomRevisionValue"

            Public Shared ReadOnly CommonFilePathValue As String = "CommonFilePath"
            Public Shared ReadOnly AuthorizedNumberFilePathValue As String = "AuthorizedNumber"
            Public Shared ReadOnly ExternalCharacterFontFileNameValue As String = "ExternalCharacterFontFile"

            Public Shared ReadOnly UseSystemDefaultExternalCharacterFontFile As String = "UseSystemDefaultExternalCharacterFontFile"

            Public Shared ReadOnly EvaluationOrganizationNameValue As String = "EvaluationOrganizationName"
            Public Shared ReadOnly PersonNameValue As String = "PersonName"

            Public Shared ReadOnly GenOldValue As String = "GenOld"
            Public Shared ReadOnly GenNewValue As String = "GenNew"
            Public Shared ReadOnly GenDtValue As String = "GenDt"

            Private Sub New()
            End Sub
        End Class

        ''' <summary>カレントフォルダパス</summary>
        Public Property CurrentFolderPath() As String
            Get
                ' Defaults to the user's Personal folder when nothing is stored.
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.CurrentFolderPathValue, Environment.GetFolderPath(Environment.SpecialFolder.Personal))
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.CurrentFolderPathValue, value)
            End Set
        End Property

        ''' <summary>
        ''' 共通ファイル保存パス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property CommonFilePath() As String
            Get
                ' The default is a product-named folder under LocalApplicationData, the same
                ' default that AuthorizedNumberFilePath uses.
                Dim defaultFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
                defaultFolderPath = Path.Combine(defaultFolderPath, Root.Constants.ProductShortName)
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.CommonFilePathValue, defaultFolderPath)
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.CommonFilePathValue, value)
            End Set
        End Property

        ''' <summary>
        ''' Stores the default path explicitly. The value is deleted first, with any error such as a
        ''' missing entry ignored. The getter then yields the default, and the setter writes it
        ''' back, so later reads no longer rely on the fallback.
        ''' </summary>
        Public Sub ResetCommonFilePath()
            Try
                '共通ファイル保存パスを初期パス設定する
                Me._configFile.DeleteValue(GeneralOptionNames.Key, GeneralOptionNames.CommonFilePathValue)
            Catch ex As Exception
            End Try
            Me.CommonFilePath = Me.CommonFilePath
        End Sub

        ''' <summary>
        ''' 外字フォントファイル
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ExternalCharacterFontFileName() As String
            Get
                ' When the flag is True, the stored name is ignored and the fixed file in the
                ' system Fonts folder is returned; that path is also the fallback when no name is
                ' stored.
                Dim defaultPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "eudc.tte")
                If Me.UseSystemDefaultExternalCharacterFontFile = True Then
                    Return defaultPath
                End If
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.ExternalCharacterFontFileNameValue, defaultPath)
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.ExternalCharacterFontFileNameValue, value)
            End Set
        End Property

        Public Property UseSystemDefaultExternalCharacterFontFile() As Boolean
            Get
                ' Defaults to True, so a config without this entry uses the system font file.
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.UseSystemDefaultExternalCharacterFontFile, True)
            End Get
            Set(ByVal value As Boolean)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.UseSystemDefaultExternalCharacterFontFile, value)
            End Set
        End Property

        Public Property AuthorizedNumberFilePath() As String
            Get
                Dim defaultFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
                defaultFolderPath = Path.Combine(defaultFolderPath, Root.Constants.ProductShortName)
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.AuthorizedNumberFilePathValue, defaultFolderPath)
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.AuthorizedNumberFilePathValue, value)
            End Set
        End Property

        ''' <summary>
        ''' コントロール設定ファイルを保存するかどうか
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ControlConfigSave() As Boolean
            Get
                ' Defaults to True when the entry is missing.
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.ControlConfigSaveValue, True)
            End Get
            Set(ByVal value As Boolean)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.ControlConfigSaveValue, value)
            End Set
        End Property

        ''' <summary>住宅事業者の名称</summary>
        ''' <remarks></remarks>
        Public Property EvaluationOrganizationName() As String
            Get
                ' These text getters return a fixed placeholder when nothing is stored, and they
                ' never write that placeholder back to the file.
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.EvaluationOrganizationNameValue, "サンプル評価機関")
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.EvaluationOrganizationNameValue, value)
            End Set
        End Property

        ''' <summary>代表者</summary>
        ''' <remarks></remarks>
        Public Property PersonName() As String
            Get
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.PersonNameValue, "代表取締役　山田太郎")
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.PersonNameValue, value)
            End Set
        End Property

        ''' <summary>旧年号</summary>
        Public Property GenOld() As String
            Get
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.GenOldValue, "平成")
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.GenOldValue, value)
            End Set
        End Property

        ''' <summary>新年号の開始日</summary>
        Public Property GenDt() As String
            Get
                ' ConvertToEraDate parses this with the ja-JP culture as the new era's first day;
                ' text that cannot be parsed makes that function return Nothing.
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.GenDtValue, "2019/05/01")
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.GenDtValue, value)
            End Set
        End Property

        ''' <summary>新年号</summary>
        Public Property GenNew() As String
            Get
                ' ConvertToEraDate puts this before the era year for dates on or after GenDt.
                Return Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.GenNewValue, "令和")
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.GenNewValue, value)
            End Set
        End Property

#End Region

#Region "印刷設定"
        ''' <summary>
        ''' Section and value names only; no member of this class reads or writes them.
        ''' </summary>
        Public Class PrintSettingOptionNames
            Public Shared ReadOnly Key As String = "PrintSettings"
            Public Shared ReadOnly FillHatchPattern As String = "FillHatchPattern"
            Public Shared ReadOnly PrintPageNumber As String = "PrintPageNumber"
            Public Shared ReadOnly PrintFontName As String = "PrintFontName"
            Public Shared ReadOnly MarginLeft As String = "MarginLeft"
            Public Shared ReadOnly MarginTop As String = "MarginTop"
            Public Shared ReadOnly MarginRight As String = "MarginRight"
            Public Shared ReadOnly MarginBottom As String = "MarginBottom"
        End Class
#End Region

#Region "図面編集オプション"
        ''' <summary>
        ''' Names only; no member of this class uses them.
        ''' </summary>
        Public Class DrawingEditerOptionNames
            Public Shared ReadOnly Key As String = "DrawingEditerOption"
            Public Shared ReadOnly MouseWheelZoomRate As String = "MouseWheelZoomRate"
            Public Shared ReadOnly SelectShapeVisibleType As String = "SelectShapeVisibleType"
        End Class
#End Region

#Region "環境色"
        ''' <summary>
        ''' Names only; no member of this class uses them.
        ''' </summary>
        Public Class EnvironmentColorNames
            Public Shared ReadOnly Key As String = "EnvironmentColors"
            Public Shared ReadOnly NotEnabledCellBackColorValue As String = "NotEnabledCellBackColor"
            Public Shared ReadOnly ChangedCellBackColorValue As String = "ChangedCellBackColor"
            Public Shared ReadOnly DrawingBackgroundColorValue As String = "DrawingBackgroundColor"
            Public Shared ReadOnly DrawingPaperColorValue As String = "DrawingPaperColor"
            Public Shared ReadOnly DrawingPaperBorderColorValue As String = "DrawingPaperBorderColor"
            Public Shared ReadOnly DrawingPaperHeaderColorValue As String = "DrawingPaperHeaderColor"
            Public Shared ReadOnly DrawingBackgroundLayerColorValue As String = "DrawingBackgroundLayerColor"
            Public Shared ReadOnly DrawingReferenceViewLayerColorValue As String = "DrawingReferenceViewLayerColor"
        End Class
#End Region

#Region "グリッド"
        ''' <summary>
        ''' Names only; no member of this class uses them.
        ''' </summary>
        Public Class GridPropertyNames
            Public Shared ReadOnly Key As String = "GridProperties"
            Public Shared ReadOnly GridHorizonInterval As String = "GridHorizonInterval"
            Public Shared ReadOnly GridVerticalInterval As String = "GridVerticalInterval"
            Public Shared ReadOnly GridLineColor As String = "GridLineColor"
            Public Shared ReadOnly GridLineStyle As String = "GridLineStyle"
            Public Shared ReadOnly GridLineWidth As String = "GridLineWidth"
        End Class
#End Region

#Region "用紙サイズ"
        ''' <summary>
        ''' Names only; no member of this class uses them.
        ''' </summary>
        Public Class DrawingPaperSizePropertyNames
            Public Shared ReadOnly Key As String = "DrawingPaperSizeProperties"
            Public Shared ReadOnly PaperKey As String = "PaperKey"
            Public Shared ReadOnly PaperOrientation As String = "PaperOrientation"
            Public Shared ReadOnly PaperOriginalSizeWidth As String = "PaperOriginalSizeWidth"
            Public Shared ReadOnly PaperOriginalSizeHeight As String = "PaperOriginalSizeHeight"
            Public Shared ReadOnly PaperScale As String = "PaperScale"
        End Class
#End Region

#Region "システム更新情報"
        ''' <summary>システムデータ更新日時</summary>
        Public Property SystemDataFileDateTime() As Date
            Get
                ' Missing or empty text gives Date.MinValue. Otherwise Date.TryParse runs with the
                ' current culture and also leaves MinValue when parsing fails.
                Dim defaultValue As Date = Date.MinValue
                Dim file As String = Me._configFile.GetValue(RegistryNames.Key, RegistryNames.SystemDataFileDateTime, "")
                If file.Length = 0 Then
                    Return defaultValue
                End If

                Date.TryParse(file, defaultValue)
                Return defaultValue
            End Get
            Set(ByVal value As Date)
                ' Stored with Date.ToString in the current culture, the same culture the getter
                ' parses with.
                Me._configFile.SetValue(RegistryNames.Key, RegistryNames.SystemDataFileDateTime, value.ToString)
            End Set
        End Property

        ''' <summary>更新したAppVersion</summary>
        Public Property WritedAppVersion() As String
            Get
                ' Returns an empty string when no version has been recorded.
                Dim ret As String = Me._configFile.GetValue(RegistryNames.Key, RegistryNames.WritedAppVersion, "")
                Return ret
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(RegistryNames.Key, RegistryNames.WritedAppVersion, value)
            End Set
        End Property

        ''' <summary>
        ''' ライセンスマネージャサーバアドレス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property LicenseManagerServerAddress() As String
            Get
                Return Me._configFile.GetValue(RegistryNames.Key, RegistryNames.LicenseManagerServerAddress, "")
            End Get
            Set(ByVal value As String)
                Me._configFile.SetValue(RegistryNames.Key, RegistryNames.LicenseManagerServerAddress, value)
            End Set
        End Property

#End Region

#Region "図表選択作成画面 色"
        Public Class CustomColorNames
            ''' <summary>
            ''' Custom colors are numbered values, starting at Item1, in this section.
            ''' </summary>
            Public Shared ReadOnly Key As String = "CustomColors"
            Public Shared ReadOnly Item As String = "Item"
        End Class
        ''' <summary>独自定義色一覧</summary>
        ''' <remarks></remarks>
        Public Property CustomColors() As Integer()
            Get
                ' Reads Item1, Item2 and so on until the first missing or empty entry, so a gap
                ' ends the list. With Item1, Item2 and Item4 stored, two colors are returned.
                Dim n As Integer = 1
                Dim result As New List(Of Integer)
                Do
                    Dim tmp As String = Me._configFile.GetValue(CustomColorNames.Key, CustomColorNames.Item + n.ToString, "")
                    If tmp.Length = 0 Then Exit Do
                    result.Add(ConvertValue.ToInt(tmp))
                    n += 1
                Loop
                Return result.ToArray
            End Get
            Set(ByVal value As Integer())
                ' The section is cleared first, so a shorter array leaves no stale higher-numbered
                ' items for the getter to read; an empty array leaves the section empty.
                Me._configFile.DeleteKey(CustomColorNames.Key)
                Dim n As Integer = 1
                For Each col As Integer In value
                    Me._configFile.SetValue(CustomColorNames.Key, CustomColorNames.Item + n.ToString, col.ToString)
                    n += 1
                Next
            End Set
        End Property

#End Region

#Region "自動バックアップ"
        Public Class AutoBackupNames
            Public Shared ReadOnly Key As String = "AutoBackup"
            Public Shared ReadOnly Enabled As String = "Enabled"
            Public Shared ReadOnly Interval As String = "Interval"
        End Class

        ''' <summary>
        ''' 自動バックアップの有効
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AutoBackupEnabled() As Boolean
            Get
                ' When nothing is stored, backup is on by default and AutoBackupInterval gives 10
                ' minutes.
                Return Me._configFile.GetValue(AutoBackupNames.Key, AutoBackupNames.Enabled, True)
            End Get
            Set(ByVal value As Boolean)
                Me._configFile.SetValue(AutoBackupNames.Key, AutoBackupNames.Enabled, value)
            End Set
        End Property

        ''' <summary>
        ''' 自動バックアップのインターバル（分単位）
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AutoBackupInterval() As Integer
            Get
                Return Me._configFile.GetValue(AutoBackupNames.Key, AutoBackupNames.Interval, 10)
            End Get
            Set(ByVal value As Integer)
                Me._configFile.SetValue(AutoBackupNames.Key, AutoBackupNames.Interval, value)
            End Set
        End Property

#End Region

#Region "フォーム位置・サイズ"
        ''' <summary>
        ''' Attribute names of the FormBounds element kept under each form's control key.
        ''' </summary>
        Public Class FormBoundNames
            Public Shared ReadOnly Key As String = "FormBounds"
            Public Shared ReadOnly XValue As String = "X"
            Public Shared ReadOnly YValue As String = "Y"
            Public Shared ReadOnly WidthValue As String = "Width"
            Public Shared ReadOnly HeightValue As String = "Height"
            Public Shared ReadOnly WindowStateValue As String = "WindowState"
        End Class

        Public Function LoadFormLocation(ByVal form As Form) As Point
            Return Me.LoadFormLocation(form, form.Name)
        End Function

        ''' <summary>
        ''' Each coordinate falls back to the form's current location when its attribute is missing,
        ''' so a form with nothing saved stays where it is.
        ''' </summary>
        Public Function LoadFormLocation(ByVal form As Form, ByVal configKeyName As String) As Point
            Dim key As String = AppConfig.GetControlConfigKeyName(configKeyName)
            Dim x As Integer = Me._configFile.GetAttr(key, FormBoundNames.Key, FormBoundNames.XValue, form.Location.X)
            Dim y As Integer = Me._configFile.GetAttr(key, FormBoundNames.Key, FormBoundNames.YValue, form.Location.Y)
            Return New Point(x, y)
        End Function

        Public Function LoadFormSize(ByVal form As Form) As Size
            Return Me.LoadFormSize(form, form.Name)
        End Function

        ''' <summary>
        ''' A missing width or height falls back to the form's current size.
        ''' </summary>
        Public Function LoadFormSize(ByVal form As Form, ByVal configKeyName As String) As Size
            Dim key As String = AppConfig.GetControlConfigKeyName(configKeyName)
            Dim width As Integer = Me._configFile.GetAttr(key, FormBoundNames.Key, FormBoundNames.WidthValue, form.Size.Width)
            Dim height As Integer = Me._configFile.GetAttr(key, FormBoundNames.Key, FormBoundNames.HeightValue, form.Size.Height)
            Return New Size(width, height)
        End Function

        Public Function LoadFormWindowState(ByVal form As Form, ByVal defaultFormWindowState As FormWindowState) As FormWindowState
            Return Me.LoadFormWindowState(form, form.Name, defaultFormWindowState)
        End Function

        ''' <summary>
        ''' Stored as an integer and cast back; the cast does not check that the number is a defined
        ''' FormWindowState.
        ''' </summary>
        Public Function LoadFormWindowState(ByVal form As Form, ByVal configKeyName As String, ByVal defaultFormWindowState As FormWindowState) As FormWindowState
            Dim key As String = AppConfig.GetControlConfigKeyName(configKeyName)
            Dim value As Integer = Me._configFile.GetAttr(key, FormBoundNames.Key, FormBoundNames.WindowStateValue, CInt(defaultFormWindowState))
            Return CType(value, FormWindowState)
        End Function

        Public Sub SaveFormBounds(ByVal form As Form)
            Me.SaveFormBounds(form, form.Name)
        End Sub

        ''' <summary>
        ''' GetWindowPlacement reports the normal, restored bounds even while the form is maximized
        ''' or minimized, so the saved size is the restored one and WindowState records the state
        ''' separately.
        ''' </summary>
        Public Sub SaveFormBounds(ByVal form As Form, ByVal configKeyName As String)
            Dim key As String = AppConfig.GetControlConfigKeyName(configKeyName)
            Dim windowrelect As New WindowsAPI.WINDOWPLACEMENT()
            ' Win32 requires length to hold the structure size before GetWindowPlacement is
            ' called.
            windowrelect.length = Convert.ToUInt32(Marshal.SizeOf(windowrelect))
            WindowsAPI.GetWindowPlacement(form.Handle, windowrelect)

            Me._configFile.SetAttr(key, FormBoundNames.Key, FormBoundNames.XValue, windowrelect.rcNormalPosition.left)
            Me._configFile.SetAttr(key, FormBoundNames.Key, FormBoundNames.YValue, windowrelect.rcNormalPosition.top)
            ' Width and height come from the rectangle edges; for example, left 100 and right 900
            ' store a width of 800.
            Me._configFile.SetAttr(key, FormBoundNames.Key, FormBoundNames.WidthValue, windowrelect.rcNormalPosition.right - windowrelect.rcNormalPosition.left)
            Me._configFile.SetAttr(key, FormBoundNames.Key, FormBoundNames.HeightValue, windowrelect.rcNormalPosition.bottom - windowrelect.rcNormalPosition.top)
            Me._configFile.SetAttr(key, FormBoundNames.Key, FormBoundNames.WindowStateValue, CInt(form.WindowState))
        End Sub
#End Region

#Region "Formの値を記録"
        ''' <summary>
        ''' The Integer overloads round-trip through the String overloads, and the stored text is
        ''' converted back with ConvertValue.ToInt.
        ''' </summary>
        Public Function LoadValue(ByVal form As Form, ByVal valueElementName As String, ByVal valueAttrName As String, ByVal defaultValue As Integer) As Integer
            Return ConvertValue.ToInt(Me.LoadValue(form, valueElementName, valueAttrName, defaultValue.ToString))
        End Function

        Public Function LoadValue(ByVal form As Form, ByVal valueElementName As String, ByVal valueAttrName As String, ByVal defaultValue As String) As String
            ' Values are keyed by form.Name only, and the caller chooses the element and attribute
            ' names.
            Dim key As String = AppConfig.GetControlConfigKeyName(form.Name)
            Return Me._configFile.GetAttr(key, valueElementName, valueAttrName, defaultValue)
        End Function

        Public Sub SaveValue(ByVal form As Form, ByVal valueElementName As String, ByVal valueAttrName As String, ByVal value As Integer)
            Me.SaveValue(form, valueElementName, valueAttrName, value.ToString)
        End Sub

        Public Sub SaveValue(ByVal form As Form, ByVal valueElementName As String, ByVal valueAttrName As String, ByVal value As String)
            Dim key As String = AppConfig.GetControlConfigKeyName(form.Name)
            Me._configFile.SetAttr(key, valueElementName, valueAttrName, value)
        End Sub

        ''' <summary>
        ''' Moves the form back inside the working area of its screen without resizing it. Overflow
        ''' past the right and bottom is pulled back first, then left and top are clamped, so a form
        ''' larger than the area ends up aligned to the area's left or top edge.
        ''' </summary>
        Public Sub SetFormPosInScreen(ByVal form As Form)
            Dim workingArea As Rectangle = Screen.GetWorkingArea(form)
            If form.Left < workingArea.Left OrElse form.Right > workingArea.Right OrElse
                form.Top < workingArea.Top OrElse form.Bottom > workingArea.Bottom Then
                Dim left As Integer = form.Left
                Dim top As Integer = form.Top
                ' For a working area from 0 to 1920 and a form at left 1800 that is 400 wide,
                ' right is 2200, so left becomes 1920 − 400 = 1520.
                If form.Right > workingArea.Right Then left = workingArea.Right - (form.Right - form.Left)
                If left < workingArea.Left Then left = workingArea.Left
                If form.Bottom > workingArea.Bottom Then top = workingArea.Bottom - (form.Bottom - form.Top)
                If top < workingArea.Top Then top = workingArea.Top

                form.Left = left
                form.Top = top
            End If
        End Sub
#End Region

#Region "メニュースプリッターの幅"
        Public Property MenuSplitterPaneWidth() As Integer
            Get
                Dim ret As Integer = Me._menuSplitterPaneWidth
                ' A missing entry yields the default as text, 216. A stored value that is not an
                ' integer makes Integer.TryParse set ret to 0, so 0 is returned in that case.
                Integer.TryParse(Me._configFile.GetValue(GeneralOptionNames.Key, GeneralOptionNames.MenuSplitterPaneWidth, Me._menuSplitterPaneWidth.ToString), ret)
                Return ret
            End Get
            Set(ByVal value As Integer)
                ' Stored as text, which the getter parses back.
                Me._configFile.SetValue(GeneralOptionNames.Key, GeneralOptionNames.MenuSplitterPaneWidth, value.ToString)
            End Set
        End Property
#End Region

        ''' <summary>旧年号を追加した日付を返す関数</summary>
        Public Function ConvertToEraDate(ByVal value As Date) As String
            ' Converts the date to a string first; that string is returned unchanged when the era
            ' branch is skipped.
            Dim retDate As String = value
            Dim cultureInfo As New System.Globalization.CultureInfo("ja-JP", True)
            Dim longDateString As String = value
            ' Normalized to yyyy/MM/dd, so its first two characters are the century digits.
            longDateString = Format(Date.Parse(longDateString), "yyyy/MM/dd")

            Dim originalCulture As System.Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
            Try
                ' Only years beginning with 20 get era formatting; all other dates return the
                ' plain string from above.
                If IsDate(value) AndAlso Mid(longDateString, 1, 2) = "20" Then
                    ' With the Japanese calendar on the thread culture, Format with gg and y
                    ' yields the era name and the era year.
                    cultureInfo.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
                    Thread.CurrentThread.CurrentCulture = cultureInfo
                    Dim japanCultureInfo As New System.Globalization.CultureInfo("ja-JP")
                    ' GenDt text that cannot be parsed throws here, and the Catch returns Nothing.
                    Dim defineDate As Date = Date.Parse(Me.GenDt, japanCultureInfo, Globalization.DateTimeStyles.AssumeLocal)

                    If value < defineDate Then  '設定年月日より前の古い日にちには旧年号を付す
                        retDate = Format(value, "gg y")
                    Else
                        ' The era year is the calendar year minus the year before the start year.
                        ' With start year N, a date in year N+2 gives (N+2) − (N−1) = 3.
                        retDate = (value.Year - (defineDate.Year - 1)).ToString
                        Dim revison As String = " "
                        ' A one-digit year gets two spaces and a two-digit year gets one, so both
                        ' keep the same width.
                        If retDate.Length = 1 Then
                            revison = "  "
                        End If
                        retDate = Me.GenNew + revison + retDate
                    End If

                    '月日を２桁にする
                    Dim smonth As String = value.Month.ToString().PadLeft(2)
                    ' PadLeft(2) pads with a leading space rather than a zero, so month 5 becomes
                    ' a space followed by 5.
                    Dim sdate As String = value.Day.ToString().PadLeft(2)

                    ' Appends the month and day to the era text, each followed by its marker.
                    retDate = retDate & " 年 " & smonth & " 月 " & sdate & " 日"
                    ' Switches to ja-JP Gregorian; the culture from entry is restored in Finally.
                    cultureInfo.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
                    Thread.CurrentThread.CurrentCulture = cultureInfo
                End If

                Return retDate
            Catch ex As Exception
                ' Any exception returns Nothing. The thread culture is restored in Finally.
                Return Nothing
            Finally
                ' Restores the caller's thread culture on every path, including the Return inside
                ' Try and the one in Catch.
                Thread.CurrentThread.CurrentCulture = originalCulture
            End Try
        End Function

#Region "レジストリ値を記録"
        ''' <summary>
        ''' Names a section of the config file, which is read and written through _configFile like
        ''' every other setting.
        ''' </summary>
        Public Class RegistryNames
            Public Shared ReadOnly Key As String = "Registry"
            Public Shared ReadOnly SystemDataFileDateTime As String = "SystemDataFileDateTime"
            Public Shared ReadOnly WritedAppVersion As String = "WritedAppVersion"
            Public Shared ReadOnly LicenseManagerServerAddress As String = "LicenseManagerServerAddress"
        End Class
#End Region

    End Class
End Namespace

Imports System.IO

Namespace Belsara.BaseCollections
    ''' <summary>一時ファイルの種類</summary>
    Public Enum TemporaryType
        ''' <summary>
        ''' CreateItem here only ever creates LocalFile items.
        ''' </summary>
        LocalFile = 0
        ServerFile = 1
    End Enum

    ''' <summary>
    ''' 一時ファイルの一覧。ファイルは専用の一時フォルダに作り、Dispose でフォルダごと削除する。
    ''' Remove は一覧から外すだけで、ファイルは呼び出し側がまだ使える（Dispose で消える）。
    ''' </summary>
    Public Class TemporaryFiles
        Inherits FixedKeyCollectionBase(Of TemporaryFiles, Integer, TemporaryFile)

        ''' <summary>
        ''' Stays empty until FolderPath is first read, so Dispose deletes nothing if no file was
        ''' ever created.
        ''' </summary>
        Protected _folderPath As String = ""
        ''' <summary>
        ''' FixedKeyCollectionBase has no counter, so keys come from here. They are not reused even
        ''' after Remove.
        ''' </summary>
        Protected _newKey As Integer = 1

        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If Not _disposed Then
                ' 一覧から外したものも含めてフォルダごと削除する
                If _folderPath.Length > 0 AndAlso Directory.Exists(_folderPath) Then
                    Try
                        Directory.Delete(_folderPath, True)
                    Catch
                    End Try
                End If
                ' The base then clears the list. The items are not disposed one by one; their
                ' files went with the folder.
                MyBase.Dispose(disposing)
            End If
        End Sub

        ''' <summary>一時フォルダのパス（最初のファイル作成時に作る）</summary>
        Public ReadOnly Property FolderPath() As String
            Get
                If _folderPath.Length = 0 Then
                    ' The process id plus the first 8 hex characters of a GUID keeps folders of
                    ' different processes and of several instances apart.
                    Dim name As String = "Belsara_" & Process.GetCurrentProcess().Id.ToString() & "_" & Guid.NewGuid().ToString("N").Substring(0, 8)
                    _folderPath = Path.Combine(Path.GetTempPath(), name)
                End If
                ' Checked on every read, so the folder is created again if it was deleted while
                ' still in use.
                If Not Directory.Exists(_folderPath) Then
                    Directory.CreateDirectory(_folderPath)
                End If
                Return _folderPath
            End Get
        End Property

        ''' <summary>
        ''' 空の一時ファイルを作成して登録する。作成できない時は Nothing
        ''' </summary>
        Public Function AddFile() As TemporaryFile
            Try
                ' The key is used up before creation. If creating key 3 fails, Nothing is returned
                ' and the next successful file gets key 4.
                Dim key As Integer = _newKey
                _newKey += 1
                Return Add(key)
            Catch
                Return Nothing
            End Try
        End Function

        Protected Overrides Function CreateItem(ByVal key As Integer, ByVal args As ObjectCreateItemArgs) As Object
            ' The key is padded to five digits, so key 12 becomes "00012.tmp". Keys above 99999
            ' just get more digits.
            Dim fullPath As String = Path.Combine(Me.FolderPath, key.ToString("00000") & ".tmp")
            ' Writes an empty file, or empties an existing file of the same name.
            File.WriteAllBytes(fullPath, New Byte() {})
            ' Constructs directly because TemporaryFile's constructor takes four arguments, which
            ' the default Activator call would not match.
            Return New TemporaryFile(Me, key, fullPath, TemporaryType.LocalFile)
        End Function

    End Class

    ''' <summary>
    ''' 一時ファイル１つ。Dispose でファイルを削除する。
    ''' </summary>
    Public Class TemporaryFile
        Inherits FixedKeyObjectItemBase(Of TemporaryFiles, Integer, TemporaryFile)

        Protected _fullPath As String = ""
        Protected _type As TemporaryType = TemporaryType.LocalFile

        Public Sub New(ByVal ownerCollection As TemporaryFiles, ByVal key As Integer, ByVal fullPath As String, ByVal type As TemporaryType)
            MyBase.New(ownerCollection, key)
            _fullPath = fullPath
            _type = type
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If Not _disposed Then
                Try
                    If File.Exists(_fullPath) Then
                        ' The attributes are reset first so that a read-only file can still be
                        ' deleted. Failures are ignored, and the item is detached from the list
                        ' either way.
                        File.SetAttributes(_fullPath, FileAttributes.Normal)
                        File.Delete(_fullPath)
                    End If
                Catch
                End Try
                MyBase.Dispose(disposing)
            End If
        End Sub

        Public ReadOnly Property FullPath() As String
            Get
                Return _fullPath
            End Get
        End Property

        Public ReadOnly Property Type() As TemporaryType
            Get
                Return _type
            End Get
        End Property

    End Class
End Namespace

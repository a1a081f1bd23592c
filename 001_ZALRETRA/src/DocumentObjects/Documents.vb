' Keeps the open documents, hands out integer keys, tracks which document is active, and keeps a
' most-recent-first list of opened file paths mirrored into the app config. Open asks CreateItem
' for a document under the next key and passes it to Add only when the document's own Open
' succeeds. Add gives documents it treats as new a numbered text, moves the key counter forward
' and raises ItemAdded. The history is read from config when the collection is built and rewritten
' in full after each change. Option Compare Text makes the path equality test in the history
' case-insensitive.
Option Compare Text

Imports System.IO
Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports ZALRETRA


Namespace DocumentObjects
    <Serializable()>
    Public Class Documents
        Inherits CountKeyCollectionBase(Of Documents, Document)

        Public Event ItemAdded As DocumentsEventHandler
        Public Event ActiveItemChanged As EventHandler
        Public Event FileAccessHistryChanged As EventHandler

        ''' <summary>
        ''' Upper limit on history entries. Loading, saving and trimming after an insert all use it.
        ''' </summary>
        Protected ReadOnly fileAccessHistryMaxCount As Integer = 10
        ''' <summary>
        ''' Not serialized, so a deserialized instance has no root.
        ''' </summary>
        <NonSerialized()>
        Protected _root As Root = Nothing
        Protected _activeItem As Document = Nothing
        ''' <summary>
        ''' Set while the ActiveItem setter runs. A nested assignment, made from value.Activate() or
        ''' from an ActiveItemChanged handler, is then ignored instead of recursing.
        ''' </summary>
        Protected _activeItemChanging As Boolean = False
        ''' <summary>
        ''' Incremented once for each document that Add treats as new. The first such document gets
        ''' suffix 1 and the next gets 2.
        ''' </summary>
        Protected _nameNumber As Integer = 1 '新規ファイル用の番号
        ''' <summary>
        ''' Index 0 is the most recent path.
        ''' </summary>
        Protected _fileAccessHistrys As List(Of String) = Nothing 'アクセスしたファイルパスの履歴

#Region "New"

        Public Sub New(ByVal root As Root)
            MyBase.New()
            _root = root
            _fileAccessHistrys = New List(Of String)
            ' _root and its AppConfig must already be usable here, because loading reads through
            ' them.
            LoadFileAccessHistrys()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If _disposed Then Return
            _root = Nothing
            _activeItem = Nothing
            MyBase.Dispose(disposing)
        End Sub


#End Region

        Protected Overrides Function CreateItem(ByVal key As Integer, ByVal args As Belsara.BaseCollections.ObjectCreateItemArgs) As Object
            Return New Document(Me, key)
        End Function

        Public Overridable ReadOnly Property Root As Root
            Get
                Return _root
            End Get
        End Property

        Public Overridable Property ActiveItem As Document
            Get
                Return _activeItem
            End Get
            Set(value As Document)
                ' Assigning the current document again does nothing and raises no event.
                If _activeItem Is value Then Return
                If _activeItemChanging Then Return
                _activeItemChanging = True
                If Not value Is Nothing Then
                    ' Activate runs before _activeItem changes, so during it ActiveItem still
                    ' returns the previous document. Nothing skips Activate.
                    value.Activate()
                End If
                _activeItem = value
                RaiseEvent ActiveItemChanged(Me, New DocumentEventArgs(_activeItem))
                _activeItemChanging = False
            End Set
        End Property

        Protected Overrides Sub Add(ByVal item As Document)
            ' Applies when the file path is empty or a temp path is set. Because Or evaluates both
            ' sides, both properties must be non-null.
            If (item.FilePath.Length = 0) Or (item.TempFilePath.Length > 0) Then '新規作成ファイル
                ''新たに作成した文章にテキストをセット
                item.Text = "物件" & _nameNumber.ToString
                item.Saved = True
                _nameNumber += 1
            End If
            MyBase.Add(item)
            ' Keeps _newKey one past the largest key added. If _newKey is 3, adding key 7 makes it
            ' 8, while adding key 2 leaves it at 3.
            If item.Key >= _newKey Then
                _newKey = item.Key + 1
            End If
            RaiseEvent ItemAdded(Me, New DocumentEventArgs(item))
        End Sub

#Region "外部インターフェース"
        '文章を開く

        Public Function Open(ByVal filePath As String, Optional ByVal temporaryFilePath As String = "") As Document
            'ファイル名が指定されていない場合はファイルオープンダイアログを表示
            Dim result As Document = Nothing
            If filePath.Length = 0 Then
                Dim openFileDlg As OpenFileDialog = New OpenFileDialog
                With openFileDlg
                    .InitialDirectory = _root.AppConfig.CurrentFolderPath
                    .Filter = "すべてのファイル (*.*)|*.*|" & Application.ProductName & " ファイル (*" & Document.DefaultFileExtension & ")|*" & Document.DefaultFileExtension
                    ' FilterIndex is 1-based, so 2 preselects the application's own file type.
                    .FilterIndex = 2
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        filePath = .FileName
                    End If
                End With
                openFileDlg.Dispose()
                openFileDlg = Nothing
            End If
            ' A cancelled dialog leaves the path empty, so nothing is created.
            If filePath.Length = 0 Then Return Nothing
            ' _newKey only advances in Add, so a failed open does not use up the key.
            result = CreateItem(_newKey, New ObjectCreateItemArgs(Me.ItemType))
            result.TempFilePath = temporaryFilePath
            If result.Open(filePath) Then
                Add(result)
            Else
                result = Nothing
            End If
            Return result
        End Function

        Public Function Close() As Boolean
            Dim result As Boolean = True
            ' Closes from last to first and stops at the first document that refuses. Documents
            ' already closed stay in the collection, because Clear runs only when every Close
            ' returned True.
            For i As Integer = Me.Count - 1 To 0 Step -1
                If Not Me.ItemAt(i).Close Then
                    result = False
                    Exit For
                End If
            Next
            If result Then Me.Clear()
            Return result
        End Function

        Public Property NameNumber As Integer
            Get
                Return _nameNumber
            End Get
            Set(ByVal value As Integer)
                _nameNumber = value
            End Set
        End Property

        Protected Sub LoadFileAccessHistrys()
            _fileAccessHistrys.Clear()
            ' Reads config slots 1 to 10 and stops at the first empty path, so an empty slot ends
            ' the list.
            For i As Integer = 1 To fileAccessHistryMaxCount
                Dim path As String = _root.AppConfig.GetFileAccessHistry(i)
                If path.Length = 0 Then Exit For
                _fileAccessHistrys.Add(path)
            Next
        End Sub

        Protected Sub SaveFileAccessHistrys()
            ' Clears the config first, then writes the entries from slot 1 upward, capped at the
            ' maximum.
            _root.AppConfig.ClearFileAccessHistrys()
            Dim index As Integer = 1
            For Each path As String In _fileAccessHistrys
                _root.AppConfig.SetFileAccessHistry(index, path)
                index += 1
                If index > fileAccessHistryMaxCount Then Exit For
            Next
        End Sub

        Public ReadOnly Property FileAccessHistrys As String()
            Get
                Return _fileAccessHistrys.ToArray
            End Get
        End Property

        Public Sub AddFileAccessHistry(ByVal addfilePath As String)
            For i As Integer = _fileAccessHistrys.Count - 1 To 0 Step -1
                ' Compares full paths, case-insensitively under Option Compare Text, and removes
                ' every match. The stored string is addfilePath as given.
                If Path.GetFullPath(_fileAccessHistrys(i)) = Path.GetFullPath(addfilePath) Then
                    _fileAccessHistrys.RemoveAt(i)
                End If
            Next
            _fileAccessHistrys.Insert(0, addfilePath)
            ' There is at most one entry too many, because one path was just inserted. With 10
            ' entries, the insert makes 11 and the oldest is dropped.
            If _fileAccessHistrys.Count > fileAccessHistryMaxCount Then
                _fileAccessHistrys.RemoveAt(_fileAccessHistrys.Count - 1)
            End If
            SaveFileAccessHistrys()
            OnFileAccessHistryChanged(New EventArgs)
        End Sub

        Public Sub ClearFileAccessHistrys()
            _fileAccessHistrys.Clear()
            SaveFileAccessHistrys()
            OnFileAccessHistryChanged(New EventArgs)
        End Sub

        Public Sub OnFileAccessHistryChanged(ByVal e As EventArgs)
            RaiseEvent FileAccessHistryChanged(Me, e)
        End Sub

#End Region

    End Class
End Namespace

' Holds the contents and paging details of one page assembled from TemplateItem entries. AddLayout
' appends entries and tracks the largest row count among テンプレート entries. GetRows and Rows total
' the rows of the current entries in two different ways. Title, page number, maximum page number
' and parent work page key are plain stored values. Dispose removes and disposes every held entry,
' so the page owns the items added to it.
Namespace ZALRETRA

    Public Class TemplatePageInfo
        Implements IDisposable

        ''' <summary>
        ''' Starting value for both MaxRows and MaxTemplateRows; AddLayout can raise MaxTemplateRows
        ''' above it but never lowers it.
        ''' </summary>
        Protected ReadOnly MinimumMaxRows As Integer = 62

        Protected _maxRows As Integer = MinimumMaxRows
        Public Property MaxRows As Integer
            Get
                Return _maxRows
            End Get
            Set(value As Integer)
                _maxRows = value
            End Set
        End Property

        Protected _maxTemplateRows As Integer = MinimumMaxRows
        Public Property MaxTemplateRows As Integer
            Get
                Return _maxTemplateRows
            End Get
            Set(value As Integer)
                _maxTemplateRows = value
            End Set
        End Property

        ''' <summary>
        ''' Replaced with an empty list by the constructor, so AddLayout, GetRows and Rows never see
        ''' Nothing on a constructed instance.
        ''' </summary>
        Protected _templateItems As List(Of TemplateItem) = Nothing
        Public ReadOnly Property TemplateItems As List(Of TemplateItem)
            Get
                Return _templateItems
            End Get
        End Property

        Private _PageTitle As String
        Public Property PageTitle As String
            Get
                Return _PageTitle
            End Get
            Set(value As String)
                _PageTitle = value
            End Set
        End Property

        Public Sub New()

            PageTitle = ""
            PageNumber = 0
            MaxPageNumber = 0
            _templateItems = New List(Of TemplateItem)

        End Sub

        ''' <summary>
        ''' The entry is appended whatever its type; only テンプレート entries can raise MaxTemplateRows.
        ''' For example, with MaxTemplateRows at 62, adding a テンプレート entry whose Layout.MaxRows is
        ''' 70 sets it to 70, and a later one with 50 leaves it at 70.
        ''' </summary>
        Public Sub AddLayout(ByVal ti As TemplateItem)
            TemplateItems.Add(ti)

            If ti.Type = TemplateItem.ItemType.テンプレート Then
                If ti.Layout.MaxRows > _maxTemplateRows Then
                    _maxTemplateRows = ti.Layout.MaxRows
                End If
            End If
        End Sub

        ''' <summary>
        ''' Each タイトル行 entry counts as one row, and every other entry counts its Layout.MaxRows. For
        ''' example, one title entry plus a layout with MaxRows 10 gives 11. An empty list gives 0.
        ''' </summary>
        Public Function GetRows() As Integer
            Dim rows As Integer = 0

            For Each ti As TemplateItem In TemplateItems
                If ti.Type = TemplateItem.ItemType.タイトル行 Then
                    rows += 1
                Else
                    rows += ti.Layout.MaxRows
                End If
            Next
            Return rows
        End Function

        ''' <summary>
        ''' Unlike GetRows, this adds each entry's own Rows value instead of its layout's MaxRows,
        ''' so the two totals can differ.
        ''' </summary>
        Public ReadOnly Property Rows As Integer
            Get
                Dim totalRows As Integer = 0

                For Each ti As TemplateItem In _templateItems
                    totalRows += ti.Rows
                Next
                Return totalRows
            End Get
        End Property


        Private _PageNumber As Integer
        ''' <summary>
        ''' 現在のページ番号
        ''' </summary>
        Public Property PageNumber As Integer
            Get
                Return _PageNumber
            End Get
            Set(value As Integer)
                _PageNumber = value
            End Set
        End Property


        Private _MaxPageNumber As Integer
        ''' <summary>
        ''' 最大ページ数
        ''' </summary>
        Public Property MaxPageNumber As Integer
            Get
                Return _MaxPageNumber
            End Get
            Set(value As Integer)
                _MaxPageNumber = value
            End Set
        End Property

        Private _ParentWorkPageKey As WorkPageKeys
        ''' <summary>
        ''' リンクしているワークページキー
        ''' </summary>
        Public Property ParentWorkPageKey As WorkPageKeys
            Get
                Return _ParentWorkPageKey
            End Get
            Set(value As WorkPageKeys)
                _ParentWorkPageKey = value
            End Set
        End Property

#Region " IDisposable Support "
        Private disposedValue As Boolean ' 重複する呼び出しを検出するには

        ' IDisposable

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Each entry is taken off the list before it is disposed, so the list never
                    ' holds a disposed entry. The loop ends once the list is empty.
                    While (_templateItems.Count > 0)
                        Dim ti As TemplateItem = _templateItems(0)
                        _templateItems.Remove(ti)
                        ti.Dispose()
                    End While
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' Visual Basic はこのコードをサポートするよう追加しました正しく実装できるように、この Dispose(ByVal disposing As Boolean) ルーチンに
        ' アンマネージ コードを入れます
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class

End Namespace

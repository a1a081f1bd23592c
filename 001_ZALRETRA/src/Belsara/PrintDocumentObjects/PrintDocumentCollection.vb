' Holds the print documents for one DocumentObjects.Document together with the single late-bound
' Excel instance they share. PrintDocumentBase.CreateFile starts that instance through
' RunExcelLateBinding and ends it through QuitExcelLateBinding. Dispose ends it with alerts turned
' off. OpenExcelFile opens finished files with their associated application.
' PrintDocumentExportBase fills its updaters from its selected sheets, and the concrete documents
' build on it.
Imports Belsara.PrintDocumentObjects.PrintDocumentBase
Imports System.Runtime.InteropServices
Namespace Belsara.PrintDocumentObjects

    <Serializable()>
    Public Class PrintDocumentCollection
        Inherits List(Of PrintDocumentBase)
        Implements System.IDisposable

        Protected _disposed As Boolean = False

        Private _document As DocumentObjects.Document = Nothing

        ''' <summary>
        ''' Win32 call that brings an opened file's window to the front.
        ''' </summary>
        Friend Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As IntPtr) As Integer

        Public Sub New(document As DocumentObjects.Document)
            _document = document
        End Sub

        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            ' Dispose method is being called implicitly (automatic destruct) or
            ' explicitly (user call) from the user code.
            Dispose(True)
            ' Prevent object to be destruct for a second time.
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Repeated calls are tolerated; explicit disposal quits Excel with DisplayAlerts off, so
        ''' no prompt is raised during shutdown.
        ''' </summary>
        Protected Overridable Overloads Sub Dispose(disposing As Boolean)
            If _disposed = True Then Exit Sub
            If disposing Then
                ' Dispose the managed resources.
                QuitExcelLateBinding(False)

            End If
        End Sub

        Public ReadOnly Property Document As DocumentObjects.Document
            Get
                Return _document
            End Get
        End Property

        ''' <summary>
        ''' Nothing until RunExcelLateBinding succeeds, and Nothing again after either
        ''' QuitExcelLateBinding overload.
        ''' </summary>
        Private _excelLateBinding As Izumi.ExcelLateBinding.Excel = Nothing
        '(LateBindingを利用し、VisualStudioへの参照省略目的)
        Public ReadOnly Property ExcelLateBinding() As Izumi.ExcelLateBinding.Excel
            Get
                Return _excelLateBinding
            End Get
        End Property

        Public Sub OpenExcelFile(ByVal filePath As String)
            Dim filePathList As New System.Collections.Generic.List(Of String)
            filePathList.Add(filePath)
            OpenExcelFile(filePathList)
        End Sub

        ''' <summary>
        ''' Maps each document to its file under folderPath through GetFilePath and opens them all.
        ''' </summary>
        Public Sub OpenExcelFile(ByVal itemList As System.Collections.Generic.List(Of PrintDocumentBase), ByVal folderPath As String)
            Dim filePathList As New System.Collections.Generic.List(Of String)
            For Each item As PrintDocumentBase In itemList
                filePathList.Add(item.GetFilePath(folderPath))
            Next
            OpenExcelFile(filePathList)
        End Sub

        ''' <summary>
        ''' Starts each path and keeps going after a failure, keeping only the first exception,
        ''' which is rethrown at the end. Only the last Process is kept. Its window comes to the
        ''' front only if no start failed and Process.Start returned a process; it returns Nothing
        ''' when an existing process took the file. An empty list does nothing.
        ''' </summary>
        Public Sub OpenExcelFile(ByVal filePathList As System.Collections.Generic.List(Of String))
            If filePathList.Count = 0 Then Exit Sub

            Dim ex As Exception = Nothing
            Dim process As Diagnostics.Process = Nothing
            For Each filePath As String In filePathList
                '多重起動を許可してみる
                Try
                    ' Releases the previous Process handle before replacing it.
                    If process IsNot Nothing Then process.Dispose()
                    process = Diagnostics.Process.Start(filePath)
                Catch exi As Exception
                    If ex Is Nothing Then
                        ex = exi
                    End If
                End Try
            Next

            'アクティブに
            If ex Is Nothing AndAlso (Not process Is Nothing) Then 'すべてのエクセルが起動した場合
                '現在起動しているアプリケーションの前面移動
                PrintDocumentCollection.SetForegroundWindow(process.MainWindowHandle)
            End If
            If process IsNot Nothing Then process.Dispose()
            If ex IsNot Nothing Then Throw ex

        End Sub
#Region "ExcelLateBindingの操作"
        ''' <summary>
        ''' Creates the instance only once; a failure while creating it is swallowed and reported as
        ''' False.
        ''' </summary>
        Public Function RunExcelLateBinding() As Boolean
            'エクセルの起動
            If _excelLateBinding Is Nothing Then
                Try
                    _excelLateBinding = New Izumi.ExcelLateBinding.Excel()
                Catch ex As Exception

                End Try
            End If

            If _excelLateBinding Is Nothing Then
                Return False
            End If
            Return True
        End Function
        ''' <summary>
        ''' Disposes the wrapper and clears the field, so the next RunExcelLateBinding creates a
        ''' fresh instance, then forces a garbage collection; it does nothing when no instance
        ''' exists.
        ''' </summary>
        Public Sub QuitExcelLateBinding()
            'エクセルの終了
            If _excelLateBinding IsNot Nothing Then
                _excelLateBinding.Dispose()
                _excelLateBinding = Nothing
                GC.Collect()
            End If
        End Sub

        Public Sub QuitExcelLateBinding(displayAlerts As Boolean)
            'エクセルの終了
            If _excelLateBinding IsNot Nothing Then
                ' Set before Dispose, so the chosen alert setting applies while Excel shuts down.
                _excelLateBinding.DisplayAlerts = displayAlerts
                _excelLateBinding.Dispose()
                _excelLateBinding = Nothing
                GC.Collect()
            End If
        End Sub
#End Region

        Public Sub Refresh()
        End Sub
    End Class

    ''' <summary>
    ''' A document whose updaters are its selected sheets, one per sheet. Its template name and
    ''' paper size are empty; the long-term design content documents override both.
    ''' </summary>
    <Serializable()>
    Public Class PrintDocumentExportBase
        Inherits PrintDocumentBase

        Public Sub New(ownerCollection As PrintDocumentCollection)
            MyBase.New(ownerCollection)

        End Sub

        Public Overrides ReadOnly Property TemplateFileName As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property PaperSizeName As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides Property SelectedSheets As List(Of PrintSheetBase)
            Get
                Return _selectedSheets
            End Get
            Set(value As List(Of PrintSheetBase))
                _selectedSheets = value
            End Set
        End Property

        ''' <summary>
        ''' Each sheet is keyed by its own SheetName, so the worksheet updated is the one the sheet
        ''' names.
        ''' </summary>
        Protected Overrides Sub AppendSheetUpdaters(sheetUpdaters As SheetUpdaterCollection)
            'Sheet object
            For Each sheet In _selectedSheets
                sheetUpdaters.Add(sheet.SheetName, sheet)
            Next
        End Sub
    End Class
End Namespace

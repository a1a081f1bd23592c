' Turns a workbook template into an output file. CreateFile copies the template the subclass names
' and lets the subclass fill a SheetUpdaterCollection through AppendSheetUpdaters. It then drives
' Excel through the owner collection's late-bound instance. Each SheetUpdater pairs a sheet name
' with a PrintSheetBase, and UpdateWorkSheets hands each matching worksheet to that sheet's
' UpdateWorkSheet. Sheets not listed in _selectedSheets are then deleted, the book is saved and
' Excel is quit again, with progress text reported through ProgressChanged.
Option Compare Text
Imports System.Windows.Forms
Imports Belsara.PrintDocumentObjects.PrintDocumentBase
Imports Belsara.PrintDocumentObjects.PrintSheetBase

Namespace Belsara.PrintDocumentObjects

    <Serializable()>
    Public MustInherit Class PrintDocumentBase

        ''' <summary>
        ''' Sheets to keep: during CreateFile, any workbook sheet whose name matches none of these
        ''' SheetName values is deleted.
        ''' </summary>
        Protected _selectedSheets As List(Of PrintSheetBase)
        ''' <summary>
        ''' Set to the open book's sheet collection before the sheet updates run, and disposed in
        ''' the Finally block of CreateFile.
        ''' </summary>
        Protected _workSheets As Izumi.ExcelLateBinding.WorkSheets = Nothing

        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Delegate Sub ProgressChangedEventHandler(sender As Object, progressChangedEventArgs As ProgressChangedEventArgs)
        ''' <summary>
        ''' Carries a display text and an arbitrary object; CreateFile passes its
        ''' progressChangedArgment through unchanged, once before opening the book and once before
        ''' saving.
        ''' </summary>
        Public Class ProgressChangedEventArgs
            Inherits EventArgs
            Private _textProgress As String = Nothing

            Private _argment As Object = Nothing

            Public Sub New(textProgress As String, argment As Object)
                _textProgress = textProgress
                _argment = argment
            End Sub

            Public ReadOnly Property TextProgress As String
                Get
                    Return _textProgress
                End Get
            End Property

            Public ReadOnly Property Argment As Object
                Get
                    Return _argment
                End Get
            End Property
        End Class
        Public MustOverride Property SelectedSheets As List(Of PrintSheetBase)
        ''' <summary>
        ''' The owner collection must not be Nothing: Document, CreateFile and the Excel instance
        ''' are all reached through it. The selected-sheet list starts empty.
        ''' </summary>
        Public Sub New(ownerCollection As PrintDocumentCollection)
            _ownerCollection = ownerCollection
            _selectedSheets = New System.Collections.Generic.List(Of PrintSheetBase)
        End Sub

        Private _ownerCollection As PrintDocumentCollection = Nothing
        Public ReadOnly Property OwnerCollection As PrintDocumentCollection
            Get
                Return _ownerCollection
            End Get
        End Property

        Public ReadOnly Property Document As DocumentObjects.Document
            Get
                Return _ownerCollection.Document
            End Get
        End Property

        Private _image As Drawing.Image = Nothing
        Private _text As String = ""
        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
            End Set
        End Property

        Public Property Image() As Drawing.Image
            Get
                Return _image
            End Get
            Set(ByVal value As Drawing.Image)
                _image = value
            End Set
        End Property

        ''' <summary>
        ''' Display text plus the template's extension; e.g. Text "Report" with a template ending
        ''' ".xlsx" gives "Report.xlsx", and a template without an extension gives Text alone.
        ''' </summary>
        Public ReadOnly Property FileName() As String
            Get
                Return Text & System.IO.Path.GetExtension(TemplateFileName)
            End Get
        End Property

        Public MustOverride ReadOnly Property TemplateFileName() As String

        ''' <summary>
        ''' Resolved under a Templates folder beside the executable; TemplateFileName may itself
        ''' contain a subfolder, which Path.Combine keeps.
        ''' </summary>
        Public ReadOnly Property TemplateFilePath As String
            Get
                Return System.IO.Path.Combine(System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "Templates"), TemplateFileName)
            End Get
        End Property

        Public MustOverride ReadOnly Property PaperSizeName As String

        ''' <summary>
        ''' The four margins are copied into each sheet's PageSetup by
        ''' PrintSheetBase.UpdateWorkSheet, unchanged.
        ''' </summary>
        Protected _marginTop As Double
        Public Property MarginTop() As Double
            Get
                Return _marginTop
            End Get
            Set(ByVal value As Double)
                _marginTop = value
            End Set
        End Property

        Protected _marginBottom As Double
        Public Property MarginBottom() As Double
            Get
                Return _marginBottom
            End Get
            Set(ByVal value As Double)
                _marginBottom = value
            End Set
        End Property

        Protected _marginLeft As Double
        Public Property MarginLeft() As Double
            Get
                Return _marginLeft
            End Get
            Set(ByVal value As Double)
                _marginLeft = value
            End Set
        End Property

        Protected _marginRight As Double
        Public Property MarginRight() As Double
            Get
                Return _marginRight
            End Get
            Set(ByVal value As Double)
                _marginRight = value
            End Set
        End Property

        ''' <summary>
        ''' PrintDocumentCollection.OpenExcelFile uses this to find each document's file in a
        ''' folder.
        ''' </summary>
        Public Function GetFilePath(ByVal folderPath As String) As String
            Return IO.Path.Combine(folderPath, FileName)
        End Function

        ''' <summary>
        ''' Subclasses add one SheetUpdater per sheet to fill; the order of adding is the order of
        ''' updating.
        ''' </summary>
        Protected MustOverride Sub AppendSheetUpdaters(sheetUpdaters As SheetUpdaterCollection)

        Public ReadOnly Property WorkSheets As Izumi.ExcelLateBinding.WorkSheets
            Get
                Return _workSheets
            End Get
        End Property

        Public Sub OnProgressChanged(e As ProgressChangedEventArgs)
            RaiseEvent ProgressChanged(Me, e)
        End Sub

        Public Overloads Function CreateFile(ByVal outputFilePath As String) As Boolean
            Return CreateFile(outputFilePath, Nothing)
        End Function

        ''' <summary>
        ''' Returns True only when the copy, the Excel start and every sheet update succeeded.
        ''' Exceptions while opening, deleting sheets or saving are not caught: the Finally block
        ''' still disposes the wrappers and quits Excel, then the exception leaves this method
        ''' without the deletion step below.
        ''' </summary>
        Public Overridable Overloads Function CreateFile(outputFilePath As String, progressChangedArgment As Object _
                                                         , Optional removeFreeSheet As Boolean = True _
                                                         , Optional removeSheets As List(Of String) = Nothing) As Boolean

            Dim result As Boolean = True

            Dim templatePath As String = TemplateFilePath

            '-------------------------------------------------
            '入力用EXCELのコピー
            '-------------------------------------------------
            Try
                ' Overwrites any existing output. If the copy fails, the method returns False
                ' without touching Excel, and nothing is deleted, because the deletion step sits
                ' inside the copy-succeeded branch.
                IO.File.Copy(templatePath _
                             , outputFilePath _
                             , overwrite:=True _
                             )
            Catch ex As Exception
                MessageBox.Show(FileName & " をコピーできませんでした。" & vbNewLine & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                result = False
            End Try

            '-------------------------------------------------
            'EXCELを開いて更新する
            '-------------------------------------------------
            If result Then 'コピー成功

                '更新
                Dim sheetUpdaters As New SheetUpdaterCollection()
                ' Built before Excel starts, so an exception from the subclass here leaves
                ' CreateFile before any Excel work.
                AppendSheetUpdaters(sheetUpdaters)

                '____________________________________________________
                'Excel操作
                '----------------------------------------------------
                If result Then

                    '----------------------------------------------------
                    'EXCEL関連
                    If Me._ownerCollection.RunExcelLateBinding() Then
                        ' If Excel cannot be started, CreateFile returns False and the copied
                        ' template is deleted.
                        OnProgressChanged(New ProgressChangedEventArgs("「" & Text & "」 読み込み中...", progressChangedArgment))

                        ' RunExcelLateBinding created this instance if needed, and the Finally
                        ' block below quits it, so it does not outlive this call.
                        Dim excel As Izumi.ExcelLateBinding.Excel = _ownerCollection.ExcelLateBinding
                        excel.DisplayAlerts = False 'シート削除時などの確認を出さない
                        '---------------------------------
                        'エクセル画面を表示しない
                        excel.ScreenUpdating = False
                        '---------------------------------
                        Dim books As Izumi.ExcelLateBinding.WorkBooks = Nothing
                        Dim book As Izumi.ExcelLateBinding.WorkBook = Nothing
                        Dim workSheets As Izumi.ExcelLateBinding.WorkSheets = Nothing
                        Try
                        books = excel.WorkBooks()
                        book = books.Open(outputFilePath)

                        workSheets = book.WorkSheets()
                        _workSheets = workSheets
                        '-------------------------------------------------
                        'シート更新
                        '-------------------------------------------------
                        Try
                            ' An exception in a sheet update is reported and makes CreateFile
                            ' return False. It stops the updates for the remaining sheets, but the
                            ' sheet removal and the save below still run.
                            UpdateWorkSheets(sheetUpdaters, _workSheets, progressChangedArgment)
                        Catch ex As Exception
                            MessageBox.Show(FileName & " を作成できませんでした。" & vbNewLine & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            result = False
                        End Try

                        '-------------------------------------------------
                        '対象ブック以外のシートの削除
                        '-------------------------------------------------
                        If removeFreeSheet Then
                            ' Walks backwards so that deleting a sheet does not shift the indices
                            ' still to be visited. Names compare under Option Compare Text, so
                            ' case differences still match, and an empty _selectedSheets deletes
                            ' every sheet.
                            For sheetIndex As Integer = workSheets.Count - 1 To 0 Step -1
                                Dim workSheet As Izumi.ExcelLateBinding.WorkSheet = _workSheets.Item(sheetIndex)

                                Dim books_Flag As Boolean = False
                                For Each vbBookSheet In _selectedSheets
                                    If vbBookSheet.SheetName = workSheet.Name Then
                                        books_Flag = True
                                    End If
                                Next

                                If books_Flag = False Then '対象ブック以外のシートの場合
                                    workSheet.Delete()
                                End If
                                workSheet.Dispose()
                            Next
                        End If

                        '----------------------------------------------------
                        'EXCELの保存
                        '----------------------------------------------------

                        OnProgressChanged(New ProgressChangedEventArgs("「" & Text & "」 保存中...", progressChangedArgment))

                        '１枚以上のシートがある場合にActive状態にする
                        If workSheets.Count > 0 Then
                            ' Makes the first remaining sheet active before the save, so the saved
                            ' book opens on it.
                            workSheets.Item(0).Activate()
                        End If

                        book.Save()
                        Finally
                        '---------------------------------
                        '納里
                        If workSheets IsNot Nothing Then
                        _workSheets.Dispose()
                        workSheets.Dispose()
                        End If
                        If book IsNot Nothing Then book.Dispose()
                        If books IsNot Nothing Then books.dispose()
                        '---------------------------------
                        '___________________________________________________________________
                        'Excelの起動を終了
                        excel.ScreenUpdating = True
                        ' Runs even after an exception, after ScreenUpdating is restored.
                        _ownerCollection.QuitExcelLateBinding()
                        End Try

                    Else
                        result = False
                    End If
                End If
                If Not result Then
                    'エラー処理
                    'EXCELの破棄処理
                    Try
                        ' Removes the partly built output; a failure to delete it is ignored, and
                        ' False is still returned.
                        IO.File.Delete(outputFilePath)
                    Catch ex As Exception
                    End Try

                End If

            End If

            '終了処理
            Return result
        End Function

        'アクセス権限を確認
        Public Shared Function IsUsingFile(ByVal filePath As String) As Boolean
            ' True only when the file exists and opening it read-write raises an IOException, as
            ' when another process holds it. A missing file gives False, and other exception types
            ' such as UnauthorizedAccessException are not caught.
            Dim result As Boolean = False
            If IO.File.Exists(filePath) Then
                Dim fs As IO.FileStream = Nothing
                Try
                    fs = IO.File.Open(filePath, IO.FileMode.Open, IO.FileAccess.ReadWrite)
                Catch ex As IO.IOException
                    result = True
                End Try
                If fs IsNot Nothing Then
                    fs.Close()
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Maps a 1-based column number to letters: a is the count of full 26s before the column, b
        ''' the rest in 1..26. Example 28: a = 27 \ 26 = 1, b = 28 - 26 = 2, giving "AB"; 26 gives a
        ''' = 0, b = 26, "Z"; 0 gives an empty string. At most two letters are produced.
        ''' </summary>
        Public Shared Function ConvertC1ToA1(ByVal cValue As Integer) As String
            Dim result As String = ""

            Dim a As Integer = 0
            Dim b As Integer = 0
            a = (cValue - 1) \ 26
            b = (cValue - a * 26)

            If a > 0 Then result = Chr(a + 64)
            If b > 0 Then result &= Chr(b + 64)

            Return result

        End Function

        ''' <summary>
        ''' Updaters run in list order; Item returning Nothing for a name means that updater is
        ''' skipped, and each found sheet wrapper is disposed right after its update.
        ''' </summary>
        Protected Sub UpdateWorkSheets(sheetUpdaters As SheetUpdaterCollection, workSheets As Izumi.ExcelLateBinding.WorkSheets, progressChangedArgment As Object)
            '----------------------------------------------------
            'シート単位の処理

            For Each sheetUpdater As SheetUpdater In sheetUpdaters

                Dim workSheet As Izumi.ExcelLateBinding.WorkSheet = workSheets.Item(sheetUpdater.SheetName)

                If workSheet Is Nothing Then
                    'ブックが見つからない場合
                    '何もしない

                Else

                    '____________________________________________________
                    'Individual update Sheet

                    sheetUpdater.OutputSheet.UpdateWorkSheet(workSheet)
                    workSheet.Dispose()
                    workSheet = Nothing

                End If

            Next

        End Sub

        ''' <summary>
        ''' Left footer shows the program version, centre footer the document's subject name, and
        ''' the right footer is cleared.
        ''' </summary>
        Protected Sub UpdateFooter(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet, ByVal _document As DocumentObjects.Document)
            'フッターの設定
            sheet.PageSetup.LeftFooter = "Program Version: " & Application.ProductVersion
            sheet.PageSetup.CenterFooter = _document.Properties.SubjectName
            sheet.PageSetup.RightFooter = ""
        End Sub

        ''' <summary>
        ''' Like UpdateFooter, but the right footer uses Excel's &amp;P and &amp;N codes, printed as
        ''' current page / total pages.
        ''' </summary>
        Protected Sub UpdateFooterWithPage(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet, ByVal _document As DocumentObjects.Document)
            'フッターの設定
            sheet.PageSetup.LeftFooter = "Program Version: " & Application.ProductVersion
            sheet.PageSetup.CenterFooter = _document.Properties.SubjectName
            sheet.PageSetup.RightFooter = "&P / &N"
        End Sub

        ''' <summary>
        ''' Add does not check for duplicates, so a name added twice makes UpdateWorkSheets update
        ''' that sheet twice; Contains compares names case-insensitively under Option Compare Text.
        ''' </summary>
        Public Class SheetUpdaterCollection
            Inherits List(Of SheetUpdater)

            Public Overloads Sub Add(sheetName As String, outputSheet As PrintSheetBase)
                '新規作成
                Dim sheetUpdater As New SheetUpdater(sheetName, outputSheet)
                MyBase.Add(sheetUpdater)
            End Sub

            Public Overloads Function Contains(sheetName As String) As Boolean
                Dim result As Boolean = False

                For Each item As SheetUpdater In Me
                    If item.SheetName = sheetName Then
                        result = True
                        Exit For
                    End If
                Next

                Return result
            End Function


        End Class

        ''' <summary>
        ''' Fixed pairing: the name selects the workbook sheet and OutputSheet writes into it.
        ''' </summary>
        Public Class SheetUpdater
            Private _sheetName As String = Nothing
            Public ReadOnly Property SheetName As String
                Get
                    Return _sheetName
                End Get
            End Property


            Private _outputSheet As PrintSheetBase = Nothing
            Public ReadOnly Property OutputSheet As PrintSheetBase
                Get
                    Return _outputSheet
                End Get
            End Property

            Public Sub New(sheetName As String, outputSheet As PrintSheetBase)
                _sheetName = sheetName
                _outputSheet = outputSheet
            End Sub
        End Class

    End Class

End Namespace

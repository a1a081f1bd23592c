' Builds a one-sheet Excel form from the document. CreateFile copies the template out of a
' subfolder to the output path, opens it through the late-bound Excel wrapper and calls MakeSheet.
' MakeSheet renames the first worksheet, pulls its used range into a value matrix and fills the
' building name and the construction company and person in one column. It then writes the matrix
' back and updates the footer. CreateFile prunes every other sheet and saves, or deletes the
' output file when any step fails.
Option Compare Text

Imports DocumentObjects

Namespace Belsara.PrintDocumentObjects
    <Serializable()> _
    Public Class PrintDocumentOfChangeDeclaration
        Inherits PrintDocumentExportBase

#Region "定数"

        ''' <summary>
        ''' Matrix column for the data, counted from 1 inside the used range; it is sheet column C
        ''' only if the used range begins in column A.
        ''' </summary>
        Private Const _colNum As Integer = 3

        ''' <summary>
        ''' Used both as the sheet name that survives pruning and as the display text of this print
        ''' document.
        ''' </summary>
        Private Const _xlsName As String = "変更申告書"

#End Region

#Region "列挙等"

        ''' <summary>
        ''' Matrix rows, counted from 1 inside the used range, that MakeSheet fills in column
        ''' _colNum.
        ''' </summary>
        Protected Enum RowNum
            建築物名称 = 9
            工事施工_会社 = 10
            工事施工_氏名 = 11
        End Enum

#End Region

#Region "変数"

        ''' <summary>
        ''' Holds the single sheet name to keep. MakeSheet renames the first sheet to entry 0, which
        ''' keeps that sheet out of the deletion loop.
        ''' </summary>
        Private _makeSheetNames As New List(Of String)
        Private _tempSheetNameDic As New Dictionary(Of Integer, String)

#End Region

#Region "変数"

        Private _document As DocumentObjects.Document = Nothing

        ''' <summary>実際に作成されるシート</summary>
        Private _targetSheet As Izumi.ExcelLateBinding.WorkSheet = Nothing
        ''' <summary>作成先範囲</summary>
        Private _targetRange As Izumi.ExcelLateBinding.Range = Nothing
        ''' <summary>作成先範囲の値行列</summary>
        Private _targetMatrix As Object(,) = Nothing

#End Region


#Region "Publicメソッド"

        ''' <summary>
        ''' Stores the base Document for MakeSheet and prepares the one-entry list of sheet names to
        ''' keep.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As PrintDocumentCollection)
            MyBase.New(ownerCollection)
            _document = Me.Document
            _makeSheetNames.Clear()
            _makeSheetNames.Add(_xlsName)
            Me.Text = _xlsName
        End Sub

        Public Overloads Overrides ReadOnly Property TemplateFileName As String
            Get
                Return "変更申告書.xlsx"
            End Get
        End Property

        Public Overrides ReadOnly Property PaperSizeName As String
            Get
                Return "A4"
            End Get
        End Property

        Public Overrides Function CreateFile(ByVal outputFilePath As String, _
                                             ByVal progressChangedArgment As Object, _
                                             Optional ByVal removeFreeSheet As Boolean = True, _
                                             Optional ByVal removeSheets As System.Collections.Generic.List(Of String) = Nothing) As Boolean

            Dim result As Boolean = True
            Dim exportTargetFilePath As String = outputFilePath
            'Excelファイルのコピーを作成
            Dim templateFilePath As String = Replace(Me.TemplateFilePath, Me.TemplateFileName, "施工状況報告書\" & Me.TemplateFileName)
            Try
                System.IO.File.Copy(templateFilePath, exportTargetFilePath, True)
            Catch ex As Exception
                MessageBox.Show(Me.FileName & " をコピーできませんでした。" & ControlChars.CrLf & ControlChars.CrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' On a copy failure no Excel instance is started, and the final check removes any
                ' file left at the output path.
                result = False
            End Try

            'Excel操作開始
            If result Then

                'Excel操作開始
                Dim excel As New Izumi.ExcelLateBinding.Excel()
                Dim books As Izumi.ExcelLateBinding.WorkBooks = Nothing
                Dim book As Izumi.ExcelLateBinding.WorkBook = Nothing
                Dim sheets As Izumi.ExcelLateBinding.WorkSheets = Nothing
                Dim failed As Boolean = False
                Try
                ' Alerts are suppressed so that deleting sheets does not block on a prompt.
                excel.DisplayAlerts = False
                excel.ScreenUpdating = False
                books = excel.WorkBooks()
                book = books.Open(exportTargetFilePath)
                sheets = book.WorkSheets()

                ' If MakeSheet fails, Save never runs, and the copied file is deleted after
                ' cleanup.
                failed = Not MakeSheet(sheets)

                If Not failed Then
                    ' Deleting from the last index down keeps the remaining indices valid; each
                    ' wrapper is disposed after its check.
                    For i As Integer = sheets.Count - 1 To 0 Step -1
                        Dim sheet As Izumi.ExcelLateBinding.WorkSheet = sheets.Item(i)
                        If Not _makeSheetNames.Contains(sheet.Name) Then
                            sheet.Delete()
                        End If
                        sheet.Dispose()
                    Next
                    ' Activating the first sheet makes it the active sheet when the file is
                    ' reopened.
                    If sheets.Count > 0 Then
                        Dim sheet As Izumi.ExcelLateBinding.WorkSheet = sheets.Item(0)
                        sheet.Activate()
                        sheet.Dispose()
                    End If
                    book.Save()
                End If

                Finally
                ' The Finally always releases Excel. An exception from the Excel calls is not
                ' caught, so it propagates after Excel quits.
                If sheets IsNot Nothing Then sheets.Dispose()
                If book IsNot Nothing Then book.Close()
                If books IsNot Nothing Then books.Dispose()
                If excel IsNot Nothing Then excel.Quit()
                End Try
                If failed Then
                    MessageBox.Show("EXCELの出力に失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    result = False
                End If
            End If

            ' One check handles both failure paths, removing the copied template from the output
            ' path.
            If result = False AndAlso System.IO.File.Exists(exportTargetFilePath) Then System.IO.File.Delete(exportTargetFilePath)

            Return result

        End Function


        ''' <summary>
        ''' Succeeds only if rows 9, 10 and 11 are all reached in column _colNum. Example: a used
        ''' range of 11 rows by 3 columns sets all three flags and returns True. A range of 10 rows
        ''' leaves setDatas(2) False, so the file is discarded.
        ''' </summary>
        Private Function MakeSheet(ByVal tempWorkSheets As Izumi.ExcelLateBinding.WorkSheets) As Boolean
            Dim result As Boolean = False

            _targetSheet = tempWorkSheets.Item(0)
            If _targetSheet IsNot Nothing Then
                _targetSheet.Name = _makeSheetNames(0)
                _targetRange = _targetSheet.UsedRange()
                ' A multi-cell range's Value is a two-dimensional array based at 1, matching loop
                ' bounds that start at 1.
                _targetMatrix = CType(_targetRange.Value, Object(,))

                Dim setDatas(2) As Boolean
                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        ' Skipping every other column means each listed row gets one write.
                        If j <> _colNum Then Continue For
                        '工事名称
                        If i = RowNum.建築物名称 Then
                            _targetMatrix.SetValue(_document.Properties.SubjectName, i, j)
                            setDatas(0) = True
                        End If
                        '工事施工_会社
                        If i = RowNum.工事施工_会社 Then
                            _targetMatrix.SetValue(_document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名), i, j)
                            setDatas(1) = True
                        End If
                        '工事施工_氏名
                        If i = RowNum.工事施工_氏名 Then
                            _targetMatrix.SetValue(_document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名), i, j)
                            setDatas(2) = True
                        End If
                    Next
                Next

                ' The edited matrix is written back to the whole used range in a single
                ' assignment.
                _targetRange.Value = _targetMatrix

                ' The footer is updated before the sheet wrapper is disposed below.
                Me.UpdateFooter(_targetSheet, _document)

                ' Drops the matrix and wrappers; the renamed sheet remains in the workbook for
                ' CreateFile to keep.
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()

                result = setDatas(0) AndAlso setDatas(1) AndAlso setDatas(2)

            End If

            Return result

        End Function

#End Region

    End Class
End Namespace

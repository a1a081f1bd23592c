' Fills a one-sheet Excel form from the document. CreateFile copies the template out of a
' subfolder to the output path, opens it through the late-bound Excel wrapper and calls MakeSheet.
' MakeSheet renames the first worksheet and reads its used range into a value matrix. It then
' writes the evaluation organization name and four fixed cells (building name, location, applicant
' company and applicant name), and writes the matrix back in one assignment. CreateFile then
' deletes every sheet not named in _makeSheetNames and saves; whenever a step reports failure, it
' deletes the output file.
Option Compare Text

Imports DocumentObjects

Namespace Belsara.PrintDocumentObjects
    <Serializable()> _
    Public Class PrintDocumentOfApplicantsReport
        Inherits PrintDocumentExportBase

#Region "定数"

        Private Const _colNum As Integer = 9

        ''' <summary>
        ''' Serves as the name of the one sheet that survives CreateFile and as the text shown for
        ''' this print document.
        ''' </summary>
        Private Const _xlsName As String = "申請者等変更届"

#End Region

#Region "列挙等"

        ''' <summary>
        ''' Matrix rows, counted from 1 inside the used range, of the cells that MakeSheet fills in
        ''' column _colNum.
        ''' </summary>
        Protected Enum RowNum
            建築物名称 = 17
            地名_地番 = 18
            申請者_会社 = 19
            申請者_氏名 = 20
        End Enum

#End Region

#Region "変数"

        ''' <summary>
        ''' Names of the sheets to keep. The constructor leaves one entry, and MakeSheet gives that
        ''' same name to the first sheet, so the sheet it fills is never pruned.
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
        ''' Caches the base Document for MakeSheet and sets the single kept-sheet name before any
        ''' CreateFile call can use it.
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
                Return "申請者等変更届.xlsx"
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
                ' A False result here skips all Excel work and leads to the output-file delete at
                ' the end.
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
                ' With alerts off, the sheet deletions below do not stop on a confirmation prompt.
                excel.DisplayAlerts = False
                excel.ScreenUpdating = False
                books = excel.WorkBooks()
                book = books.Open(exportTargetFilePath)
                sheets = book.WorkSheets()

                ' If MakeSheet returns False, pruning and Save are skipped, and the copied file is
                ' deleted further down.
                failed = Not MakeSheet(sheets)

                If Not failed Then
                    ' The loop runs downward because Delete shifts the indices of later sheets.
                    ' Each sheet wrapper is disposed whether or not its sheet was deleted.
                    For i As Integer = sheets.Count - 1 To 0 Step -1
                        Dim sheet As Izumi.ExcelLateBinding.WorkSheet = sheets.Item(i)
                        If Not _makeSheetNames.Contains(sheet.Name) Then
                            sheet.Delete()
                        End If
                        sheet.Dispose()
                    Next
                    ' Activating the first remaining sheet makes it the one shown when the saved
                    ' book is opened.
                    If sheets.Count > 0 Then
                        Dim sheet As Izumi.ExcelLateBinding.WorkSheet = sheets.Item(0)
                        sheet.Activate()
                        sheet.Dispose()
                    End If
                    book.Save()
                End If

                Finally
                ' This cleanup runs even when an Excel call throws. Because there is no Catch,
                ' such an exception still reaches the caller after Excel quits.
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

            ' Covers both a copy failure and a MakeSheet failure, so no half-filled workbook is
            ' left at the output path.
            If result = False AndAlso System.IO.File.Exists(exportTargetFilePath) Then System.IO.File.Delete(exportTargetFilePath)

            Return result
        End Function


        ''' <summary>
        ''' Returns True only when all four target rows were reached in column _colNum; empty values
        ''' still count as written. Example: a used range of 20 rows by 12 columns reaches rows 17
        ''' to 20 and returns True. A range of 19 rows never reaches row 20, so setDatas(3) stays
        ''' False and CreateFile reports failure.
        ''' </summary>
        Private Function MakeSheet(ByVal tempWorkSheets As Izumi.ExcelLateBinding.WorkSheets) As Boolean
            Dim result As Boolean = False

            _targetSheet = tempWorkSheets.Item(0)
            If _targetSheet IsNot Nothing Then
                _targetSheet.Name = _makeSheetNames(0)
                _targetRange = _targetSheet.UsedRange()
                ' The Value of a multi-cell range comes back as a two-dimensional array based at
                ' 1, which is why the loops below start at 1.
                _targetMatrix = CType(_targetRange.Value, Object(,))

                '評価機関名
                Dim eval As String = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                ' Row 15, column 1 of the matrix. It is written outside the loop, so it takes no
                ' part in the success check, and a used range with fewer than 15 rows makes
                ' SetValue throw.
                _targetMatrix.SetValue(eval, 15, 1)

                Dim setDatas(3) As Boolean
                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        ' Only column _colNum is acted on, so each target row is written exactly
                        ' once.
                        If j <> _colNum Then Continue For
                        '工事名称
                        If i = RowNum.建築物名称 Then
                            _targetMatrix.SetValue(_document.Properties.SubjectName, i, j)
                            setDatas(0) = True
                        End If
                        '所在地_地名
                        If i = RowNum.地名_地番 Then
                            Dim info As String = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                            info &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                            info &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                            info &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                            ' The four 表示 keys are used only when all four 地名 parts join to an
                            ' empty string; a partly filled 地名 address is kept as it is.
                            If info.Length = 0 Then
                                info &= _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
                                info &= _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
                                info &= _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
                                info &= _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
                            End If
                            _targetMatrix.SetValue(info, i, j)
                            setDatas(1) = True
                        End If
                        '申請者_会社
                        If i = RowNum.申請者_会社 Then
                            _targetMatrix.SetValue(_document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名), i, j)
                            setDatas(2) = True
                        End If
                        '申請者_氏名
                        If i = RowNum.申請者_氏名 Then
                            _targetMatrix.SetValue(_document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名), i, j)
                            setDatas(3) = True
                        End If
                    Next
                Next

                ' Assigning the whole matrix back writes every cell of the used range in one call,
                ' unchanged cells included.
                _targetRange.Value = _targetMatrix

                ' UpdateFooter is called while the sheet wrapper is still alive, because it
                ' receives that sheet.
                Me.UpdateFooter(_targetSheet, _document)

                ' Clears the matrix and disposes the range and sheet wrappers, while the sheet
                ' itself stays in the workbook under its new name.
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()

                result = setDatas(0) AndAlso setDatas(1) AndAlso setDatas(2) AndAlso setDatas(3)

            End If

            Return result

        End Function


#End Region

    End Class
End Namespace

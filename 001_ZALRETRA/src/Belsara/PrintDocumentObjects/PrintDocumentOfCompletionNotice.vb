' Builds the Excel completion-notice workbook for one document by copying a template and filling
' it through a late-bound Excel wrapper. CreateFile copies the template to the output path and
' opens it. It calls MakeSheet to fill the first sheet with applicant, site, building, contractor
' and receipt data from the cached Document. It then loads seven scheduled inspection entries into
' three parallel arrays, and when any qualifies, CopySheets clones the filled sheet once per
' qualifying entry and marks each clone's stage and date. The _targetSheet, _targetRange and
' _targetMatrix fields are shared scratch state that InithializeVariables releases between steps,
' and Option Compare Text makes the string matches on inspection timings text-based.
Option Compare Text

Imports Belsara.DocumentObjects
Imports Belsara.DocumentObjects.DocumentConstructionItem
Imports Belsara.BaseCollections
Imports Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects
    <Serializable()> _
    Public Class PrintDocumentOfCompletionNotice : Inherits PrintDocumentExportBase

        ''' <summary>
        ''' Positions in the 1-based value matrix read from the sheet's used range. The six 工事 rows
        ''' (16–21) are the stage rows that CopySheets fills with 0/1 values using stage codes 1 to
        ''' 6.
        ''' </summary>
        Protected Enum RowNum
            申請者_会社 = 8
            申請者_氏名 = 9
            工事1 = 16
            工事2 = 17
            工事3 = 18
            工事4 = 19
            工事5 = 20
            工事6 = 21
            年月日 = 22
            建設場所 = 23
            建築物名称 = 24
            施工者_現場担当 = 25
            受付番号 = 27
            確認中間検査機関 = 28
            確認完了検査機関 = 29
        End Enum
        ''' <summary>
        ''' Column positions in the same matrix. 日 and 申請者 share column 20, so the applicant cells
        ''' in rows 8–9 and the day cell in row 22 sit in the same column.
        ''' </summary>
        Protected Enum ColNum
            項目名 = 2
            建設 = 6
            受付番号 = 10
            施工者_現場担当_工事 = 13
            年 = 15
            月 = 18
            日 = 20
            申請者 = 20
        End Enum

        Private Const _colNum As Integer = 9
        Private Const _xlsName As String = "検査対象工程完了通知書"

        ''' <summary>
        ''' Holds the single name given to the first sheet by MakeSheet.
        ''' </summary>
        Private _makeSheetNames As New List(Of String)
        Private _tempSheetNameDic As New Dictionary(Of Integer, String)
        ''' <summary>
        ''' Cached from the inherited Document in the constructor and read by every fill step.
        ''' </summary>
        Private _document As Document = Nothing
        ''' <summary>
        ''' Index i holds scheduled entry i+1 (count, inspection timing, date). Only slots 0–6 are
        ''' ever assigned, so slots 7–10 stay Nothing, IsNumeric returns False for them, and the
        ''' scans below skip them.
        ''' </summary>
        Dim _m_strKouteiCnt(10) As String
        Dim _m_strKouteiKensa(10) As String
        Dim _m_strKouteiDate(10) As String
        ''' <summary>
        ''' Scratch COM wrappers reused by MakeSheet and CopySheets. They are disposed after each
        ''' sheet, and again by InithializeVariables on entry and on error.
        ''' </summary>
        Private _targetSheet As WorkSheet = Nothing
        Private _targetRange As Range = Nothing
        Private _targetMatrix As Object(,) = Nothing

        Public Sub New(ByVal ownerCollection As PrintDocumentCollection)
            MyBase.New(ownerCollection)
            ' The inherited Document is captured once here, so the fill methods all work from the
            ' instance current at construction.
            _document = Document
            _makeSheetNames.Clear()
            _makeSheetNames.Add(_xlsName)
            Text = _xlsName
        End Sub

        Public Overrides ReadOnly Property TemplateFileName() As String
            Get
                ' Besides naming the template, this value is the text that CreateFile replaces in
                ' TemplateFilePath to point into the subfolder.
                Return _xlsName & ".xlsx"
            End Get
        End Property

        Public Overrides ReadOnly Property PaperSizeName() As String
            Get
                Return "A4"
            End Get
        End Property

        Public Overrides Function CreateFile(ByVal outputFilePath As String, ByVal progressChangedArgment As Object,
                                              Optional ByVal removeFreeSheet As Boolean = True,
                                              Optional ByVal removeSheets As List(Of String) = Nothing) As Boolean

            Dim isSuccess As Boolean = True
            Dim newFileName As String = outputFilePath
            ' Reads the template from a 施工状況報告書 subfolder by replacing the file name inside
            ' TemplateFilePath with folder\file name. Every occurrence of the name is replaced.
            Dim newFilePath = Replace(TemplateFilePath, TemplateFileName, "施工状況報告書\" + TemplateFileName)

            Try
                ' Overwrites any existing output file. If the copy fails, the user is shown
                ' FileName and the exception text, and Excel is never started.
                System.IO.File.Copy(newFilePath, newFileName, True)
            Catch ex As Exception
                MessageBox.Show(FileName & " をコピーできませんでした。" & vbCrLf _
                                & vbCrLf & ex.Message, Application.ProductName, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                isSuccess = False
            End Try
            If isSuccess Then
                ' ファイル作成。
                Dim excelApp As New Excel
                Dim wbs As WorkBooks = Nothing
                Dim wb As WorkBook = Nothing
                Dim wss As WorkSheets = Nothing

                Dim isErr As Boolean = False
                Try
                ' Turning alerts off keeps Excel from blocking on prompts such as the confirmation
                ' when CopySheets deletes a sheet.
                excelApp.DisplayAlerts = False
                excelApp.ScreenUpdating = False

                wbs = excelApp.WorkBooks()
                wb = wbs.Open(newFileName)
                wss = wb.WorkSheets()

                ' シートを作成する
                isErr = Not MakeSheet(wss)

                Dim i As Int32
                'Get 検査工程
                For i = 0 To 6
                    Select Case i
                        Case 0
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日1_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日1_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日1_検査時期)
                        Case 1
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日2_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日2_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日2_検査時期)
                        Case 2
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日3_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日3_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日3_検査時期)
                        Case 3
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日4_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日4_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日4_検査時期)
                        Case 4
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日5_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日5_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日5_検査時期)
                        Case 5
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日6_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日6_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日6_検査時期)
                        Case 6
                            _m_strKouteiCnt(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日7_回)
                            _m_strKouteiDate(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日7_年月日)
                            _m_strKouteiKensa(i) = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_予定年月日7_検査時期)
                    End Select
                Next

                'Check 検査工程
                Dim bKensa As Boolean = False
                ' bKensa becomes True when at least one entry has a numeric count and one of the
                ' seven recognised timings. CopySheets applies the same rule when it decides which
                ' entries get a sheet.
                For i = 0 To 9
                    If IsNumeric(_m_strKouteiCnt(i)) Then
                        Select Case _m_strKouteiKensa(i)
                            Case "基礎配筋工事の完了時" : bKensa = True
                            Case "躯体工事の完了時" : bKensa = True
                            Case "下地張りの直前の工事の完了時" : bKensa = True
                            Case "竣工時" : bKensa = True
                            Case "2階床の躯体工事の完了時" : bKensa = True
                            Case "屋根工事の完了時" : bKensa = True
                            Case "居室内装仕上げ工事の完了後" : bKensa = True
                        End Select
                    End If
                Next

                ' With no qualifying entry, the workbook keeps only the single sheet MakeSheet
                ' filled, still under its template-based name.
                If bKensa AndAlso Not isErr Then
                    ' シート複製
                    isErr = Not CopySheets(wss)
                End If

                If Not isErr Then
                    ' Activating the first sheet before saving makes it the active sheet when the
                    ' workbook is reopened.
                    If wss.Count > 0 Then
                        Dim wsq As WorkSheet = wss.Item(0)
                        wsq.Activate()
                        wsq.Dispose()
                    End If
                    wb.Save()
                End If

                Catch ex As Exception
                    ' Any failure in the Excel work is reported by the message below, not
                    ' rethrown. InithializeVariables releases whichever scratch wrappers were
                    ' still held.
                    isErr = True
                    Call InithializeVariables()
                Finally
                ' Runs on success and on failure. Wrappers are released from the inside out, and
                ' the Excel process is quit last. Close is called without another save, so only
                ' the explicit Save above persists changes.
                If wss IsNot Nothing Then wss.Dispose()
                If wb IsNot Nothing Then wb.Close()
                If wbs IsNot Nothing Then wbs.Dispose()
                If excelApp IsNot Nothing Then excelApp.Quit()
                End Try

                If isErr Then
                    MessageBox.Show("EXCELの出力に失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    isSuccess = False
                End If
            End If

            ' On any failure the partly written copy is removed, so the output path never holds an
            ' incomplete workbook.
            If Not isSuccess AndAlso System.IO.File.Exists(newFileName) Then
                System.IO.File.Delete(newFileName)
            End If

            Return isSuccess

        End Function


        ''' <summary>
        ''' シート作成 Function 
        ''' </summary>
        Private Function MakeSheet(ByVal tempWorkSheets As WorkSheets) As Boolean

            ' Drops any sheet or range left over from an earlier run before this method reuses the
            ' shared fields.
            Call InithializeVariables()

            Dim isSuccess As Boolean = False

            ' The wrapper's Item is used 0-based here, so index 0 is the first sheet of the
            ' template.
            _targetSheet = tempWorkSheets.Item(0)
            If _targetSheet IsNot Nothing Then
                _targetSheet.Name = _makeSheetNames(0)
                _targetRange = _targetSheet.UsedRange()
                ' Reads the whole used range as one 1-based 2D array, edits it in memory and
                ' writes it back at once after the loop.
                _targetMatrix = DirectCast(_targetRange.Value, Object(,))
                ' The evaluation organisation name from app config, followed by a full-width space
                ' and 殿, goes to matrix cell (7,1).
                Dim evaluationOrganizationName As String = _document.Root.AppConfig.EvaluationOrganizationName + "　殿"
                _targetMatrix.SetValue(evaluationOrganizationName, 7, 1)

                ' One flag for each of the five required cells: company, name, site, building name
                ' and contractor. Each flag is set only when the loop reaches that cell's row and
                ' column.
                Dim checkItemValue(4) As Boolean
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    For c As Integer = 1 To _targetMatrix.GetLength(1)

                        If c = CInt(ColNum.申請者) Then
                            Select Case r
                                Case CInt(RowNum.申請者_会社)
                                    _targetMatrix.SetValue(_document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名), _
                                                           r, c)
                                    checkItemValue(0) = True
                                Case CInt(RowNum.申請者_氏名)
                                    _targetMatrix.SetValue(_document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名), _
                                                           r, c)
                                    checkItemValue(1) = True
                                Case Else
                            End Select
                        End If

                        If c = CInt(ColNum.項目名) AndAlso r = CInt(RowNum.受付番号) Then
                            ' The label cell of the receipt row is overwritten with fixed text
                            ' every time. The number itself goes to column 10.
                            _targetMatrix.SetValue("ＸＹＺ受付番号（記載省略可）", r, c)
                        End If

                        If c = CInt(ColNum.建設) Then
                            Select Case r
                                Case CInt(RowNum.建設場所)

                                    ' The four 地名 parts are joined without separators. Only when
                                    ' all four are empty (joined length 0) does the code fall back
                                    ' to the four 表示 parts.
                                    Dim addressPrefecture As String = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                                    addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                                    addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                                    addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)

                                    If addressPrefecture.Length = 0 Then
                                        addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
                                        addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
                                        addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
                                        addressPrefecture &= _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
                                    End If

                                    _targetMatrix.SetValue(addressPrefecture, r, c)
                                    checkItemValue(2) = True
                                Case CInt(RowNum.建築物名称)
                                    _targetMatrix.SetValue(_document.Properties.SubjectName, r, c)
                                    checkItemValue(3) = True
                                Case Else

                            End Select
                        End If

                        If c = CInt(ColNum.施工者_現場担当_工事) And r = CInt(RowNum.施工者_現場担当) Then
                            ' Company and person are joined with two half-width spaces, so empty
                            ' values still leave the spaces in the cell.
                            Dim constructionAddress As String = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名) _
                                                                    & "  " _
                                                                    & _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)

                            _targetMatrix.SetValue(constructionAddress, r, c)
                            checkItemValue(4) = True
                        End If

                        If c = CInt(ColNum.受付番号) And r = CInt(RowNum.受付番号) Then
                            ' The receipt number is written only when it is non-empty. Otherwise
                            ' the template's own cell content stays.
                            If _document.Properties.DesignReceiptNumber.Length > 0 Then _targetMatrix.SetValue(_document.Properties.DesignReceiptNumber, r, c)
                        End If

                    Next
                Next
                ' A single bulk write of the edited array back to the same range. Cells not
                ' touched above are written back with the values just read.
                _targetRange.Value = _targetMatrix
                Call UpdateFooter(_targetSheet, _document)

                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()
                ' Success needs all five flags. A template whose used range stops short of row 25
                ' or column 20 yields False even though the sheet was saved back.
                isSuccess = checkItemValue(0) AndAlso checkItemValue(1) AndAlso checkItemValue(2) _
                            AndAlso checkItemValue(3) AndAlso checkItemValue(4)
            End If
            Return isSuccess

        End Function

        ''' <summary>
        ''' Sheetコピー Function 
        ''' </summary>
        Private Function CopySheets(ByVal tempWorkSheets As WorkSheets) As Boolean
            ' Starts from released scratch state, because MakeSheet has already disposed the sheet
            ' it filled.
            Call InithializeVariables()

            ' Result of Copy sheet
            Dim m_lngNo As Integer = 0
            Dim m_lngRow As Integer = 0

            Dim m_str1(10) As String
            Dim m_str2(10) As String
            Dim m_str3(10) As String

            ' The first sheet already holds MakeSheet's data, so every copy made from it inherits
            ' the applicant, site and contractor fields.
            _targetSheet = tempWorkSheets.Item(0)

            Dim i As Int32
            For i = 0 To 9
                m_lngNo = 0
                ' Stage code per timing: both 躯体工事の完了時 and 2階床の躯体工事の完了時 map to 2. Code 0 means the
                ' timing is not recognised, and that entry is skipped.
                Select Case _m_strKouteiKensa(i)
                    Case "基礎配筋工事の完了時" : m_lngNo = 1
                    Case "躯体工事の完了時" : m_lngNo = 2
                    Case "下地張りの直前の工事の完了時" : m_lngNo = 4
                    Case "竣工時" : m_lngNo = 5
                    Case "2階床の躯体工事の完了時" : m_lngNo = 2
                    Case "屋根工事の完了時" : m_lngNo = 3
                    Case "居室内装仕上げ工事の完了後" : m_lngNo = 6

                End Select
                ' Qualifying entries are compacted into m_str1–m_str3 in schedule order. A copy is
                ' made for every qualifying entry except index 0. Example: entries 0 and 2 qualify
                ' → one copy, two sheets, m_lngRow 2. If entries 1 and 3 qualify → two copies,
                ' three sheets, m_lngRow 2.
                If m_lngNo <> 0 And IsNumeric(_m_strKouteiCnt(i)) Then
                    If i > 0 Then
                        ' Each copy is placed right after the first sheet. All copies come from
                        ' the same filled source, so the order in which they are inserted does not
                        ' change their content.
                        _targetSheet.Copy(_targetSheet, SheetPosition.After)
                    End If
                    m_str1(m_lngRow) = _m_strKouteiCnt(i)
                    m_str2(m_lngRow) = _m_strKouteiDate(i)
                    m_str3(m_lngRow) = _m_strKouteiKensa(i)
                    m_lngRow += 1
                End If
            Next
            _targetSheet.Dispose()

            ' Sheet m−1 receives the m-th compacted entry. It is renamed 第<count>回, for example
            ' count "2" gives 第2回.
            For m As Int32 = 1 To m_lngRow
                m_lngNo = 0
                Select Case m_str3(m - 1)
                    Case "基礎配筋工事の完了時" : m_lngNo = 1
                    Case "躯体工事の完了時" : m_lngNo = 2
                    Case "下地張りの直前の工事の完了時" : m_lngNo = 4
                    Case "竣工時" : m_lngNo = 5
                    Case "2階床の躯体工事の完了時" : m_lngNo = 2
                    Case "屋根工事の完了時" : m_lngNo = 3
                    Case "居室内装仕上げ工事の完了後" : m_lngNo = 6
                End Select


                _targetSheet = tempWorkSheets.Item(m - 1)
                _targetSheet.Name = "第" & m_str1(m - 1) & "回"

                If _targetSheet IsNot Nothing Then
                    _targetRange = _targetSheet.UsedRange()
                    _targetMatrix = DirectCast(_targetRange.Value, Object(,))

                    For r As Integer = 1 To _targetMatrix.GetLength(0)
                        For c As Integer = 1 To _targetMatrix.GetLength(1)

                            ' In column 13, rows 16–20 are reset to 0 and the row for the entry's
                            ' stage code is set to 1 (code 1 → row 16 … code 6 → row 21). This
                            ' leaves one marked stage per sheet.
                            If c = 13 And 16 <= r And r <= 20 Then
                                _targetMatrix.SetValue(0, r, c)
                                Select Case m_lngNo
                                    Case 1 : _targetMatrix.SetValue(1, 16, c) ' 基礎配筋工事の完了時
                                    Case 2 : _targetMatrix.SetValue(1, 17, c) ' 躯体工事の完了時
                                    Case 3 : _targetMatrix.SetValue(1, 18, c) ' 屋根工事の完了時
                                    Case 4 : _targetMatrix.SetValue(1, 19, c) ' 下地張りの直前の工事の完了時
                                    Case 5 : _targetMatrix.SetValue(1, 20, c) ' 竣工時
                                    Case 6 : _targetMatrix.SetValue(1, 21, c) ' 居室内装仕上げ工事の完了後
                                End Select

                            End If
                        Next
                        ' Row 22 receives the date split by fixed character positions. A value
                        ' laid out as yyyy/MM/dd yields characters 1–4, 6–7 and 9–10 in the year,
                        ' month and day columns 15, 18 and 20. An empty date leaves those cells as
                        ' they were.
                        If r = 22 Then
                            For c As Integer = 15 To 20
                                If m_str2(m - 1) <> "" Then
                                    If c = 15 Then _targetMatrix.SetValue(Mid(m_str2(m - 1), 1, 4), r, c) ' 年
                                    If c = 18 Then _targetMatrix.SetValue(Mid(m_str2(m - 1), 6, 2), r, c) ' 月
                                    If c = 20 Then _targetMatrix.SetValue(Mid(m_str2(m - 1), 9, 2), r, c) ' 日
                                End If
                            Next
                        End If
                    Next
                    _targetRange.Value = _targetMatrix
                    Call UpdateFooter(_targetSheet, _document)

                    _targetMatrix = Nothing
                    _targetRange.Dispose()
                    _targetSheet.Dispose()
                End If

            Next

            ' When sheet 0 did not qualify, one more sheet exists than compacted entries. In the
            ' second example above, three sheets and m_lngRow 2 means the last, unfilled sheet is
            ' deleted.
            If m_lngRow < tempWorkSheets.Count Then
                _targetSheet = tempWorkSheets.Item(tempWorkSheets.Count - 1)
                _targetSheet.Delete()
                Threading.Thread.Sleep(1000)
            End If

            Call InithializeVariables()

            ' Returns True whenever it completes. Any Excel exception propagates to CreateFile's
            ' Catch instead.
            Return True
        End Function

        ''' <summary>
        ''' Disposes the shared sheet if it is set, and the range only while its underlying Excel
        ''' object still exists. It then drops the array so the next fill starts fresh.
        ''' </summary>
        Private Sub InithializeVariables()
            If _targetSheet IsNot Nothing Then _targetSheet.Dispose()
            If _targetRange IsNot Nothing AndAlso _targetRange.ExcelObject IsNot Nothing Then _targetRange.Dispose()
            _targetMatrix = Nothing
        End Sub

    End Class

End Namespace

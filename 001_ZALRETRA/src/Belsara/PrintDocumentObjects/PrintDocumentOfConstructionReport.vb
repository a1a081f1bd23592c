' Builds the construction status report workbook by copying an Excel template to the output path,
' opening it through late-bound Excel, and filling or assembling one sheet at a time. CreateFile
' drives the run: it snapshots the template's sheet names, builds the cover, then the report
' sheets chosen by the document's construction method, then the 6-3 substances sheet when that
' indication is "1", and finally deletes every sheet not named in _makeSheetNames. Each builder
' finds its template sheet by a suffix of its original name, renames it, reads the used range into
' a 1-based array, replaces "#" placeholders and writes the array back in one assignment. The
' builders share the target and source sheet, range, matrix and pagination fields, so each starts
' with InithializeVariables to dispose and reset what the previous one left. Under Option Compare
' Text, string comparisons made with = and Select Case in this file use text rather than binary
' comparison.
Option Compare Text

Imports Belsara.EkbInterpreter.EkbCommands
Imports System.Runtime.InteropServices
Imports Belsara.DocumentObjects
Imports Izumi.ExcelLateBinding
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Namespace Belsara.PrintDocumentObjects
    <Serializable()>
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits Belsara.PrintDocumentObjects.PrintDocumentExportBase

        ''' <summary>
        ''' Placeholder text: in Make_SpecifiedSubstances a cell equal to this key receives the
        ''' subject name, and finding it is what makes that builder succeed.
        ''' </summary>
        Protected Const RankCellKey As String = "#10000"
        Protected Const CertificateNumberCellKey As String = "#10100"
        Protected Const NotapplicableCellKey As String = "#10001"
        Protected Const SubStructureKey As String = "#810"
        Protected Const AreaCode As String = "#820"

        Protected Const Thermal51SelectedCellKey As String = "#5100"

        Protected Const floorCount91CellKey As String = "#9100"
        Protected Const step91CellKey As String = "#9110"
        Protected Const bal92CellKey As String = "#9120"


        ''' <summary>
        ''' Names the output sheets get, in order: index 0 the cover, 1 the substances sheet, 2 and
        ''' (for combination housing only) 3 the report sheets. CreateFile checks the count (3 or 4)
        ''' before building reports and deletes any sheet whose final name is not in this list, so
        ''' template sheets that were never renamed are dropped.
        ''' </summary>
        Private _makeSheetNames As New List(Of String)
        ''' <summary>
        ''' Zero-based sheet index mapped to the template's original sheet name, captured before any
        ''' rename; builders search these original names by suffix and pass the key to
        ''' tempWorkSheets.Item.
        ''' </summary>
        Private _tempSheetNameDic As New Dictionary(Of Integer, String)

        ''' <summary>
        ''' Excel version string read in CreateFile; it is parsed as a decimal, and a value below 12
        ''' stops the run.
        ''' </summary>
        Private _excelVersion As String = ""

        ''' <summary>
        ''' Suffix searched for the cover sheet: Make_Cover appends "1" or "2" to the "+" start,
        ''' giving "+1" or "+2". InithializeVariables restores "+" so repeated builds do not grow it
        ''' to "+1+1".
        ''' </summary>
        Private _findStr As String = "+"
        Private _chkStr As String = ""


        ''' <summary>
        ''' Page setup of the report sheet being built; its PrintArea is cleared at the start and
        ''' set to A1 through the last filled row only when every section connects.
        ''' </summary>
        Private _targetPageSeUp As PageSetup = Nothing

        ''' <summary>
        ''' Last column of the printed page, one left of the count marker in row 1; e.g. a marker in
        ''' column 31 gives 30. It is also the right edge of the print area.
        ''' </summary>
        Private _pageEndCol As Integer = 0
        ''' <summary>
        ''' Row of the first count marker in column A, where appended content starts; the final
        ''' print area stops at the row before it.
        ''' </summary>
        Private _nextPasteRow As Integer = 0
        ''' <summary>
        ''' Pagination counters are reset to zero by InithializeVariables for each sheet, so no
        ''' value carries from one report sheet to the next.
        ''' </summary>
        Private _connectRowCount As Integer = 0
        Private _breakRow As Integer = 0
        ''' <summary>
        ''' Starts at 960 and InithializeVariables sets it back to 960 for each sheet.
        ''' </summary>
        Private _rowPointPageMax As Single = 960.0!
        ''' <summary>
        ''' Both point totals start at the height of the title rows above _nextPasteRow in each
        ''' MakeReport_* method; e.g. with the column-A marker in row 12, they start at the combined
        ''' height of rows 1 to 11.
        ''' </summary>
        Private _rowPointTotal As Single = 0.0!
        Private _rowTitlePoint As Single = 0.0!
        Private _sectionTopPoint As Single = 0.0!


        ''' <summary>
        ''' The sheet list is fixed from the construction method when the object is created:
        ''' detached houses get three names, combination housing four. Any other method stays at two
        ''' names, and Make_Cover then fails for that method.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As PrintDocumentCollection)
            MyBase.New(ownerCollection)

            _document = Me.Document
            _makeSheetNames.Clear()
            _makeSheetNames.Add("表紙")
            _makeSheetNames.Add("6-3特定測定物質")

            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                _makeSheetNames.Add("施工状況報告書(戸建)")
            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                _makeSheetNames.Add("施工状況報告書(住棟)")
                _makeSheetNames.Add("施工状況報告書(住戸)")
            End If

            Me.Text = "施工状況報告書"

        End Sub

        ''' <summary>
        ''' Template file name; CreateFile rewrites TemplateFilePath so the file is taken from a
        ''' 施工状況報告書 subfolder next to the original location.
        ''' </summary>
        Public Overrides ReadOnly Property TemplateFileName() As String
            Get
                Return "施工状況報告書_R410.xlsx"
            End Get
        End Property

        Public Overrides ReadOnly Property PaperSizeName() As String
            Get
                Return "A4"
            End Get
        End Property
        ''' <summary>
        ''' Disposes the Excel wrappers held in the shared target, source and section-top fields and
        ''' zeroes the pagination state. It is called at the start of each builder, when a builder
        ''' fails early, and once after CreateFile's build. Passing False keeps _targetSheet alive;
        ''' the callers here all use the default. Matrices are plain arrays and are only dropped,
        ''' not disposed.
        ''' </summary>
        Private Sub InithializeVariables(Optional ByVal initTargetSheet As Boolean = True)
            _findStr = "+"
            _chkStr = ""

            If initTargetSheet AndAlso _targetSheet IsNot Nothing Then _targetSheet.Dispose()
            ' Ranges are disposed only when they still wrap an Excel object.
            If _targetRange IsNot Nothing AndAlso _targetRange.ExcelObject IsNot Nothing Then _targetRange.Dispose()
            _targetMatrix = Nothing
            If _targetPageSeUp IsNot Nothing Then _targetPageSeUp.Dispose()

            If _sourceSheet IsNot Nothing Then _sourceSheet.Dispose()
            If _sourceRange IsNot Nothing AndAlso _sourceRange.ExcelObject IsNot Nothing Then _sourceRange.Dispose()
            _sourceMatrix = Nothing

            If _sectionTopRange IsNot Nothing AndAlso _sectionTopRange.ExcelObject IsNot Nothing Then _sectionTopRange.Dispose()
            _sectionTopPoint = 0.0!
            _pageEndCol = 0
            _nextPasteRow = 0
            _connectRowCount = 0
            _breakRow = 0
            _rowPointPageMax = 960.0!
            _rowPointTotal = 0.0!
            _rowTitlePoint = 0.0!
        End Sub

        ''' <summary>
        ''' Returns True only when the template was copied, every required sheet was built and the
        ''' workbook was saved. On any False the output file is deleted, so the caller is never left
        ''' with a half-built file. Excel runs hidden, with alerts and screen updating turned off.
        ''' </summary>
        Public Overrides Function CreateFile(ByVal outputFilePath As String _
                                             , ByVal progressChangedArgment As Object _
                                             , Optional ByVal removeFreeSheet As Boolean = True _
                                             , Optional ByVal removeSheets As List(Of String) = Nothing) As Boolean

            Dim result As Boolean = True

            '出力ファイルを作成する
            Dim newFilePath As String = outputFilePath

            '出力するファイルに雛形ファイルをコピーする
            Dim srcFilePath As String = Replace(Me.TemplateFilePath, Me.TemplateFileName, "施工状況報告書\" & Me.TemplateFileName)

            ' Styles 1 to 3 keep the path built above; any other style rewrites it to the
            ' explicitly named template file in the same subfolder.
            Select Case _document.Properties.ApplicationDtStyle
                Case 1 To 3
                Case Else
                    srcFilePath = Replace(Me.TemplateFilePath, Me.TemplateFileName, "施工状況報告書\施工状況報告書_R410.xlsx")
            End Select


            If result = True Then
                Try
                    ' Overwrites an existing output file. A failed copy shows the error and skips
                    ' all Excel work.
                    System.IO.File.Copy(srcFilePath, newFilePath, True)
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(Me.FileName & " をコピーできませんでした。" & vbCrLf & vbCrLf & ex.Message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    result = False
                End Try
            End If

            'なんやかんやする
            If result = True Then
                Dim excelApp As New Excel
                ' With alerts off, deleting sheets and saving are not interrupted by confirmation
                ' prompts.
                excelApp.DisplayAlerts = False
                excelApp.ScreenUpdating = False
                _excelVersion = excelApp.Version
                ' For example, "16.0" parses to 16 and passes. A value below 12 quits Excel,
                ' deletes the copied file and returns False before any workbook is opened.
                If CDec(_excelVersion) < 12 Then
                    System.Windows.Forms.MessageBox.Show("Microsoft Excel2007以降をお使い下さい。" & vbCrLf & "処理を中止します。", System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                    excelApp.Quit()
                    If IO.File.Exists(newFilePath) Then IO.File.Delete(newFilePath)
                    Return False
                End If

                Dim wbs As WorkBooks = excelApp.WorkBooks
                Dim wb As WorkBook = wbs.Open(newFilePath)

                Dim tempWorkSheets As WorkSheets = wb.WorkSheets
                Dim tempError As Boolean = False
                ' Names are captured once, before any builder renames a sheet, so later suffix
                ' searches still see the template names.
                _tempSheetNameDic.Clear()
                For i As Integer = 0 To tempWorkSheets.Count - 1
                    Dim ws As WorkSheet = tempWorkSheets.Item(i)
                    _tempSheetNameDic.Add(i, ws.Name)
                    ws.Dispose()
                Next

                Try
                    If _makeSheetNames(0).Length = 0 Then
                        tempError = True
                    Else
                        ' The cover comes first. A False from this or any later step sets
                        ' tempError and skips every remaining step.
                        tempError = Not Make_Cover(tempWorkSheets)
                    End If

                    If tempError = False Then

                        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                            ' The count guard matches the constructor: three names for detached
                            ' houses, four for combination housing.
                            If _makeSheetNames.Count = 3 AndAlso _makeSheetNames(1).Length > 0 Then
                                tempError = Not MakeReport_DetachedHouse(tempWorkSheets)
                            Else
                                tempError = True
                            End If
                        ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                            If _makeSheetNames.Count = 4 AndAlso _makeSheetNames(1).Length > 0 Then
                                tempError = Not MakeReport_CombinationHouseBuilding(tempWorkSheets)
                            Else
                                tempError = True
                            End If
                            ' The unit sheet is built only after the building sheet succeeds.
                            If tempError = False Then tempError = Not MakeReport_CombinationHouseUnits(tempWorkSheets)

                        End If
                    End If

                    ' The substances sheet is built only when indication 6_3 is "1". Otherwise its
                    ' template sheet keeps its original name and is deleted below.
                    If tempError = False AndAlso _
                        _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目6_3) = "1" Then
                        tempError = Not Make_SpecifiedSubstances(tempWorkSheets)
                    End If

                    If tempError = False Then

                        'makeSheetNames に含まれないシートは削除
                        For i As Integer = tempWorkSheets.Count - 1 To 0 Step -1
                            Dim ws2 As WorkSheet = tempWorkSheets.Item(i)
                            If _makeSheetNames.Contains(ws2.Name) = False Then
                                ws2.Delete()
                            End If
                            ws2.Dispose()
                        Next

                        ' Leaves the first remaining sheet active, so the saved file opens on it.
                        If tempWorkSheets.Count > 0 Then
                            Dim ws2 As WorkSheet = tempWorkSheets.Item(0)
                            ws2.Activate()
                            ws2.Dispose()
                        End If


                        wb.Save()
                    End If
                Catch ex As Exception
                    result = False
                End Try

                ' Cleanup runs whether the build succeeded or threw: shared fields, the sheet
                ' collection, the workbook and Excel are released in that order. The workbook is
                ' closed after the save above, or unsaved on failure.
                Call InithializeVariables()
                If tempWorkSheets IsNot Nothing Then tempWorkSheets.Dispose()
                If wb IsNot Nothing Then wb.Close()
                If wbs IsNot Nothing Then wbs.Dispose()
                If excelApp IsNot Nothing Then excelApp.Quit()

                ' tempError covers builders that returned False and is the only path that shows
                ' the template failure message.
                If tempError Then
                    System.Windows.Forms.MessageBox.Show("テンプレートの合成に失敗しました。", System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                    result = False
                End If

            End If

            If result = False Then
                If IO.File.Exists(newFilePath) Then IO.File.Delete(newFilePath)
            End If

            Return result
        End Function

        ''' <summary>
        ''' Finds the template sheet whose original name ends with "+1" (detached) or "+2"
        ''' (combination), renames it to the cover name and fills its placeholders. Returns True
        ''' only when the organisation, subject name and address placeholders were all found. Any
        ''' other method, or no matching sheet, gives False.
        ''' </summary>
        Private Function Make_Cover(ByVal tempWorkSheets As WorkSheets) As Boolean
            Call InithializeVariables()
            Dim result As Boolean = False

            Select Case _document.Properties.ConstructionMethod
                Case ConstructionMethodKeys.戸建て住宅
                    _findStr &= (1).ToString
                Case ConstructionMethodKeys.併用住宅
                    _findStr &= (2).ToString
                Case Else
                    Return False
            End Select

            ' Stops at the first name with the suffix.
            For Each kv As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kv.Value.EndsWith(_findStr) Then
                    _targetSheet = tempWorkSheets.Item(kv.Key)
                    Exit For
                End If
            Next

            If _targetSheet IsNot Nothing Then
                _targetSheet.Name = _makeSheetNames(0)
                _targetRange = _targetSheet.UsedRange
                _targetMatrix = CType(_targetRange.Value, Object(,))

                Dim endRow As Integer = 0
                Dim endCol As Integer = 0
                ' Exit For leaves only the inner loop, so scanning continues and endRow/endCol end
                ' up at the leftmost marker in the last row that has one. E.g. a marker at row 45,
                ' column 20 trims the range to A1:T45.
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(r, c) IsNot Nothing AndAlso _targetMatrix(r, c).ToString = _countMarker Then
                            endRow = r
                            endCol = c
                            Exit For
                        End If
                    Next
                Next

                ' The matrix is re-read from the trimmed range, so placeholders outside it are
                ' left untouched.
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetRange = _targetSheet.Range(1, 1, endRow, endCol)
                _targetMatrix = CType(_targetRange.Value, Object(,))

                ' Flags for the three placeholders that must exist: indices 0, 1 and 2 stand for
                ' #10000, #10010 and #10020.
                Dim requiredSet(2) As Boolean
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(r, c) IsNot Nothing Then
                            _chkStr = CStr(_targetMatrix.GetValue(r, c))
                            ' Only cells starting with "#" are placeholders. Known keys get
                            ' document values, and any other "#" cell is blanked so the key text
                            ' is not printed.
                            If _chkStr.StartsWith("#") Then
                                Select Case _chkStr
                                    Case "#" & (10000).ToString
                                        ' Organisation name followed by a full-width space and 御中.
                                        _targetMatrix.SetValue(_document.Root.AppConfig.EvaluationOrganizationName & "　御中", r, c)
                                        requiredSet(0) = True
                                    Case "#" & (10010).ToString
                                        _targetMatrix.SetValue(_document.Properties.SubjectName, r, c)
                                        requiredSet(1) = True
                                    Case "#" & (10020).ToString
                                        Dim address As String = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                                        address &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                                        address &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                                        address &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                                        ' Falls back to the 表示 address parts only when the four 地名
                                        ' parts joined give an empty string.
                                        If address.Length = 0 Then
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
                                        End If
                                        _targetMatrix.SetValue(address, r, c)
                                        requiredSet(2) = True
                                    Case "#" & (10030).ToString
                                        ' The builder placeholders are optional: they are filled
                                        ' when present but not counted in requiredSet.
                                        Dim builderAddress As String = ""
                                        builderAddress &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_都道府県)
                                        builderAddress &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_市区郡)
                                        builderAddress &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_区町村)
                                        builderAddress &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_番地)
                                        _targetMatrix.SetValue(builderAddress, r, c)
                                    Case "#" & (10031).ToString
                                        Dim builderCompany As String = ""
                                        builderCompany &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                                        _targetMatrix.SetValue(builderCompany, r, c)
                                    Case "#" & (10032).ToString
                                        Dim builderName As String = ""
                                        builderName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                                        _targetMatrix.SetValue(builderName, r, c)
                                    Case "#" & (10033).ToString
                                        Dim builderPhone As String = ""
                                        builderPhone &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)
                                        _targetMatrix.SetValue(builderPhone, r, c)
                                    Case Else
                                        _targetMatrix.SetValue("", r, c)
                                End Select
                            End If
                        End If
                    Next
                Next

                ' Writes the whole array back in one assignment instead of cell by cell; the
                ' footer is updated afterwards and the wrappers are released.
                _targetRange.Value = _targetMatrix
                UpdateFooter(_targetSheet, _document)
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()
                result = requiredSet(0) AndAlso requiredSet(1) AndAlso requiredSet(2)
            End If

            Return result
        End Function

        ''' <summary>
        ''' Renames the template sheet whose original name ends with "116" to the substances sheet
        ''' name, writes the subject name into the RankCellKey cell and blanks other "#" cells.
        ''' Returns True only when that key cell existed; no matching sheet also gives False.
        ''' </summary>
        Private Function Make_SpecifiedSubstances(ByVal tempWorkSheets As WorkSheets) As Boolean
            Call InithializeVariables()
            Dim result As Boolean = False

            For Each kv As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                ' EndsWith is a .NET string method, so Option Compare Text does not change how
                ' this suffix is matched.
                If kv.Value.EndsWith((116).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kv.Key)
                    Exit For
                End If
            Next

            If _targetSheet IsNot Nothing Then
                _targetSheet.Name = _makeSheetNames(1)
                _targetRange = _targetSheet.UsedRange
                _targetMatrix = CType(_targetRange.Value, Object(,))

                Dim isSet As Boolean = False
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(r, c) IsNot Nothing Then
                            _chkStr = CStr(_targetMatrix.GetValue(r, c))
                            If _chkStr.StartsWith("#") Then
                                If _chkStr = RankCellKey Then
                                    _targetMatrix.SetValue(_document.Properties.SubjectName, r, c)
                                    isSet = True
                                Else
                                    _targetMatrix.SetValue("", r, c)
                                End If
                            End If
                        End If
                    Next
                Next

                _targetRange.Value = _targetMatrix
                UpdateFooter(_targetSheet, _document)
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()
                result = isSet
            End If

            Return result
        End Function

        ''' <summary>
        ''' Builds the detached-house report from the template sheet whose original name ends with
        ''' "3". It finds the marker row in column A and the marker column in row 1, measures the
        ''' title rows, then appends the sections through the connect methods. The print area is set
        ''' only when every section connects, while the paged footer is written either way. Returns
        ''' the result of the section chain.
        ''' </summary>
        Private Function MakeReport_DetachedHouse(ByVal tempWorkSheets As WorkSheets) As Boolean
            Call InithializeVariables()
            Dim result As Boolean

            For Each kv As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kv.Value.EndsWith((3).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kv.Key)
                    Exit For
                End If
            Next

            ' No sheet found: releases anything half-set and fails.
            If _targetSheet Is Nothing Then
                Call InithializeVariables()
                result = False
            Else
                With _targetSheet
                    ' The sheet is activated before its page setup and ranges are used.
                    .Activate()
                    .Name = _makeSheetNames(2)
                    _targetPageSeUp = .PageSetup
                    ' Cleared first so a print area saved in the template does not survive a
                    ' failed build.
                    _targetPageSeUp.PrintArea = ""
                    _targetRange = _targetSheet.UsedRange
                    _targetMatrix = CType(_targetRange.Value, Object(,))

                    Dim connected As Boolean
                    ' Searches column A for the first count marker; its row is where section
                    ' content starts.
                    For r As Integer = 1 To _targetMatrix.GetLength(0)
                        If _targetMatrix(r, 1) IsNot Nothing AndAlso _targetMatrix.GetValue(r, 1).ToString = _countMarker Then
                            _nextPasteRow = r
                            Exit For
                        End If
                    Next
                    ' Searches row 1 for the count marker; the page ends one column to its left,
                    ' and the marker is blanked so it is not printed.
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(1, c) IsNot Nothing AndAlso _targetMatrix.GetValue(1, c).ToString = _countMarker Then
                            _pageEndCol = c - 1
                            _targetMatrix.SetValue("", 1, c)
                            Exit For
                        End If
                    Next
                    _targetRange.Value = _targetMatrix

                    ' Fails only when neither marker was found.
                    If _nextPasteRow = 0 AndAlso _pageEndCol = 0 Then
                        Call InithializeVariables()
                        result = False
                    Else
                        _targetMatrix = Nothing
                        _targetRange.Dispose()
                        ' The title block spans rows 1 to the row above the marker and columns 1
                        ' to _pageEndCol. Its height in points seeds both the running total and
                        ' the title height.
                        _targetRange = .Range(1, 1, _nextPasteRow - 1, _pageEndCol)
                        _rowPointTotal = _targetRange.Height
                        _rowTitlePoint = _targetRange.Height
                        _targetRange.Dispose()

                        ' Sections are connected in the order written. The first False skips all
                        ' later ones and leaves the print area cleared.
                        connected = connectStructure(tempWorkSheets)
                        If connected Then connected = connectDetachedFire(tempWorkSheets)
                        If connected Then connected = connectDegradation(tempWorkSheets)
                        If connected Then connected = connectMaintenance4_1(tempWorkSheets)
                        If connected Then connected = ConnectThermal(tempWorkSheets)
                        If connected Then connected = ConnectAir(tempWorkSheets)
                        If connected Then connected = ConnectLighing(tempWorkSheets)
                        If connected Then connected = ConnectDetachedSound8_4(tempWorkSheets)
                        If connected Then connected = ConnectOldAgePerson(tempWorkSheets)
                        If connected Then connected = ConnectDetachedSecurity(tempWorkSheets)

                        If connected Then
                            ' The print area ends one row above the next paste row; e.g. with
                            ' _pageEndCol 30 converted to AD and _nextPasteRow 120, it becomes
                            ' A1:AD119.
                            Dim endCell As String = PrintDocumentBase.ConvertC1ToA1(_pageEndCol) & (_nextPasteRow - 1).ToString
                            _targetPageSeUp.PrintArea = "A1:" & endCell
                        End If

                        ' The footer is written even when a section failed; then the page setup
                        ' and sheet wrappers are released.
                        UpdateFooterWithPage(_targetSheet, _document)
                        _targetPageSeUp.Dispose()
                        .Dispose()
                        result = connected
                    End If
                End With
            End If

            Return result
        End Function

        ''' <summary>
        ''' Same steps as MakeReport_DetachedHouse for the combination-housing building sheet: the
        ''' template sheet ending in "4" is renamed to _makeSheetNames(2) and gets the structure,
        ''' building fire, degradation and building maintenance sections.
        ''' </summary>
        Private Function MakeReport_CombinationHouseBuilding(ByVal tempWorkSheets As WorkSheets) As Boolean
            Call InithializeVariables()
            Dim result As Boolean

            For Each kv As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kv.Value.EndsWith((4).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kv.Key)
                    Exit For
                End If
            Next

            If _targetSheet Is Nothing Then
                Call InithializeVariables()
                result = False
            Else
                With _targetSheet
                    .Activate()
                    .Name = _makeSheetNames(2)
                    _targetPageSeUp = .PageSetup
                    _targetPageSeUp.PrintArea = ""
                    _targetRange = _targetSheet.UsedRange
                    _targetMatrix = CType(_targetRange.Value, Object(,))

                    Dim connected As Boolean
                    For r As Integer = 1 To _targetMatrix.GetLength(0)
                        If _targetMatrix(r, 1) IsNot Nothing AndAlso _targetMatrix.GetValue(r, 1).ToString = _countMarker Then
                            _nextPasteRow = r
                            Exit For
                        End If
                    Next
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(1, c) IsNot Nothing AndAlso _targetMatrix.GetValue(1, c).ToString = _countMarker Then
                            _pageEndCol = c - 1
                            _targetMatrix.SetValue("", 1, c)
                            Exit For
                        End If
                    Next
                    _targetRange.Value = _targetMatrix

                    If _nextPasteRow = 0 AndAlso _pageEndCol = 0 Then
                        Call InithializeVariables()
                        result = False
                    Else
                        _targetMatrix = Nothing
                        _targetRange.Dispose()
                        _targetRange = .Range(1, 1, _nextPasteRow - 1, _pageEndCol)
                        _rowPointTotal = _targetRange.Height
                        _rowTitlePoint = _targetRange.Height
                        _targetRange.Dispose()

                        ' Only four sections go on the building sheet; the chain stops at the
                        ' first False.
                        connected = connectStructure(tempWorkSheets)
                        If connected Then connected = connectBuilFire(tempWorkSheets)
                        If connected Then connected = connectDegradation(tempWorkSheets)
                        If connected Then connected = connectBuilMaintenance(tempWorkSheets)

                        If connected Then
                            Dim endCell As String = PrintDocumentBase.ConvertC1ToA1(_pageEndCol) & (_nextPasteRow - 1).ToString
                            _targetPageSeUp.PrintArea = "A1:" & endCell
                        End If

                        UpdateFooterWithPage(_targetSheet, _document)
                        _targetPageSeUp.Dispose()
                        .Dispose()
                        result = connected
                    End If
                End With
            End If

            Return result
        End Function

        ''' <summary>
        ''' Same steps for the combination-housing unit sheet: the template sheet ending in "5" is
        ''' renamed to _makeSheetNames(3) and gets the unit fire through unit security sections. It
        ''' runs only after the building sheet succeeded.
        ''' </summary>
        Private Function MakeReport_CombinationHouseUnits(ByVal tempWorkSheets As WorkSheets) As Boolean
            Call InithializeVariables()
            Dim result As Boolean

            For Each kv As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kv.Value.EndsWith((5).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kv.Key)
                    Exit For
                End If
            Next

            If _targetSheet Is Nothing Then
                Call InithializeVariables()
                result = False
            Else
                With _targetSheet
                    .Activate()
                    ' Index 3 exists only for combination housing, which CreateFile checked by
                    ' requiring four names.
                    .Name = _makeSheetNames(3)
                    _targetPageSeUp = .PageSetup
                    _targetPageSeUp.PrintArea = ""
                    _targetRange = _targetSheet.UsedRange
                    _targetMatrix = CType(_targetRange.Value, Object(,))

                    Dim connected As Boolean
                    For r As Integer = 1 To _targetMatrix.GetLength(0)
                        If _targetMatrix(r, 1) IsNot Nothing AndAlso _targetMatrix.GetValue(r, 1).ToString = _countMarker Then
                            _nextPasteRow = r
                            Exit For
                        End If
                    Next
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(1, c) IsNot Nothing AndAlso _targetMatrix.GetValue(1, c).ToString = _countMarker Then
                            _pageEndCol = c - 1
                            _targetMatrix.SetValue("", 1, c)
                            Exit For
                        End If
                    Next
                    _targetRange.Value = _targetMatrix

                    If _nextPasteRow = 0 AndAlso _pageEndCol = 0 Then
                        Call InithializeVariables()
                        result = False
                    Else
                        _targetMatrix = Nothing
                        _targetRange.Dispose()
                        _targetRange = .Range(1, 1, _nextPasteRow - 1, _pageEndCol)
                        _rowPointTotal = _targetRange.Height
                        _rowTitlePoint = _targetRange.Height
                        _targetRange.Dispose()

                        ' Starts with the unit fire section; structure and degradation are
                        ' connected on the building sheet, not here.
                        connected = connectUnitFire(tempWorkSheets)
                        If connected Then connected = connectMaintenance4_1(tempWorkSheets)
                        If connected Then connected = ConnectThermal(tempWorkSheets)
                        If connected Then connected = ConnectAir(tempWorkSheets)
                        If connected Then connected = ConnectLighing(tempWorkSheets)
                        If connected Then connected = connectUnitSound(tempWorkSheets)
                        If connected Then connected = ConnectOldAgePerson(tempWorkSheets)
                        If connected Then connected = ConnectOldAgeCommon(tempWorkSheets)
                        If connected Then connected = ConnectUnitSecurityEx(tempWorkSheets)
                        If connected Then connected = ConnectUnitSecurity(tempWorkSheets)

                        ' As on the other report sheets, the print area runs from A1 to the column
                        ' before the row-1 marker and down to the row above the next paste row.
                        If connected Then
                            Dim endCell As String = PrintDocumentBase.ConvertC1ToA1(_pageEndCol) & (_nextPasteRow - 1).ToString
                            _targetPageSeUp.PrintArea = "A1:" & endCell
                        End If

                        UpdateFooterWithPage(_targetSheet, _document)
                        _targetPageSeUp.Dispose()
                        .Dispose()
                        result = connected
                    End If
                End With
            End If

            Return result
        End Function

    End Class
End Namespace

' Produces the construction status report workbook: it copies an Excel template, opens it through
' a late-binding Excel wrapper and rewrites its sheets in place. The cover and 6-3 sheets are
' filled by replacing cells whose text starts with "#" with document values. Each report sheet
' starts from a heading template, and rows copied from section templates (structure, degradation,
' thermal) are appended below it, with manual page breaks added when the running row height would
' pass a page budget. Template sheets are found by the SheetID number their original names end
' with, captured once in _tempSheetNameDic before any renaming. The builders share the class
' fields for current sheets, ranges, value matrices, next paste row and page height;
' InithializeVariables resets them before each builder, the connect methods rely on values a
' MakeReport method has just set, and at the end every sheet not named in _makeSheetNames is
' deleted before the workbook is saved.
Option Compare Text

Imports System.Xml.XPath
Imports Belsara.Serialization
Imports Belsara.BaseCollections
Imports Belsara.PrintDocumentObjects.BaseClass
Imports Belsara.DocumentObjects
Imports EC = ZALRETRA.ZALRETRAConstants
Imports Belsara.Utilitys
Imports Izumi.ExcelLateBinding
Imports Belsara.FixedDataObjects


Namespace Belsara.PrintDocumentObjects
    ''' <summary>
    ''' 評価書サブクラス（施工状況報告書）
    '''   テンプレート選択もあるので
    '''   シート単位で結合
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class PrintDocumentOfConstructionReportSub
        Inherits PrintDocumentExportBase

        ''' <summary>
        ''' Output sheet names by position: 0 cover, 1 the 6-3 sheet, 2 the detached-house or
        ''' building report, 3 the units report. The builders rename template sheets with these
        ''' entries by index. CreateFile deletes every sheet whose name is not in this list, so a
        ''' template sheet survives only if a builder renamed it. The count (3 or 4) is also checked
        ''' by CreateFile to validate the construction method.
        ''' </summary>
        Private _makeSheetNames As New List(Of String)
        ''' <summary>
        ''' Zero-based sheet index to the template's original sheet name, recorded before any sheet
        ''' is renamed. Lookups keep working after renaming because they read these stored names.
        ''' The indices stay valid because no sheet is deleted until every builder has finished.
        ''' </summary>
        Private _tempSheetNameDic As New Dictionary(Of Integer, String)
        Private _document As Document = Nothing
        ''' <summary>
        ''' Excel version text read once per CreateFile. It is parsed with CDec: below 12 the run is
        ''' aborted, and 12 or lower makes OffsetFormatConditionRows delete conditions instead of
        ''' rewriting them.
        ''' </summary>
        Private _excelVersion As String = ""
        ''' <summary>
        ''' Search suffix, built as "+" plus a SheetID number and matched with EndsWith. The leading
        ''' "+" keeps short numbers from matching longer ones: "+1" does not match a name ending in
        ''' "+11", because that name ends in "11" preceded by "1", not "+".
        ''' </summary>
        Private _findStr As String = "+"
        Private _chkStr As String = ""

        ' 単票関係
        Private _targetSheet As WorkSheet = Nothing
        ''' <summary>
        ''' Objects for the sheet being written: the renamed output sheet, the range currently read
        ''' or written, its value matrix (1-based in both dimensions, as returned by the range) and
        ''' the page setup used for the print area.
        ''' </summary>
        Private _targetRange As Range = Nothing
        Private _targetMatrix As Object(,) = Nothing
        Private _targetPageSeUp As PageSetup = Nothing
        ' 連結関係
        Private _sourceSheet As WorkSheet = Nothing
        ''' <summary>
        ''' Objects for the template sheet whose rows are being copied into the target sheet, with
        ''' its range and value matrix.
        ''' </summary>
        Private _sourceRange As Range = Nothing
        Private _sourceMatrix As Object(,) = Nothing
        ''' <summary>
        ''' First row of a section header template (表示事項３ or ５). It is pasted once above that
        ''' section's data rows, and its height is kept in _sectionTopPoint for page-break
        ''' arithmetic.
        ''' </summary>
        Private _sectionTopRange As Range = Nothing
        ''' <summary>
        ''' Last printable column, one to the left of the "#999" marker in row 1 of the heading
        ''' sheet. Source templates carry their "#Break" markers in column _pageEndCol + 1, just
        ''' outside the print area.
        ''' </summary>
        Private _pageEndCol As Integer = 0
        Private _nextPasteRow As Integer = 0    ' 次に貼る行
        ''' <summary>
        ''' Number of template rows in the block being copied. It is taken as the row above the
        ''' "#999" marker in column 1 of the source sheet.
        ''' </summary>
        Private _connectRowCount As Integer = 0
        ''' <summary>
        ''' Page-break row. In connectStructure it is a row number inside the copied block. In
        ''' connectDegradation and ConnectThermal it is an absolute target-sheet row, namely the row
        ''' where the section header is pasted.
        ''' </summary>
        Private _breakRow As Integer = 0
        ''' <summary>
        ''' Compared with _rowPointTotal plus the height of the next block to decide whether a
        ''' manual page break is needed. InithializeVariables restores it to 960.
        ''' </summary>
        Private _rowPointPageMax As Single = 960    ' 1ページの高さバイント
        ''' <summary>
        ''' Height in points already used on the current page of the target sheet. After each page
        ''' break it restarts from _rowTitlePoint.
        ''' </summary>
        Private _rowPointTotal As Single = 0
        ''' <summary>
        ''' Height of the heading rows above the first pasted row. It is the starting height of the
        ''' first page and the value the running total resets to after a break.
        ''' </summary>
        Private _rowTitlePoint As Single = 0
        Private _sectionTopPoint As Single = 0

        ''' <summary>
        ''' Value placeholders. "#10000" and "#10100" share their numbers with
        ''' CellKeyBuilding.等級1_1上 and 等級1_1下, so what a key means depends on which builder reads
        ''' the sheet. In the 6-3 sheet, RankCellKey receives the subject name.
        ''' </summary>
        Protected Const RankCellKey As String = "#10000"
        Protected Const CertificateNumberCellKey As String = "#10100"
        Protected Const NotapplicableCellKey As String = "#10001"

        ''' <summary>
        ''' "#810" receives the overview's 一部 text and "#820" the energy-saving region number.
        ''' "#5100" is ticked in the 5-2 block when item 5-1 is also output.
        ''' </summary>
        Protected Const SubStructureKey As String = "#810"
        Protected Const AreaCode As String = "#820"
        Protected Const Thermal51SelectedCellKey As String = "#5100"
        ''' <summary>共同住宅階数・段数用キー（縦）</summary>
        Protected Const floorCount91CellKey As String = "#9100"
        ''' <summary>共同住宅階数・段数用キー（横）</summary>
        Protected Const step91CellKey As String = "#9110"
        ''' <summary>
        ''' End marker in templates. In column 1 it marks the first row after the data; in row 1 of
        ''' a heading sheet it marks the column after the last print column. On the cover, the
        ''' marker's row and column give the extent of the area that is rewritten.
        ''' </summary>
        Protected Const _countMarker As String = "#999"


        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="ownerCollection"></param>
        ''' <remarks></remarks>
        Public Sub New(ownerCollection As PrintDocumentCollection)
            ' The base constructor sets up Document, which is cached in _document and read by
            ' every builder.
            MyBase.New(ownerCollection)

            _document = Document

            ' Two entries are always added. The report sheet names follow only for detached or
            ' combination houses, so any other construction method leaves a count of 2 and
            ' CreateFile reports a composition failure.
            _makeSheetNames.Clear()
            _makeSheetNames.Add("表紙")
            _makeSheetNames.Add("6-3特定測定物質")
            ' 並びは必ず下の様にする事
            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                _makeSheetNames.Add("施工状況報告書(戸建)")
            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                _makeSheetNames.Add("施工状況報告書(住棟)")
                _makeSheetNames.Add("施工状況報告書(住戸)")
            End If

            ' Display title of this print document.
            Me.Text = "施工状況報告書"
        End Sub

        ''' <summary>建設住宅性能評価書・変更等申請項目  （変更等前）テンプレートファイル</summary>
        Public Overrides ReadOnly Property TemplateFileName As String
            Get
                ' CreateFile inserts the 施工状況報告書 subfolder in front of this name inside
                ' TemplateFilePath to locate the template.
                Return "施工状況報告書_R410.xlsx"
            End Get
        End Property

        ''' <summary>用紙サイズ名称</summary>
        Public Overrides ReadOnly Property PaperSizeName As String
            Get
                Return "A4"
            End Get
        End Property

        ''' <summary>変数などの初期化をします。</summary>
        ''' <remarks></remarks>
        Private Sub InithializeVariables(Optional initTargetSheet As Boolean = True)
            ' Resets the shared state so the next builder starts clean. Excel wrappers are
            ' disposed and matrices dropped, the paste position and counters return to 0, and the
            ' page budget returns to 960. Each call in this class uses the default, so the target
            ' sheet is disposed as well.
            _findStr = "+"
            _chkStr = ""
            ' 単票関係
            If initTargetSheet Then
                If _targetSheet IsNot Nothing Then _targetSheet.Dispose()
            End If
            ' Ranges are disposed only while they still wrap an Excel object, because the builders
            ' dispose most ranges themselves before returning.
            If _targetRange IsNot Nothing AndAlso _targetRange.ExcelObject IsNot Nothing Then _targetRange.Dispose()
            _targetMatrix = Nothing
            If _targetPageSeUp IsNot Nothing Then _targetPageSeUp.Dispose()
            ' 連結関係
            If _sourceSheet IsNot Nothing Then _sourceSheet.Dispose()
            If _sourceRange IsNot Nothing AndAlso _sourceRange.ExcelObject IsNot Nothing Then _sourceRange.Dispose()
            _sourceMatrix = Nothing
            If _sectionTopRange IsNot Nothing AndAlso _sectionTopRange.ExcelObject IsNot Nothing Then _sectionTopRange.Dispose()
            _sectionTopPoint = 0
            _pageEndCol = 0
            _nextPasteRow = 0
            _connectRowCount = 0
            _breakRow = 0
            ' The page budget is restored here because the report builders share it across
            ' consecutive sections.
            _rowPointPageMax = 960
            _rowPointTotal = 0
            _rowTitlePoint = 0
        End Sub

        ''' <summary>ファイルを生成する</summary>
        ''' <param name="outputFilePath">ファイルの生成バス</param>
        ''' <returns>成功した場合、真を返す</returns>
        ''' <remarks>サブクラスによってオーバーライドする必要がある</remarks>
        Public Overrides Function CreateFile(outputFilePath As String, ByVal progressChangedArgment As Object, Optional ByVal removeFreeSheet As Boolean = True, Optional ByVal removeSheets As List(Of String) = Nothing) As Boolean
            ' 今回は単票⇒結合⇒単票（原本マクロを実装)
            Dim returnValue As Boolean = True
            ' The output path doubles as the working copy: the template is copied to it and then
            ' opened and edited in place. On any failure the file is deleted at the end.
            Dim templateF As String = outputFilePath
            ' The template file name is replaced by the subfolder plus that name. For example, a
            ' path ending "\施工状況報告書_R410.xlsx" becomes one ending "\施工状況報告書\施工状況報告書_R410.xlsx".
            Dim templateFilePath As String = Replace(Me.TemplateFilePath, Me.TemplateFileName, "施工状況報告書\" + Me.TemplateFileName)
            ' テンプレートの選択
            Select Case _document.Properties.ApplicationDtStyle
                ' Styles 1 to 3 keep the path computed above. Every other style sets it explicitly
                ' to the same R410 file, so both branches currently resolve to one template.
                Case 1 To 3
                Case Else
                    templateFilePath = Replace(Me.TemplateFilePath, Me.TemplateFileName, "施工状況報告書\施工状況報告書_R410.xlsx")
            End Select
            ' 既にファイルが有るのは削除しておく
            If returnValue Then
                ' The copy overwrites an existing output file. If it fails, a message is shown and
                ' returnValue becomes False, which skips all Excel work.
                Try
                    ' ★ファイルコピー
                    System.IO.File.Copy(templateFilePath, templateF, True)
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(FileName + " をコピーできませんでした。" + vbNewLine + vbNewLine + ex.Message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    returnValue = False
                End Try
            End If

            If returnValue Then
                ' Alerts are turned off so that deleting sheets later does not stop on a
                ' confirmation dialog, and screen updating is turned off while cells are
                ' rewritten.
                Dim objExcel As New Excel
                objExcel.DisplayAlerts = False
                objExcel.ScreenUpdating = False

                ' The major version decides support. For example, "16.0" gives 16 and the run
                ' continues, while "11.0" gives 11, which quits Excel, deletes the copied file and
                ' returns False.
                _excelVersion = objExcel.Version
                If CDec(_excelVersion) < 12 Then
                    System.Windows.Forms.MessageBox.Show("Microsoft Excel2007以降をお使い下さい。" + vbNewLine + "処理を中止します。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    objExcel.Quit()
                    If System.IO.File.Exists(templateF) Then System.IO.File.Delete(templateF)
                    Return False
                End If

                ' Workbook, workbook collection and worksheet collection are released after the
                ' Try block in reverse order of creation, followed by quitting Excel.
                Dim objWorkBooks As Izumi.ExcelLateBinding.WorkBooks = objExcel.WorkBooks()
                Dim objworkBook As Izumi.ExcelLateBinding.WorkBook = objWorkBooks.Open(templateF)
                Dim objWorksheets As Izumi.ExcelLateBinding.WorkSheets = objworkBook.WorkSheets()

                Dim errored As Boolean = False
                _tempSheetNameDic.Clear()
                ' Original names are captured by the same zero-based index later passed to Item.
                ' Each wrapper is disposed immediately, and the builders fetch the sheets again
                ' when needed.
                For i As Integer = 0 To objWorksheets.Count - 1
                    Dim objWorksheet = objWorksheets.Item(i)
                    _tempSheetNameDic.Add(i, objWorksheet.Name)
                    objWorksheet.Dispose()
                Next

                Try
                    ' A blank cover name counts as a composition failure, so no builder runs.
                    If _makeSheetNames(0).Length = 0 Then
                        errored = True
                    End If

                    ' The cover is built first. Make_Cover also returns False for construction
                    ' methods other than detached or combination, which stops the run here.
                    If Not errored Then
                        errored = Not Make_Cover(objWorksheets)
                    End If

                    If Not errored Then
                        ' Detached houses need exactly three names and build one report sheet.
                        ' Combination houses need four and build the building report first, then
                        ' the units report. Each builder resets the shared state on entry, so
                        ' their order only affects which sheets are renamed.
                        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                            If _makeSheetNames.Count = 3 AndAlso _makeSheetNames(1).Length > 0 Then
                                errored = Not MakeReport_DetachedHouse(objWorksheets)
                            Else
                                errored = True
                            End If

                        ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                            If _makeSheetNames.Count = 4 AndAlso _makeSheetNames(1).Length > 0 Then
                                errored = Not MakeReport_CombinationHouseBuilding(objWorksheets)
                            Else
                                errored = True
                            End If

                            If Not errored Then
                                errored = Not MakeReport_CombinationHouseUnits(objWorksheets)
                            End If

                        End If
                    End If
                    ' The 6-3 sheet is built only when indication item 6-3 is "1". Otherwise its
                    ' template keeps its original name and is removed by the deletion pass below.
                    If Not errored AndAlso _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目6_3) = "1" Then
                        errored = Not Make_SpecifiedSubstances(objWorksheets)
                    End If
                    If Not errored Then
                        ' Iterates from the last index down, so deleting a sheet does not shift
                        ' the indices still to be visited. List.Contains compares names with
                        ' default string equality, unaffected by Option Compare Text.
                        For i As Integer = objWorksheets.Count - 1 To 0 Step -1
                            Dim objWorksheet As WorkSheet = objWorksheets.Item(i)
                            If Not _makeSheetNames.Contains(objWorksheet.Name) Then objWorksheet.Delete()
                            objWorksheet.Dispose()
                        Next

                        ' The first remaining sheet, normally the cover, is activated so the saved
                        ' workbook opens on it.
                        If objWorksheets.Count > 0 Then
                            Dim objWorksheet As WorkSheet = objWorksheets.Item(0)
                            objWorksheet.Activate()
                            objWorksheet.Dispose()
                        End If

                        Call objworkBook.Save()
                    End If
                Catch ex As Exception
                    returnValue = False
                End Try
                ' Leftover wrappers held in the shared fields are released before the workbook is
                ' closed and Excel quits.
                InithializeVariables()
                If objWorksheets IsNot Nothing Then objWorksheets.Dispose()
                If objworkBook IsNot Nothing Then objworkBook.Close()
                If objWorkBooks IsNot Nothing Then objWorkBooks.Dispose()
                If objExcel IsNot Nothing Then objExcel.Quit()
                ' errored covers every builder returning False. It also forces the result to False
                ' and leads to deletion of the partial file.
                If errored Then
                    System.Windows.Forms.MessageBox.Show("テンプレートの合成に失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    returnValue = False
                End If
            End If

            ' Any failure removes the output file, so callers never receive a partially built
            ' workbook.
            If Not returnValue Then
                If System.IO.File.Exists(templateF) Then System.IO.File.Delete(templateF)
            End If

            Return returnValue

        End Function

        ''' <summary>印刷表紙出力</summary>
        ''' <param name="tempWorkSheets"></param>
        ''' <returns></returns>
        Private Function Make_Cover(tempWorkSheets As WorkSheets) As Boolean
            ' 初期化
            InithializeVariables()

            ' The cover counts as valid only when all three of the evaluation organisation,
            ' building name and address placeholders were found. Constructor fields are filled
            ' when present but are optional.
            Dim flagValid As Boolean = False
            Select Case _document.Properties.ConstructionMethod
                Case ConstructionMethodKeys.戸建て住宅
                    ' For example, a detached house searches for a template name ending in "+1",
                    ' and a combination house for one ending in "+2".
                    _findStr &= CInt(SheetID.表紙_戸建).ToString
                Case ConstructionMethodKeys.併用住宅
                    _findStr &= CInt(SheetID.表紙_併用).ToString
                Case Else
                    Return False
            End Select

            ' Takes the first name in dictionary order that ends with the suffix.
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _targetSheet = tempWorkSheets.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _targetSheet IsNot Nothing Then
                ' Renamed to "表紙", the entry kept by the final deletion pass.
                _targetSheet.Name = _makeSheetNames(0)
                _targetRange = _targetSheet.UsedRange()
                _targetMatrix = _targetRange.Value

                ' 「#999」から書き込み終了セル位置を取得
                Dim _count_endRow As Integer = 0
                Dim _count_endCol As Integer = 0
                ' Exit For leaves only the column loop, so scanning continues on later rows, and a
                ' "#999" on a later row replaces an earlier one. For example, a marker at row 40,
                ' column 30 yields a rewrite area from A1 to row 40, column 30.
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(r, c) IsNot Nothing AndAlso _targetMatrix(r, c).ToString = _countMarker Then
                            _count_endRow = r
                            _count_endCol = c
                            Exit For
                        End If
                    Next
                Next

                ' 文字列書き込み
                _targetMatrix = Nothing
                _targetRange.Dispose()
                ' Only the area up to the marker is re-read and written back. The marker cell lies
                ' inside it, starts with "#" and is blanked by the Case Else branch.
                _targetRange = _targetSheet.Range(1, 1, _count_endRow, _count_endCol)
                _targetMatrix = _targetRange.Value

                ' Three flags (indices 0 to 2) for the mandatory placeholders checked at the end.
                Dim check(2) As Boolean
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    For c As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(r, c) IsNot Nothing Then
                            ' The cell value is converted to text, and only text starting with "#"
                            ' is treated as a key. Keys are "#" followed by a CellKeyCover number,
                            ' e.g. "#10010" for the building name.
                            _chkStr = _targetMatrix.GetValue(r, c)
                            If _chkStr.StartsWith("#") Then
                                Select Case _chkStr
                                    Case "#" & CInt(CellKeyCover.評価機関名).ToString
                                        ' The organisation name is written with the honorific
                                        ' suffix appended.
                                        _targetMatrix.SetValue(_document.Root.AppConfig.EvaluationOrganizationName & "　御中", r, c)
                                        check(0) = True
                                    Case "#" & CInt(CellKeyCover.建築物名称).ToString
                                        _targetMatrix.SetValue(_document.Properties.SubjectName, r, c)
                                        check(1) = True
                                    Case "#" & CInt(CellKeyCover.建築物所在地).ToString
                                        ' The address is the four 地名 parts concatenated. Only when
                                        ' all four are empty are the four 表示 parts used instead.
                                        ' For example, prefecture and city present under 地名 means
                                        ' the 表示 values are ignored entirely.
                                        Dim address As String = ""
                                        address = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
                                        address &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
                                        address &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
                                        address &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
                                        If address.Length = 0 Then
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
                                            address &= _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
                                        End If
                                        _targetMatrix.SetValue(address, r, c)
                                        check(2) = True
                                    ' The constructor's address is the four address parts joined
                                    ' with no separator and no fallback. Empty parts simply drop
                                    ' out.
                                    Case "#" & CInt(CellKeyCover.工事施工者_住所).ToString
                                        Dim constName As String = ""
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_都道府県)
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_市区郡)
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_区町村)
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_番地)
                                        _targetMatrix.SetValue(constName, r, c)
                                    Case "#" & CInt(CellKeyCover.工事施工者_氏名_上).ToString
                                        Dim constName As String = ""
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                                        _targetMatrix.SetValue(constName, r, c)
                                    Case "#" & CInt(CellKeyCover.工事施工者_氏名_下).ToString
                                        Dim constName As String = ""
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                                        _targetMatrix.SetValue(constName, r, c)
                                    Case "#" & CInt(CellKeyCover.工事施工者_電話).ToString
                                        Dim constName As String = ""
                                        constName &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)
                                        _targetMatrix.SetValue(constName, r, c)
                                    ' Unrecognised "#" keys, including the end marker, are cleared
                                    ' so no placeholder text is printed.
                                    Case Else
                                        _targetMatrix.SetValue("", r, c)
                                End Select
                            End If
                        End If
                    Next
                Next


                ' The whole matrix is written back in a single assignment.
                _targetRange.Value = _targetMatrix

                ' フッターにファイル名設定
                UpdateFooter(_targetSheet, _document)

                'セルの解放
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()

                ' Missing any of the three mandatory keys makes CreateFile treat the whole
                ' composition as failed.
                flagValid = (check(0) AndAlso check(1) AndAlso check(2))
            End If

            Return flagValid
        End Function

        ''' <summary>特定測定物質のワークシートを生成します。</summary>
        ''' <param name="tempWorkSheets"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function Make_SpecifiedSubstances(tempWorkSheets As WorkSheets) As Boolean
            ' 初期化
            InithializeVariables()

            ' The result is True only when at least one RankCellKey cell was filled with the
            ' subject name.
            Dim returnvalue As Boolean = False

            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                ' Matches a name ending in the 特定測定物質kh_6_3 number (116). This search has no "+"
                ' prefix.
                If kvp.Value.EndsWith(CInt(SheetID.特定測定物質kh_6_3).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _targetSheet IsNot Nothing Then
                ' Renamed to "6-3特定測定物質" so the deletion pass keeps it.
                _targetSheet.Name = _makeSheetNames(1)
                _targetRange = _targetSheet.UsedRange()
                _targetMatrix = CType(_targetRange.Value, Object(,))

                Dim flagCharged As Boolean = False

                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        If Not _targetMatrix(i, j) Is Nothing Then
                            _chkStr = _targetMatrix.GetValue(i, j)
                            If _chkStr.StartsWith("#") Then
                                Select Case _chkStr
                                    ' In this sheet "#10000" receives the subject name. Any other
                                    ' "#" text is cleared.
                                    Case RankCellKey
                                        _targetMatrix.SetValue(_document.Properties.SubjectName, i, j)
                                        flagCharged = True
                                    Case Else
                                        _targetMatrix.SetValue("", i, j)
                                End Select
                            End If
                        End If
                    Next
                Next

                _targetRange.Value = _targetMatrix

                ' フッターにファイル名設定
                UpdateFooter(_targetSheet, _document)

                'セルの解放
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _targetSheet.Dispose()

                returnvalue = flagCharged

            End If

            Return returnvalue
        End Function

        ''' <summary>一戸建て住宅とした連結処理</summary>
        ''' <param name="tempWorkSheets"></param>
        ''' <returns></returns>
        Private Function MakeReport_DetachedHouse(tempWorkSheets As WorkSheets) As Boolean
            ' 初期化
            InithializeVariables()

            ' Locates the detached-house heading template (SheetID 3), which becomes the report
            ' sheet that section rows are appended to.
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(CInt(SheetID.見出し_戸建).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kvp.Key)
                    Exit For
                End If
            Next

            ' The state is reset before failing so no stale target sheet reaches later builders.
            If _targetSheet Is Nothing Then
                InithializeVariables()
                Return False
            Else

                Dim objWorksheet As WorkSheet = _targetSheet
                ' シートを有効化(姓PF 影響なしのはず・・・)
                objWorksheet.Activate()

                ' Renamed to "施工状況報告書(戸建)", the third name entry.
                objWorksheet.Name = _makeSheetNames(2)

                ' ページ設定
                _targetPageSeUp = objWorksheet.PageSetup

                ' 印刷範囲
                _targetPageSeUp.PrintArea = ""

                ' シート全体を取得
                _targetRange = _targetSheet.UsedRange()
                _targetMatrix = _targetRange.Value

                ' データの貼り付け開始行　& 連結データの列数を調査
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    If Not _targetMatrix(r, 1) Is Nothing _
                    AndAlso _targetMatrix.GetValue(r, 1).ToString = _countMarker Then
                        _nextPasteRow = r
                        Exit For
                    End If
                Next

                ' A "#999" in row 1 gives the last print column and is cleared. For example, a
                ' marker in column 35 gives _pageEndCol = 34, so source templates must hold
                ' "#Break" in column 35.
                For c As Integer = 1 To _targetMatrix.GetLength(1)
                    If Not _targetMatrix(1, c) Is Nothing _
                    AndAlso _targetMatrix.GetValue(1, c).ToString = _countMarker Then
                        _pageEndCol = c - 1
                        _targetMatrix.SetValue("", 1, c)
                        Exit For
                    End If
                Next

                _targetRange.Value = _targetMatrix

                ' Fails only when neither marker was found. Finding one of the two lets the build
                ' continue.
                If _nextPasteRow = 0 AndAlso _pageEndCol = 0 Then
                    InithializeVariables()
                    Return False
                End If

                _targetMatrix = Nothing
                _targetRange.Dispose()
                ' Rows 1 to _nextPasteRow - 1 form the heading. For example, the marker in row 8
                ' means rows 1 to 7, and their height seeds both the running page total and the
                ' reset value used after breaks.
                _targetRange = objWorksheet.Range(1, 1, _nextPasteRow - 1, _pageEndCol)
                _rowPointTotal = _targetRange.Height
                _rowTitlePoint = _targetRange.Height
                _targetRange.Dispose()

                Dim flagEnable As Boolean
                ' Sections are appended in a fixed order: structure, degradation, thermal. Each
                ' one pastes at _nextPasteRow and advances it, so the order fixes their vertical
                ' position. A failing section stops the ones after it.
                flagEnable = connectStructure(tempWorkSheets)       ' 構造
                If flagEnable Then flagEnable = connectDegradation(tempWorkSheets)  ' 劣化
                If flagEnable Then flagEnable = ConnectThermal(tempWorkSheets)      ' 温熱
                If flagEnable Then
                    ' The print area runs from A1 to the last print column on the last filled row.
                    ' For example, if _nextPasteRow ends at 120, the area ends on row 119.
                    Dim ColString As String = PrintDocumentBase.ConvertC1ToA1(_pageEndCol) + (_nextPasteRow - 1).ToString()
                    _targetPageSeUp.PrintArea = "A1:" + ColString
                End If

                UpdateFooter(_targetSheet, _document)

                '開放
                _targetPageSeUp.Dispose()
                'メインシート
                objWorksheet.Dispose()

                ' The result reflects only the section connections. The footer is set even when
                ' they fail.
                Return flagEnable

            End If

        End Function
        ''' <summary>共同住宅「住棟」とした連結処理</summary>
        ''' <param name="tempWorkSheets"></param>
        ''' <returns></returns>
        Private Function MakeReport_CombinationHouseBuilding(tempWorkSheets As WorkSheets) As Boolean
            ' 初期化
            InithializeVariables()

            ' Same flow as the detached-house builder, but using the combination-house building
            ' heading (SheetID 4).
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(CInt(SheetID.見出し_併用_住棟).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _targetSheet Is Nothing Then
                InithializeVariables()
                Return False
            Else

                Dim objWorksheet As WorkSheet = _targetSheet
                ' シートを有効化(姓PF 影響なしのはず・・・)
                objWorksheet.Activate()

                ' Index 2 here is "施工状況報告書(住棟)", because the combination-house list puts the
                ' building sheet third.
                objWorksheet.Name = _makeSheetNames(2)

                ' ページ設定
                _targetPageSeUp = objWorksheet.PageSetup

                ' 印刷範囲
                _targetPageSeUp.PrintArea = ""

                ' シート全体を取得
                _targetRange = _targetSheet.UsedRange()
                _targetMatrix = _targetRange.Value

                ' データの貼り付け開始行　& 連結データの列数を調査
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    If Not _targetMatrix(r, 1) Is Nothing _
                    AndAlso _targetMatrix.GetValue(r, 1).ToString = _countMarker Then
                        _nextPasteRow = r
                        Exit For
                    End If
                Next

                For c As Integer = 1 To _targetMatrix.GetLength(1)
                    If Not _targetMatrix(1, c) Is Nothing _
                    AndAlso _targetMatrix.GetValue(1, c).ToString = _countMarker Then
                        _pageEndCol = c - 1
                        _targetMatrix.SetValue("", 1, c)
                        Exit For
                    End If
                Next

                _targetRange.Value = _targetMatrix

                ' As with the detached house, failure requires both markers to be missing.
                If _nextPasteRow = 0 AndAlso _pageEndCol = 0 Then
                    InithializeVariables()
                    Return False
                End If

                _targetMatrix = Nothing
                _targetRange.Dispose()
                ' The heading height seeds the page arithmetic in the same way as the
                ' detached-house builder.
                _targetRange = objWorksheet.Range(1, 1, _nextPasteRow - 1, _pageEndCol)
                _rowPointTotal = _targetRange.Height
                _rowTitlePoint = _targetRange.Height
                _targetRange.Dispose()

                Dim flagEnable As Boolean
                ' Building reports get structure and degradation only. The thermal section goes to
                ' the units sheet.
                flagEnable = connectStructure(tempWorkSheets)       ' 構造
                If flagEnable Then flagEnable = connectDegradation(tempWorkSheets)  ' 劣化
                ' 住棟の場合は温熱は無し
                If flagEnable Then
                    Dim ColString As String = PrintDocumentBase.ConvertC1ToA1(_pageEndCol) + (_nextPasteRow - 1).ToString()
                    _targetPageSeUp.PrintArea = "A1:" + ColString
                End If

                UpdateFooter(_targetSheet, _document)

                '開放
                _targetPageSeUp.Dispose()
                'メインシート
                objWorksheet.Dispose()

                Return flagEnable

            End If
        End Function
        ''' <summary>共同住宅「住戸」とした連結処理</summary>
        ''' <param name="tempWorkSheets"></param>
        ''' <returns></returns>
        Private Function MakeReport_CombinationHouseUnits(tempWorkSheets As WorkSheets) As Boolean
            ' 初期化
            InithializeVariables()

            ' Uses the combination-house units heading (SheetID 5) and renames it to the fourth
            ' name entry, "施工状況報告書(住戸)".
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(CInt(SheetID.見出し_併用_住戸).ToString) Then
                    _targetSheet = tempWorkSheets.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _targetSheet Is Nothing Then
                InithializeVariables()
                Return False
            Else


                Dim objWorksheet As WorkSheet = _targetSheet
                ' シートを有効化(姓PF 影響なしのはず・・・)
                objWorksheet.Activate()

                objWorksheet.Name = _makeSheetNames(3)

                ' ページ設定
                _targetPageSeUp = objWorksheet.PageSetup

                ' 印刷範囲
                _targetPageSeUp.PrintArea = ""

                ' シート全体を取得
                _targetRange = _targetSheet.UsedRange()
                _targetMatrix = _targetRange.Value

                ' データの貼り付け開始行　& 連結データの列数を調査
                For r As Integer = 1 To _targetMatrix.GetLength(0)
                    If Not _targetMatrix(r, 1) Is Nothing _
                    AndAlso _targetMatrix.GetValue(r, 1).ToString = _countMarker Then
                        _nextPasteRow = r
                        Exit For
                    End If
                Next

                For c As Integer = 1 To _targetMatrix.GetLength(1)
                    If Not _targetMatrix(1, c) Is Nothing _
                    AndAlso _targetMatrix.GetValue(1, c).ToString = _countMarker Then
                        _pageEndCol = c - 1
                        _targetMatrix.SetValue("", 1, c)
                        Exit For
                    End If
                Next

                _targetRange.Value = _targetMatrix

                ' Both markers missing is the only early failure.
                If _nextPasteRow = 0 AndAlso _pageEndCol = 0 Then
                    InithializeVariables()
                    Return False
                End If

                _targetMatrix = Nothing
                _targetRange.Dispose()
                ' InithializeVariables ran on entry, so the page total restarts from this sheet's
                ' own heading, not from the building sheet's.
                _targetRange = objWorksheet.Range(1, 1, _nextPasteRow - 1, _pageEndCol)
                _rowPointTotal = _targetRange.Height
                _rowTitlePoint = _targetRange.Height
                _targetRange.Dispose()

                ' 住戸の場合、構造、劣化は無し
                Dim flagEnable As Boolean
                ' 温熱
                flagEnable = ConnectThermal(tempWorkSheets)
                ' Only the thermal section is appended here, so the print area depends on
                ' ConnectThermal alone.
                If flagEnable Then
                    Dim ColString As String = PrintDocumentBase.ConvertC1ToA1(_pageEndCol) + (_nextPasteRow - 1).ToString()
                    _targetPageSeUp.PrintArea = "A1:" + ColString
                End If

                UpdateFooter(_targetSheet, _document)

                '開放
                _targetPageSeUp.Dispose()
                'メインシート
                objWorksheet.Dispose()

                Return flagEnable

            End If
        End Function

        ''' <summary>
        ''' 構造欄の結合
        ''' </summary>
        ''' <param name="tempWorks"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function connectStructure(tempWorks As WorkSheets) As Boolean
            ' Appends the structure section. It first pastes row 1 of the section header template,
            ' then the data template chosen by construction type, then fills placeholders and sets
            ' an optional internal page break. It expects _nextPasteRow, _pageEndCol and the row
            ' heights to have been set by a MakeReport builder.
            Dim targWorksheet As WorkSheet = _targetSheet
            Dim flag区域外 As Boolean = False
            Dim flag区域 As Boolean = False

            ' The fourth character of the 1-1 evaluation-method value selects the certified
            ' templates. For example, "0001" sets flag区域. The value is not zero-padded here, so
            ' "1" has length 1 and leaves the flag False.
            Dim openingUnit As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1)
            If openingUnit.Length >= 4 AndAlso Mid(openingUnit, 4, 1) = "1" Then
                flag区域 = True
            End If

            ' An RC structure without the certified flag uses the separate 表示事項１_２ header and the
            ' RC data template.
            If _document.Overview.GetSubConstructionType = ConstructionTypes.RC造 AndAlso flag区域 = False Then ' 区分所有
                flag区域外 = True
            End If

            ' ページ　の貼付
            _findStr = "+"
            ' 開始行取得
            If flag区域外 = False Then
                ' Header template suffix "+10", or "+16" for that RC case.
                _findStr &= (CInt(SheetID.表示事項１)).ToString
            Else
                _findStr &= (CInt(SheetID.表示事項１_２)).ToString
            End If
            ' シート見出しでsearch
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If


            ' Only the header's first row is copied. Its height is added to the page total, and
            ' the paste row moves down by one.
            _connectRowCount = 1
            _sourceRange = _sourceSheet.Rows(_connectRowCount)
            _targetRange = targWorksheet.Rows(_nextPasteRow)
            _sourceRange.Copy(_targetRange)
            _rowPointTotal += _sourceRange.Height
            _nextPasteRow += _connectRowCount

            'セルの解放
            _sourceRange.Dispose()
            _targetRange.Dispose()
            _sourceSheet.Dispose()

            ' データの貼付

            ' 開始行取得
            _findStr = "+"
            ' Wood uses the certified template when flag区域 is set, otherwise a template by framing
            ' method. S and RC share one certified or one steel template. A wood detail type
            ' matching neither case leaves _findStr as "+" and is rejected below.
            If flag区域外 = False Then
                Select Case _document.Overview.GetSubConstructionType
                    Case ConstructionTypes.木造
                        If flag区域 Then
                            _findStr &= (CInt(SheetID.構造_木_認証_kh_w_b_1)).ToString
                        Else
                            Select Case _document.Overview.GetSubConstructionDetailType()
                                Case ConstructionDetailTypeKeys.木造_在来工法
                                    _findStr &= (CInt(SheetID.構造_木在来_kh_z_a_1)).ToString ' 木造_在来軸組構法
                                Case ConstructionDetailTypeKeys.木造_木造ツーバイ工法, ConstructionDetailTypeKeys.木造_木造プレハブ工法
                                    _findStr &= (CInt(SheetID.構造_木枠プレ_kh_c_a_1)).ToString   ' 木造_枠組壁工法・プレハブ工法
                            End Select
                        End If
                    Case ConstructionTypes.S造, ConstructionTypes.RC造
                        If flag区域 Then
                            _findStr &= (CInt(SheetID.構造_鉄R_認証_kh_sr_b_1)).ToString
                        Else
                            _findStr &= (CInt(SheetID.構造_鉄_kh_s_a_1)).ToString ' 鉄骨造 
                        End If
                End Select
            Else
                _findStr &= (CInt(SheetID.構造_RC_kh_r_a_1)).ToString    ' RC造(区分所有建築物を除く)
            End If

            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next


            ' A bare "+" means no template was chosen. A missing sheet also stops the section
            ' without pasting data.
            If _findStr.Length = 1 OrElse _sourceSheet Is Nothing Then
                Return False ' 何も貼るものはない
            End If

            _sourceRange = _sourceSheet.UsedRange()
            _sourceMatrix = _sourceRange.Value

            ' 「#Break」から書き込み終了行取得
            Dim breakStr As String = "#Break"
            _connectRowCount = 0

            ' Scans the whole used range without stopping. The last "#999" in column 1 sets the
            ' block length, and the last "#Break" in column _pageEndCol + 1 sets the break row,
            ' numbered inside the block.
            For r As Integer = 1 To _sourceMatrix.GetLength(0)
                If Not _sourceMatrix(r, 1) Is Nothing AndAlso _sourceMatrix.GetValue(r, 1).ToString = _countMarker Then
                    _connectRowCount = r - 1
                End If
                If Not _sourceMatrix(r, _pageEndCol + 1) Is Nothing AndAlso _sourceMatrix.GetValue(r, _pageEndCol + 1).ToString = breakStr Then
                    _breakRow = r
                End If
            Next

            _sourceMatrix = Nothing
            _sourceRange.Dispose()

            ' No end marker means nothing to copy, so the section fails.
            If _connectRowCount = 0 Then
                ' 何もコピーするデータなし
                Return False
            End If

            ' Whole rows are copied, so formats, row heights and conditional formats travel with
            ' the values.
            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()

            'データの貼り付け
            _targetRange = targWorksheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            _targetRange.Dispose()

            ' 再度のセル取得
            _targetRange = targWorksheet.Range(_nextPasteRow, 1, (_nextPasteRow + _connectRowCount - 1), _pageEndCol + 1)
            _targetMatrix = _targetRange.Value

            ' 行の高さ
            Dim rowPoints As Single = _targetRange.Height

            ' Copied conditional formats still reference template row numbers.
            ' OffsetFormatConditionRows shifts them to the pasted position, or deletes them on
            ' Excel 12 and older.
            Dim conditions As FormatConditions = _targetRange.FormatConditions

            If conditions.Count > 0 Then
                Call OffsetFormatConditionRows(conditions)
            End If

            conditions.Dispose()


            For i As Integer = 1 To _targetMatrix.GetLength(0)
                For j As Integer = 1 To _targetMatrix.GetLength(1)

                    If Not _targetMatrix(i, j) Is Nothing Then
                        _chkStr = _targetMatrix.GetValue(i, j).ToString
                        ' Under the file's Option Compare Text setting, these = and Select Case
                        ' string comparisons ignore case.
                        If _chkStr = breakStr Then
                            _targetMatrix(i, j) = ""
                        End If
                        If _chkStr.StartsWith("#") AndAlso Not _chkStr = breakStr Then
                            ' キー文字列から数値を取得
                            Dim cellKey As CellKeyBuilding = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                            Dim rank As Integer = -1
                            Dim Text As String = ""
                            If _chkStr = SubStructureKey Then
                                Text = _document.Overview.GetValue(DocumentOverviewKeys.一部)
                            Else
                                Select Case cellKey
                                    ' A stored grade of 90 leaves the cell blank. Any other grade
                                    ' is written as its number. The 1-2, 1-4 and 1-5 keys are
                                    ' filled only when their indication item is on.
                                    Case CellKeyBuilding.等級1_1上, CellKeyBuilding.等級1_1下
                                        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
                                        If rank = 90 Then
                                        Else
                                            Text &= rank.ToString
                                        End If
                                    Case CellKeyBuilding.等級1_2上, CellKeyBuilding.等級1_2下
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_2) Then
                                            rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_2)
                                            If rank = 90 Then
                                            Else
                                                Text &= rank.ToString
                                            End If
                                        End If
                                    ' Tick boxes come from the 1-3 value: 11 ticks this box, and
                                    ' 12 ticks the seismic-isolation not-applicable box further
                                    ' down.
                                    Case CellKeyBuilding.その他1_3上, CellKeyBuilding.その他1_3下
                                        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
                                        Text = If(rank = 11, "■", "□")
                                    Case CellKeyBuilding.等級1_4上, CellKeyBuilding.等級1_4下
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_4) Then
                                            Text &= _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_4).ToString
                                        End If
                                    Case CellKeyBuilding.等級1_5上, CellKeyBuilding.等級1_5下
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_5) Then
                                            rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)
                                            If rank = 92 Then
                                            Else
                                                Text &= rank.ToString
                                            End If
                                        End If
                                    ' Ticked when the 1-5 grade is 92. That is the same value that
                                    ' leaves the numeric 1-5 cell blank.
                                    Case CellKeyBuilding.区域外1_5上, CellKeyBuilding.区域外1_5下
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_5) Then
                                            rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)
                                            Text = If(rank = 92, "■", "□")
                                        End If
                                    Case CellKeyBuilding.等級3_1上, CellKeyBuilding.等級3_1下
                                        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級3_1)
                                        Text = rank.ToString
                                    ' A true pile-foundation design flag leaves "not applicable"
                                    ' unticked. Construction types other than S, RC and wood keep
                                    ' the flag False and get ■.
                                    Case CellKeyBuilding.杭基礎該当なし
                                        Dim kotei As Boolean = False
                                        Select Case _document.Overview.GetSubConstructionType
                                            Case ConstructionTypes.S造, ConstructionTypes.RC造
                                                kotei = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_杭基礎)
                                            Case ConstructionTypes.木造
                                                kotei = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_杭基礎)
                                        End Select
                                        Text = If(kotei, "□", "■")
                                    Case CellKeyBuilding.免震該当なし
                                        ' 図210 免震の利き返し
                                        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
                                        Text = If(rank = 12, "■", "□")
                                    ' Certificate numbers fall back from the first field to the
                                    ' second when the first is empty.
                                    Case CellKeyBuilding.認証番号1_1
                                        Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_1)
                                        If Text = "" Then Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_1_2)
                                    Case CellKeyBuilding.認証番号1_2
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_2) Then
                                            Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_1)
                                            If Text = "" Then Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_2_2)
                                        End If
                                    Case CellKeyBuilding.認証番号1_4
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_4) Then
                                            Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_1)
                                            If Text = "" Then Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_4_2)
                                        End If
                                    Case CellKeyBuilding.認証番号1_5
                                        If _document.Properties(DocumentIndicationKeys.性能表示項目1_5) Then
                                            Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_1)
                                            If Text = "" Then Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号1_5_2)
                                        End If
                                End Select
                            End If
                            ' Every "#" key except "#Break" is overwritten, so unknown keys end up
                            ' blank.
                            _targetMatrix.SetValue(Text, i, j)
                        End If

                        ' "1-2" is a plain label, not a key. When item 1-2 is off, the label and
                        ' its surrounding cells at fixed offsets are blanked so the whole row
                        ' group prints empty. _chkStr still holds the original text, so later
                        ' checks are unaffected.
                        If _chkStr = "1-2" AndAlso _document.Properties(DocumentIndicationKeys.性能表示項目1_2) = False Then
                            _targetMatrix.SetValue("", i, j)
                            _targetMatrix.SetValue("", i + 1, j)
                            _targetMatrix.SetValue("", i + 2, j + 1)
                            _targetMatrix.SetValue("", i + 3, j)
                            _targetMatrix.SetValue("", i + 3, j + 1)
                            _targetMatrix.SetValue("", i + 3, j + 3)
                            _targetMatrix.SetValue("", i + 3, j + 4)
                        End If
                        ' Same clearing for the 1-4 group, using a three-row layout of offsets.
                        If _chkStr = "1-4" AndAlso _document.Properties(DocumentIndicationKeys.性能表示項目1_4) = False Then
                            _targetMatrix.SetValue("", i, j)
                            _targetMatrix.SetValue("", i + 1, j)
                            _targetMatrix.SetValue("", i + 2, j + 1)
                            _targetMatrix.SetValue("", i + 2, j + 3)
                            _targetMatrix.SetValue("", i + 2, j + 4)
                        End If
                        ' Same clearing for the 1-5 group, reaching three rows below the label.
                        If _chkStr = "1-5" AndAlso _document.Properties(DocumentIndicationKeys.性能表示項目1_5) = False Then
                            _targetMatrix.SetValue("", i, j)
                            _targetMatrix.SetValue("", i + 1, j)
                            _targetMatrix.SetValue("", i + 2, j + 1)
                            _targetMatrix.SetValue("", i + 2, j + 3)
                            _targetMatrix.SetValue("", i + 2, j + 4)
                            _targetMatrix.SetValue("", i + 3, j)
                            _targetMatrix.SetValue("", i + 3, j + 1)
                        End If
                    End If
                Next
            Next

            _targetRange.Value = _targetMatrix

            ' _breakRow is numbered inside the pasted range, so Rows(_breakRow) is sheet row
            ' _nextPasteRow + _breakRow - 1. For example, paste at 10 with a break at block row 20
            ' breaks above sheet row 29. The new page total is then the title height plus the
            ' height of sheet rows 30 to 40 for a 30-row block.
            If _breakRow <> 0 Then
                Dim breakrow As Range = _targetRange.Rows(_breakRow)
                breakrow.PageBreak = Range.XlPageBreak.xlPageBreakManual
                breakrow.Dispose()

                breakrow = targWorksheet.Rows(_nextPasteRow + _breakRow, _nextPasteRow + _connectRowCount)
                _rowPointTotal = _rowTitlePoint + breakrow.Height
                breakrow.Dispose()
            Else
                _rowPointTotal += rowPoints
            End If


            'セルの解放
            _sourceRange.Dispose()
            _targetRange.Dispose()
            _targetMatrix = Nothing

            ' 書き込み開始行の更新
            _nextPasteRow += _connectRowCount

            '開放
            targWorksheet = Nothing

            Return True

        End Function

        ''' <summary>
        ''' 劣化欄の結合
        ''' </summary>
        ''' <param name="tempWorks"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function connectDegradation(tempWorks As WorkSheets) As Boolean
            Dim targWorksheet As WorkSheet = _targetSheet
            Dim flag再区画対象 As Boolean = False
            Dim prevRegioncode As String

            ' 「第３表示事項 劣化等」 の貼付
            ' 開始行の取得
            _findStr = "+" & CInt(SheetID.表示事項３).ToString
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If

            ' 「第３表示事項 劣化等」 のトップ高さ取得
            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height

            _sourceSheet.Dispose()


            ' 再交付審査対応の場合（評価方法基準(3-1)申請仕様有りのみ）
            prevRegioncode = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法3_1).ToString("0000")   ' 上の項目は申請仕様フラグ
            If prevRegioncode.Length >= 4 AndAlso Mid(prevRegioncode, 4, 1) = "1" Then
                flag再区画対象 = True
            End If


            ' 各シートを取得
            _findStr = "+"
            ' Wood and S each have a normal and a certified template. RC has only the certified
            ' one, and without it the section is skipped and reported as successful, with no
            ' header pasted.
            Select Case _document.Overview.GetSubConstructionType
                Case ConstructionTypes.木造 '木造
                    If flag再区画対象 = False Then
                        _findStr &= CInt(SheetID.劣化_木_kh_w_a_3_1).ToString
                    Else
                        _findStr &= CInt(SheetID.劣化_木_認証_kh_w_b_3_1).ToString
                    End If
                Case ConstructionTypes.S造 'S造
                    If flag再区画対象 = False Then
                        _findStr &= CInt(SheetID.劣化_鉄_kh_s_a_3_1).ToString
                    Else
                        _findStr &= CInt(SheetID.劣化_鉄R_認証_kh_sr_b_3_1).ToString
                    End If
                Case ConstructionTypes.RC造 'RC
                    If flag再区画対象 Then
                        _findStr &= CInt(SheetID.劣化_鉄R_認証_kh_sr_b_3_1).ToString
                    Else
                        _sectionTopRange.Dispose()
                        _sectionTopPoint = 0
                        Return True 'RC造区分所有建築物を除くは次のページ無し
                    End If
            End Select

            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                _sectionTopRange.Dispose()
                Return False
            End If

            ' シート全体を取得
            _sourceRange = _sourceSheet.UsedRange()
            _sourceMatrix = _sourceRange.Value

            ' データがある行数
            _connectRowCount = 0
            ' Stops at the first "#999" in column 1. The rows above it form the block.
            For r As Integer = 1 To _sourceMatrix.GetLength(0)
                If Not _sourceMatrix(r, 1) Is Nothing AndAlso _sourceMatrix.GetValue(r, 1).ToString = _countMarker Then
                    ' データがある行数
                    _connectRowCount = r - 1
                    Exit For
                End If
            Next
            _sourceRange.Dispose()

            If _connectRowCount = 0 Then
                ' コピーするデータなし
                _sectionTopRange.Dispose()
                _sourceSheet.Dispose()
                Return False
            End If

            ' 該当データ範囲をセットしてコピー
            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()

            _breakRow = 0
            ' If the page total plus header plus block would pass the budget, the break goes above
            ' the header row and the total restarts at the title height. For example, a total of
            ' 900 with a header of 20 and a block of 100 gives 1020, which exceeds 960.
            If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                _breakRow = _nextPasteRow
                _rowPointTotal = _rowTitlePoint
            End If

            'データの貼り付け
            ' 該当範囲の先頭行のトップを貼り付ける
            _targetRange = targWorksheet.Rows(_nextPasteRow)
            ' The header row goes first, then the data rows directly below it. The
            ' conditional-format offset therefore uses the advanced _nextPasteRow.
            _sectionTopRange.Copy(_targetRange)
            _rowPointTotal += _sectionTopPoint
            _nextPasteRow += 1
            _sectionTopRange.Dispose()
            _targetRange.Dispose()

            ' 該当範囲をコピー
            _targetRange = targWorksheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            _targetRange.Dispose()

            ' 再度のセル取得
            _targetRange = targWorksheet.Range(_nextPasteRow, 1, (_nextPasteRow + _connectRowCount - 1), _pageEndCol)
            _targetMatrix = _targetRange.Value

            ' クリア
            Dim conditions As FormatConditions = _targetRange.FormatConditions

            If conditions.Count > 0 Then
                Call OffsetFormatConditionRows(conditions)
            End If

            conditions.Dispose()


            ' 許容応力度等計算の有無
            Dim rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級3_1)

            For i As Integer = 1 To _targetMatrix.GetLength(0)
                For j As Integer = 1 To _targetMatrix.GetLength(1)
                    If Not _targetMatrix(i, j) Is Nothing Then
                        _chkStr = _targetMatrix.GetValue(i, j).ToString()
                        If _chkStr.StartsWith("#") Then
                            Dim Text As String = ""
                            Select Case _chkStr
                                ' "#10000" receives the 3-1 grade. "#10100" takes the first
                                ' non-empty of four certificate fields. Other "#" keys are
                                ' cleared.
                                Case RankCellKey
                                    Text = rank.ToString
                                Case CertificateNumberCellKey
                                    Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_1)
                                    If Text = "" Then
                                        Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_2)
                                    End If
                                    If Text = "" Then
                                        Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_3)
                                    End If
                                    If Text = "" Then
                                        Text = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_4)
                                    End If
                            End Select
                            _targetMatrix.SetValue(Text, i, j)
                        End If
                    End If
                Next
            Next
            _targetRange.Value = _targetMatrix

            ' A manual break on a row puts the page break above that row, so the header starts the
            ' new page.
            If _breakRow <> 0 Then
                Dim breakrow As Range = targWorksheet.Rows(_breakRow)
                breakrow.PageBreak = Range.XlPageBreak.xlPageBreakManual
                breakrow.Dispose()
            End If

            ' Adds the block height. The header's height was added when it was pasted.
            _rowPointTotal += _targetRange.Height
            ' 書き込み開始行の更新
            _nextPasteRow += _connectRowCount

            'セルの解放
            _targetMatrix = Nothing
            _targetRange.Dispose()
            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()

            '開放
            targWorksheet = Nothing

            Return True

        End Function

        ''' <summary>
        ''' 温熱
        ''' </summary>
        ''' <param name="tempWorks"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ConnectThermal(tempWorks As WorkSheets) As Boolean
            ' Appends the thermal section: a 5-1 block when item 5-1 is on, then a 5-2 block when
            ' 5-2 is on. Both blocks share the 表示事項５ header row. With neither item on, nothing is
            ' pasted and the result is True.
            Dim targWorksheet As WorkSheet = _targetSheet
            Dim prevRegioncode As String
            Dim flag省 As Boolean = False
            Dim flag適 As Boolean = False

            If _document.Properties(DocumentIndicationKeys.性能表示項目5_1) = True Then
                flag適 = True
            End If
            If _document.Properties(DocumentIndicationKeys.性能表示項目5_2) = True Then
                flag省 = True
            End If

            ' 　温熱関係
            ' 開始行の取得
            _findStr = "+" & CInt(SheetID.表示事項５).ToString

            ' 元のエクセルシートを取得
            For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If

            ' トップセクション
            ' 「第５ 表示事項 温熱」 のトップ高さ取得
            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height

            _sourceSheet.Dispose()

            ' ＥＮＳＰ評価　対象の場合
            If flag適 Then
                Dim flag区域 As Boolean = False
                prevRegioncode = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法5_1).ToString("0000")
                If prevRegioncode.Length >= 4 AndAlso Mid(prevRegioncode, 4, 1) = "1" Then
                    flag区域 = True
                End If

                _findStr = "+"
                ' The certified flag overrides construction type. Otherwise wood and S share one
                ' template and RC has its own.
                If flag区域 Then
                    _findStr &= CInt(SheetID.温熱_認証_kh_wsr_b_5_1).ToString
                Else
                    Select Case _document.Overview.GetSubConstructionType
                        Case ConstructionTypes.木造, ConstructionTypes.S造
                            _findStr &= CInt(SheetID.温熱_木鉄_kh_ws_a_5_1).ToString
                            ' usageのtextを見るのを止める
                        Case ConstructionTypes.RC造
                            _findStr &= CInt(SheetID.温熱_RC_kh_r_a_5_1).ToString
                    End Select
                End If


                For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If kvp.Value.EndsWith(_findStr) Then
                        _sourceSheet = tempWorks.Item(kvp.Key)
                        Exit For
                    End If
                Next

                If _sourceSheet Is Nothing Then
                    _sectionTopRange.Dispose()
                    Return False
                End If

                ' シート全体を取得
                _sourceRange = _sourceSheet.UsedRange()
                _sourceMatrix = _sourceRange.Value

                ' データがある行数
                _connectRowCount = 0
                ' The first "#999" in column 1 ends the block.
                For r As Integer = 1 To _sourceMatrix.GetLength(0)
                    If Not _sourceMatrix(r, 1) Is Nothing AndAlso _sourceMatrix.GetValue(r, 1).ToString = _countMarker Then
                        ' データがある行数
                        _connectRowCount = r - 1
                        Exit For
                    End If
                Next
                _sourceRange.Dispose()

                If _connectRowCount = 0 Then
                    ' 何も貼るものはない
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                ' データをコピー
                ' 該当データ範囲をセットしてコピー
                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                _sourceSheet.Dispose()

                _breakRow = 0
                ' Same break rule as the degradation section: header plus block against the
                ' remaining page height.
                If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                    _breakRow = _nextPasteRow
                    _rowPointTotal = _rowTitlePoint
                End If

                'データの貼り付け
                ' 該当範囲の先頭行のトップを貼り付ける
                _targetRange = targWorksheet.Rows(_nextPasteRow)
                _sectionTopRange.Copy(_targetRange)
                _rowPointTotal += _sectionTopPoint
                _nextPasteRow += 1
                _sectionTopRange.Dispose()
                _targetRange.Dispose()

                ' 該当データ範囲のコピー
                _targetRange = targWorksheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                ' 再度のセル取得
                _targetRange = targWorksheet.Range(_nextPasteRow, 1, (_nextPasteRow + _connectRowCount - 1), _pageEndCol + 1)
                _targetMatrix = _targetRange.Value

                ' クリア
                Dim conditions As FormatConditions = _targetRange.FormatConditions

                If conditions.Count > 0 Then
                    Call OffsetFormatConditionRows(conditions)
                End If

                conditions.Dispose()


                ' ランク設定
                Dim rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_1)
                ' 用語集の改修につき、16,17をを6,7に設定
                Select Case rank
                    Case 16
                        rank = 6
                    Case 17
                        rank = 7
                End Select

                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        If Not _targetMatrix(i, j) Is Nothing Then
                            _chkStr = _targetMatrix.GetValue(i, j).ToString()
                            If _chkStr.StartsWith("#") Then
                                Dim Text As String = ""
                                Select Case _chkStr
                                    Case RankCellKey
                                        Text = rank.ToString
                                    Case CertificateNumberCellKey
                                        ' Walks the certificate keys from _1 to _8 in enum order
                                        ' and stops at the first non-empty value. If all are
                                        ' empty, Text stays empty.
                                        For list As DocumentMeasurementKeys = DocumentMeasurementKeys.認定書番号5_1_1 To DocumentMeasurementKeys.認定書番号5_1_8
                                            Text = _document.Mearsurement.GetValue(list)
                                            If Text <> "" Then Exit For
                                        Next
                                    Case SubStructureKey
                                        Text = _document.Overview.GetValue(DocumentOverviewKeys.一部)
                                    ' The region text is looked up in the fixed region types.
                                    ' Unknown text, or a number rendered as "None", gives an empty
                                    ' cell.
                                    Case AreaCode
                                        Dim area As String = _document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分)
                                        Dim areacode = FixedDatas.EnergySavingRegionTypes.ItemOfText(area)
                                        If IsNothing(areacode) Then
                                            Text = ""
                                        Else
                                            Text = FixedDatas.EnergySavingRegionTypes.OnlyNumber(areacode.Key)
                                            If Text = "None" Then Text = ""
                                        End If
                                End Select
                                _targetMatrix.SetValue(Text, i, j)
                            End If
                        End If
                    Next
                Next
                _targetRange.Value = _targetMatrix
                If _breakRow <> 0 Then
                    Dim breakrow As Range = targWorksheet.Rows(_breakRow)
                    breakrow.PageBreak = Range.XlPageBreak.xlPageBreakManual
                    breakrow.Dispose()
                End If

                _rowPointTotal += _targetRange.Height
                ' 書き込み開始行の更新
                _nextPasteRow += _connectRowCount

                'セルの解放
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

            ' The 5-2 block. It can follow the 5-1 block directly, and then it skips the shared
            ' header.
            If flag省 Then
                ' 再交付審査対応の場合（評価方法基準(5-2)申請仕様有りのみ）
                Dim flag区域 As Boolean = False
                ' Same four-digit flag test, applied to the 5-2 evaluation method.
                prevRegioncode = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法5_2).ToString("0000")   ' 上の項目は申請仕様フラグ
                If prevRegioncode.Length >= 4 AndAlso Mid(prevRegioncode, 4, 1) = "1" Then
                    flag区域 = True
                End If

                _findStr = "+"
                If flag区域 Then
                    _findStr &= CInt(SheetID.省エネ_認証_kh_wsr_b_5_2).ToString
                Else
                    Select Case _document.Overview.GetSubConstructionType
                        Case ConstructionTypes.木造, ConstructionTypes.S造
                            _findStr &= CInt(SheetID.省エネ_木鉄_kh_ws_a_5_2).ToString
                            ' usageのtextを見るのを止める
                        Case ConstructionTypes.RC造
                            _findStr &= CInt(SheetID.省エネ_RC_kh_r_a_5_2).ToString
                    End Select
                End If

                For Each kvp As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If kvp.Value.EndsWith(_findStr) Then
                        _sourceSheet = tempWorks.Item(kvp.Key)
                        Exit For
                    End If
                Next

                If _sourceSheet Is Nothing Then
                    _sectionTopRange.Dispose()
                    Return False
                End If

                _sourceRange = _sourceSheet.UsedRange()
                _sourceMatrix = _sourceRange.Value

                ' 「#Break」から書き込み終了セル位置を取得
                Dim breakStr As String = "#Break"
                Dim _endBreakRow As Integer = 0

                _connectRowCount = 0
                ' "#Break" is looked for only when the used range extends past the print column,
                ' which keeps the index in bounds. The scan stops at "#999", so only breaks above
                ' the marker count, and the last such break wins.
                For r As Integer = 1 To _sourceMatrix.GetLength(0)
                    If _sourceMatrix.GetLength(1) > _pageEndCol Then
                        If Not _sourceMatrix(r, _pageEndCol + 1) Is Nothing AndAlso _sourceMatrix.GetValue(r, _pageEndCol + 1).ToString = breakStr Then
                            _endBreakRow = r
                        End If
                    End If
                    If Not _sourceMatrix(r, 1) Is Nothing AndAlso _sourceMatrix.GetValue(r, 1).ToString = _countMarker Then
                        ' データがある行数
                        _connectRowCount = r - 1
                        Exit For
                    End If
                Next

                _sourceRange.Dispose()
                If _connectRowCount = 0 Then
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                ' Height of the part that must fit on the current page: the rows above "#Break",
                ' or the whole block when it has none.
                Dim pointEnergyTop As Single = 0
                If _endBreakRow <> 0 Then
                    Dim breaktop As Range = _sourceSheet.Rows(1, _endBreakRow - 1)
                    pointEnergyTop = breaktop.Height
                    breaktop.Dispose()
                Else
                    pointEnergyTop = _sourceRange.Height
                End If
                ' The header height is added only when this block will paste the header itself.
                ' For example, a header of 20 and a top of 300 gives 300 after a 5-1 block and 320
                ' otherwise.
                Dim pointEnergySum As Single = If(flag適, pointEnergyTop, _sectionTopPoint + pointEnergyTop)

                ' 次に貼る所で改ページがいるか？
                _breakRow = 0
                ' When a break is needed and the block has its own break, the new page holds the
                ' rows from "#Break" to the block end. The total becomes the title height plus
                ' their height.
                If _rowPointTotal + pointEnergySum > _rowPointPageMax Then
                    _breakRow = _nextPasteRow
                    ' 改ページいる
                    If _endBreakRow <> 0 Then
                        ' 該当データにブレーク有り
                        ' 該当データが次ページに移る位置を求める
                        Dim breakrow As Range = _sourceSheet.Rows(_endBreakRow, _connectRowCount)
                        _rowPointTotal = _rowTitlePoint + breakrow.Height
                        breakrow.Dispose()
                    Else
                        _rowPointTotal = _rowTitlePoint
                    End If
                End If


                _sourceSheet.Dispose()

                ' Without a 5-1 block the header has not been pasted yet, so it goes here. After a
                ' 5-1 block it has already been pasted and released.
                If Not flag適 Then
                    'データの貼り付け
                    ' 該当範囲の先頭行のトップを貼り付ける
                    _targetRange = targWorksheet.Rows(_nextPasteRow)
                    _sectionTopRange.Copy(_targetRange)
                    _rowPointTotal += _sectionTopPoint
                    _nextPasteRow += 1
                    _sectionTopRange.Dispose()
                    _targetRange.Dispose()
                End If

                _targetRange = targWorksheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                ' 再度のセル取得
                _targetRange = targWorksheet.Range(_nextPasteRow, 1, (_nextPasteRow + _connectRowCount - 1), _pageEndCol)
                _targetMatrix = _targetRange.Value

                ' クリア
                Dim conditions As FormatConditions = _targetRange.FormatConditions

                If conditions.Count > 0 Then
                    Call OffsetFormatConditionRows(conditions)
                End If

                conditions.Dispose()

                ' ランク求め
                '   省エネの場合は最大地域5-2
                Dim rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_2)

                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        If Not _targetMatrix(i, j) Is Nothing Then
                            _chkStr = _targetMatrix.GetValue(i, j).ToString()
                            If _chkStr.StartsWith("#") Then
                                Dim Text As String = ""
                                Select Case _chkStr
                                    Case RankCellKey
                                        ' The 5-2 grade is shown by its rank name rather than its
                                        ' number. "#5100" is ticked when a 5-1 block precedes this
                                        ' one.
                                        Text = EC.GetRankName(CType(rank, EC.Rank))
                                    Case CertificateNumberCellKey
                                        For list As DocumentMeasurementKeys = DocumentMeasurementKeys.認定書番号5_2_1 To DocumentMeasurementKeys.認定書番号5_2_8
                                            Text = _document.Mearsurement.GetValue(list)
                                            If Text <> "" Then Exit For
                                        Next
                                    Case Thermal51SelectedCellKey
                                        Text = If(flag適, "■", "")
                                End Select
                                _targetMatrix.SetValue(Text, i, j)
                            End If
                        End If
                    Next
                Next
                _targetRange.Value = _targetMatrix
                ' Places the block's internal break above sheet row _nextPasteRow + _endBreakRow -
                ' 1. For example, pasting at 50 with "#Break" in template row 12 breaks above row
                ' 61.
                If _endBreakRow <> 0 Then
                    Dim breakrowFirst As Range = targWorksheet.Rows(_nextPasteRow + _endBreakRow - 1)
                    breakrowFirst.PageBreak = Range.XlPageBreak.xlPageBreakManual
                    breakrowFirst.Dispose()
                End If
                If _breakRow <> 0 Then
                    Dim breakrow As Range = targWorksheet.Rows(_breakRow)
                    breakrow.PageBreak = Range.XlPageBreak.xlPageBreakManual
                    breakrow.Dispose()
                End If

                ' When both breaks occurred, the total was already set to the rows after the
                ' internal break. In every other case the full block height is added.
                If _breakRow = 0 OrElse _endBreakRow = 0 Then
                    _rowPointTotal += _targetRange.Height
                End If
                ' 書き込み開始行の更新
                _nextPasteRow += _connectRowCount

                'セルの解放
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

            '開放
            targWorksheet = Nothing

            Return True

        End Function

        ''' <summary>
        ''' fConditionsの行位置を_nextPasteRowと差分のだけ移動する　必要な時のみ
        ''' </summary>
        ''' <param name="fConditions"></param>
        ''' <remarks></remarks>
        Private Sub OffsetFormatConditionRows(ByVal fConditions As FormatConditions)
            ' Excel 12 and older: all conditions on the pasted range are deleted, and errors are
            ' ignored. Newer versions get their formulas rewritten.
            If CDec(_excelVersion) <= 12 Then
                Try
                    fConditions.Delete()
                Catch ex As Exception
                End Try
            Else
                ' fConditionsから必要な物を削除
                Dim fCondition As FormatCondition = Nothing
                ' Row numbers are read from text between "$" and "=". Only every second "$"
                ' counts, being the one before a row number as in "$A$79", and every "=" after the
                ' formula's leading one.
                Dim Key As String = "$"
                Dim Eq As String = "="

                Dim Formula1 As String

                For i As Integer = 0 To fConditions.Count - 1
                    ' Each condition counted on entry is taken by its index in turn.
                    fCondition = CType(fConditions.item(i), FormatCondition)
                    Formula1 = ""

                    Try
                        Dim retype = fCondition.Type
                        Formula1 = fCondition.Formula1
                    Catch ex As Exception
                    End Try


                    ' Example: "=$A$79=1" has "$" at 1 and 3 and "=" at 0 and 6. Start 3 pairs
                    ' with end 6, giving "79". The pairing is used only when the numbers of starts
                    ' and ends agree.
                    If Formula1.Length > 0 Then
                        Dim StartC As Integer = 0
                        Dim EndC As Integer = 0
                        Dim listStart As New List(Of Integer)
                        Dim listRows As New List(Of String)
                        Dim listEnd As New List(Of Integer)

                        For j As Integer = 0 To Formula1.Length - 1
                            If Formula1.Substring(j, 1) = Key Then
                                StartC += 1
                                If StartC Mod 2 = 0 Then
                                    listStart.Add(j)
                                End If
                            End If
                            If Formula1.Substring(j, 1) = Eq Then
                                EndC += 1
                                If EndC >= 2 Then
                                    listEnd.Add(j)
                                End If
                            End If
                        Next
                        ' Only purely numeric pieces are kept, so a text between the markers that
                        ' is not a row number is skipped.
                        If listStart.Count = listEnd.Count Then
                            For j As Integer = 0 To listStart.Count - 1
                                If listEnd(j) - listStart(j) >= 2 Then
                                    Dim v As String = Formula1.Substring(listStart(j) + 1, listEnd(j) - (listStart(j) + 1))
                                    If IsNumeric(v) Then
                                        listRows.Add(v)
                                    End If
                                End If
                            Next
                        End If

                        ' 行番号と思われる物を処理
                        Dim splitStrs As String = Formula1
                        Dim sList() As String = Split(splitStrs, ",")
                        ' Rows are rewritten only when the formula splits on "," into exactly as
                        ' many parts as rows found. Example: "=AND($A$79=1,$B$59=2)" has two parts
                        ' and rows 79 and 59. Other formulas are left as copied.
                        If sList.Length = listRows.Count Then
                            Dim newStr As String = ""

                            For n As Integer = 0 To listRows.Count - 1
                                ' "$79="
                                ' "$59="
                                ' "$71="
                                Dim rowNum As Integer = -1
                                If Integer.TryParse(listRows.Item(n), rowNum) Then
                                    ' A template row r maps to sheet row _nextPasteRow + r - 1,
                                    ' because the data block is pasted starting at template row 1.
                                    ' For example, _nextPasteRow 101 turns "$79=" into "$179=".
                                    rowNum += _nextPasteRow - 1

                                    Dim oldStr As String = Key & listRows.Item(n) & Eq
                                    Dim newStrs As String = Key & rowNum.ToString & Eq
                                    sList(n) = sList(n).Replace(oldStr, newStrs)

                                    newStr &= sList(n) & If(n = listRows.Count - 1, "", ",")
                                End If
                            Next
                            If newStr.Length > 0 Then
                                Try
                                    ' Rewritten as an expression condition. A failed Modify is
                                    ' ignored and the copied formula stays.
                                    fCondition.Modify(FormatCondition.XlFormatConditionType.xlExpression, newStr)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If

                    fCondition.Dispose()

                Next
                If fCondition IsNot Nothing Then fCondition.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' 構造内「１」
        ''' </summary>
        ''' <remarks></remarks>
        Protected Enum CellKeyBuilding
            等級1_1上 = 10000           ' #10000 上
            等級1_2上 = 10010           ' #10010 上
            その他1_3上 = 10020        ' #10020 上
            等級1_4上 = 10030           ' #10030 上
            等級1_5上 = 10040           ' #10040 上
            区域外1_5上 = 10041         ' #10041 区域外 1-5 上
            等級3_1上 = 10050           ' #10050 上
            等級3_1下 = 10051           ' #10051 下
            等級1_1下 = 10100           ' #10100 下
            等級1_2下 = 10110           ' #10110 下
            その他1_3下 = 10120        ' #10120 下
            等級1_4下 = 10130           ' #10130 下
            等級1_5下 = 10140           ' #10140 下
            区域外1_5下 = 10141         ' #10141 区域外 1-5 下
            認証番号1_1 = 10300         ' #10300 上->下
            認証番号1_2 = 10301         ' #10301 上->下
            認証番号1_4 = 10302         ' #10302 上->下
            認証番号1_5 = 10303         ' #10303 上->下
            免震該当なし = 11000
            杭基礎該当なし = 11100
        End Enum

        ''' <summary>
        ''' 単票「表紙」内対応表
        ''' </summary>
        ''' <remarks></remarks>
        Protected Enum CellKeyCover
            評価機関名 = 10000
            建築物名称 = 10010
            建築物所在地 = 10020
            工事施工者_住所 = 10030        ' 都道府県　以下全部
            工事施工者_氏名_上 = 10031   ' 工事施工者 会社名
            工事施工者_氏名_下 = 10032   ' 施工者 氏名
            工事施工者_電話 = 10033           ' 電話
        End Enum

        ''' <summary>
        ''' セルキー用定数
        ''' </summary>
        ''' <remarks></remarks>
        Protected Enum SheetID
            ''' <summary>
            ''' SheetID values are the numbers at the end of template sheet names. The builders
            ''' search for them as name suffixes, so each value has to match its template sheet's
            ''' name.
            ''' </summary>
            none = -1
            表紙_戸建 = 1                   ' R410_c-1 表紙  戸建住宅
            表紙_併用 = 2                   ' R410_c-1 表紙  併用住宅
            見出し_戸建 = 3                ' R410_c-2 見出し 戸建てテンプレートの時に必要
            見出し_併用_住棟 = 4          ' R410_c-2 見出し 住棟のテンプレートの時に必要
            見出し_併用_住戸 = 5           ' R410_c-2 見出し 住戸のテンプレートの時に必要

            表示事項１ = 10
            構造_木在来_kh_z_a_1 = 11
            構造_木枠プレ_kh_c_a_1 = 12
            構造_木_認証_kh_w_b_1 = 13
            構造_鉄_kh_s_a_1 = 14
            構造_鉄R_認証_kh_sr_b_1 = 15

            ' 1-2はH26 v2から”免震”に統合
            表示事項１_２ = 16
            構造_RC_kh_r_a_1 = 17
            表示事項２ = 20
            火災kh_2_1 = 21
            火災k_2_4_戸建 = 22
            火災kh_2_5 = 23
            火災kh_a_2_6 = 24
            火災_認証_kh_b_2_6 = 25
            表示事項３ = 30
            劣化_木_kh_w_a_3_1 = 31
            ' H24_木造、木質併用構造-従来　kh_ws_a_3_1/これら合わせてkh_w_a_3_1
            ' とする
            劣化_木_認証_kh_w_b_3_1 = 32
            劣化_鉄_kh_s_a_3_1 = 33
            劣化_鉄R_認証_kh_sr_b_3_1 = 34
            表示事項４ = 40
            維持管理_kh_4_1 = 41
            表示事項５ = 50
            温熱_木鉄_kh_ws_a_5_1 = 51
            温熱_RC_kh_r_a_5_1 = 52
            温熱_認証_kh_wsr_b_5_1 = 53
            省エネ_木鉄_kh_ws_a_5_2 = 54
            省エネ_RC_kh_r_a_5_2 = 55
            省エネ_認証_kh_wsr_b_5_2 = 56
            表示事項６ = 60
            空気_kh_6_1 = 61
            空気_kh_6_2 = 62
            表示事項７ = 70
            光視kh_7_1 = 71
            光視kh_7_2 = 72
            表示事項８ = 80 'h26から84,85統合
            音開口kh_8_4 = 81
            表示事項９ = 90
            高齢専用kh_9_1 = 91
            表示事項１０ = 100 '＋101-108追加（新規）
            防犯_10_1_戸建 = 101
            火災h_2_2_併用 = 102
            火災h_2_3_併用 = 103
            火災h_2_4_併用 = 104
            火災h_2_7_併用 = 105
            維持h_4_2_併用 = 106
            更新h_4_3_併用 = 107
            音重量h_8_1イ_併用 = 108
            音重量h_8_1ロ_併用 = 109
            音軽量h_8_2イ_併用 = 110
            音軽量h_8_2ロ_併用 = 111
            音界壁h_8_3_併用 = 112
            高齢者共用h_9_2_併用 = 113
            防犯出入口ありh_10_11_併用 = 114
            防犯出入口なしh_10_12_併用 = 115
            特定測定物質kh_6_3 = 116

            防犯_10_1_戸建2 = 117
        End Enum
        ''' <summary>音響Sheet用定数</summary>
        ''' <remarks></remarks>
        Private Enum SoundSheetKey
            音8_1イ = 81       '// 8-1-1
            音8_2イ = 82       '// 8-2-1
            音8_3 = 83         '// 8-3-1
            音8_4 = 84         '// 8-4-1
            音8_1ロ = 1081    '// 8-1-2
            音8_2ロ = 1082    '// 8-2-2
        End Enum

    End Class

End Namespace

' Builds the thermal (chapter 5) and air-tightness (chapter 6) parts of a construction report by
' copying row blocks from template sheets into the target sheet, then filling in cells whose text
' starts with "#". Each template sheet is chosen from _tempSheetNameDic by the ending of its name,
' and only the rows above the row whose column A equals _countMarker are copied. The shared fields
' _nextPasteRow, _rowPointTotal and _breakRow carry the paste position, the height used on the
' current page and any pending manual break, so these methods must run in report order after the
' earlier sections have set them. Each chapter pastes a one-row heading, taken from row 1 of its
' heading sheet, before its first enabled subsection. A method returns False when a needed sheet
' or count marker cannot be found.
Option Compare Text
Option Strict On
Imports Belsara
Imports Izumi.ExcelLateBinding
Imports DocumentObjects
Imports ZALRETRA.ZALRETRAConstants
Imports ZALRETRA
Imports Belsara.PrintDocumentObjects
Imports Belsara.FixedDataObjects
Imports Belsara.Utilitys
Imports System.Xml.Serialization


Namespace Belsara.PrintDocumentObjects
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region " 変数宣言(Variables) "
        '------------------------------------------------------------------------------------------------------
        '   変数宣言(Variables)
        '------------------------------------------------------------------------------------------------------
        'Document(GradeURoof~InsulationWallなど、同名のものにはすべて設定する)
        'Document Table(GradeURoof~InsulationWallなど)
        'Document Cell(性能：WallInsulationWallHeatHoleTotalAreaなど、入力：WallSurfaceAreaなど)

        'ReportFile

#End Region ' 変数宣言

#Region " 第6章(6章はあらかじめ複製してある) "

#Region " 第5章(5.1,5.2) "

        ''' <summary>
        ''' Appends the 5.1 and/or 5.2 blocks according to the document's display flags. The heading
        ''' sheet must exist even when both flags are off. An early False return leaves
        ''' _nextPasteRow and _rowPointTotal wherever the last completed paste put them.
        ''' </summary>
        Private Function ConnectThermal(ByVal tempWorks As WorkSheets) As Boolean
            Dim targetWorkSheet = _targetSheet

            ' The sheet whose name ends in "+50" supplies only the chapter heading row.
            _findStr = "+50"
            For Each tempPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If tempPair.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(tempPair.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If

            ' Row 1's height is stored in _sectionTopPoint so that page-fit checks can count the
            ' heading before it is pasted. _sectionTopRange stays open until it is pasted or an
            ' early return disposes it.
            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height
            _sourceSheet.Dispose()

            ' Both flags are read up front because enable51 also decides whether the 5.2 block has
            ' to paste the heading itself.
            Dim enable51 = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
            Dim enable52 = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)

            If enable51 = True Then
                Dim withWindow As Boolean = False
                ' The evaluation method is padded to four digits, and a 1 in the fourth digit
                ' selects the template that includes windows. For example, 1 gives "0001", so
                ' withWindow is True, while 10 gives "0010", so it is False.
                Dim eval = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法5_1)
                Dim evalStr = eval.ToString("0000")
                If evalStr.Length >= 4 AndAlso Mid(evalStr, 4, 1) = "1" Then
                    withWindow = True
                End If

                ' The search suffix is "+" followed by the enum member name. For a construction
                ' type not listed in the cases only "+" remains, so only a sheet whose name ends
                ' in "+" would match.
                _findStr = "+"
                If withWindow = True Then
                    _findStr &= NSection.Thermal5_3.ToString
                Else
                    Dim constType As ConstructionTypes = _document.Overview.GetConstructionType
                    Select Case constType
                        Case ConstructionTypes.RC造
                            _findStr &= NSection.Thermal5_2.ToString
                        Case ConstructionTypes.木造, ConstructionTypes.鉄骨造
                            _findStr &= NSection.Thermal5_1.ToString
                    End Select
                End If
                ' This is cleared before the search so that a failed search is seen as Nothing and
                ' not as a leftover sheet.
                _sourceSheet = Nothing

                For Each tempPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If tempPair.Value.EndsWith(_findStr) Then
                        _sourceSheet = tempWorks.Item(tempPair.Key)
                        Exit For
                    End If
                Next
                If _sourceSheet Is Nothing Then
                    _sectionTopRange.Dispose()
                    Return False
                End If

                'ソースシートの使用範囲を取得
                _sourceRange = _sourceSheet.UsedRange
                ' Cell values come back as a 1-based 2-D array. The block ends just above the
                ' first row whose column A equals _countMarker. For example, a marker in row 12
                ' gives 11 rows. A marker in row 1, or no marker at all, leaves 0, which fails
                ' below.
                _sourceMatrix = CType(_sourceRange.Value, Object(,))
                _connectRowCount = 0

                For rowIndex As Integer = 1 To _sourceMatrix.GetLength(0)
                    If _sourceMatrix(rowIndex, 1) IsNot Nothing Then
                        If _sourceMatrix.GetValue(rowIndex, 1).ToString = _countMarker Then
                            _connectRowCount = rowIndex - 1
                            Exit For
                        End If
                    End If
                Next

                _sourceRange.Dispose()

                If _connectRowCount = 0 Then
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                ' The source is taken again as whole rows, so the copy carries row heights and
                ' formatting as well as values.
                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)

                _sourceSheet.Dispose()

                ' If the heading plus the block would overflow the page, a manual break is planned
                ' at the current paste row and the page height count restarts from _rowTitlePoint.
                ' For example, a total of 700, a heading of 20, a block of 150 and a maximum of
                ' 800 give 870 > 800, so a break is planned.
                _breakRow = 0
                If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                    _breakRow = _nextPasteRow
                    _rowPointTotal = _rowTitlePoint
                End If

                ' The heading goes first, taking exactly one row, and its height is counted at
                ' once.
                _targetRange = targetWorkSheet.Rows(_nextPasteRow)
                _sectionTopRange.Copy(_targetRange)
                _rowPointTotal += _sectionTopPoint
                _nextPasteRow += 1
                _sectionTopRange.Dispose()
                _targetRange.Dispose()

                ' The template block is pasted directly below the heading row.
                _targetRange = targetWorkSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                ' For 5.1 the value range reaches column _pageEndCol+1, one column wider than the
                ' 5.2 and chapter 6 ranges, so placeholders in that extra column are replaced too.
                _targetRange = targetWorkSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol + 1)
                _targetMatrix = CType(_targetRange.Value, Object(,))

                ' Conditional formats copied with the rows are handed to OffsetFormatConditionRows
                ' whenever any exist.
                Dim formatConditions As FormatConditions = _targetRange.FormatConditions
                If formatConditions.Count > 0 Then
                    OffsetFormatConditionRows(formatConditions)
                End If
                formatConditions.Dispose()

                '※各種データの取得
                Dim rankValue As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_1)

                ' Grade values 16 and 17 are printed as 6 and 7. Every other value is printed as
                ' it is.
                Select Case rankValue
                    Case 16
                        rankValue = 6
                    Case 17
                        rankValue = 7
                End Select

                ' Every non-empty cell is checked, and only text starting with "#" counts as a
                ' placeholder. Each placeholder is overwritten, and one whose key matches no case
                ' becomes an empty string because cellValue starts as "".
                For rowIndex As Integer = 1 To _targetMatrix.GetLength(0)
                    For colIndex As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(rowIndex, colIndex) Is Nothing Then
                            Continue For
                        End If

                        _chkStr = _targetMatrix.GetValue(rowIndex, colIndex).ToString
                        If _chkStr.StartsWith("#") = False Then
                            Continue For
                        End If

                        Dim cellValue As String = ""

                        Select Case _chkStr
                            Case RankCellKey
                                cellValue = rankValue.ToString
                            Case CertificateNumberCellKey
                                ' The first non-empty certificate number from 5_1_1 through 5_1_10
                                ' wins. The loop steps through enum values in order, so it relies
                                ' on those keys being consecutive. If all of them are empty, the
                                ' cell ends up blank.
                                For certificateNumber = DocumentMeasurementKeys.認定書番号5_1_1 To DocumentMeasurementKeys.認定書番号5_1_10
                                    cellValue = _document.Mearsurement.GetValue(certificateNumber)
                                    If cellValue <> "" Then
                                        Exit For
                                    End If
                                Next

                            Case SubStructureKey
                                cellValue = ""
                            Case AreaCode
                                ' The region text from the overview is looked up in
                                ' EnergySavingRegionTypes. Unknown text, or an OnlyNumber result
                                ' of "None", leaves the cell blank.
                                Dim areaType = _document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分)
                                Dim regionData = FixedDatas.EnergySavingRegionTypes.ItemOfText(areaType)
                                If regionData Is Nothing Then
                                    cellValue = ""
                                Else
                                    cellValue = CStr(FixedDatas.EnergySavingRegionTypes.OnlyNumber(regionData.Key))
                                    If cellValue = "None" Then
                                        cellValue = ""
                                    End If
                                End If
                        End Select
                        _targetMatrix.SetValue(cellValue, rowIndex, colIndex)

                    Next
                Next

                ' The edited array is written back in one assignment instead of cell by cell.
                _targetRange.Value = _targetMatrix

                ' The break is set only after the paste, so it falls on the heading row that now
                ' sits at _breakRow.
                If _breakRow <> 0 Then
                    Dim breakRange = targetWorkSheet.Rows(_breakRow)
                    breakRange.PageBreak = _
                        Range.XlPageBreak.xlPageBreakManual
                    breakRange.Dispose()
                End If
                ' Only the block height is added here, because the heading height was counted when
                ' the heading was pasted.
                _rowPointTotal += _targetRange.Height
                _nextPasteRow += _connectRowCount

                ' References are released before the 5.2 part reuses the same shared fields.
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()
            End If

            ' The 5.2 part follows the 5.1 pattern but uses templates 5_4, 5_5 or 5_6, shows the
            ' grade by name, and supports a forced break inside its block.
            If enable52 = True Then
                Dim withWindow As Boolean = False
                Dim eval = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法5_2)
                Dim evalStr = eval.ToString("0000")
                If evalStr.Length >= 4 AndAlso Mid(evalStr, 4, 1) = "1" Then
                    withWindow = True
                End If

                _findStr = "+"
                If withWindow = True Then
                    _findStr &= NSection.Thermal5_6.ToString
                Else
                    Dim constType As ConstructionTypes = _document.Overview.GetConstructionType
                    Select Case constType
                        Case ConstructionTypes.RC造
                            _findStr &= NSection.Thermal5_5.ToString
                        Case ConstructionTypes.木造, ConstructionTypes.鉄骨造
                            _findStr &= NSection.Thermal5_4.ToString
                    End Select
                End If
                _sourceSheet = Nothing

                For Each tempPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If tempPair.Value.EndsWith(_findStr) Then
                        _sourceSheet = tempWorks.Item(tempPair.Key)
                        Exit For
                    End If
                Next
                If _sourceSheet Is Nothing Then
                    _sectionTopRange.Dispose()
                    Return False
                End If

                'ソースシートの使用範囲を取得
                _sourceRange = _sourceSheet.UsedRange
                _sourceMatrix = CType(_sourceRange.Value, Object(,))
                ' Column _pageEndCol+1 of the template may hold "#Break" to force a page break
                ' inside the block. The last one found up to the count marker row is kept. The
                ' width check avoids reading past a narrower used range.
                Dim pageBreak = "#Break"
                Dim tempPageBreakRow As Integer = 0
                _connectRowCount = 0

                For rowIndex As Integer = 1 To _sourceMatrix.GetLength(0)
                    If _sourceMatrix.GetLength(1) > _pageEndCol Then
                        If _sourceMatrix(rowIndex, _pageEndCol + 1) IsNot Nothing Then
                            If _sourceMatrix.GetValue(rowIndex, _pageEndCol + 1).ToString = pageBreak Then
                                tempPageBreakRow = rowIndex
                            End If
                        End If
                    End If

                    If _sourceMatrix(rowIndex, 1) IsNot Nothing Then
                        If _sourceMatrix.GetValue(rowIndex, 1).ToString = _countMarker Then
                            _connectRowCount = rowIndex - 1
                            Exit For
                        End If
                    End If
                Next

                _sourceRange.Dispose()

                If _connectRowCount = 0 Then
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)

                ' Only the rows above the forced break have to fit on the current page. For
                ' example, "#Break" in template row 8 means the height of rows 1 to 7 is tested.
                Dim tempRowHeight As Single = 0
                If tempPageBreakRow <> 0 Then
                    Dim tempRange = _sourceSheet.Rows(1, tempPageBreakRow - 1)
                    tempRowHeight = tempRange.Height
                    tempRange.Dispose()
                Else
                    tempRowHeight = _sourceRange.Height

                End If
                ' The heading height is added only when 5.1 did not already paste the heading.
                Dim checkHeight As Single = 0
                If enable51 = False Then
                    checkHeight = _sectionTopPoint + tempRowHeight
                Else
                    checkHeight = tempRowHeight
                End If

                _breakRow = 0
                ' When the block has to start a new page and it also holds a forced break, the new
                ' count is the title height plus the rows from the forced break to the end,
                ' because those rows are what remain on the final page.
                If _rowPointTotal + checkHeight > _rowPointPageMax Then
                    _breakRow = _nextPasteRow
                    If tempPageBreakRow <> 0 Then
                        Dim tempRange = _sourceSheet.Rows(tempPageBreakRow, _connectRowCount)
                        _rowPointTotal = _rowTitlePoint + tempRange.Height
                        tempRange.Dispose()
                    Else
                        _rowPointTotal = _rowTitlePoint
                    End If

                End If
                ' The template row is turned into a target row number. For example, template row 8
                ' with _nextPasteRow at 40 gives row 47, and if the heading is pasted below, the
                ' result moves down one more row.
                If tempPageBreakRow <> 0 Then
                    tempPageBreakRow = tempPageBreakRow + (_nextPasteRow - 1)
                End If

                _sourceSheet.Dispose()

                ' The heading is pasted here only when 5.1 is off. When 5.1 is on, it was already
                ' pasted and disposed in the 5.1 part.
                If enable51 = False Then
                    _targetRange = targetWorkSheet.Rows(_nextPasteRow)
                    _sectionTopRange.Copy(_targetRange)
                    _rowPointTotal += _sectionTopPoint
                    _nextPasteRow += 1
                    If tempPageBreakRow <> 0 Then tempPageBreakRow = tempPageBreakRow + 1
                    _sectionTopRange.Dispose()
                    _targetRange.Dispose()
                End If

                _targetRange = targetWorkSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                ' This range stops at _pageEndCol, so the "#Break" markers in the next column are
                ' not part of the placeholder replacement.
                _targetRange = targetWorkSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                _targetMatrix = CType(_targetRange.Value, Object(,))

                Dim formatConditions As FormatConditions = _targetRange.FormatConditions
                If formatConditions.Count > 0 Then
                    OffsetFormatConditionRows(formatConditions)
                End If
                formatConditions.Dispose()

                '※各種データの取得
                Dim rankValue As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_2)

                For rowIndex As Integer = 1 To _targetMatrix.GetLength(0)
                    For colIndex As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(rowIndex, colIndex) Is Nothing Then
                            Continue For
                        End If

                        _chkStr = _targetMatrix.GetValue(rowIndex, colIndex).ToString
                        If _chkStr.StartsWith("#") = False Then
                            Continue For
                        End If

                        Dim cellValue As String = ""

                        Select Case _chkStr
                            Case RankCellKey
                                ' The grade is cast to Rank and printed through GetRankName.
                                cellValue = GetRankName(CType(rankValue, Rank))
                            Case CertificateNumberCellKey
                                For certificateNumber = DocumentMeasurementKeys.認定書番号5_2_1 To DocumentMeasurementKeys.認定書番号5_2_10
                                    cellValue = _document.Mearsurement.GetValue(certificateNumber)
                                    If cellValue <> "" Then
                                        Exit For
                                    End If
                                Next

                            ' This marks a filled box when 5.1 is also part of the report, and
                            ' leaves the cell blank otherwise.
                            Case Thermal51SelectedCellKey
                                cellValue = If(enable51 = True, "■", "")
                        End Select
                        _targetMatrix.SetValue(cellValue, rowIndex, colIndex)

                    Next
                Next

                _targetRange.Value = _targetMatrix

                ' The forced inner break and the page-fit break are set on their own, so either
                ' one, both or neither may be applied.
                If tempPageBreakRow <> 0 Then
                    Dim breakRange = targetWorkSheet.Rows(tempPageBreakRow)
                    breakRange.PageBreak = _
                        Range.XlPageBreak.xlPageBreakManual
                    breakRange.Dispose()
                End If

                If _breakRow <> 0 Then
                    Dim breakRange = targetWorkSheet.Rows(_breakRow)
                    breakRange.PageBreak = _
                        Range.XlPageBreak.xlPageBreakManual
                    breakRange.Dispose()
                End If
                ' When both breaks apply, _rowPointTotal was already set to the title height plus
                ' the rows after the forced break. Otherwise the whole block height is added.
                If _breakRow = 0 OrElse tempPageBreakRow = 0 Then
                    _rowPointTotal += _targetRange.Height
                End If
                _nextPasteRow += _connectRowCount

                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

            ' Only the local alias is cleared here. The shared _targetSheet field is left
            ' unchanged.
            targetWorkSheet = Nothing

            Return True
        End Function

#End Region '第5章


#Region " 第6章(6章はあらかじめ複製してある) "

        ''' <summary>
        ''' Appends the 6.1 and/or 6.2 blocks. The method returns True straight away when neither is
        ''' enabled, so missing air templates are not an error in that case.
        ''' </summary>
        Private Function ConnectAir(ByVal tempWorks As WorkSheets) As Boolean
            Dim enable61 = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
            Dim enable62 = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)

            If enable61 = False And enable62 = False Then Return True


            Dim targetWorksheet = _targetSheet

            ' The sheet whose name ends in "+AirTightness" supplies the chapter 6 heading row.
            _findStr = "+" & NSection.AirTightness.ToString

            For Each tempPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If tempPair.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(tempPair.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If

            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height
            _sourceSheet.Dispose()

            ' The 6.1 part follows the same find, measure, break-check, paste and fill steps as
            ' 5.1.
            If enable61 = True Then
                _findStr = "+" & NSection.AirTightness1.ToString
                _sourceSheet = Nothing
                For Each tempPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If tempPair.Value.EndsWith(_findStr) Then
                        _sourceSheet = tempWorks.Item(tempPair.Key)
                        Exit For
                    End If
                Next
                If _sourceSheet Is Nothing Then
                    _sectionTopRange.Dispose()
                    Return False
                End If

                'ソースシートの使用範囲を取得
                _sourceRange = _sourceSheet.UsedRange
                _sourceMatrix = CType(_sourceRange.Value, Object(,))
                _connectRowCount = 0

                For rowIndex As Integer = 1 To _sourceMatrix.GetLength(0)
                    If _sourceMatrix(rowIndex, 1) IsNot Nothing Then
                        If _sourceMatrix.GetValue(rowIndex, 1).ToString = _countMarker Then
                            _connectRowCount = rowIndex - 1
                            Exit For
                        End If
                    End If
                Next

                _sourceRange.Dispose()

                If _connectRowCount = 0 Then
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)

                _sourceSheet.Dispose()

                _breakRow = 0
                If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                    _breakRow = _nextPasteRow
                    _rowPointTotal = _rowTitlePoint
                End If

                _targetRange = targetWorksheet.Rows(_nextPasteRow)
                _sectionTopRange.Copy(_targetRange)
                _rowPointTotal += _sectionTopPoint
                _nextPasteRow += 1
                _sectionTopRange.Dispose()
                _targetRange.Dispose()

                _targetRange = targetWorksheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                ' This range covers columns 1 to _pageEndCol only.
                _targetRange = targetWorksheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                _targetMatrix = CType(_targetRange.Value, Object(,))

                Dim formatConditions As FormatConditions = _targetRange.FormatConditions
                If formatConditions.Count > 0 Then
                    OffsetFormatConditionRows(formatConditions)
                End If
                formatConditions.Dispose()

                '※各種データの取得
                Dim rankN As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1n)
                Dim rankT As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1t)
                For rowIndex As Integer = 1 To _targetMatrix.GetLength(0)
                    For colIndex As Integer = 1 To _targetMatrix.GetLength(1)
                        If _targetMatrix(rowIndex, colIndex) Is Nothing Then
                            Continue For
                        End If
                        _chkStr = _targetMatrix.GetValue(rowIndex, colIndex).ToString
                        If _chkStr.StartsWith("#") = False Then
                            Continue For
                        End If
                        ' The text after "#" is converted to an integer and cast to CellKeyAir.
                        ' Any key outside the four handled members becomes an empty string.
                        Dim tempKey As CellKeyAir = CType(Belsara.Utilitys.ConvertValue.ToInt(Replace(_chkStr, "#", "")), CellKeyAir)
                        Dim resultStr As String = ""
                        Select Case tempKey
                            Case CellKeyAir.内装等級
                                If rankN <> 91 Then
                                    resultStr = rankN.ToString
                                End If
                            Case CellKeyAir.内装該当なし
                                resultStr = If(rankN = 91, "■", "□")
                            Case CellKeyAir.天井裏等級
                                If rankT <> 91 Then
                                    resultStr = rankT.ToString
                                End If
                            Case CellKeyAir.天井裏該当なし
                                resultStr = If(rankT = 91, "■", "□")
                        End Select
                        _targetMatrix.SetValue(resultStr, rowIndex, colIndex)
                    Next
                Next

                _targetRange.Value = _targetMatrix

                ' This is applied after the paste, so the break lands on the heading row at
                ' _breakRow.
                If _breakRow <> 0 Then
                    Dim breakRange = targetWorksheet.Rows(_breakRow)
                    breakRange.PageBreak = _
                        Range.XlPageBreak.xlPageBreakManual
                    breakRange.Dispose()
                End If

                _rowPointTotal += _targetRange.Height
                _nextPasteRow += _connectRowCount

                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

            ' Unlike 6.1, the pasted 6.2 rows are not scanned for "#" placeholders, and their
            ' conditional formats are not passed to OffsetFormatConditionRows.
            If enable62 = True Then
                _findStr = "+" & NSection.AirTightness2.ToString
                _sourceSheet = Nothing
                For Each tempPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If tempPair.Value.EndsWith(_findStr) Then
                        _sourceSheet = tempWorks.Item(tempPair.Key)
                        Exit For
                    End If
                Next
                If _sourceSheet Is Nothing Then
                    _sectionTopRange.Dispose()
                    Return False
                End If

                'ソースシートの使用範囲を取得
                _sourceRange = _sourceSheet.UsedRange
                _sourceMatrix = CType(_sourceRange.Value, Object(,))
                _connectRowCount = 0

                For rowIndex As Integer = 1 To _sourceMatrix.GetLength(0)
                    If _sourceMatrix(rowIndex, 1) IsNot Nothing Then
                        If _sourceMatrix.GetValue(rowIndex, 1).ToString = _countMarker Then
                            _connectRowCount = rowIndex - 1
                            Exit For
                        End If
                    End If
                Next

                _sourceRange.Dispose()

                If _connectRowCount = 0 Then
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)

                _sourceSheet.Dispose()

                ' The heading height counts toward the fit check only when this block has to paste
                ' the heading itself.
                Dim checkHeight As Single = 0
                If enable61 = False Then
                    checkHeight = _sectionTopPoint + _sourceRange.Height

                Else
                    checkHeight = _sourceRange.Height
                End If

                _breakRow = 0
                If _rowPointTotal + checkHeight > _rowPointPageMax Then
                    _breakRow = _nextPasteRow
                    _rowPointTotal = _rowTitlePoint
                End If

                ' The heading is pasted here only when 6.1 is off, because otherwise 6.1 already
                ' placed it.
                If enable61 = False Then
                    _targetRange = targetWorksheet.Rows(_nextPasteRow)
                    _sectionTopRange.Copy(_targetRange)
                    _rowPointTotal += _sectionTopPoint
                    _nextPasteRow += 1
                    _sectionTopRange.Dispose()
                    _targetRange.Dispose()

                End If

                _targetRange = targetWorksheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                _sourceRange.Copy(_targetRange)

                ' The break row is set after the paste so that it lands on the first row of the
                ' new content.
                If _breakRow <> 0 Then
                    Dim breakRange = targetWorksheet.Rows(_breakRow)
                    breakRange.PageBreak = _
                        Range.XlPageBreak.xlPageBreakManual
                    breakRange.Dispose()
                End If

                ' _targetRange is still the full pasted row span, so its height equals the block
                ' height.
                _rowPointTotal += _targetRange.Height
                _nextPasteRow += _connectRowCount

                _targetMatrix = Nothing

                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

            targetWorksheet = Nothing

            Return True
        End Function

#End Region '第6章

#End Region '第6章

    End Class

End Namespace

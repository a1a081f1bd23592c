' Appends the "old age" sections to a printed construction report by copying template sheet rows
' into the shared target sheet and filling placeholder cells from the document's values. Each
' method follows the same path: find the heading template sheet ending in "+90", find the body
' template sheet, count the body rows above the marker row, add a page break if the block will not
' fit, then paste and fill. Both methods share the class-level cursor fields _nextPasteRow and
' _rowPointTotal, so each section lands directly below the one written before it, in call order.
' Option Compare Text makes the "=" and Select Case string tests here case-insensitive.
Option Compare Text

Imports Izumi.ExcelLateBinding
Imports Belsara.DocumentObjects

Namespace Belsara.PrintDocumentObjects
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region "transaction"

#End Region

#Region "   構造関連    "
        ''' <summary>
        ''' Writes section 9_1. It returns True when the section is switched off or written, and
        ''' False when a template sheet or its marker row is missing, releasing the heading range
        ''' first.
        ''' </summary>
        Private Function ConnectOldAgePerson(ByVal tempWorks As WorkSheets) As Boolean
            ' A disabled section counts as success, so the caller can go on to the next section.
            If _document.Properties(DocumentIndicationKeys.性能表示項目9_1) = False Then Return True

            '    書込対象シート取得
            Dim targetSheet As WorkSheet = _targetSheet
            '   コピー対象シート取得
            _findStr = "+" & 90.ToString

            ' Looks up the template by the end of its mapped name, for example a name ending in
            ' "+90". The first match wins; when nothing matches, _sourceSheet keeps whatever value
            ' it already holds.
            For Each item In _tempSheetNameDic
                If item.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(item.Key)
                    Exit For
                End If
            Next
            If _sourceSheet Is Nothing Then Return False

            '   見出し取得と行数取得
            _sectionTopRange = _sourceSheet.Rows(1)
            ' Keeps only the heading row and its height, which the page-fit check needs. The
            ' heading sheet itself can then be released.
            _sectionTopPoint = _sectionTopRange.Height
            _sourceSheet.Dispose()
            _sourceSheet = Nothing
            '   コピー対象シート取得
            _findStr = "+" & 91.ToString

            For Each item In _tempSheetNameDic
                If item.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(item.Key)
                    Exit For
                End If
            Next
            ' The heading range is already held here, so it is released before failing.
            If _sourceSheet Is Nothing Then
                _sectionTopRange.Dispose()
                Return False
            End If

            '   タイトル取得と行数取得
            _sourceRange = _sourceSheet.UsedRange
            _sourceMatrix = _sourceRange.Value
            _connectRowCount = 0
            ' Scans column 1 for the marker row. If the marker sits in row 6, _connectRowCount
            ' becomes 5 and rows 1 to 5 form the block. A marker in row 1, or no marker at all,
            ' leaves the count at 0.
            For i = 1 To _sourceMatrix.GetLength(0)
                If _sourceMatrix(i, 1) IsNot Nothing Then
                    ' The comparison uses "=" rather than a .NET string method, so Option Compare
                    ' Text applies and letter case is ignored.
                    If _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                        _connectRowCount = i - 1
                        Exit For
                    End If
                End If
            Next
            _sourceRange.Dispose()
            If _connectRowCount = 0 Then
                '   データー範囲リリース
                _sectionTopRange.Dispose()
                '   コピー元シートリリース
                _sourceSheet.Dispose()
                Return False
            End If

            ' Re-reads the body as whole rows so that formats and heights are copied along with
            ' the values.
            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()
            '   改ページチェック
            _breakRow = 0
            ' Example: with 700 points already used, a 15-point heading, a 120-point body and an
            ' 800-point page, 835 is more than 800. The break goes before the heading, and the
            ' running total restarts from the repeated title height.
            If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                _breakRow = _nextPasteRow
                _rowPointTotal = _rowTitlePoint
            End If
            '   タイトルセット
            _targetRange = targetSheet.Rows(_nextPasteRow)
            ' The heading is pasted first and takes one row, so the body starts on the following
            ' row.
            _sectionTopRange.Copy(_targetRange)
            _rowPointTotal += _sectionTopPoint
            _nextPasteRow += 1
            _sectionTopRange.Dispose()
            _targetRange.Dispose()
            '   データーセット
            _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            _targetRange.Dispose()
            '   マトリックス取得
            _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
            _targetMatrix = _targetRange.Value
            Dim formats As FormatConditions = _targetRange.FormatConditions
            ' Conditional formats copied from the template still point at the template's rows, so
            ' they are shifted to the pasted position.
            If formats.Count > 0 Then OffsetFormatConditionRows(formats)
            formats.Dispose()
            '   測定値取得

            Dim constructionNo As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_1)
            Dim floor As Integer = _document.Overview.GetIntValue(DocumentOverviewKeys.地上)
            Dim underground As Integer = _document.Overview.GetIntValue(DocumentOverviewKeys.地下)

            ' Walks the matrix from index 1 in both directions. Only strings starting with "#" are
            ' placeholders; any other cell is left as it is.
            For row = 1 To _targetMatrix.GetLength(0)
                For col = 1 To _targetMatrix.GetLength(1)
                    If _targetMatrix(row, col) IsNot Nothing Then
                        _chkStr = _targetMatrix.GetValue(row, col).ToString
                        ' Every placeholder is overwritten. A key that none of the cases below
                        ' handles becomes an empty string.
                        If (_chkStr.StartsWith("#")) Then
                            Dim cellvalue As String = ""
                            Select Case _chkStr
                                Case RankCellKey
                                    cellvalue = constructionNo.ToString
                                Case floorCount91CellKey
                                    ' The floor count is the above-ground plus below-ground
                                    ' values. For example, 2 and 1 give "3".
                                    cellvalue = (floor + underground).ToString
                                Case step91CellKey
                                    Dim stepno As Boolean = False
                                    ' The "no stairs" flag is read from a design key chosen by
                                    ' grade. Grades other than 2 to 5 leave it False.
                                    Select Case constructionNo
                                        Case 5
                                            stepno = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用等級5_9_1_階段無)
                                        Case 4
                                            stepno = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用等級4_9_1_階段無)
                                        Case 3
                                            ' Grade 3 has separate keys for the two construction
                                            ' methods. A method that is neither leaves the flag
                                            ' False.
                                            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                                                stepno = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建等級3_9_1_階段無)
                                            End If
                                            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                                                stepno = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用等級3_9_1_階段無)
                                            End If
                                        Case 2
                                            stepno = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用等級2_9_1_階段無)
                                    End Select
                                    If stepno = True Then
                                        cellvalue = "無"
                                    End If
                            End Select
                            ' A false flag leaves the stairs cell empty rather than keeping the
                            ' placeholder text.
                            _targetMatrix.SetValue(cellvalue, row, col)
                        End If
                    End If
                Next
            Next
            ' All replacements are written back to the range in a single assignment.
            _targetRange.Value = _targetMatrix

            '   改ページ設定
            If _breakRow <> 0 Then
                ' The manual break is set on the row recorded before the heading was pasted, so
                ' the whole section starts on the new page.
                Dim targetBreakRange As Range = targetSheet.Rows(_breakRow)
                targetBreakRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
                targetBreakRange.Dispose()
            End If
            ' Moves the shared cursors past the body, ready for the next section's page-fit check
            ' and paste position.
            _rowPointTotal += _targetRange.Height
            _nextPasteRow += _connectRowCount
            _targetMatrix = Nothing
            _targetRange.Dispose()
            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()
            targetSheet = Nothing
            Return True
        End Function

        ''' <summary>
        ''' Writes section 9_2 with the same heading, fit and paste steps as ConnectOldAgePerson,
        ''' but it takes the body from the "+113" template and fills different placeholders.
        ''' </summary>
        Private Function ConnectOldAgeCommon(ByVal tempWorks As WorkSheets) As Boolean
            ' A disabled section returns True so that later sections still run.
            If _document.Properties(DocumentIndicationKeys.性能表示項目9_2) = False Then Return True
            '    書込対象シート取得
            Dim targetSheet As WorkSheet = _targetSheet
            '   コピー対象シート取得
            _findStr = "+" & 90.ToString

            For Each item In _tempSheetNameDic
                If item.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(item.Key)
                    Exit For
                End If
            Next
            If _sourceSheet Is Nothing Then Return False

            '   見出し取得と行数取得
            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height
            _sourceSheet.Dispose()
            _sourceSheet = Nothing
            '   コピー対象シート取得
            _findStr = "+" & 113.ToString

            For Each item In _tempSheetNameDic
                If item.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(item.Key)
                    Exit For
                End If
            Next
            If _sourceSheet Is Nothing Then
                _sectionTopRange.Dispose()
                Return False
            End If

            '   タイトル取得と行数取得
            _sourceRange = _sourceSheet.UsedRange
            _sourceMatrix = _sourceRange.Value
            _connectRowCount = 0
            ' The body ends just above the marker row in column 1. A count of 0 means there is
            ' nothing to paste, and the method fails.
            For i = 1 To _sourceMatrix.GetLength(0)
                If _sourceMatrix(i, 1) IsNot Nothing Then
                    If _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                        _connectRowCount = i - 1
                        Exit For
                    End If
                End If
            Next
            _sourceRange.Dispose()
            If _connectRowCount = 0 Then
                '   データー範囲リリース
                _sectionTopRange.Dispose()
                '   コピー元シートリリース
                _sourceSheet.Dispose()
                Return False
            End If

            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()
            '   改ページチェック
            _breakRow = 0
            ' The heading and body are measured together, so a section is never split from its
            ' heading by this check.
            If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                _breakRow = _nextPasteRow
                _rowPointTotal = _rowTitlePoint
            End If
            '   タイトルセット
            _targetRange = targetSheet.Rows(_nextPasteRow)
            _sectionTopRange.Copy(_targetRange)
            _rowPointTotal += _sectionTopPoint
            _nextPasteRow += 1
            _sectionTopRange.Dispose()
            _targetRange.Dispose()
            '   データーセット
            _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            _targetRange.Dispose()
            '   マトリックス取得
            _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
            _targetMatrix = _targetRange.Value
            Dim formats As FormatConditions = _targetRange.FormatConditions
            If formats.Count > 0 Then OffsetFormatConditionRows(formats)
            formats.Dispose()

            '   測定値取得
            Dim constructionNo As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2)
            ' Each cell that starts with "#" is replaced. An unknown key becomes an empty string.
            For row = 1 To _targetMatrix.GetLength(0)
                For col = 1 To _targetMatrix.GetLength(1)
                    If _targetMatrix(row, col) IsNot Nothing Then
                        _chkStr = _targetMatrix.GetValue(row, col).ToString
                        If (_chkStr.StartsWith("#")) Then
                            Dim cellvalue As String = ""
                            Select Case _chkStr
                                Case RankCellKey
                                    ' A grade value of 91 prints "－" in place of a number.
                                    cellvalue = If(constructionNo = 91, "－", constructionNo.ToString)
                                Case NotapplicableCellKey
                                    ' The marker cell is filled ("■") only when the grade value is
                                    ' 91, and is an empty box otherwise.
                                    cellvalue = If(constructionNo = 91, "■", "□")
                                Case Else
                                    ' Any other key starting with "#100" is shown as an empty box.
                                    If _chkStr.StartsWith("#100") Then cellvalue = "□"
                            End Select
                            _targetMatrix.SetValue(cellvalue, row, col)
                        End If
                    End If
                Next
            Next
            _targetRange.Value = _targetMatrix

            '   改ページ設定
            If _breakRow <> 0 Then
                Dim targetBreakRange As Range = targetSheet.Rows(_breakRow)
                targetBreakRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
                targetBreakRange.Dispose()
            End If
            ' Moves the shared page total and paste row past the body.
            _rowPointTotal += _targetRange.Height
            _nextPasteRow += _connectRowCount
            _targetMatrix = Nothing
            _targetRange.Dispose()
            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()
            targetSheet = Nothing

            Return True
        End Function

#End Region
    End Class
End Namespace

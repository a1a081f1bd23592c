' Appends the 10-1 security section to the target report sheet, but only when the document enables
' that indication item. It finds two template sheets in _tempSheetNameDic by name suffix: one
' supplies a header row, and the other supplies the body rows above the row that holds
' _countMarker. Both are pasted at _nextPasteRow, and each "#n" placeholder cell is replaced with
' a design value or a ■/□ mark. Page layout is shared with the rest of the class through
' _rowPointTotal, _rowPointPageMax, _rowTitlePoint and _nextPasteRow, so sections must be appended
' in order. The function returns False when a template or the marker is missing.
Option Compare Text

Imports Belsara.Utilitys
Imports Excel = Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region "連結(セキュリティ対策状況-10_1(新築の場合))"
        ''' <summary>
        ''' 連結新築対策レポート-10-1出力
        ''' </summary>
        Private Function ConnectUnitSecurityEx(ByVal tempWorks As Excel.WorkSheets) As Boolean

            ' A disabled item returns True, so callers treat it as success with nothing added.
            If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1) Then
                Return True
            End If
            Dim targetWorkSheet As Excel.WorkSheet = _targetSheet
            _findStr = "+" & 100.ToString

            For Each tmpPageNo As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If tmpPageNo.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(tmpPageNo.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            Else
                ' Only the header's first row is used; its range and height are kept after the
                ' sheet is released, and every early return below disposes the range.
                _sectionTopRange = _sourceSheet.Rows(1)
                _sectionTopPoint = _sectionTopRange.Height
                _sourceSheet.Dispose()
                ' Resetting _sourceSheet here lets the check after the second search detect a
                ' missing body template instead of seeing the header sheet.
                _sourceSheet = Nothing
            End If

            _findStr = "+" & 114.ToString
            For Each tmpPageNo As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If tmpPageNo.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(tmpPageNo.Key)
                    Exit For
                End If
            Next
            If _sourceSheet Is Nothing Then
                _sectionTopRange.Dispose()
                Return False
            End If

            ' The used range's Value is a 1-based two-dimensional array, so rows and columns below
            ' start at 1.
            _sourceRange = _sourceSheet.UsedRange
            _sourceMatrix = _sourceRange.Value
            _connectRowCount = 0
            For row As Integer = 1 To _sourceMatrix.GetLength(0)
                ' Under Option Compare Text, this equality ignores case. If the marker sits in row
                ' 6, rows 1 to 5 become the body, giving _connectRowCount = 5.
                If _sourceMatrix(row, 1) IsNot Nothing AndAlso _sourceMatrix.GetValue(row, 1).ToString = _countMarker Then
                    _connectRowCount = row - 1
                    Exit For
                End If
            Next
            _sourceRange.Dispose()

            ' With no marker, or the marker in row 1, there is nothing to paste, so the section
            ' fails.
            If _connectRowCount = 0 Then
                _sectionTopRange.Dispose()
                _sourceSheet.Dispose()
                Return False
            End If
            ' The sheet is released but the row range is kept, because its height and content are
            ' still needed below.
            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()

            _breakRow = 0
            ' The section must fit on the page with its header and body together. Example: total
            ' 600 + header 15 + body 120 = 735 > max 700 starts a new page at the header's row,
            ' and the running total restarts from the title height.
            If (_rowPointTotal + _sectionTopPoint + _sourceRange.Height) > _rowPointPageMax Then
                _breakRow = _nextPasteRow
                _rowPointTotal = _rowTitlePoint
            End If

            _targetRange = targetWorkSheet.Rows(_nextPasteRow)
            _sectionTopRange.Copy(_targetRange)
            ' The header height is added after any reset, so it counts toward the page the header
            ' lands on.
            _rowPointTotal += _sectionTopPoint
            _nextPasteRow += 1
            _sectionTopRange.Dispose()
            _targetRange.Dispose()

            ' The body goes directly under the header. With _nextPasteRow 40 and five rows, it
            ' fills rows 40 to 44.
            _targetRange = targetWorkSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            _targetRange.Dispose()
            ' The value is re-read through column _pageEndCol only, so the placeholder scan covers
            ' just the printable columns of the pasted rows.
            _targetRange = targetWorkSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, Me._pageEndCol)
            _targetMatrix = _targetRange.Value

            Dim cdefs As Excel.FormatConditions = _targetRange.FormatConditions
            ' OffsetFormatConditionRows is called only when the pasted rows carry conditional
            ' formats.
            If cdefs.Count > 0 Then OffsetFormatConditionRows(cdefs)
            cdefs.Dispose()

            '項目単位に記載判断をおこなう
            For targetRow As Integer = 1 To _targetMatrix.GetLength(0)
                For targetCol As Integer = 1 To _targetMatrix.GetLength(1)
                    If (_targetMatrix(targetRow, targetCol) IsNot Nothing) Then
                        _chkStr = _targetMatrix.GetValue(targetRow, targetCol).ToString
                        If _chkStr.StartsWith("#") Then
                            ' All "#" characters are stripped and the rest becomes the key, so
                            ' "#12" maps to enum value 12.
                            Dim _value As CellKeySecure10_1 = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                            ' Any key not set below, including the empty cases, leaves "" and
                            ' blanks the placeholder cell.
                            Dim outPutStr As String = ""
                            Select Case _value
                                Case CellKeySecure10_1.階
                                    outPutStr = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_階)
                                Case CellKeySecure10_1.区分ａ対策あり
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_侵入防止), "■", "□")
                                Case CellKeySecure10_1.区分ａ雨戸等
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_雨戸等), "■", "□")
                                Case CellKeySecure10_1.区分ａその他
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_その他), "■", "□")
                                Case CellKeySecure10_1.区分ａ該当なし
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_開口部無し), "■", "□")
                                Case CellKeySecure10_1.区分ｂ対策あり
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_侵入防止), "■", "□")
                                Case CellKeySecure10_1.区分ｂ雨戸等
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_雨戸等), "■", "□")
                                Case CellKeySecure10_1.区分ｂその他
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_その他), "■", "□")
                                Case CellKeySecure10_1.区分ｂ該当なし
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_開口部無し), "■", "□")
                                Case CellKeySecure10_1.区分ｂFIX窓
                                    ' Here the mark is inverted: the box is filled when the
                                    ' FIX-window flag is False.
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_ＦＩＸ窓有), "□", "■")
                                Case CellKeySecure10_1.区分ｃ対策あり
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_侵入防止), "■", "□")
                                Case CellKeySecure10_1.区分ｃ雨戸等
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_雨戸等), "■", "□")
                                Case CellKeySecure10_1.区分ｃその他
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_その他), "■", "□")
                                Case CellKeySecure10_1.区分ｃ該当なし
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_開口部無し), "■", "□")
                                Case CellKeySecure10_1.区分ｃFIX窓
                                    outPutStr = IIf(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_ＦＩＸ窓有), "□", "■")
                                ' These keys have no body, so their placeholders are written out
                                ' as empty text.
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_ch_upper
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_s_upper
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_d_upper
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_other_upper
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_hazukashi
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_free_text_c
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_free_text_d
                                Case CellKeySecure10_1.併用防犯_HIRA_BA_ShisetsuDispSet_house_barrier_free_grade
                                Case CellKeySecure10_1.併用防犯_HIRA_ds
                                Case CellKeySecure10_1.併用防犯_HIRA_dc
                                Case CellKeySecure10_1.併用防犯_HIRA_dd
                            End Select
                            _targetMatrix.SetValue(outPutStr, targetRow, targetCol)
                        End If
                    End If
                Next
            Next
            ' The whole matrix is written back in one assignment, so cells without placeholders
            ' keep the values read above.
            _targetRange.Value = _targetMatrix

            ' The break goes on the header row recorded before pasting, so the header starts the
            ' new page together with its body.
            If _breakRow <> 0 Then
                Dim targetBreakRow As Excel.Range = targetWorkSheet.Rows(_breakRow)
                targetBreakRow.PageBreak = Excel.Range.XlPageBreak.xlPageBreakManual
                targetBreakRow.Dispose()
            End If

            ' The body height is added after the possible reset. The total then covers only what
            ' sits on the current page.
            _rowPointTotal += _targetRange.Height
            ' The paste row advances past the body, so the next section appends directly below.
            _nextPasteRow += _connectRowCount

            ' The working ranges and matrices are released so that later sections in the class
            ' start from fresh state.
            _targetMatrix = Nothing
            _targetRange.Dispose()
            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()
            targetWorkSheet = Nothing

            Return True
        End Function
#End Region
    End Class
End Namespace

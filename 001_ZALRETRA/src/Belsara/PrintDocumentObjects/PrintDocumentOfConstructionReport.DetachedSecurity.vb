' Fills the 10-1 security section of an inspection report. It copies template rows from helper
' sheets into the shared output sheet: one common header row, then a table for the first floor,
' then one extra table for each upper floor that has floor text. Template cells whose text starts
' with "#" name a CellKeySecure10_1 key and are replaced with floor text or ■/□ marks from the
' template design. Shared fields carry the paste position (_nextPasteRow) and the running page
' height (_rowPointTotal) from call to call. A manual page break goes in before any block that
' would pass _rowPointPageMax. Option Strict Off lets the Range.Value arrays and the
' integer-to-enum conversion below work without casts.
Option Compare Text
Option Strict Off

Imports Belsara.PrintDocumentObjects.PrintDocumentOfConstructionReport
Imports Belsara.Utilitys
Imports Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects

    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region "Privateメソッド"
#Region "検査報告書でのみ使用"
#Region "10-1防犯"
        ''' <summary>
        ''' Returns True when item 10-1 is off, so there is nothing to print, and True after all
        ''' blocks are pasted. Returns False as soon as a template sheet cannot be found or a
        ''' template has no _countMarker row; rows pasted before that point stay on the sheet.
        ''' tempWorks must hold the sheets whose keys appear in _tempSheetNameDic.
        ''' </summary>
        Private Function ConnectDetachedSecurity(ByVal tempWorks As WorkSheets) As Boolean
            ' With Option Strict Off, the property value is converted to Boolean at run time; a
            ' false value skips the whole section and still counts as success.
            If Not _document.Properties.Item(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1) Then
                Return True
            End If
            ' A local alias for the shared output sheet, used for every paste below.
            Dim targetSheet As WorkSheet = _targetSheet
            '共通のヘッダーを出力 =================================================================
            _findStr = "+" & CellKeySecure10_1.上下左右表示.ToString
            ' Takes the first dictionary entry whose value ends with "+" and the enum member's
            ' name, and opens the workbook sheet under that entry's key; later matches are
            ' ignored.
            For Each work In _tempSheetNameDic
                If work.Value.EndsWith(_findStr) Then
                    ' Exit For right after this keeps the first match only.
                    _sourceSheet = tempWorks.Item(work.Key)
                    Exit For
                End If
            Next
            ' No header template means the section cannot be built, so the caller gets False
            ' before anything is written.
            If _sourceSheet Is Nothing Then
                Return False
            End If
            ' Only row 1 of the header sheet is the common header; it is held until the page-break
            ' check below has counted its height.
            _sectionTopRange = _sourceSheet.Rows(1)
            ' This height is added to the page-fit test of every block below, both the first-floor
            ' table and each upper-floor table.
            _sectionTopPoint = _sectionTopRange.Height
            ' The row range is still used after its sheet object is disposed: it is copied into
            ' the output sheet further down.
            _sourceSheet.Dispose()
            '===================================================================================

            'テーブルのヘッダーを出力 =============================================================
            _findStr = "+" & CellKeySecure10_1.必要措置.ToString
            ' Cleared first so the Is Nothing test below reflects only this search and not the
            ' header sheet found above.
            _sourceSheet = Nothing
            For Each work In _tempSheetNameDic
                If work.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(work.Key)
                    Exit For
                End If
            Next
            If _sourceSheet Is Nothing Then
                _sectionTopRange.Dispose()
                Return False
            End If
            ' UsedRange is read as a whole so the marker row can be found in one pass over an
            ' in-memory array and not cell by cell.
            _sourceRange = _sourceSheet.UsedRange
            _sourceMatrix = _sourceRange.Value
            _connectRowCount = 0
            ' Scans column 1 from row 1, as the loop bounds assume a 1-based array; the first row
            ' whose text equals _countMarker ends the table.
            For rowCounter As Integer = 1 To _sourceMatrix.GetLength(0)
                ' The Nothing check comes first because empty cells hold Nothing and ToString
                ' would fail on them; under Option Compare Text the = test ignores case.
                If _sourceMatrix(rowCounter, 1) IsNot Nothing AndAlso _
                    _sourceMatrix.GetValue(rowCounter, 1).ToString = _countMarker Then
                    ' The marker row itself is not copied. For example, a marker in row 6 gives a
                    ' count of 5, so rows 1 to 5 are copied.
                    _connectRowCount = rowCounter - 1
                    Exit For
                End If
            Next
            _sourceRange.Dispose()
            ' Zero covers both a missing marker and a marker in row 1; either way there is no
            ' table to paste, so the held header row is released and False is returned.
            If _connectRowCount = 0 Then
                _sectionTopRange.Dispose()
                _sourceSheet.Dispose()
                Return False
            End If
            ' Only the rows above the marker are kept as the paste source, so the marker row and
            ' anything under it never reach the output.
            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()

            ' Zero means no break for this block; a non-zero value is the output row that receives
            ' a manual break once the paste is done.
            _breakRow = 0
            ' Header and table are tested together so they always land on the same page. For
            ' example, total 700, header 20, table 100 and max 780 give 820 > 780, so a break goes
            ' in at the current paste row.
            If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                ' The break goes on the row where the header will be pasted, so the whole block
                ' starts the new page.
                _breakRow = _nextPasteRow
                ' The new page starts with the height of the repeated title rows; the header and
                ' table heights are added to it below.
                _rowPointTotal = _rowTitlePoint
            End If
            'ヘッダー行の部分をコピー
            _targetRange = targetSheet.Rows(_nextPasteRow)
            ' The header row goes in first, and the table is pasted one row below it.
            _sectionTopRange.Copy(_targetRange)
            ' The running total grows by the header height here and by the table height after the
            ' paste, so the next block's fit test sees both.
            _rowPointTotal += _sectionTopPoint
            _nextPasteRow += 1
            ' The header range is released once it has been copied; the upper-floor loop below
            ' does not paste it again.
            _sectionTopRange.Dispose()
            _targetRange.Dispose()

            'テーブル部分をコピー
            _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            ' Copies the table rows, formats included, so the key cells can then be found in the
            ' pasted copy and not in the template.
            _sourceRange.Copy(_targetRange)
            _targetRange.Dispose()

            '条件付き書式の調整
            _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
            ' The range spans only columns 1 to _pageEndCol, so key cells to the right of that
            ' column are never scanned or replaced.
            _targetMatrix = _targetRange.Value
            ' Conditional formats on the pasted rows go to OffsetFormatConditionRows only when at
            ' least one exists; the collection is released right after.
            Dim conditions As FormatConditions = _targetRange.FormatConditions
            If conditions.Count > 0 Then
                OffsetFormatConditionRows(conditions)
            End If
            conditions.Dispose()
            ' Every cell of the pasted block is checked, and any whose text starts with "#" is
            ' treated as a placeholder.
            For rowCounter As Integer = 1 To _targetMatrix.GetLength(0)
                For colCounter As Integer = 1 To _targetMatrix.GetLength(1)
                    If _targetMatrix(rowCounter, colCounter) IsNot Nothing Then
                        _chkStr = _targetMatrix.GetValue(rowCounter, colCounter).ToString
                        If _chkStr.StartsWith("#") Then
                            ' All "#" signs are removed and the rest is read as an integer and
                            ' cast to the key enum; for example, "#12" becomes key 12.
                            Dim cellKey As CellKeySecure10_1 = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                            ' Starts as empty text, so any placeholder no case below sets ends up
                            ' blank in the output.
                            Dim setText As String = ""
                            ' Values are filled in only for 戸建て住宅; for any other construction
                            ' method every placeholder in this table is cleared.
                            If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                                Select Case cellKey
                                    ' These keys, from 開口部塔ノ一覧_a to 開口部塔ノ一覧2_d, and also 加算項目 and
                                    ' 未設置, have empty Case branches, so their cells are written
                                    ' back as empty text.
                                    Case CellKeySecure10_1.開口部塔ノ一覧_a
                                    Case CellKeySecure10_1.開口部塔ノ一覧_b
                                    Case CellKeySecure10_1.開口部塔ノ一覧_c
                                    Case CellKeySecure10_1.開口部塔ノ一覧_d
                                    Case CellKeySecure10_1.開口部塔ノ一覧_e
                                    Case CellKeySecure10_1.開口部塔ノ一覧_f
                                    Case CellKeySecure10_1.加算項目
                                    Case CellKeySecure10_1.未設置
                                    Case CellKeySecure10_1.開口部塔ノ一覧2_a
                                    Case CellKeySecure10_1.開口部塔ノ一覧2_b
                                    Case CellKeySecure10_1.開口部塔ノ一覧2_c
                                    Case CellKeySecure10_1.開口部塔ノ一覧2_d
                                    ' The first table always shows the 1層 floor text, whether or
                                    ' not that text is empty.
                                    Case CellKeySecure10_1.階
                                        setText = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_階)
                                    ' Each box key maps a 1層 Boolean from the template design to ■
                                    ' when true and □ when false.
                                    Case CellKeySecure10_1.区分ａ対策あり
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_a_侵入防止), "■", "□")
                                    Case CellKeySecure10_1.区分ａ雨戸等
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_a_雨戸等), "■", "□")
                                    Case CellKeySecure10_1.区分ａその他
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_a_その他), "■", "□")
                                    Case CellKeySecure10_1.区分ａ該当なし
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_a_開口部無し), "■", "□")
                                    Case CellKeySecure10_1.区分ｂ対策あり
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_b_侵入防止), "■", "□")
                                    Case CellKeySecure10_1.区分ｂ雨戸等
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_b_雨戸等), "■", "□")
                                    Case CellKeySecure10_1.区分ｂその他
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_b_その他), "■", "□")
                                    Case CellKeySecure10_1.区分ｂ該当なし
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_b_開口部無し), "■", "□")
                                    ' The FIX窓 keys are the reverse of the others: a true ＦＩＸ窓有
                                    ' value gives □ and a false value gives ■.
                                    Case CellKeySecure10_1.区分ｂFIX窓
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_b_ＦＩＸ窓有), "□", "■")
                                    Case CellKeySecure10_1.区分ｃ対策あり
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_c_侵入防止), "■", "□")
                                    Case CellKeySecure10_1.区分ｃ雨戸等
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_c_雨戸等), "■", "□")
                                    Case CellKeySecure10_1.区分ｃその他
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_c_その他), "■", "□")
                                    Case CellKeySecure10_1.区分ｃ該当なし
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_c_開口部無し), "■", "□")
                                    ' Same reverse mapping for section c as for section b just
                                    ' above.
                                    Case CellKeySecure10_1.区分ｃFIX窓
                                        setText = If(_document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_1層_c_ＦＩＸ窓有), "□", "■")
                                End Select
                            End If
                            ' Every placeholder is overwritten in the array, so no "#" text is
                            ' left for the one write-back below.
                            _targetMatrix.SetValue(setText, rowCounter, colCounter)
                        End If
                    End If
                Next
            Next
            ' One write puts the whole changed array back into the sheet, which is cheaper than
            ' setting each cell.
            _targetRange.Value = _targetMatrix
            ' The break is set only after the block is pasted, on the row recorded before the
            ' paste.
            If _breakRow <> 0 Then
                Dim breakRange As Range = targetSheet.Rows(_breakRow)
                breakRange.PageBreak = Range.XlPageBreak.xlPageBreakManual    '  -4135
                breakRange.Dispose()
            End If
            ' The pasted table's real height is added to the running total, so the next block's
            ' fit test starts from where this one ends.
            _rowPointTotal += _targetRange.Height
            ' Moves past the table rows. With the header row already added, the first block takes
            ' 1 + _connectRowCount rows.
            _nextPasteRow += _connectRowCount
            ' The arrays and range objects are released before the upper-floor loop reuses the
            ' same fields.
            _targetMatrix = Nothing
            _targetRange.Dispose()
            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()
            '=======================================================================





            '2階以降 =====================================================================
            Dim floorDic As New Dictionary(Of Integer, String)
            ' Upper-floor tables are gathered only for 戸建て住宅; the マンション branch adds nothing, so
            ' for it, as for any other method, the output ends after the first table.
            If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                '2階以降
                If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_階) <> "" Then
                    ' A floor is listed only when its floor text is non-empty under text
                    ' comparison. For example, if 2層 and 3層 have text and 4層 is empty, two more
                    ' tables are pasted, for keys 2 and 3; key 5 is also checked.
                    floorDic.Add(2, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_階))
                End If
                If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_階) <> "" Then
                    floorDic.Add(3, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_階))
                End If
                If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_階) <> "" Then
                    floorDic.Add(4, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_階))
                End If
                If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_階) <> "" Then
                    floorDic.Add(5, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_階))
                End If
            ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.マンション Then
            End If

            ' With no floors listed, no further template sheet is looked up and the method returns
            ' True.
            If floorDic.Count > 0 Then
                ' Each listed floor gets its own copy of the same 外壁面 template. The dictionary key
                ' is the floor number used to pick design keys, and the value is the text for the
                ' 階 cell.
                For Each work In floorDic
                    ' The sheet is looked up again on each pass because it is disposed at the end
                    ' of the previous pass.
                    _findStr = "+" & CellKeySecure10_1.外壁面.ToString
                    _sourceSheet = Nothing
                    For Each work2 In _tempSheetNameDic
                        If work2.Value.EndsWith(_findStr) Then
                            _sourceSheet = tempWorks.Item(work2.Key)
                            Exit For
                        End If
                    Next
                    ' A missing upper-floor template returns False. Tables already pasted for
                    ' earlier blocks stay on the sheet, and _nextPasteRow still points past them.
                    If _sourceSheet Is Nothing Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If
                    ' Same marker scan as for the first table: only the rows above the first
                    ' _countMarker row in column 1 are used.
                    _sourceRange = _sourceSheet.UsedRange
                    _sourceMatrix = _sourceRange.Value
                    _connectRowCount = 0
                    For rowCounter As Integer = 1 To _sourceMatrix.GetLength(0)
                        If _sourceMatrix(rowCounter, 1) IsNot Nothing AndAlso _
                            _sourceMatrix.GetValue(rowCounter, 1).ToString = _countMarker Then
                            _connectRowCount = rowCounter - 1
                            Exit For
                        End If
                    Next
                    _sourceRange.Dispose()
                    ' If the marker is absent or sits in row 1, this floor's block fails the same
                    ' way the first table does.
                    If _connectRowCount = 0 Then
                        _sectionTopRange.Dispose()
                        _sourceSheet.Dispose()
                        Return False
                    End If
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    _sourceSheet.Dispose()

                    ' The fit test below matches the first block and still counts
                    ' _sectionTopPoint, even though this loop pastes only the table with no header
                    ' row.
                    _breakRow = 0
                    If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                        _breakRow = _nextPasteRow
                        _rowPointTotal = _rowTitlePoint
                    End If

                    'テーブル部分をコピー
                    _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    ' Upper-floor tables are pasted right under the previous block with no header
                    ' row between them.
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    '条件付き書式の調整
                    _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    ' The same width limit, column 1 to _pageEndCol, applies here as for the first
                    ' table.
                    _targetMatrix = _targetRange.Value
                    conditions = _targetRange.FormatConditions
                    If conditions.Count > 0 Then
                        OffsetFormatConditionRows(conditions)
                    End If
                    conditions.Dispose()


                    For rowCounter As Integer = 1 To _targetMatrix.GetLength(0)
                        For colCounter As Integer = 1 To _targetMatrix.GetLength(1)
                            If _targetMatrix(rowCounter, colCounter) IsNot Nothing Then
                                _chkStr = _targetMatrix.GetValue(rowCounter, colCounter).ToString
                                If _chkStr.StartsWith("#") Then
                                    ' Keys are read as for the first table, but the box values
                                    ' come from the design keys of the floor number in work.Key.
                                    Dim cellKey As CellKeySecure10_1 = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                                    Dim setText As String = ""
                                    ' Reset for each cell, so a floor number outside 2 to 5 leaves
                                    ' it false. That gives □ for normal box keys and ■ for the
                                    ' FIX窓 keys.
                                    Dim chkFlag As Boolean = False
                                    ' As in the first table, only 戸建て住宅 gets values; other methods
                                    ' leave the placeholders blank. Floors are only listed for
                                    ' 戸建て住宅, though.
                                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                                        Select Case cellKey
                                            Case CellKeySecure10_1.開口部塔ノ一覧_a
                                            Case CellKeySecure10_1.開口部塔ノ一覧_b
                                            Case CellKeySecure10_1.開口部塔ノ一覧_c
                                            Case CellKeySecure10_1.開口部塔ノ一覧_d
                                            Case CellKeySecure10_1.開口部塔ノ一覧_e
                                            Case CellKeySecure10_1.開口部塔ノ一覧_f
                                            Case CellKeySecure10_1.加算項目
                                            Case CellKeySecure10_1.未設置
                                            Case CellKeySecure10_1.開口部塔ノ一覧2_a
                                            Case CellKeySecure10_1.開口部塔ノ一覧2_b
                                            Case CellKeySecure10_1.開口部塔ノ一覧2_c
                                            Case CellKeySecure10_1.開口部塔ノ一覧2_d
                                            ' The 階 cell takes the floor text stored in the
                                            ' dictionary, not a fresh read from the template
                                            ' design.
                                            Case CellKeySecure10_1.階
                                                setText = work.Value
                                            Case CellKeySecure10_1.区分ａ対策あり
                                                ' Each box key picks the Boolean for the current
                                                ' floor number. For example, on floor 3 this reads
                                                ' 戸建防犯_3層_a_侵入防止.
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_a_侵入防止)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_a_侵入防止)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_a_侵入防止)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_a_侵入防止)
                                                End Select
                                                ' A true flag gives ■ and a false flag gives □, the
                                                ' same as the 1層 mapping for this key.
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ａ雨戸等
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_a_雨戸等)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_a_雨戸等)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_a_雨戸等)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_a_雨戸等)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ａその他
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_a_その他)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_a_その他)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_a_その他)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_a_その他)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ａ該当なし
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_a_開口部無し)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_a_開口部無し)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_a_開口部無し)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_a_開口部無し)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｂ対策あり
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_b_侵入防止)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_b_侵入防止)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_b_侵入防止)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_b_侵入防止)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｂ雨戸等
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_b_雨戸等)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_b_雨戸等)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_b_雨戸等)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_b_雨戸等)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｂその他
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_b_その他)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_b_その他)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_b_その他)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_b_その他)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｂ該当なし
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_b_開口部無し)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_b_開口部無し)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_b_開口部無し)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_b_開口部無し)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            ' The FIX窓 keys use the reverse mapping here as well:
                                            ' flag true gives □ and flag false gives ■.
                                            Case CellKeySecure10_1.区分ｂFIX窓
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_b_ＦＩＸ窓有)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_b_ＦＩＸ窓有)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_b_ＦＩＸ窓有)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_b_ＦＩＸ窓有)
                                                End Select
                                                ' Reverse mapping for section b on upper floors.
                                                setText = If(chkFlag, "□", "■")
                                            Case CellKeySecure10_1.区分ｃ対策あり
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_c_侵入防止)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_c_侵入防止)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_c_侵入防止)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_c_侵入防止)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｃ雨戸等
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_c_雨戸等)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_c_雨戸等)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_c_雨戸等)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_c_雨戸等)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｃその他
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_c_その他)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_c_その他)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_c_その他)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_c_その他)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｃ該当なし
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_c_開口部無し)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_c_開口部無し)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_c_開口部無し)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_c_開口部無し)
                                                End Select
                                                setText = If(chkFlag, "■", "□")
                                            Case CellKeySecure10_1.区分ｃFIX窓
                                                Select Case work.Key
                                                    Case 2
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_2層_c_ＦＩＸ窓有)
                                                    Case 3
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_3層_c_ＦＩＸ窓有)
                                                    Case 4
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_4層_c_ＦＩＸ窓有)
                                                    Case 5
                                                        chkFlag = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建防犯_5層_c_ＦＩＸ窓有)
                                                End Select
                                                ' Reverse mapping for section c on upper floors.
                                                setText = If(chkFlag, "□", "■")
                                        End Select
                                    End If
                                    ' Written for every "#" cell, so keys with empty Case branches
                                    ' and keys not listed above are blanked.
                                    _targetMatrix.SetValue(setText, rowCounter, colCounter)
                                End If
                            End If
                        Next
                    Next
                    ' One write-back per floor puts the replaced marks into the pasted rows.
                    _targetRange.Value = _targetMatrix
                    ' A break planned by the fit test for this floor goes on the first row of this
                    ' floor's table.
                    If _breakRow <> 0 Then
                        Dim breakRange As Range = targetSheet.Rows(_breakRow)
                        breakRange.PageBreak = Range.XlPageBreak.xlPageBreakManual    '  -4135
                        breakRange.Dispose()
                    End If
                    ' The running total and paste row move forward per floor, so the next floor's
                    ' fit test and paste position follow on from this table.
                    _rowPointTotal += _targetRange.Height
                    _nextPasteRow += _connectRowCount
                    _targetMatrix = Nothing
                    _targetRange.Dispose()
                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    ' The template sheet is released each pass, which is why the next pass
                    ' searches _tempSheetNameDic again.
                    _sourceSheet.Dispose()
                Next
            End If

            '================================================================================================
            targetSheet = Nothing

            ' Reached only after the first table and every listed floor table were pasted without
            ' a lookup or marker failure.
            Return True

        End Function
#End Region
#End Region
#End Region

    End Class


End Namespace

' Builds the part of the report gated by 性能表示項目10_1. It pastes one copy of a template row block
' into the output sheet for each floor slot filled in the design, then replaces the block's "#"
' placeholder cells with the floor text or with ■/□ marks read from per-slot design flags. Control
' runs from the property gate, through collecting up to five slots, into a per-slot loop: find the
' template sheet, measure the block, decide a page break, copy, rewrite placeholders, then advance
' the shared paste row and page-height counters. Option Compare Text makes the = and <> string
' tests below use text comparison, which ignores letter case.
Option Compare Text

Imports Belsara.Utilitys
Imports Belsara.BaseCollections
Imports Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects

    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region "  接続"

        ''' <summary>
        ''' 接続シートを含むシートを作成します。
        ''' </summary>
        Private Function ConnectUnitSecurity( _
                                            ByVal tempWorks As Izumi.ExcelLateBinding.WorkSheets) As Boolean

            ' When this document property is off, the section is skipped and True is returned, so
            ' the caller sees success rather than failure. Nothing is pasted and none of the
            ' shared counters move.
            If _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1) = False Then Return True

            '出力対象の階を取得します。
            Dim floorDic As New Dictionary(Of Integer, String)

            ' A slot is collected only when its design value is non-empty, keyed by its slot
            ' number 1 to 5. The key later selects that slot's design flags, and the value is the
            ' text written into the 階 placeholder. Gaps are allowed: with only slots 1 and 3
            ' filled, two blocks are pasted, for keys 1 and 3.
            If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_階) <> "" Then
                ' Add cannot meet a duplicate key here, because each slot number is tested and
                ' added at most once.
                floorDic.Add(1, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_階))
            End If
            If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_階) <> "" Then
                floorDic.Add(2, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_階))
            End If
            If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_階) <> "" Then
                floorDic.Add(3, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_階))
            End If
            If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_階) <> "" Then
                floorDic.Add(4, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_階))
            End If
            If _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_階) <> "" Then
                floorDic.Add(5, _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_階))
            End If

            ' With no slot filled there is nothing to paste, so True returns before any template
            ' lookup. In that case a missing template sheet is never reported.
            If floorDic.Count = 0 Then Return True

            ' One block is pasted per collected slot, each directly below the previous one. This
            ' works because _nextPasteRow and _rowPointTotal are advanced at the end of every pass
            ' and carried into the next.
            For Each floorDicpair As KeyValuePair(Of Integer, String) In floorDic

                ' Inside this With, .Rows and .Range address the output sheet _targetSheet, while
                ' _sourceSheet holds the template sheet being copied from.
                With _targetSheet

                    ' The template sheet is chosen by a name suffix, "+" followed by 115. The
                    ' lookup runs on every pass and finds the same sheet each time, since neither
                    ' the suffix nor _tempSheetNameDic changes inside the loop.
                    _findStr = "+" & 115.ToString
                    ' Clearing _sourceSheet first means the Nothing test below reflects this
                    ' search only, not a sheet left in the field by an earlier pass or another
                    ' method.
                    _sourceSheet = Nothing
                    ' Each entry's key is passed to tempWorks.Item to fetch the sheet, and its
                    ' value is the name tested. The first name ending with the suffix wins, and
                    ' Exit For stops there.
                    For Each tempDicPair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                        ' String.EndsWith uses its own culture-sensitive, case-sensitive
                        ' comparison; Option Compare Text does not apply to it.
                        If tempDicPair.Value.EndsWith(_findStr) = True Then
                            _sourceSheet = tempWorks.Item(tempDicPair.Key)
                            Exit For
                        End If
                    Next

                    ' Without a template sheet the method fails. Both failure paths dispose
                    ' _sectionTopRange, so that field must already hold a range when this method
                    ' is called. Blocks pasted for earlier slots stay in the sheet, and the
                    ' counters keep their advanced values.
                    If _sourceSheet Is Nothing Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If

                    ' The block height is found by scanning column 1 of the template's used range
                    ' for a cell whose text equals _countMarker; every row above that cell belongs
                    ' to the block. For example, a marker in row 6 gives _connectRowCount = 5, so
                    ' rows 1 to 5 are copied and the marker row itself is not.
                    _sourceRange = _sourceSheet.UsedRange
                    ' For a range of more than one cell, Range.Value yields a 2-D array indexed
                    ' from 1 in both dimensions, which is why the scan runs from 1 to
                    ' GetLength(0).
                    _sourceMatrix = _sourceRange.Value
                    ' Reset before the scan so that, when no marker is found, a count left over
                    ' from an earlier slot cannot survive and be used.
                    _connectRowCount = 0
                    For r As Integer = 1 To _sourceMatrix.GetLength(0)
                        ' Empty cells come back as Nothing and are skipped before ToString is
                        ' called on them.
                        If _sourceMatrix(r, 1) IsNot Nothing Then
                            ' This = test follows Option Compare Text, so the match with
                            ' _countMarker ignores letter case.
                            If _sourceMatrix.GetValue(r, 1).ToString = _countMarker Then
                                ' r - 1 is the number of rows above the matching row. Exit For
                                ' keeps the first match when the column holds more than one.
                                _connectRowCount = r - 1
                                Exit For
                            End If
                        End If
                    Next
                    ' Only the used-range wrapper is released here; _sourceSheet is still needed
                    ' to take the row block below.
                    _sourceRange.Dispose()

                    ' A count of 0 means either no marker was found or it sits in row 1, which
                    ' leaves an empty block. Both cases fail: the template sheet and
                    ' _sectionTopRange are disposed before False returns.
                    If _connectRowCount = 0 Then
                        _sectionTopRange.Dispose()
                        _sourceSheet.Dispose()
                        Return False
                    End If
                    ' Template rows 1 through _connectRowCount become the copy source. Its Height
                    ' drives the page-fit test that follows.
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    ' The sheet wrapper is disposed here, while _sourceRange, taken from it, is
                    ' still used below for Height and Copy and released at the end of the pass.
                    _sourceSheet.Dispose()

                    ' Reset on each pass so a break chosen for an earlier slot is not applied
                    ' again; 0 means no break.
                    _breakRow = 0
                    ' Page fit is judged by accumulated row height, not by row count. If the
                    ' current total plus this block would pass _rowPointPageMax, a break is
                    ' recorded at the block's first row. For example, total 700, block 60 and max
                    ' 740 give 760 > 740, so the break is recorded and the total restarts before
                    ' the block's 60 is added.
                    If _rowPointTotal + _sourceRange.Height > _rowPointPageMax Then
                        ' The break is only recorded here. It is set on the sheet after the block
                        ' has been pasted and its placeholders rewritten.
                        _breakRow = _nextPasteRow
                        ' The counter restarts at _rowTitlePoint rather than zero, so a page after
                        ' a break begins with that height already counted.
                        _rowPointTotal = _rowTitlePoint
                    End If

                    ' The destination spans exactly _connectRowCount whole rows from
                    ' _nextPasteRow, matching the source block row for row.
                    _targetRange = .Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    ' The template rows arrive with their "#" placeholder text still in place; the
                    ' next steps replace that text.
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    ' The range is narrowed to columns 1 to _pageEndCol, so only that width is
                    ' read into the matrix and written back.
                    _targetRange = .Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    ' Reading the block into _targetMatrix lets every placeholder be replaced in
                    ' memory, so the sheet is written once rather than once per cell.
                    _targetMatrix = _targetRange.Value
                    ' Conditional formats that came with the pasted rows go to
                    ' OffsetFormatConditionRows only when there are any. The wrapper is disposed
                    ' in either case.
                    Dim formats As Izumi.ExcelLateBinding.FormatConditions = _targetRange.FormatConditions()
                    If formats.Count > 0 Then
                        OffsetFormatConditionRows(formats)
                    End If
                    formats.Dispose()
                    formats = Nothing
                    ' Every cell of the narrowed block is visited. Only text starting with "#" is
                    ' treated as a placeholder; all other values are written back unchanged.
                    For r As Integer = 1 To _targetMatrix.GetLength(0)
                        For c As Integer = 1 To _targetMatrix.GetLength(1)
                            If _targetMatrix(r, c) IsNot Nothing Then
                                ' _chkStr is a shared field reused as scratch text for the current
                                ' cell.
                                _chkStr = _targetMatrix.GetValue(r, c).ToString
                                ' Only a leading "#" marks a placeholder. Once a cell qualifies,
                                ' though, the Replace below strips every "#" in it, not just the
                                ' first.
                                If _chkStr.StartsWith("#") Then
                                    ' Both locals restart for each placeholder. A code that
                                    ' matches no case therefore writes an empty string, clearing
                                    ' the cell instead of leaving its "#" text visible.
                                    Dim cellValue As String = ""
                                    Dim boolVal As Boolean = False
                                    ' The code is the cell text with every "#" removed (start 1,
                                    ' count -1 means all occurrences), converted by
                                    ' ConvertValue.ToInt and cast to CellKeySecure10_1. For
                                    ' example, "#12" gives 12.
                                    Select Case CType(ConvertValue.ToInt(Replace(_chkStr, "#", "", 1, -1, CompareMethod.Text)), CellKeySecure10_1)
                                        ' The 階 code writes the text stored for this slot in
                                        ' floorDic, as entered in the design.
                                        Case CellKeySecure10_1.階
                                            cellValue = floorDicpair.Value
                                        ' Every flag case below uses the slot key 1 to 5 to pick
                                        ' the design key for the same slot, so slot 3 reads only
                                        ' 3層 keys. The result is read with GetBoolValue.
                                        Case CellKeySecure10_1.区分ａ対策あり
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_侵入防止)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_侵入防止)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_侵入防止)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_侵入防止)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分a_侵入防止)
                                            End Select
                                            ' In this and every other non-FIX窓 case, a true flag
                                            ' prints ■ and a false one prints □.
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ａ雨戸等
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_雨戸等)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_雨戸等)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_雨戸等)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_雨戸等)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分a_雨戸等)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ａその他
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_その他)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_その他)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_その他)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_その他)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分a_その他)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        ' The 該当なし code reads the 開口部無し key, so codes and keys are
                                        ' not paired by name; each pairing is fixed by hand in its
                                        ' case.
                                        Case CellKeySecure10_1.区分ａ該当なし
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_開口部無し)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_開口部無し)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_開口部無し)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_開口部無し)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分a_開口部無し)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")

                                        ' The ｂ codes read the 区分b1 keys, while the ｂ2 codes
                                        ' further down read 区分b2. The enum names and the key names
                                        ' differ here too.
                                        Case CellKeySecure10_1.区分ｂ対策あり
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_侵入防止)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_侵入防止)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_侵入防止)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_侵入防止)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b1_侵入防止)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂ雨戸等
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_雨戸等)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_雨戸等)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_雨戸等)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_雨戸等)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b1_雨戸等)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂその他
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_その他)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_その他)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_その他)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_その他)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b1_その他)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂ該当なし
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_開口部無し)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_開口部無し)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_開口部無し)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_開口部無し)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b1_開口部無し)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        ' FIX窓 is the one code per group whose output is inverted:
                                        ' a true ＦＩＸ窓有 flag prints □ and a false one prints ■.
                                        Case CellKeySecure10_1.区分ｂFIX窓
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_ＦＩＸ窓有)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_ＦＩＸ窓有)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_ＦＩＸ窓有)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_ＦＩＸ窓有)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b1_ＦＩＸ窓有)
                                            End Select
                                            ' Example: slot 2 with 2層_区分b1_ＦＩＸ窓有 true writes □;
                                            ' the same flag false writes ■.
                                            cellValue = If(boolVal = True, "□", "■")

                                        ' The ｃ group mirrors the ｂ group code for code, reading
                                        ' the 区分c keys.
                                        Case CellKeySecure10_1.区分ｃ対策あり
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_侵入防止)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_侵入防止)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_侵入防止)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_侵入防止)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分c_侵入防止)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｃ雨戸等
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_雨戸等)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_雨戸等)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_雨戸等)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_雨戸等)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分c_雨戸等)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｃその他
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_その他)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_その他)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_その他)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_その他)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分c_その他)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｃ該当なし
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_開口部無し)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_開口部無し)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_開口部無し)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_開口部無し)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分c_開口部無し)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｃFIX窓
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_ＦＩＸ窓有)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_ＦＩＸ窓有)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_ＦＩＸ窓有)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_ＦＩＸ窓有)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分c_ＦＩＸ窓有)
                                            End Select
                                            ' Inverted like the ｂ FIX窓 case, so a true flag gives
                                            ' □.
                                            cellValue = If(boolVal = True, "□", "■")

                                        ' A slot key outside 1 to 5 would match no inner Case and
                                        ' leave boolVal False, printing □, or ■ for the FIX窓
                                        ' codes. The keys collected above never go outside that
                                        ' range.
                                        Case CellKeySecure10_1.区分ｂ2対策あり
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_侵入防止)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_侵入防止)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_侵入防止)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_侵入防止)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b2_侵入防止)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂ2雨戸等
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_雨戸等)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_雨戸等)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_雨戸等)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_雨戸等)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b2_雨戸等)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂ2その他
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_その他)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_その他)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_その他)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_その他)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b2_その他)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂ2該当なし
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_開口部無し)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_開口部無し)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_開口部無し)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_開口部無し)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b2_開口部無し)
                                            End Select
                                            cellValue = If(boolVal = True, "■", "□")
                                        Case CellKeySecure10_1.区分ｂ2FIX窓
                                            Select Case floorDicpair.Key
                                                Case 1
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_ＦＩＸ窓有)
                                                Case 2
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_ＦＩＸ窓有)
                                                Case 3
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_ＦＩＸ窓有)
                                                Case 4
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_ＦＩＸ窓有)
                                                Case 5
                                                    boolVal = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.併用防犯_出入口階以外住戸_5層_区分b2_ＦＩＸ窓有)
                                            End Select
                                            ' Same inversion as the other FIX窓 codes.
                                            cellValue = If(boolVal = True, "□", "■")

                                    End Select
                                    ' The chosen text replaces the placeholder in the in-memory
                                    ' matrix only; the sheet is untouched until the whole block is
                                    ' done.
                                    _targetMatrix.SetValue(cellValue, r, c)
                                End If
                            End If
                        Next
                    Next
                    ' One assignment writes the whole rewritten block back into the output sheet.
                    _targetRange.Value = _targetMatrix

                    ' The recorded break is set now on the block's first row. The inner With
                    ' addresses that row, and the row wrapper is disposed inside it.
                    If _breakRow <> 0 Then
                        With .Rows(_breakRow)
                            .PageBreak = Range.XlPageBreak.xlPageBreakManual
                            .Dispose()
                        End With
                    End If
                    ' The page-height counter grows by the pasted block's height whether or not a
                    ' break was set, so the next slot's fit test includes this block.
                    _rowPointTotal += _targetRange.Height
                    ' The next block starts directly below this one. For example, a 5-row block
                    ' pasted at row 40 moves _nextPasteRow to 45.
                    _nextPasteRow += _connectRowCount

                    ' This slot's matrices and wrappers are released before the next pass reuses
                    ' the same fields.
                    _targetMatrix = Nothing
                    _targetRange.Dispose()
                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()

                End With
            Next

            ' Reached only after every collected slot has been pasted and its placeholders filled.
            Return True
        End Function


#End Region

    End Class

End Namespace

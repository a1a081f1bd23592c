Option Compare Text

#Region "Imports"
Imports ZALRETRA.DocumentObjects
Imports Belsara.ExcelUtilitys
Imports Belsara.MessageBoxs
Imports Belsara.PrintDocumentObjects.PrintDocumentExportBase
Imports Belsara.Utilitys
Imports Izumi.ExcelLateBinding

#End Region
Namespace Belsara.PrintDocumentObjects

    ''' <summary>
    ''' 書類作成報告書
    ''' </summary>
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region " メンバー定義 "

        'カウントマーカー

#End Region

#Region "書類-火器設置届"
        ''' <summary>
        ''' 書類-火器設置届
        ''' </summary>
        Private Function connectDetachedFire(ByVal tempWorks As WorkSheets) As Boolean
            '保存値
            Dim targetSheet As WorkSheet = _targetSheet
            ' Appends the section title row and then one filled block for each selected item, in
            ' the order 2_1, 2_4, 2_5, 2_6, starting at _nextPasteRow. With no item selected the
            ' sheet is left untouched and True is still returned.
            Dim setumei As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1)
            Dim keiryu As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4)
            Dim kaitou As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5)
            Dim gijyutu As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6)
            ' The title template is looked up only when at least one item is selected, so a
            ' document with all four flags False never reads tempWorks, never measures a title row
            ' and returns True with _nextPasteRow and _rowPointTotal unchanged.
            If (setumei = True OrElse keiryu = True OrElse kaitou = True OrElse gijyutu = True) Then
                '対象シートの列幅を取得する(A4計算用)
                _findStr = "+" & 20.ToString
                ' Template sheets are matched by name suffix in dictionary order, and the first
                ' match wins. The leading "+" keeps "+20" from matching a name ending in "120".
                ' The Nothing test after the loop relies on _sourceSheet being Nothing before the
                ' search starts.
                For Each sitem As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                    If (sitem.Value.EndsWith(_findStr) = True) Then
                        ' The dictionary key is passed straight to tempWorks.Item to fetch the
                        ' sheet whose name matched.
                        _sourceSheet = tempWorks.Item(sitem.Key)
                        Exit For
                    End If
                Next
                ' A missing template sheet or an empty block ends the whole section with False,
                ' and blocks already pasted stay on the sheet.
                If (_sourceSheet Is Nothing = True) Then
                    Return False
                End If
                ' Only row 1 of the "+20" sheet is kept as the section title. Its height is cached
                ' in _sectionTopPoint so that whichever block pastes the title can include it in
                ' its fit test.
                _sectionTopRange = _sourceSheet.Rows(1)
                _sectionTopPoint = _sectionTopRange.Height
                ' The sheet is released while the row range taken from it is still held. Resetting
                ' _sourceSheet to Nothing lets the next suffix search report a missing template
                ' correctly.
                _sourceSheet.Dispose()
                _sourceSheet = Nothing

                ' 2_1 is the first block in the order, so when it is selected it always pastes the
                ' title row itself.
                If setumei = True Then
                    _findStr = "+" & 21.ToString
                    For Each sitem As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                        If (sitem.Value.EndsWith(_findStr) = True) Then
                            _sourceSheet = tempWorks.Item(sitem.Key)
                            Exit For
                        End If
                    Next
                    If (_sourceSheet Is Nothing = True) Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If
                    ' UsedRange.Value is read in one call into a 1-based two-dimensional array.
                    ' Only column 1 of it is scanned for the marker.
                    _sourceRange = _sourceSheet.UsedRange
                    _sourceMatrix = _sourceRange.Value

                    ' The block ends on the row above the first column-1 cell that equals the
                    ' count marker. For example, a marker in row 12 gives 11 rows. A marker in row
                    ' 1, or no marker at all, leaves 0 and fails.
                    _connectRowCount = 0
                    For rowidx As Integer = 1 To _sourceMatrix.GetLength(0)
                        ' AndAlso keeps ToString from running on empty cells, which come back as
                        ' Nothing. Under Option Compare Text the = comparison with _countMarker
                        ' ignores case.
                        If (_sourceMatrix(rowidx, 1) Is Nothing = False AndAlso _sourceMatrix.GetValue(rowidx, 1).ToString = _countMarker) Then
                            _connectRowCount = rowidx - 1
                            Exit For
                        End If
                    Next
                    ' The UsedRange object is released before the copy range is redefined. The
                    ' sheet itself stays open because Rows is read from it next.
                    _sourceRange.Dispose()
                    If (_connectRowCount = 0) Then
                        _sectionTopRange.Dispose()
                        _sourceSheet.Dispose()
                        Return False
                    End If

                    '上記で求めた行数で定義し直し(A1始まり,任意列)
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    ' The sheet is released once the row range is defined. _sourceRange is still
                    ' used for the height test and the copy.
                    _sourceSheet.Dispose()

                    ' A _breakRow of 0 means no manual break for this block. Any other value is
                    ' the output row where the new page must begin.
                    _breakRow = 0
                    ' The title and the block are measured together, so the title never sits alone
                    ' at the foot of a page. For example, 700 used + 20 title + 120 block = 840,
                    ' which is more than an 800 page maximum. The break then goes on the title row
                    ' and the total restarts from the title point.
                    If (_rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax) Then
                        _breakRow = _nextPasteRow
                        _rowPointTotal = _rowTitlePoint
                    End If

                    'セクションタイトル
                    _targetRange = targetSheet.Rows(_nextPasteRow)
                    _sectionTopRange.Copy(_targetRange)
                    ' The break is set on the row that now holds the title, so the title heads the
                    ' new page together with its block.
                    If (_breakRow <> 0) Then
                        With targetSheet.Rows(_breakRow)
                            .PageBreak = Range.XlPageBreak.xlPageBreakManual
                            .Dispose()
                        End With
                    End If
                    ' The title height is added after any page reset. On a new page the total
                    ' therefore becomes the title point plus the section title height.
                    _rowPointTotal += _sectionTopPoint
                    _nextPasteRow += 1
                    ' The title range is released after its first paste; later blocks paste it
                    ' only when no earlier block did.
                    _sectionTopRange.Dispose()
                    _targetRange.Dispose()

                    'データ領域
                    _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    ' Copy brings the block's contents and formats. Placeholders are replaced
                    ' afterwards by reading the pasted cells back from the output sheet.
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    ' Only columns up to _pageEndCol are read, so placeholders to the right of
                    ' that column are left as they are.
                    _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    _targetMatrix = _targetRange.Value

                    ' This step is skipped when the pasted block carries no conditional formats.
                    Using conditions As FormatConditions = _targetRange.FormatConditions()
                        ' The Using block disposes the collection whether or not it is passed on.
                        If (conditions.Count > 0) Then
                            OffsetFormatConditionRows(conditions)
                        End If
                    End Using

                    ' Every cell that starts with "#" is a placeholder whose number is a
                    ' CellKeyFire key. All of them are overwritten, and keys this block does not
                    ' handle become blank.
                    For rowidx As Integer = 1 To _targetMatrix.GetLength(0)
                        For colidx As Integer = 1 To _targetMatrix.GetLength(1)
                            ' Empty cells are skipped, so only cells holding text or numbers reach
                            ' ToString.
                            If (_targetMatrix(rowidx, colidx) Is Nothing = False) Then
                                _chkStr = _targetMatrix.GetValue(rowidx, colidx).ToString
                                If (_chkStr.StartsWith("#") = True) Then
                                    ' Every "#" is removed before conversion, so "#3" gives key 3.
                                    Dim keycode As CellKeyFire = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                                    Dim retValue As Integer = -1
                                    ' retStr starts empty, so any placeholder key other than 等級
                                    ' writes a blank into its cell.
                                    Dim retStr As String = ""

                                    If (keycode = CellKeyFire.等級) Then
                                        ' The grade is written as plain integer text. For example,
                                        ' grade 3 gives "3".
                                        retValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_1)
                                        retStr &= retValue.ToString
                                    End If
                                    _targetMatrix.SetValue(retStr, rowidx, colidx)
                                End If
                            End If
                        Next
                    Next
                    ' The filled matrix is written back in one assignment over the same range it
                    ' was read from.
                    _targetRange.Value = _targetMatrix
                    ' The height is read from the filled range, which covers the block's rows up
                    ' to _pageEndCol. The next block starts directly below it.
                    _rowPointTotal += _targetRange.Height
                    _nextPasteRow += _connectRowCount
                    _targetMatrix = Nothing
                    _targetRange.Dispose()

                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()
                    ' Resetting _sourceSheet lets the next item's suffix search detect a missing
                    ' template.
                    _sourceSheet = Nothing
                End If

                ' 2_4 pastes the title row only when 2_1 did not already do so.
                If keiryu = True Then
                    _findStr = "+" & 22.ToString
                    For Each sitem As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                        If (sitem.Value.EndsWith(_findStr) = True) Then
                            _sourceSheet = tempWorks.Item(sitem.Key)
                            Exit For
                        End If
                    Next
                    If (_sourceSheet Is Nothing = True) Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If
                    _sourceRange = _sourceSheet.UsedRange
                    _sourceMatrix = _sourceRange.Value

                    _connectRowCount = 0
                    For rowidx As Integer = 1 To _sourceMatrix.GetLength(0)
                        If (_sourceMatrix(rowidx, 1) Is Nothing = False AndAlso _sourceMatrix.GetValue(rowidx, 1).ToString = _countMarker) Then
                            ' As in 2_1, a marker in row 1 or no marker at all leaves the count at
                            ' 0.
                            _connectRowCount = rowidx - 1
                            Exit For
                        End If
                    Next
                    _sourceRange.Dispose()
                    If (_connectRowCount = 0) Then
                        _sectionTopRange.Dispose()
                        _sourceSheet.Dispose()
                        Return False
                    End If

                    '上記で求めた行数で定義し直し(A1始まり,任意列)
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    ' Only the first selected item carries the title row, so the title height
                    ' counts here only when 2_1 is not selected.
                    Dim tempPoint As Single = If(setumei = True, _sourceRange.Height, _sectionTopPoint + _sourceRange.Height)

                    _breakRow = 0
                    ' For example, with 2_1 selected, 700 used + 120 block = 820 is more than an
                    ' 800 maximum. The break then falls on this block's first row, with no title
                    ' above it.
                    If (_rowPointTotal + tempPoint > _rowPointPageMax) Then
                        _breakRow = _nextPasteRow
                        _rowPointTotal = _rowTitlePoint
                    End If
                    ' When the title is pasted here, _breakRow already points at the title's row,
                    ' because both were taken from _nextPasteRow before it moved.
                    If setumei = False Then
                        'セクションタイトル
                        _targetRange = targetSheet.Rows(_nextPasteRow)
                        _sectionTopRange.Copy(_targetRange)
                        _rowPointTotal += _sectionTopPoint
                        _nextPasteRow += 1
                        _sectionTopRange.Dispose()
                        _targetRange.Dispose()
                    End If

                    'データ領域
                    _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    _targetMatrix = _targetRange.Value

                    Using conditions As FormatConditions = _targetRange.FormatConditions()
                        If (conditions.Count > 0) Then
                            OffsetFormatConditionRows(conditions)
                        End If
                    End Using
                    ' The 2_4 value is read as four digits, one per checkbox, where "1" means
                    ' checked. For example, 1010 gives バルコニー ■, 避難器具 □, その他 ■ and 該当なし □.
                    Dim retValue As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_4)
                    ' Padding gives at least four characters, one per checkbox. For example, 11
                    ' gives "0011", which checks その他 and 該当なし and leaves バルコニー and 避難器具 empty.
                    Dim retStr As String = retValue.ToString("0000")
                    For rowidx As Integer = 1 To _targetMatrix.GetLength(0)
                        For colidx As Integer = 1 To _targetMatrix.GetLength(1)
                            If (_targetMatrix(rowidx, colidx) Is Nothing = False) Then
                                _chkStr = _targetMatrix.GetValue(rowidx, colidx).ToString
                                If (_chkStr.StartsWith("#") = True) Then
                                    Dim keycode As CellKeyFire = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                                    ' Unknown keys in this block get an empty box instead of a
                                    ' blank cell.
                                    Dim chk As String = "□"
                                    ' Each checkbox key reads one character of retStr. Mid
                                    ' positions are 1-based, so position 1 is the thousands digit
                                    ' (バルコニー) and position 4 is the ones digit (該当なし).
                                    Select Case keycode
                                        Case CellKeyFire.該当なし
                                            If retStr.Length >= 4 Then
                                                chk = If(Mid(retStr, 4, 1) = "1", "■", "□")
                                            Else
                                                chk = If(retStr = 91, "■", "□")
                                            End If

                                        Case CellKeyFire.その他
                                            If retStr.Length >= 4 Then
                                                chk = If(Mid(retStr, 3, 1) = "1", "■", "□")
                                            End If

                                        Case CellKeyFire.避難器具
                                            If retStr.Length >= 4 Then
                                                chk = If(Mid(retStr, 2, 1) = "1", "■", "□")
                                            End If

                                        Case CellKeyFire.バルコニー
                                            If retStr.Length >= 4 Then
                                                chk = If(Mid(retStr, 1, 1) = "1", "■", "□")
                                            End If
                                    End Select
                                    ' Every placeholder in this block is overwritten with a box
                                    ' character, so none of them ends up blank.
                                    _targetMatrix.SetValue(chk, rowidx, colidx)
                                End If
                            End If
                        Next
                    Next
                    _targetRange.Value = _targetMatrix
                    ' The break row is the block's first row, or the title row when a title was
                    ' pasted just above the block.
                    If (_breakRow <> 0) Then
                        With targetSheet.Rows(_breakRow)
                            .PageBreak = Range.XlPageBreak.xlPageBreakManual
                            .Dispose()
                        End With
                    End If
                    _rowPointTotal += _targetRange.Height
                    ' The next block, or the next section, starts right below this block's last
                    ' row.
                    _nextPasteRow += _connectRowCount
                    _targetMatrix = Nothing
                    _targetRange.Dispose()

                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()
                    ' _sourceSheet is left Nothing so the 2_5 search starts from an empty
                    ' reference.
                    _sourceSheet = Nothing
                End If

                ' 2_5 pastes the title only when neither 2_1 nor 2_4 ran.
                If kaitou = True Then
                    _findStr = "+" & 23.ToString
                    For Each sitem As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                        If (sitem.Value.EndsWith(_findStr) = True) Then
                            _sourceSheet = tempWorks.Item(sitem.Key)
                            Exit For
                        End If
                    Next
                    If (_sourceSheet Is Nothing = True) Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If
                    _sourceRange = _sourceSheet.UsedRange
                    _sourceMatrix = _sourceRange.Value

                    ' The block length is recounted from this template's own marker. Blocks are
                    ' never assumed to share a length.
                    _connectRowCount = 0
                    For rowidx As Integer = 1 To _sourceMatrix.GetLength(0)
                        If (_sourceMatrix(rowidx, 1) Is Nothing = False AndAlso _sourceMatrix.GetValue(rowidx, 1).ToString = _countMarker) Then
                            _connectRowCount = rowidx - 1
                            Exit For
                        End If
                    Next
                    _sourceRange.Dispose()
                    If (_connectRowCount = 0) Then
                        _sectionTopRange.Dispose()
                        _sourceSheet.Dispose()
                        Return False
                    End If

                    '上記で求めた行数で定義し直し(A1始まり,任意列)
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    ' The title height counts only when neither 2_1 nor 2_4 was selected, because
                    ' the title is pasted once.
                    Dim tempPoint As Single = If(setumei = True Or keiryu = True, _sourceRange.Height, _sectionTopPoint + _sourceRange.Height)

                    _breakRow = 0
                    ' For example, with 2_4 already on the page, 650 used + 200 block = 850 is
                    ' more than an 800 maximum, so this block opens the next page.
                    If (_rowPointTotal + tempPoint > _rowPointPageMax) Then
                        _breakRow = _nextPasteRow
                        _rowPointTotal = _rowTitlePoint
                    End If
                    ' This condition matches the one in tempPoint, so the title is counted only
                    ' when it is actually pasted.
                    If setumei = False AndAlso keiryu = False Then
                        'セクションタイトル
                        _targetRange = targetSheet.Rows(_nextPasteRow)
                        _sectionTopRange.Copy(_targetRange)
                        _rowPointTotal += _sectionTopPoint
                        _nextPasteRow += 1
                        _sectionTopRange.Dispose()
                        _targetRange.Dispose()
                    End If

                    'データ領域
                    _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    _targetMatrix = _targetRange.Value

                    Using conditions As FormatConditions = _targetRange.FormatConditions()
                        If (conditions.Count > 0) Then
                            OffsetFormatConditionRows(conditions)
                        End If
                    End Using

                    ' A value of 91 marks the item as not applicable: the grade cell stays blank
                    ' and 該当なし is checked.
                    Dim retValue As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_5)
                    ' For example, grade 3 writes "3" into the grade cell and □ into 該当なし, and
                    ' grade 91 leaves the grade blank and writes ■.
                    For rowidx As Integer = 1 To _targetMatrix.GetLength(0)
                        For colidx As Integer = 1 To _targetMatrix.GetLength(1)
                            If (_targetMatrix(rowidx, colidx) Is Nothing = False) Then
                                _chkStr = _targetMatrix.GetValue(rowidx, colidx).ToString
                                If (_chkStr.StartsWith("#") = True) Then
                                    Dim keycode As CellKeyFire = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                                    Dim retStr As String = ""
                                    Select Case keycode
                                        Case CellKeyFire.等級
                                            If retValue <> 91 Then
                                                retStr = retValue.ToString
                                            End If
                                        Case CellKeyFire.該当なし
                                            retStr = If(retValue = 91, "■", "□")
                                    End Select
                                    ' Keys not listed in this Select, such as a checkbox key used
                                    ' by 2_4, are written back as blank.
                                    _targetMatrix.SetValue(retStr, rowidx, colidx)
                                End If
                            End If
                        Next
                    Next
                    _targetRange.Value = _targetMatrix
                    If (_breakRow <> 0) Then
                        With targetSheet.Rows(_breakRow)
                            .PageBreak = Range.XlPageBreak.xlPageBreakManual
                            .Dispose()
                        End With
                    End If
                    ' As in the earlier blocks, the filled range's height moves the page total,
                    ' and _connectRowCount moves the paste row.
                    _rowPointTotal += _targetRange.Height
                    _nextPasteRow += _connectRowCount
                    _targetMatrix = Nothing
                    _targetRange.Dispose()

                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()
                    _sourceSheet = Nothing
                End If

                ' For 2_6 the template is chosen at run time from the evaluation method rather
                ' than being fixed.
                If (gijyutu = True) Then
                    ' The ones digit of 評価方法2_6 picks the template: 1 uses "+25" and any other
                    ' digit uses "+24". For example, 0001 gives "+25" and 0010 gives "+24".
                    Dim tempStr As String = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法2_6).ToString("0000")
                    ' After "0000" padding the string always has at least four characters, so
                    ' _findStr is always replaced before the search below. It never keeps the
                    ' "+23" from the previous block.
                    If (tempStr.Length >= 4) Then
                        If (Mid(tempStr, 4, 1) = "1") Then
                            _findStr = "+" & 25.ToString
                        Else
                            _findStr = "+" & 24.ToString
                        End If
                    End If

                    ' The search uses whichever of the two suffixes was just chosen. A missing
                    ' "+24" or "+25" sheet ends the section with False.
                    For Each sitem As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                        If (sitem.Value.EndsWith(_findStr) = True) Then
                            _sourceSheet = tempWorks.Item(sitem.Key)
                            Exit For
                        End If
                    Next
                    If (_sourceSheet Is Nothing = True) Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If
                    _sourceRange = _sourceSheet.UsedRange
                    _sourceMatrix = _sourceRange.Value

                    _connectRowCount = 0
                    For rowidx As Integer = 1 To _sourceMatrix.GetLength(0)
                        If (_sourceMatrix(rowidx, 1) Is Nothing = False AndAlso _sourceMatrix.GetValue(rowidx, 1).ToString = _countMarker) Then
                            _connectRowCount = rowidx - 1
                            Exit For
                        End If
                    Next
                    _sourceRange.Dispose()
                    ' An empty 2_6 template fails the whole section, even though blocks 2_1 to 2_5
                    ' may already be on the sheet.
                    If (_connectRowCount = 0) Then
                        _sectionTopRange.Dispose()
                        _sourceSheet.Dispose()
                        Return False
                    End If

                    '上記で求めた行数で定義し直し(A1始まり,任意列)
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    ' The title height counts only when none of 2_1, 2_4 and 2_5 was selected.
                    Dim tempPoint As Single = If(setumei = True Or keiryu = True Or kaitou = True, _sourceRange.Height, _sectionTopPoint + _sourceRange.Height)

                    _breakRow = 0
                    ' For example, with nothing selected before 2_6: 600 used + 20 title + 220
                    ' block = 840 is more than an 800 maximum. The title and the block then move
                    ' together to the next page.
                    If (_rowPointTotal + tempPoint > _rowPointPageMax) Then
                        _breakRow = _nextPasteRow
                        _rowPointTotal = _rowTitlePoint
                    End If
                    ' The title is pasted here only when 2_6 is the sole selected item.
                    If setumei = False AndAlso keiryu = False AndAlso kaitou = False Then
                        'セクションタイトル
                        _targetRange = targetSheet.Rows(_nextPasteRow)
                        _sectionTopRange.Copy(_targetRange)
                        _rowPointTotal += _sectionTopPoint
                        _nextPasteRow += 1
                        _sectionTopRange.Dispose()
                        _targetRange.Dispose()
                    End If

                    'データ領域
                    _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    ' The read-back range matches the rows just pasted. Columns past _pageEndCol
                    ' keep whatever the template held.
                    _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    _targetMatrix = _targetRange.Value

                    Using conditions As FormatConditions = _targetRange.FormatConditions()
                        If (conditions.Count > 0) Then
                            OffsetFormatConditionRows(conditions)
                        End If
                    End Using

                    ' As in the 2_5 block, 91 leaves the grade blank and checks 該当なし.
                    Dim retValue As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_6)
                    For rowidx As Integer = 1 To _targetMatrix.GetLength(0)
                        For colidx As Integer = 1 To _targetMatrix.GetLength(1)
                            If (_targetMatrix(rowidx, colidx) Is Nothing = False) Then
                                _chkStr = _targetMatrix.GetValue(rowidx, colidx).ToString
                                If (_chkStr.StartsWith("#") = True) Then
                                    Dim keycode As CellKeyFire = ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                                    Dim retStr As String = ""
                                    Select Case keycode
                                        Case CellKeyFire.等級
                                            If retValue <> 91 Then
                                                retStr = retValue.ToString
                                            End If
                                        Case CellKeyFire.該当なし
                                            retStr = If(retValue = 91, "■", "□")
                                        ' Only this block fills the certificate key. In 2_4 the
                                        ' same key would become □, and in 2_1 and 2_5 it would be
                                        ' blank.
                                        Case CellKeyFire.認証番号2_6
                                            ' The certificate number falls back to 認定書番号2_6_2 only
                                            ' when 認定書番号2_6_1 is empty.
                                            retStr = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_1)
                                            ' When both certificate numbers are empty, the cell is
                                            ' written blank.
                                            If retStr = "" Then
                                                retStr = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号2_6_2)
                                            End If
                                    End Select
                                    _targetMatrix.SetValue(retStr, rowidx, colidx)
                                End If
                            End If
                        Next
                    Next
                    _targetRange.Value = _targetMatrix
                    ' The break is set only after the placeholders are written back, as in the
                    ' other blocks. The row it uses was fixed before any paste.
                    If (_breakRow <> 0) Then
                        With targetSheet.Rows(_breakRow)
                            .PageBreak = Range.XlPageBreak.xlPageBreakManual
                            .Dispose()
                        End With
                    End If
                    ' The page total now includes the last block, so a following section measures
                    ' its fit from here.
                    _rowPointTotal += _targetRange.Height
                    _nextPasteRow += _connectRowCount
                    _targetMatrix = Nothing
                    _targetRange.Dispose()

                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()
                    ' After the last block _sourceSheet is left Nothing, so a later section's
                    ' suffix search starts from an empty reference.
                    _sourceSheet = Nothing
                End If
            End If
            ' This clears only the local copy; _targetSheet keeps its reference.
            targetSheet = Nothing
            ' True is returned whether none or all four blocks were pasted. Every False exit above
            ' leaves the blocks pasted before it in place.
            Return True
        End Function

#End Region

    End Class
End Namespace

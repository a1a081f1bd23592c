' Appends the 3-3B-b, 4-1 and 4-2/4-3 sections to the report worksheet by copying prepared rows
' from temporary sheets, each picked out of _tempSheetNameDic by a "+number" name suffix. Each
' function takes row 1 of a heading sheet, counts the body rows of a section sheet up to the
' _countMarker row, and pastes the heading and then the body at _nextPasteRow. The shared fields
' _nextPasteRow and _rowPointTotal carry the paste position and the used page height from one call
' to the next. So each section lands right below the previous one, and a manual page break is set
' when the next block would pass _rowPointPageMax. After pasting, cells whose text starts with "#"
' are replaced by grades or certificate numbers from the document's measurement values, and Option
' Compare Text makes the = and Select Case string tests here case-insensitive.
Option Compare Text

Imports Belsara.DocumentObjects
Imports Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects
Partial Public Class PrintDocumentOfConstructionReport
    Inherits PrintDocumentExportBase

#Region "定数"
#End Region

#Region "メンバー"
#End Region

#Region "3-3B-b"


    ''' <summary>
    ''' 3-3B-bをページにつなげる
    ''' </summary>
    Private Function connectDegradation(ByVal tempWorks As WorkSheets) As Boolean
        Dim sheet As WorkSheet = Me._targetSheet
        '止水性能低下の有無用の一時シートを取得
        Me._findStr = "+" & 30.ToString
        ' Finds the heading sheet as the first dictionary entry whose name ends with "+30"; the
        ' entry's key is the index into tempWorks. The Nothing check below only catches a miss if
        ' _sourceSheet is already Nothing when the function is entered.
        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        If _sourceSheet Is Nothing Then
            Return False
        End If
        '見出し行挿入
        Me._sectionTopRange = Me._sourceSheet.Rows(1)
        ' The heading height in points is kept so the fit test can count heading and body
        ' together. The heading sheet is released at once because only the row range is needed
        ' from it.
        Me._sectionTopPoint = Me._sectionTopRange.Height
        Me._sourceSheet.Dispose()
        Me._sourceSheet = Nothing

        '低下ありかどうか
        Dim degOccurence As Boolean = False
        ' ToString("0000") pads to at least four digits, so Mid can always read a fourth
        ' character. For example, 1 gives "0001" and counts as degradation, while 10 gives "0010"
        ' and does not.
        Dim evalStr As String = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.評価方法3_1).ToString("0000")
        If evalStr.Length >= 4 AndAlso Mid(evalStr, 4, 1) = "1" Then degOccurence = True

        '木造・鉄骨造
        Me._findStr = "+"
        ' Picks the body sheet suffix. Wood uses +31 without degradation or +32 with it, and steel
        ' uses +33 or +34. RC uses +34, and only when there is degradation. Any other type leaves
        ' the bare "+" as the suffix.
        Select Case _document.Overview.GetConstructionType()
            Case ConstructionTypes.木造
                Me._findStr &= If(Not degOccurence, 31.ToString, 32.ToString)
            Case ConstructionTypes.S造
                Me._findStr &= If(Not degOccurence, 33.ToString, 34.ToString)
            Case ConstructionTypes.RC造
                ' RC without degradation pastes nothing but still returns True, and zeroing
                ' _sectionTopPoint leaves no heading height behind.
                If degOccurence = False Then
                    '低下なしの場合はRC造では該当実現が無いため処理を抜ける
                    Me._sectionTopRange.Dispose()
                    Me._sectionTopPoint = 0
                    Return True
                End If
                '止水性能低下ありの＊＊をサーチ文字列に連結
                Me._findStr &= 34.ToString
        End Select

        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        ' The heading range is released on this early exit too, because it was taken before this
        ' search.
        If _sourceSheet Is Nothing Then
            Me._sectionTopRange.Dispose()
            Return False
        End If
        '連結対象レンジの最終行を取得
        Me._sourceRange = _sourceSheet.UsedRange
        Me._sourceMatrix = CType(_sourceRange.Value, Object(,))
        Me._connectRowCount = 0
        ' Counts body rows by finding the first row whose column 1 text equals _countMarker, so a
        ' marker in row 6 yields 5 rows. A marker in row 1, or no marker at all, leaves 0 and the
        ' section is abandoned with False.
        For rowCnt As Integer = 1 To _sourceMatrix.GetLength(0)
            If Me._sourceMatrix(rowCnt, 1) IsNot Nothing Then
                If _sourceMatrix.GetValue(rowCnt, 1).ToString = _countMarker Then
                    Me._connectRowCount = rowCnt - 1
                    Exit For
                End If
            End If
        Next
        Me._sourceRange.Dispose()
        If _connectRowCount = 0 Then
            Me._sectionTopRange.Dispose()
            _sourceSheet.Dispose()
            Return False
        End If
        ' Only the rows above the marker are copied, so the marker row never reaches the report.
        Me._sourceRange = _sourceSheet.Rows(1, _connectRowCount)
        _sourceSheet.Dispose()
        '現在ページに収まるか確認
        Me._breakRow = 0
        ' If heading plus body would push the page past _rowPointPageMax, the break goes on the
        ' heading row so both start the new page together. For example, 700 used + 20 + 100
        ' against a max of 780 triggers a break, and the total then restarts from _rowTitlePoint
        ' rather than zero.
        If Me._rowPointTotal + _sectionTopPoint + Me._sourceRange.Height > Me._rowPointPageMax Then
            Me._breakRow = Me._nextPasteRow
            Me._rowPointTotal = Me._rowTitlePoint
        End If
        Me._targetRange = sheet.Rows(Me._nextPasteRow)
        ' The heading always takes exactly one row, hence the single-row step of _nextPasteRow.
        Me._sectionTopRange.Copy(Me._targetRange)
        Me._rowPointTotal += _sectionTopPoint : Me._nextPasteRow += 1
        Me._sectionTopRange.Dispose() : Me._targetRange.Dispose()

        Me._targetRange = sheet.Rows(Me._nextPasteRow, Me._nextPasteRow + Me._connectRowCount - 1)
        Me._sourceRange.Copy(Me._targetRange)
        Me._targetRange.Dispose()

        '全セルを確認して今回の書類に対する設定を行う
        Me._targetRange = sheet.Range(Me._nextPasteRow, 1, Me._nextPasteRow + Me._connectRowCount - 1, Me._pageEndCol)
        Me._targetMatrix = CType(_targetRange.Value, Object(,))
        Dim fcs As FormatConditions = Me._targetRange.FormatConditions
        ' OffsetFormatConditionRows is only called when the pasted rows carry conditional formats.
        If fcs.Count > 0 Then
            Me.OffsetFormatConditionRows(fcs)
        End If
        fcs.Dispose()

        '等級の記入
        Dim rank As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級3_1)
        ' Every cell whose text starts with "#" is treated as a token and overwritten. Known keys
        ' get their value, and any other "#" token is cleared to an empty string.
        For objRow As Integer = 1 To _targetMatrix.GetLength(0)
            For objCol As Integer = 1 To _targetMatrix.GetLength(1)
                If _targetMatrix(objRow, objCol) IsNot Nothing Then
                    _chkStr = _targetMatrix.GetValue(objRow, objCol).ToString
                    If _chkStr.StartsWith("#") Then
                        Dim objStr As String = ""
                        Select Case _chkStr
                            Case RankCellKey  '保証等級
                                objStr = rank.ToString
                            Case CertificateNumberCellKey '認定書番号
                                ' The certificate number falls back through 3_1_1, 3_1_2, 3_1_3
                                ' and 3_1_4 and takes the first non-empty one. If all four are
                                ' empty, the cell is left blank.
                                objStr = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_1)
                                If objStr = "" Then objStr = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_2)
                                If objStr = "" Then objStr = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_3)
                                If objStr = "" Then objStr = _document.Mearsurement.GetValue(DocumentMeasurementKeys.認定書番号3_1_4)
                        End Select
                        _targetMatrix.SetValue(objStr, objRow, objCol)
                    End If
                End If
            Next
        Next
        _targetRange.Value = _targetMatrix

        ' The manual break is applied after the values are written; _breakRow stays 0 when the
        ' section fit on the current page.
        If Me._breakRow <> 0 Then
            Dim wRange As Range = sheet.Rows(Me._breakRow)
            wRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
            wRange.Dispose()
        End If

        ' Advances the shared position past the body so the next section call continues below it.
        ' _targetRange here covers the body only, because the heading height was already added.
        Me._rowPointTotal += Me._targetRange.Height : Me._nextPasteRow += Me._connectRowCount
        Me._targetMatrix = Nothing : Me._targetRange.Dispose()
        Me._sourceMatrix = Nothing : Me._sourceRange.Dispose() : Me._sourceSheet.Dispose()

        sheet = Nothing
        Return True
    End Function

#End Region

#Region "4-2"

    ''' <summary>
    ''' 4-2をページにつなげる
    ''' </summary>
    Private Function connectBuilMaintenance(ByVal tempWorks As WorkSheets) As Boolean

        ' Pastes the 4-2 block from the +40 heading and +106 body sheets. It then pastes the 4-3
        ' block from +107 directly after it, with no heading of its own.
        Dim sheet As WorkSheet = Me._targetSheet  '書き込み先のシートオブジェクト
        '見出しシート
        Me._findStr = "+" & 40.ToString
        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        If _sourceSheet Is Nothing Then
            Return False
        End If
        '見出し行挿入
        Me._sectionTopRange = Me._sourceSheet.Rows(1)
        Me._sectionTopPoint = Me._sectionTopRange.Height
        Me._sourceSheet.Dispose()
        Me._sourceSheet = Nothing
        '維持管理項目
        Me._findStr = "+" & 106.ToString
        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        If _sourceSheet Is Nothing Then
            Me._sectionTopRange.Dispose()
            Return False
        End If
        '連結対象レンジの最終行を取得
        Me._sourceRange = _sourceSheet.UsedRange
        Me._sourceMatrix = CType(_sourceRange.Value, Object(,))
        Me._connectRowCount = 0
        For rowCnt As Integer = 1 To _sourceMatrix.GetLength(0)
            If Me._sourceMatrix(rowCnt, 1) IsNot Nothing Then
                If _sourceMatrix.GetValue(rowCnt, 1).ToString = _countMarker Then
                    Me._connectRowCount = rowCnt - 1
                    Exit For
                End If
            End If
        Next
        Me._sourceRange.Dispose()
        If _connectRowCount = 0 Then
            Me._sectionTopRange.Dispose()
            _sourceSheet.Dispose()
            Return False
        End If
        Me._sourceRange = _sourceSheet.Rows(1, _connectRowCount)
        _sourceSheet.Dispose()
        '現在ページに収まるか確認
        Me._breakRow = 0
        If Me._rowPointTotal + _sectionTopPoint + Me._sourceRange.Height > Me._rowPointPageMax Then
            Me._breakRow = Me._nextPasteRow
            Me._rowPointTotal = Me._rowTitlePoint
        End If
        Me._targetRange = sheet.Rows(Me._nextPasteRow)
        Me._sectionTopRange.Copy(Me._targetRange)
        ' In this function the break is also set right after the heading is copied, before the
        ' body is written; the second setting below uses the same row.
        If Me._breakRow <> 0 Then
            Dim wRange As Range = sheet.Rows(Me._breakRow)
            wRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
            wRange.Dispose()
        End If
        Me._rowPointTotal += _sectionTopPoint : Me._nextPasteRow += 1
        Me._sectionTopRange.Dispose() : Me._targetRange.Dispose()

        Me._targetRange = sheet.Rows(Me._nextPasteRow, Me._nextPasteRow + Me._connectRowCount - 1)
        Me._sourceRange.Copy(Me._targetRange)
        Me._targetRange.Dispose()

        '全セルを確認して今回の書類に対する設定を行う
        Me._targetRange = sheet.Range(Me._nextPasteRow, 1, Me._nextPasteRow + Me._connectRowCount - 1, Me._pageEndCol)
        Me._targetMatrix = CType(_targetRange.Value, Object(,))
        Dim fcs As FormatConditions = Me._targetRange.FormatConditions
        If fcs.Count > 0 Then
            Me.OffsetFormatConditionRows(fcs)
        End If
        fcs.Dispose()

        '等級の記入
        Dim rank As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2)
        For objRow As Integer = 1 To _targetMatrix.GetLength(0)
            For objCol As Integer = 1 To _targetMatrix.GetLength(1)
                If _targetMatrix(objRow, objCol) IsNot Nothing Then
                    _chkStr = _targetMatrix.GetValue(objRow, objCol).ToString
                    If _chkStr.StartsWith("#") Then
                        Dim objStr As String = ""
                        Select Case _chkStr
                            Case RankCellKey '保証等級
                                ' A grade of 91 leaves the grade cell blank and ticks the
                                ' not-applicable box with ■. Any other grade is written out, and
                                ' the box shows □.
                                If rank <> 91 Then
                                    objStr = rank.ToString()
                                End If
                            Case NotapplicableCellKey
                                objStr = If(rank = 91, "■", "□")
                        End Select
                        _targetMatrix.SetValue(objStr, objRow, objCol)
                    End If
                End If
            Next
        Next
        _targetRange.Value = _targetMatrix

        If Me._breakRow <> 0 Then
            Dim wRange As Range = sheet.Rows(Me._breakRow)
            wRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
            wRange.Dispose()
        End If

        Me._rowPointTotal += Me._targetRange.Height : Me._nextPasteRow += Me._connectRowCount
        Me._targetMatrix = Nothing : Me._targetRange.Dispose()
        Me._sourceMatrix = Nothing : Me._sourceRange.Dispose() : Me._sourceSheet.Dispose()

        ' Clears the reference so the Nothing check after the +107 search reflects this search
        ' only.
        Me._sourceSheet = Nothing
        Me._findStr = "+" & 107.ToString
        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        If _sourceSheet Is Nothing Then
            Me._sectionTopRange.Dispose()
            Return False
        End If
        '連結対象レンジの最終行を取得
        Me._sourceRange = _sourceSheet.UsedRange
        Me._sourceMatrix = CType(_sourceRange.Value, Object(,))
        Me._connectRowCount = 0
        For rowCnt As Integer = 1 To _sourceMatrix.GetLength(0)
            If Me._sourceMatrix(rowCnt, 1) IsNot Nothing Then
                If _sourceMatrix.GetValue(rowCnt, 1).ToString = _countMarker Then
                    Me._connectRowCount = rowCnt - 1
                    Exit For
                End If
            End If
        Next
        Me._sourceRange.Dispose()
        If _connectRowCount = 0 Then
            Me._sectionTopRange.Dispose()
            _sourceSheet.Dispose()
            Return False
        End If
        Me._sourceRange = _sourceSheet.Rows(1, _connectRowCount)
        '現在ページに収まるか確認
        Me._breakRow = 0
        ' The 4-3 block has no heading, so only its body height is tested. A break, if any, falls
        ' on its first body row.
        If Me._rowPointTotal + Me._sourceRange.Height > Me._rowPointPageMax Then
            Me._breakRow = Me._nextPasteRow
            Me._rowPointTotal = Me._rowTitlePoint
        End If

        Me._targetRange = sheet.Rows(Me._nextPasteRow, Me._nextPasteRow + Me._connectRowCount - 1)
        Me._sourceRange.Copy(Me._targetRange)
        Me._targetRange.Dispose()

        '全セルを確認して今回の書類に対する設定を行う
        Me._targetRange = sheet.Range(Me._nextPasteRow, 1, Me._nextPasteRow + Me._connectRowCount - 1, Me._pageEndCol)
        Me._targetMatrix = CType(_targetRange.Value, Object(,))
        fcs = Me._targetRange.FormatConditions
        If fcs.Count > 0 Then
            Me.OffsetFormatConditionRows(fcs)
        End If
        fcs.Dispose()

        '等級の記入
        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3)
        For objRow As Integer = 1 To _targetMatrix.GetLength(0)
            For objCol As Integer = 1 To _targetMatrix.GetLength(1)
                If _targetMatrix(objRow, objCol) IsNot Nothing Then
                    _chkStr = _targetMatrix.GetValue(objRow, objCol).ToString
                    If _chkStr.StartsWith("#") Then
                        Dim objStr As String = ""
                        Select Case _chkStr
                            Case RankCellKey '保証等級
                                If rank <> 91 Then
                                    objStr = rank.ToString()
                                End If
                            Case NotapplicableCellKey
                                objStr = If(rank = 91, "■", "□")
                        End Select
                        _targetMatrix.SetValue(objStr, objRow, objCol)
                    End If
                End If
            Next
        Next
        _targetRange.Value = _targetMatrix

        If Me._breakRow <> 0 Then
            Dim wRange As Range = sheet.Rows(Me._breakRow)
            wRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
            wRange.Dispose()
        End If

        ' After both blocks, _nextPasteRow and _rowPointTotal include the 4-2 heading and both
        ' bodies.
        Me._rowPointTotal += Me._targetRange.Height : Me._nextPasteRow += Me._connectRowCount
        Me._targetMatrix = Nothing : Me._targetRange.Dispose()
        Me._sourceMatrix = Nothing : Me._sourceRange.Dispose() : Me._sourceSheet.Dispose()

        sheet = Nothing
        Return True


    End Function
#End Region

#Region "4-1"

    ''' <summary>
    ''' 4-1をページにつなげる
    ''' </summary>
    Private Function connectMaintenance4_1(ByVal tempWorks As WorkSheets) As Boolean

        ' Pastes the shared +40 heading followed by the +41 body, using the same marker count, fit
        ' test and page break rules as the other sections.
        Dim sheet As WorkSheet = Me._targetSheet  '書き込み先のシートオブジェクト
        '見出しシート
        Me._findStr = "+" & 40.ToString
        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        If _sourceSheet Is Nothing Then
            Return False
        End If
        '見出し行挿入
        Me._sectionTopRange = Me._sourceSheet.Rows(1)
        Me._sectionTopPoint = Me._sectionTopRange.Height
        Me._sourceSheet.Dispose()
        Me._sourceSheet = Nothing
        '維持管理項目
        Me._findStr = "+" & 41.ToString
        For Each key As KeyValuePair(Of Integer, String) In _tempSheetNameDic
            If key.Value.EndsWith(_findStr) Then
                Me._sourceSheet = tempworks(key.Key)
                Exit For
            End If
        Next
        If _sourceSheet Is Nothing Then
            Me._sectionTopRange.Dispose()
            Return False
        End If
        '連結対象レンジの最終行を取得
        Me._sourceRange = _sourceSheet.UsedRange
        Me._sourceMatrix = CType(_sourceRange.Value, Object(,))
        Me._connectRowCount = 0
        For rowCnt As Integer = 1 To _sourceMatrix.GetLength(0)
            If Me._sourceMatrix(rowCnt, 1) IsNot Nothing Then
                If _sourceMatrix.GetValue(rowCnt, 1).ToString = _countMarker Then
                    Me._connectRowCount = rowCnt - 1
                    Exit For
                End If
            End If
        Next
        Me._sourceRange.Dispose()
        If _connectRowCount = 0 Then
            Me._sectionTopRange.Dispose()
            _sourceSheet.Dispose()
            Return False
        End If
        Me._sourceRange = _sourceSheet.Rows(1, _connectRowCount)
        _sourceSheet.Dispose()
        '現在ページに収まるか確認
        Me._breakRow = 0
        If Me._rowPointTotal + _sectionTopPoint + Me._sourceRange.Height > Me._rowPointPageMax Then
            Me._breakRow = Me._nextPasteRow
            Me._rowPointTotal = Me._rowTitlePoint
        End If
        Me._targetRange = sheet.Rows(Me._nextPasteRow)
        Me._sectionTopRange.Copy(Me._targetRange)
        Me._rowPointTotal += _sectionTopPoint : Me._nextPasteRow += 1
        Me._sectionTopRange.Dispose() : Me._targetRange.Dispose()

        Me._targetRange = sheet.Rows(Me._nextPasteRow, Me._nextPasteRow + Me._connectRowCount - 1)
        Me._sourceRange.Copy(Me._targetRange)
        Me._targetRange.Dispose()

        '全セルを確認して今回の書類に対する設定を行う
        Me._targetRange = sheet.Range(Me._nextPasteRow, 1, Me._nextPasteRow + Me._connectRowCount - 1, Me._pageEndCol)
        Me._targetMatrix = CType(_targetRange.Value, Object(,))
        Dim fcs As FormatConditions = Me._targetRange.FormatConditions
        If fcs.Count > 0 Then
            Me.OffsetFormatConditionRows(fcs)
        End If
        fcs.Dispose()

        '等級の記入
        Dim rank As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_1)
        For objRow As Integer = 1 To _targetMatrix.GetLength(0)
            For objCol As Integer = 1 To _targetMatrix.GetLength(1)
                If _targetMatrix(objRow, objCol) IsNot Nothing Then
                    _chkStr = _targetMatrix.GetValue(objRow, objCol).ToString
                    If _chkStr.StartsWith("#") Then
                        Dim objStr As String = ""
                        Select Case _chkStr
                            ' Only RankCellKey is filled here, from 等級4_1; every other "#" token
                            ' in this block ends up empty.
                            Case RankCellKey  '保証等級
                                objStr = rank.ToString
                        End Select
                        _targetMatrix.SetValue(objStr, objRow, objCol)
                    End If
                End If
            Next
        Next
        _targetRange.Value = _targetMatrix

        If Me._breakRow <> 0 Then
            Dim wRange As Range = sheet.Rows(Me._breakRow)
            wRange.PageBreak = Range.XlPageBreak.xlPageBreakManual
            wRange.Dispose()
        End If

        ' Leaves the paste position and used page height ready for whichever section is connected
        ' next.
        Me._rowPointTotal += Me._targetRange.Height : Me._nextPasteRow += Me._connectRowCount
        Me._targetMatrix = Nothing : Me._targetRange.Dispose()
        Me._sourceMatrix = Nothing : Me._sourceRange.Dispose() : Me._sourceSheet.Dispose()

        sheet = Nothing
        Return True
    End Function
#End Region


End Class
End Namespace

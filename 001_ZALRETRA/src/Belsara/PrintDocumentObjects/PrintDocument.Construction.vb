' Appends optional sections of the construction evaluation report to the worksheet held in
' _targetSheet by copying row blocks from template sheets, each found by the suffix at the end of
' its name value in _tempSheetNameDic. Each section method reads a shared header row and finds the
' body length from a "#999" marker in column 1. It then checks whether the next block still fits
' the page height budget and pastes the header and body at _nextPasteRow. Finally it advances
' _nextPasteRow and _rowPointTotal, so each call continues where the previous one stopped. The two
' sound methods also fill "#"-prefixed cells in the pasted 8-4 block with direction grades from
' the document measurements. Option Compare Text makes the "=" string comparisons here
' case-insensitive, while the String.EndsWith lookups are not affected by it.
Option Compare Text

Namespace Belsara.PrintDocumentObjects
''' <summary>
''' 建設物評価調書 レポートクラス
''' </summary>
''' <remarks></remarks>
Partial Public Class PrintDocumentOfConstructionReport
    Inherits PrintDocumentExportBase

#Region "変数・定数定義"

    ''' <summary>
    ''' Text placed in column 1 of a template body sheet on the row just after the last row that
    ''' belongs to the body.
    ''' </summary>
    Protected Const _countMarker As String = "#999"

    ''' <summary>
    ''' ドキュメントデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private _document As DocumentObjects.Document

#End Region

    ''' <summary>
    ''' _targetSheet is read as the paste destination by every method here; the other sheet, range
    ''' and array fields below are scratch holders that each method reassigns and disposes block by
    ''' block.
    ''' </summary>
    Private _targetSheet As Izumi.ExcelLateBinding.WorkSheet
    Private _targetRange As Izumi.ExcelLateBinding.Range
    Private _targetMatrix As Object(,)
    Private _sourceSheet As Izumi.ExcelLateBinding.WorkSheet
    Private _sourceRange As Izumi.ExcelLateBinding.Range
    Private _sourceMatrix As Object(,)
    ''' <summary>
    ''' Row 1 of the "+70" or "+80" template sheet, used as the section header; each method pastes
    ''' it at most once per call.
    ''' </summary>
    Private _sectionTopRange As Izumi.ExcelLateBinding.Range

    ''' <summary>
    ''' Appends the lighting section for items 7-1 and 7-2 under one header row from the "+70"
    ''' sheet, with the bodies taken from the "+71" and "+72" sheets. Returns True when both flags
    ''' are off, and False when a needed sheet or its marker is missing.
    ''' </summary>
    Private Function ConnectLighing(ByVal tempWorks As Izumi.ExcelLateBinding.WorkSheets) As Boolean

        Dim MakePrint7_1 As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1)
        Dim MakePrint7_2 As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2)
        ' With neither item selected there is nothing to print, and that counts as success.
        If Not MakePrint7_1 AndAlso Not MakePrint7_2 Then
            Return True
        End If


        Dim tw As Izumi.ExcelLateBinding.WorkSheet = _targetSheet
        Dim i As Integer

        ' Sheets are matched by the end of their name value, and the first match found while
        ' enumerating the dictionary wins.
        _findStr = "+" & 70.ToString
        For Each kvp In _tempSheetNameDic
            If kvp.Value.EndsWith(_findStr) Then
                _sourceSheet = tempWorks.Item(kvp.Key)
                Exit For
            End If
        Next

        ' A missing header sheet ends the method before anything is pasted.
        If _sourceSheet Is Nothing Then
            Return False
        End If

        ' The header row and its height are kept for the page-fit checks below before the sheet
        ' wrapper is disposed.
        _sectionTopRange = _sourceSheet.Rows(1)
        _sectionTopPoint = _sectionTopRange.Height
        _sourceSheet.Dispose()

        If MakePrint7_1 Then

            _findStr = "+" & 71.ToString
            _sourceSheet = Nothing
            For Each kvp In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                _sectionTopRange.Dispose()
                Return False
            End If

            ' The used range comes back as a 2-D value array; the loop below indexes it from 1,
            ' matching the 1-based arrays Excel returns.
            _sourceRange = _sourceSheet.UsedRange()
            _sourceMatrix = _sourceRange.Value

            _connectRowCount = 0
            ' The body length is the number of rows above the first "#999" in column 1; for
            ' example, a marker in row 6 gives 5, so rows 1 to 5 are copied.
            For i = 1 To _sourceMatrix.GetLength(0)
                If _sourceMatrix(i, 1) IsNot Nothing AndAlso _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                    _connectRowCount = i - 1
                    Exit For
                End If
            Next

            _sourceRange.Dispose()

            ' Zero means either that there is no marker or that the marker sits in row 1; both are
            ' treated as an unusable template.
            If _connectRowCount = 0 Then
                _sectionTopRange.Dispose()
                _sourceSheet.Dispose()
                Return False
            End If

            ' Only rows 1 to _connectRowCount are taken, so the marker row and anything below it
            ' stay out of the report.
            _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
            _sourceSheet.Dispose()

            _breakRow = 0
            ' The header and body must fit together on the current page. For example, with 600
            ' points used, a 20-point header, a 150-point body and a 700-point limit, the total of
            ' 770 exceeds the limit. The break is then set at the row where the header will go,
            ' and the running total restarts from _rowTitlePoint.
            If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                _breakRow = _nextPasteRow
                _rowPointTotal = _rowTitlePoint
            End If

            ' The header takes the single row at _nextPasteRow, and the body takes the rows right
            ' below it, so a break recorded at the header row keeps both on the new page.
            _targetRange = tw.Rows(_nextPasteRow)
            _sectionTopRange.Copy(_targetRange)
            _rowPointTotal += _sectionTopPoint
            _nextPasteRow += 1
            _sectionTopRange.Dispose()
            _targetRange.Dispose()


            ' With the header at row 40 and 5 body rows, the body fills rows 41 to 45 and the next
            ' paste starts at row 46.
            _targetRange = tw.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            If _breakRow <> 0 Then
                ' The row recorded by the fit check gets its PageBreak property set only after
                ' both pastes are done.
                With tw.Rows(_breakRow)
                    .PageBreak = -4135
                    .Dispose()
                End With
            End If
            ' The running total grows by the pasted range's height as measured on the output
            ' sheet.
            _rowPointTotal += _targetRange.Height
            _nextPasteRow += _connectRowCount

            _targetMatrix = Nothing
            _targetRange.Dispose()

            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()

        End If

        ' When 7-1 was printed, its header also serves 7-2 and is not repeated, even if 7-2 starts
        ' on a new page.
        If MakePrint7_2 Then

            _findStr = "+" & 72.ToString
            _sourceSheet = Nothing
            For Each kvp In _tempSheetNameDic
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

            _connectRowCount = 0
            For i = 1 To _sourceMatrix.GetLength(0)
                If _sourceMatrix(i, 1) IsNot Nothing AndAlso _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                    _connectRowCount = i - 1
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
            _sourceSheet.Dispose()

            ' The fit check counts the header height only when this block is the first of the
            ' section and therefore carries the header.
            Dim ChkPoint As Single
            If MakePrint7_1 Then
                ChkPoint = _sourceRange.Height
            Else
                ChkPoint = _sectionTopPoint + _sourceRange.Height
            End If

            _breakRow = 0
            If _rowPointTotal + ChkPoint > _rowPointPageMax Then
                _breakRow = _nextPasteRow
                _rowPointTotal = _rowTitlePoint
            End If

            ' Without 7-1, the header is pasted here, one row above the 7-2 body.
            If MakePrint7_1 = False Then
                _targetRange = tw.Rows(_nextPasteRow)
                _sectionTopRange.Copy(_targetRange)
                _rowPointTotal += _sectionTopPoint
                _nextPasteRow += 1
                _sectionTopRange.Dispose()
                _targetRange.Dispose()
            End If

            _targetRange = tw.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
            _sourceRange.Copy(_targetRange)
            If _breakRow <> 0 Then
                With tw.Rows(_breakRow)
                    .PageBreak = -4135
                    .Dispose()
                End With
            End If
            _rowPointTotal += _targetRange.Height
            _nextPasteRow += _connectRowCount

            _targetMatrix = Nothing
            _targetRange.Dispose()

            _sourceMatrix = Nothing
            _sourceRange.Dispose()
            _sourceSheet.Dispose()

        End If

        ' tw only aliases _targetSheet, so it is cleared rather than disposed.
        tw = Nothing

        Return True
    End Function
    ''' <summary>
    ''' Appends the 8-4 section, using the header from the "+80" sheet and the body from the "+81"
    ''' sheet, then replaces the grade placeholders in the pasted cells. Returns True when the 8-4
    ''' flag is off, and False when a sheet or its marker is missing.
    ''' </summary>
    Private Function ConnectDetachedSound8_4(ByVal tempWorks As Izumi.ExcelLateBinding.WorkSheets) As Boolean

        Dim MakePrintObject As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4)
        If MakePrintObject = False Then
            Return True
        End If

        Dim sw As Izumi.ExcelLateBinding.WorkSheet = _targetSheet
        Dim FCs As Izumi.ExcelLateBinding.FormatConditions

        Dim i As Integer

        _findStr = "+" & 80.ToString
        For Each kvp In _tempSheetNameDic
            If kvp.Value.EndsWith(_findStr) Then
                _sourceSheet = tempWorks.Item(kvp.Key)
                Exit For
            End If
        Next

        If _sourceSheet Is Nothing Then
            Return False
        End If

        _sectionTopRange = _sourceSheet.Rows(1)
        _sectionTopPoint = _sectionTopRange.Height
        _sourceSheet.Dispose()


        _findStr = "+" & 81.ToString
        _sourceSheet = Nothing
        For Each kvp In _tempSheetNameDic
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

        _connectRowCount = 0
        For i = 1 To _sourceMatrix.GetLength(0)
            If _sourceMatrix(i, 1) IsNot Nothing AndAlso _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                _connectRowCount = i - 1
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
        _sourceSheet.Dispose()

        _breakRow = 0
        If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
            _breakRow = _nextPasteRow
            _rowPointTotal = _rowTitlePoint
        End If

        _targetRange = sw.Rows(_nextPasteRow)
        _sectionTopRange.Copy(_targetRange)
        _rowPointTotal += _sectionTopPoint
        _nextPasteRow += 1
        _sectionTopRange.Dispose()
        _targetRange.Dispose()

        _targetRange = sw.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
        _sourceRange.Copy(_targetRange)
        _targetRange.Dispose()
        ' After the paste, the same rows are taken again from column 1 to _pageEndCol so that
        ' their values can be edited and their conditional formats adjusted.
        _targetRange = sw.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
        _targetMatrix = _targetRange.Value
        FCs = _targetRange.FormatConditions
        ' OffsetFormatConditionRows is called only when the pasted range carries at least one
        ' format condition.
        If FCs.Count > 0 Then
            OffsetFormatConditionRows(FCs)
        End If
        FCs.Dispose()


        ' Every non-empty cell whose text starts with "#" is treated as a placeholder, whether or
        ' not its number matches a direction key.
        For rowIdx As Integer = 1 To _targetMatrix.GetLength(0)
            For colIdx As Integer = 1 To _targetMatrix.GetLength(1)
                If _targetMatrix(rowIdx, colIdx) IsNot Nothing Then

                    _chkStr = _targetMatrix.GetValue(rowIdx, colIdx).ToString()

                    If _chkStr.StartsWith("#") Then

                        Dim intLevel As Integer = -1
                        ' All "#" characters are removed and the rest is converted to an integer,
                        ' which is read as a CellKeySound8_4 value that selects the north, east,
                        ' south or west grade.
                        Dim cellKey As CellKeySound8_4 = Utilitys.ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                        Dim neLevel As String = ""
                        Select Case cellKey
                            Case CellKeySound8_4.北等級
                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4n)

                            Case CellKeySound8_4.東等級
                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4e)

                            Case CellKeySound8_4.南等級
                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4s)


                            Case CellKeySound8_4.西等級
                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4w)
                        End Select

                        ' The value stays -1 when the key matched no direction or when the
                        ' measurement itself is -1. Both that case and a grade of 91 print as a
                        ' full-width dash, and any other grade prints as its number; for example,
                        ' a grade of 3 prints "3".
                        If intLevel = -1 Then
                            neLevel = "－"
                        Else
                            If intLevel = 91 Then
                                neLevel = "－"
                            Else
                                neLevel = intLevel.ToString()
                            End If
                        End If

                        _targetMatrix.SetValue(neLevel, rowIdx, colIdx)

                    End If

                End If
            Next
        Next

        ' The edited array is written back in one assignment, which replaces every placeholder on
        ' the sheet at once.
        _targetRange.Value = _targetMatrix

        ' The page break is set after the values are written; then the height is added and the
        ' paste row moves past the body.
        If _breakRow <> 0 Then
            With sw.Rows(_breakRow)
                .PageBreak = -4135
                .Dispose()
            End With
        End If
        _rowPointTotal += _targetRange.Height
        _nextPasteRow += _connectRowCount

        _targetMatrix = Nothing
        _targetRange.Dispose()

        _sourceMatrix = Nothing
        _sourceRange.Dispose()
        _sourceSheet.Dispose()

        sw = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Appends the combined sound section: one "+80" header followed by a body for each enabled
    ''' item, taken from sheets "+108" to "+112" and "+81". Returns True when no item is enabled. On
    ''' the first missing sheet or marker it returns False and leaves any blocks already pasted in
    ''' place.
    ''' </summary>
    Private Function connectUnitSound(ByVal tempWorks As Izumi.ExcelLateBinding.WorkSheets) As Boolean

        Dim sw As Izumi.ExcelLateBinding.WorkSheet = _targetSheet
        Dim FCs As Izumi.ExcelLateBinding.FormatConditions
        Dim i As Integer

        ' The イ and ロ blocks of items 8-1 and 8-2 read the same flag, so both blocks of such an
        ' item are printed or skipped together.
        Dim uniteDic As New Dictionary(Of SoundSheetKey, Boolean)
        uniteDic.Add(SoundSheetKey.音8_1イ, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1))
        uniteDic.Add(SoundSheetKey.音8_1ロ, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1))
        uniteDic.Add(SoundSheetKey.音8_2イ, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2))
        uniteDic.Add(SoundSheetKey.音8_2ロ, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2))
        uniteDic.Add(SoundSheetKey.音8_3, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3))
        uniteDic.Add(SoundSheetKey.音8_4, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4))

        ' The header sheet is needed as soon as any single item is enabled.
        Dim MakePrint As Boolean = False
        For Each kvp In uniteDic
            If kvp.Value Then
                MakePrint = True
                Exit For
            End If
        Next

        If MakePrint Then

            _findStr = "+" & 80.ToString
            For Each kvp In _tempSheetNameDic
                If kvp.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(kvp.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If

            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height
            _sourceSheet.Dispose()


            ' Becomes True once the header has been pasted, so later blocks neither repeat it nor
            ' count its height in the fit check.
            Dim sectionOut As Boolean = False

            For Each kvp As KeyValuePair(Of SoundSheetKey, Boolean) In uniteDic
                If kvp.Value Then

                    _findStr = "+"

                    ' Maps each item to its template suffix; the 8-4 block reuses the same "+81"
                    ' body sheet as ConnectDetachedSound8_4.
                    Select Case kvp.Key
                        Case SoundSheetKey.音8_1イ
                            _findStr &= 108.ToString
                        Case SoundSheetKey.音8_1ロ
                            _findStr &= 109.ToString
                        Case SoundSheetKey.音8_2イ
                            _findStr &= 110.ToString
                        Case SoundSheetKey.音8_2ロ
                            _findStr &= 111.ToString
                        Case SoundSheetKey.音8_3
                            _findStr &= 112.ToString
                        Case SoundSheetKey.音8_4
                            _findStr &= 81.ToString

                    End Select

                    _sourceSheet = Nothing
                    For Each pair In _tempSheetNameDic
                        If pair.Value.EndsWith(_findStr) Then
                            _sourceSheet = tempWorks.Item(pair.Key)
                            Exit For
                        End If
                    Next

                    If _sourceSheet Is Nothing Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If

                    _sourceRange = _sourceSheet.UsedRange()
                    _sourceMatrix = _sourceRange.Value

                    _connectRowCount = 0
                    For i = 1 To _sourceMatrix.GetLength(0)
                        If _sourceMatrix(i, 1) IsNot Nothing AndAlso _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                            _connectRowCount = i - 1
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
                    _sourceSheet.Dispose()

                    _breakRow = 0
                    ' For the first block, the header and body must fit together; later blocks
                    ' measure only the body. For example, a 30-point body with 680 of 700 points
                    ' used gives 710, which still moves to a new page.
                    Dim ChkPoint As Single
                    If sectionOut Then
                        ChkPoint = _sourceRange.Height
                    Else
                        ChkPoint = _sectionTopPoint + _sourceRange.Height

                    End If
                    If _rowPointTotal + ChkPoint > _rowPointPageMax Then
                        _breakRow = _nextPasteRow
                        _rowPointTotal = _rowTitlePoint
                    End If

                    If sectionOut = False Then
                        _targetRange = sw.Rows(_nextPasteRow)
                        _sectionTopRange.Copy(_targetRange)
                        _rowPointTotal += _sectionTopPoint
                        _nextPasteRow += 1

                        sectionOut = True

                        _sectionTopRange.Dispose()
                        _targetRange.Dispose()
                    End If

                    _targetRange = sw.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()
                    _targetRange = sw.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)
                    _targetMatrix = _targetRange.Value
                    FCs = _targetRange.FormatConditions
                    If FCs.Count > 0 Then
                        OffsetFormatConditionRows(FCs)
                    End If
                    FCs.Dispose()

                    ' Placeholder replacement runs only for the 8-4 block; the other bodies keep
                    ' their pasted values untouched.
                    If kvp.Key = SoundSheetKey.音8_4 Then

                        For rowIdx As Integer = 1 To _targetMatrix.GetLength(0)
                            For colIdx As Integer = 1 To _targetMatrix.GetLength(1)
                                If _targetMatrix(rowIdx, colIdx) IsNot Nothing Then

                                    _chkStr = _targetMatrix.GetValue(rowIdx, colIdx).ToString()

                                    If _chkStr.StartsWith("#") Then

                                        Dim intLevel As Integer = -1
                                        Dim cellKey As CellKeySound8_4 = Utilitys.ConvertValue.ToInt(Replace(_chkStr, "#", ""))
                                        Dim neLevel As String = ""
                                        Select Case cellKey
                                            Case CellKeySound8_4.北等級
                                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4n)

                                            Case CellKeySound8_4.東等級
                                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4e)

                                            Case CellKeySound8_4.南等級
                                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4s)


                                            Case CellKeySound8_4.西等級
                                                intLevel = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_4w)
                                        End Select

                                        If intLevel = -1 Then
                                            neLevel = "－"
                                        Else
                                            If intLevel = 91 Then
                                                neLevel = "－"
                                            Else
                                                neLevel = intLevel.ToString()
                                            End If
                                        End If

                                        _targetMatrix.SetValue(neLevel, rowIdx, colIdx)

                                    End If

                                End If
                            Next
                        Next

                        _targetRange.Value = _targetMatrix

                    End If

                    If _breakRow <> 0 Then
                        With sw.Rows(_breakRow)
                            .PageBreak = -4135
                            .Dispose()
                        End With
                    End If
                    ' Every block, with or without replacement, advances the paste row and height
                    ' total in the same way, so the next enabled item lands directly below.
                    _rowPointTotal += _targetRange.Height
                    _nextPasteRow += _connectRowCount

                    _targetMatrix = Nothing
                    _targetRange.Dispose()

                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()

                End If
            Next

        End If

        ' sw only aliases _targetSheet, so it is cleared rather than disposed.
        sw = Nothing

        Return True
    End Function


End Class
End Namespace

' Appends the building-wide and per-unit fire-safety sections to the report sheet `_targetSheet`,
' using template sheets from a temporary workbook. Each template is found by the suffix of its
' name in `_tempSheetNameDic`, for example "+20" or "+23". The first row of the "+20" template is
' a section header row, pasted once above the first block that follows. For each block, the code
' copies the template rows that sit above a marker row, fills cells holding "#n" placeholders with
' values from `_document.Mearsurement`, and adds a manual page break when the block would push the
' running point total past `_rowPointPageMax`. Both methods advance the shared `_nextPasteRow` and
' `_rowPointTotal`, so the caller must set these before calling and reads them afterwards. Text
' comparison mode makes the `=` string tests below, against the count marker and the "1" flags,
' ignore case.
Option Compare Text

Imports Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects
Partial Public Class PrintDocumentOfConstructionReport
    Inherits PrintDocumentExportBase

    '集合のカウントマーカーキー

    '仮置シートキー辞書

    'ターゲットシート
    'ターゲットレンジ
    'ターゲットマトリックス

    'ソースシート
    'ソースレンジ
    'ソースマトリックス

    '項目開始行レンジ設定用

    '頁端列
    '次貼付行
    'コネクト行数
    '改頁行
    '頁毎の行ポイント最大数
    '現在の行ポイント合計数
    'タイトルの行ポイント数
    '項目開始行ポイント数

    Private Function connectBuilFire(ByVal tempWorks As WorkSheets) As Boolean

        'ターゲットシート設定
        Dim targetSheet As WorkSheet = _targetSheet

        '検索文字キー設定（性能項目2-5 + 20）,(性能項目2-6 + 20)
        Dim flg2_5 As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5)
        ' Reads the 2-5 and 2-6 indication flags. The method returns False as soon as a required
        ' template sheet or its marker row is missing, and True otherwise, including when neither
        ' flag is set and nothing is pasted.
        Dim flg2_6 As Boolean = _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6)

        If flg2_5 OrElse flg2_6 Then

            ' The "+20" template supplies the section header row that is shared by the 2-5 and 2-6
            ' blocks.
            _findStr = "+" & 20.ToString

            'シートキー辞書走査～キー発見
            For Each pair In _tempSheetNameDic
                ' The match is by the end of the stored sheet name, and the first match wins. The
                ' matching dictionary key is what fetches the sheet from tempWorks.
                If pair.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(pair.Key)
                    Exit For
                End If
            Next
            If _sourceSheet Is Nothing Then Return False

            '項目開始行データ設定
            _sectionTopRange = _sourceSheet.Rows(1)
            ' The header height in points is part of each page-fit check, so it is kept in
            ' addition to the row range itself.
            _sectionTopPoint = _sectionTopRange.Height
            ' Only the sheet object is released here; the row range taken from it is still copied
            ' further down.
            _sourceSheet.Dispose()

            '検索文字キー設定（２－５ + 20）
            If flg2_5 Then

                ' The 2-5 data block comes from the "+23" template.
                _findStr = "+" & 23.ToString

                'シートキー辞書走査～キー発見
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
                'ソースレンジ設定
                _sourceRange = _sourceSheet.UsedRange
                'ソースマトリックス設定
                _sourceMatrix = _sourceRange.Value

                'コネクト行カウント取得
                _connectRowCount = 0
                ' Finds the first row whose column-1 text equals `_countMarker`; every row above
                ' it forms the block. For example, a marker in row 6 gives 5 rows (rows 1 to 5),
                ' while a marker in row 1, or no marker at all, leaves the count at 0.
                For i As Integer = 1 To _sourceMatrix.GetLength(0)
                    If Not _sourceMatrix(i, 1) Is Nothing Then
                        If _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                            _connectRowCount = i - 1
                            Exit For
                        End If
                    End If
                Next
                _sourceRange.Dispose()

                ' A zero count means there is nothing to paste, so the method abandons the whole
                ' section.
                If _connectRowCount = 0 Then
                    _sectionTopRange.Dispose()
                    _sourceSheet.Dispose()
                    Return False
                End If

                'ソースレンジ設定
                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                _sourceSheet.Dispose()

                'ターゲットレンジ設定
                '改頁行設定
                _breakRow = 0

                ' Checks whether the header plus the block still fit on the current page. For
                ' example, a total of 700 with a header of 15 and a block of 60 gives 775; against
                ' a maximum of 750 this starts a new page at the paste row and restarts the total
                ' from the title row points.
                If _rowPointTotal + _sectionTopPoint + _sourceRange.Height > _rowPointPageMax Then
                    '改頁行設定（次貼付行）
                    _breakRow = _nextPasteRow
                    '行ポイント合計数設定（タイトル行加算）
                    _rowPointTotal = _rowTitlePoint
                End If

                ' The header takes one row at `_nextPasteRow`, and the data block starts on the
                ' row below it.
                _targetRange = targetSheet.Rows(_nextPasteRow)
                'レンジコピー
                _sectionTopRange.Copy(_targetRange)

                '改頁設定
                If _breakRow Then
                    With targetSheet.Rows(_breakRow)
                        .PageBreak = Range.XlPageBreak.xlPageBreakManual
                        .Dispose()
                    End With
                End If
                '行ポイント合計数設定（項目開始行加算）
                _rowPointTotal += _sectionTopPoint
                '次貼付行加算
                _nextPasteRow += 1

                _sectionTopRange.Dispose()
                _targetRange.Dispose()

                'ターゲットレンジ設定
                _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                'レンジコピー
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                'ターゲットレンジ設定
                _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)

                'ターゲットマトリックス設定
                _targetMatrix = _targetRange.Value

                '条件付書式算出
                Dim targetConditions As FormatConditions = _targetRange.FormatConditions
                '貼付条件付書式行シフト
                If targetConditions.Count > 0 Then
                    ' This is called only when the pasted block carries conditional formats.
                    OffsetFormatConditionRows(targetConditions)
                End If
                targetConditions.Dispose()

                '評価方法適用範囲取得
                Dim evelationTite As Integer = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_5)

                'ターゲットマトリックス編集
                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        If Not _targetMatrix(i, j) Is Nothing Then

                            'キー文字取得
                            _chkStr = _targetMatrix.GetValue(i, j).ToString

                            ' Only cells whose text starts with "#" are placeholders; any other
                            ' value copied from the template stays unchanged.
                            If _chkStr.StartsWith("#") Then
                                ' Every "#" is removed and the rest is converted to an integer
                                ' key; for example, "#2" becomes key 2 of `CellKeyFire`.
                                Dim colIndex As CellKeyFire = Utilitys.ConvertValue.ToInt(Replace(_chkStr, "#", ""))

                                Dim str As String = ""
                                Select Case colIndex

                                    Case CellKeyFire.等級
                                        ' A grade of 91 leaves the grade cell blank, and the 該当なし
                                        ' cell below gets the filled box instead.
                                        str = If(evelationTite <> 91, evelationTite.ToString, "")

                                    Case CellKeyFire.該当なし
                                        str = If(evelationTite = 91, "■", "□")

                                End Select
                                ' Every placeholder cell is overwritten, so a key with no matching
                                ' case becomes an empty string rather than keeping "#n".
                                _targetMatrix.SetValue(str, i, j)

                            End If
                        End If
                    Next
                Next
                'ターゲットレンジ設定（シート）
                _targetRange.Value = _targetMatrix

                '改頁設定
                If _breakRow Then
                    With targetSheet.Rows(_breakRow)
                        .PageBreak = Range.XlPageBreak.xlPageBreakManual
                        .Dispose()
                    End With
                End If
                '行ポイント合計数設定（データ領域行加算）
                _rowPointTotal += _targetRange.Height
                '次貼付行加算
                _nextPasteRow += _connectRowCount

                ' The fields are cleared because the 2-6 block below, and later sections, reassign
                ' the same shared fields.
                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

            '検索文字キー設定（２－６ ６−(9)に応じて「２５」または「２４」 + 20）
            If flg2_6 Then

                ' The 2-6 template depends on the fourth digit of this value once it is padded to
                ' four digits.
                Dim ev As Integer = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.評価方法2_6)
                ' For example, 1 formats as "0001", whose fourth character "1" selects "+25"; 10
                ' formats as "0010", which selects "+24".
                Dim stx As String = ev.ToString("0000")

                If stx.Length >= 4 Then
                    If Mid(stx, 4, 1) = "1" Then
                        _findStr = "+" & 25.ToString
                    Else
                        _findStr = "+" & 24.ToString
                    End If
                End If
                ' Cleared before the scan so that the Nothing test below reflects only this
                ' search.
                _sourceSheet = Nothing

                'シートキー辞書走査～キー発見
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
                'ソースレンジ設定
                _sourceRange = _sourceSheet.UsedRange
                'ソースマトリックス設定
                _sourceMatrix = _sourceRange.Value

                'コネクト行カウント取得
                _connectRowCount = 0
                For i As Integer = 1 To _sourceMatrix.GetLength(0)
                    If Not _sourceMatrix(i, 1) Is Nothing Then
                        If _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                            _connectRowCount = i - 1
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

                'ソースレンジ設定
                _sourceRange = _sourceSheet.Rows(1, _connectRowCount)

                'ボリューム行数加算ターゲットレンジ基準点設定
                Dim rowPoint As Single = If(flg2_5, _sourceRange.Height, _sectionTopPoint + _sourceRange.Height)

                'ターゲットレンジ設定
                '改頁行設定
                _breakRow = 0
                ' When 2-5 has already been pasted, the header is already on the sheet, so only
                ' the block height counts toward the page fit; otherwise the header height is
                ' added as well.
                If _rowPointTotal + rowPoint > _rowPointPageMax Then
                    '改頁行設定（次貼付行）
                    _breakRow = _nextPasteRow
                    '行ポイント合計数設定（タイトル行加算）
                    _rowPointTotal = _rowTitlePoint
                End If

                ' The header row is pasted here only when the 2-5 block did not already paste it.
                If Not flg2_5 Then

                    _targetRange = targetSheet.Rows(_nextPasteRow)
                    'レンジコピー
                    _sectionTopRange.Copy(_targetRange)
                    '行ポイント合計数設定（項目開始行加算）
                    _rowPointTotal += _sectionTopPoint
                    '次貼付行加算
                    _nextPasteRow += 1

                    _sectionTopRange.Dispose()
                    _targetRange.Dispose()

                End If

                'ターゲットレンジ設定
                _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                'レンジコピー
                _sourceRange.Copy(_targetRange)
                _targetRange.Dispose()

                'ターゲットレンジ設定
                _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)

                'ターゲットマトリックス設定
                _targetMatrix = _targetRange.Value

                '条件付書式算出
                Dim targetConditions As FormatConditions = _targetRange.FormatConditions
                '貼付条件付書式行シフト
                If targetConditions.Count > 0 Then
                    OffsetFormatConditionRows(targetConditions)
                End If
                targetConditions.Dispose()

                '評価方法適用範囲取得
                Dim evelationTite As Integer = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)

                'ターゲットマトリックス編集
                For i As Integer = 1 To _targetMatrix.GetLength(0)
                    For j As Integer = 1 To _targetMatrix.GetLength(1)
                        If Not _targetMatrix(i, j) Is Nothing Then

                            'キー文字取得
                            _chkStr = _targetMatrix.GetValue(i, j).ToString

                            If _chkStr.StartsWith("#") Then
                                Dim colIndex As CellKeyFire = Utilitys.ConvertValue.ToInt(Replace(_chkStr, "#", ""))

                                Dim str As String = ""
                                Select Case colIndex

                                    Case CellKeyFire.等級
                                        str = If(evelationTite <> 91, evelationTite.ToString, "")

                                    Case CellKeyFire.該当なし
                                        str = If(evelationTite = 91, "■", "□")

                                    Case CellKeyFire.認証番号2_6
                                        ' The 2_6_1 certificate number is used first, and 2_6_2
                                        ' fills the cell only when 2_6_1 is empty.
                                        str = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_6_1)
                                        If str = "" Then
                                            str = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号2_6_2)
                                        End If

                                End Select

                                _targetMatrix.SetValue(str, i, j)

                            End If
                        End If
                    Next
                Next
                'ターゲットレンジ設定（シート）
                _targetRange.Value = _targetMatrix

                '改頁設定
                If _breakRow Then
                    With targetSheet.Rows(_breakRow)
                        .PageBreak = Range.XlPageBreak.xlPageBreakManual
                        .Dispose()
                    End With
                End If
                '行ポイント合計数設定（データ領域行加算）
                _rowPointTotal += _targetRange.Height
                '次貼付行加算
                _nextPasteRow += _connectRowCount

                _targetMatrix = Nothing
                _targetRange.Dispose()
                _sourceMatrix = Nothing
                _sourceRange.Dispose()
                _sourceSheet.Dispose()

            End If

        End If

        ' Only the local reference is dropped; the shared `_targetSheet` stays open for later
        ' sections.
        targetSheet = Nothing

        ' Reached both after pasting and when neither 2-5 nor 2-6 is flagged.
        Return True

    End Function


    ''' <summary>
    ''' Pastes one block for each flagged unit item (2-1, 2-2, 2-3, 2-4, 2-7), with a single shared
    ''' header row above the first block. It returns False if the header template or any flagged
    ''' item's template or marker row is missing, and True otherwise, including when no item is
    ''' flagged.
    ''' </summary>
    Private Function connectUnitFire(ByVal tempWorks As WorkSheets) As Boolean

        'ターゲットシート設定
        Dim targetSheet As WorkSheet = _targetSheet

        '性能表示項目キー辞書
        Dim showItem As New System.Collections.Generic.Dictionary(Of DocumentObjects.DocumentIndicationKeys, Boolean)
        ' Collects the five item flags so that one loop can both test whether any is set and drive
        ' the block pasting.
        showItem.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1))
        showItem.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2))
        showItem.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3))
        showItem.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4))
        showItem.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7, _document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7))

        ' The header template is loaded only if at least one item is flagged.
        Dim flg As Boolean = False
        For Each pair In showItem
            If pair.Value = True Then
                flg = True
                Exit For
            End If
        Next

        If flg Then

            _findStr = "+" & 20.ToString

            'シートキー辞書走査～キー発見
            For Each pair In _tempSheetNameDic
                If pair.Value.EndsWith(_findStr) Then
                    _sourceSheet = tempWorks.Item(pair.Key)
                    Exit For
                End If
            Next
            ' Without the "+20" header template, no unit block is pasted at all.
            If _sourceSheet Is Nothing Then Return False

            '項目開始行データ設定
            _sectionTopRange = _sourceSheet.Rows(1)
            _sectionTopPoint = _sectionTopRange.Height
            _sourceSheet.Dispose()

            ' Becomes True once the header row has been pasted, whichever item comes first, so
            ' only the first block pays for the header row.
            Dim flg2_1 As Boolean = False
            For Each pair In showItem
                If pair.Value = True Then

                    '各表示項目毎処理（２－１～２－７）
                    _findStr = "+"

                    ' Maps each item to its template suffix: 2-1 to "+21", 2-2 to "+102", 2-3 to
                    ' "+103", 2-4 to "+104" and 2-7 to "+105". Blocks are pasted in the order the
                    ' loop enumerates showItem.
                    Select Case pair.Key

                        Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_1
                            _findStr &= 21.ToString

                        Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_2
                            _findStr &= 102.ToString

                        Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_3
                            _findStr &= 103.ToString

                        Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_4
                            _findStr &= 104.ToString

                        Case DocumentObjects.DocumentIndicationKeys.性能表示項目2_7
                            _findStr &= 105.ToString

                    End Select

                    'シートキー辞書走査～キー発見
                    _sourceSheet = Nothing
                    For Each spair In _tempSheetNameDic
                        If spair.Value.EndsWith(_findStr) Then
                            _sourceSheet = tempWorks.Item(spair.Key)
                            Exit For
                        End If
                    Next

                    ' A missing template for any flagged item abandons the rest of the section,
                    ' even if earlier blocks were already pasted.
                    If _sourceSheet Is Nothing Then
                        _sectionTopRange.Dispose()
                        Return False
                    End If
                    'ソースレンジ設定
                    _sourceRange = _sourceSheet.UsedRange
                    'ソースマトリックス設定
                    _sourceMatrix = _sourceRange.Value

                    'コネクト行カウント取得
                    _connectRowCount = 0
                    For i As Integer = 1 To _sourceMatrix.GetLength(0)
                        If Not _sourceMatrix(i, 1) Is Nothing Then
                            If _sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                                _connectRowCount = i - 1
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

                    'ソースレンジ設定
                    _sourceRange = _sourceSheet.Rows(1, _connectRowCount)
                    _sourceSheet.Dispose()

                    'ボリューム行数加算ターゲットレンジ基準点設定
                    Dim rowPoint As Single = If(flg2_1, _sourceRange.Height, _sectionTopPoint + _sourceRange.Height)

                    'ターゲットレンジ設定
                    '改頁行設定
                    _breakRow = 0
                    ' For the first block, the check covers the header plus the block; for later
                    ' blocks it covers the block height alone.
                    If _rowPointTotal + rowPoint > _rowPointPageMax Then
                        '改頁行設定（次貼付行）
                        _breakRow = _nextPasteRow
                        '行ポイント合計数設定（タイトル行加算）
                        _rowPointTotal = _rowTitlePoint
                    End If

                    If Not flg2_1 Then

                        _targetRange = targetSheet.Rows(_nextPasteRow)
                        'レンジコピー
                        _sectionTopRange.Copy(_targetRange)
                        '行ポイント合計数設定（項目開始行加算）
                        _rowPointTotal += _sectionTopPoint
                        '次貼付行加算
                        _nextPasteRow += 1

                        ' Set here so that later iterations skip the header paste and leave the
                        ' header height out of their page-fit check.
                        flg2_1 = True
                        _sectionTopRange.Dispose()
                        _targetRange.Dispose()

                    End If

                    'ターゲットレンジ設定
                    _targetRange = targetSheet.Rows(_nextPasteRow, _nextPasteRow + _connectRowCount - 1)
                    'レンジコピー
                    _sourceRange.Copy(_targetRange)
                    _targetRange.Dispose()

                    'ターゲットレンジ設定
                    _targetRange = targetSheet.Range(_nextPasteRow, 1, _nextPasteRow + _connectRowCount - 1, _pageEndCol)

                    'ターゲットマトリックス設定
                    _targetMatrix = _targetRange.Value

                    '条件付書式算出
                    Dim targetConditions As FormatConditions = _targetRange.FormatConditions
                    '貼付条件付書式行シフト
                    If targetConditions.Count > 0 Then
                        OffsetFormatConditionRows(targetConditions)
                    End If
                    targetConditions.Dispose()

                    'ターゲットマトリックス編集
                    For i As Integer = 1 To _targetMatrix.GetLength(0)
                        For j As Integer = 1 To _targetMatrix.GetLength(1)
                            If Not _targetMatrix(i, j) Is Nothing Then

                                'キー文字取得
                                _chkStr = _targetMatrix.GetValue(i, j).ToString

                                If _chkStr.StartsWith("#") Then

                                    ' The placeholder number is read as a `CellKeyUnitFire` key,
                                    ' and an unmatched key writes an empty string.
                                    Dim cellKey As CellKeyUnitFire = Utilitys.ConvertValue.ToInt(Replace(_chkStr, "#", ""))

                                    Dim evelationTite As Integer = -1
                                    Dim str As String = ""
                                    Select Case cellKey

                                        Case CellKeyUnitFire.項2_1等級
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_1)
                                            ' Unlike the other grades, the 2-1 grade has no case
                                            ' for 91; its value is written as is.
                                            str &= evelationTite.ToString

                                        Case CellKeyUnitFire.項2_2等級
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_2)
                                            ' A grade of 91 shows "－" in the grade cell, and the
                                            ' 該当なし cell below gets the filled box.
                                            str = If(evelationTite <> 91, evelationTite.ToString, "－")

                                        Case CellKeyUnitFire.項2_2該当なし
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_2)
                                            str = If(evelationTite = 91, "■", "□")

                                        Case CellKeyUnitFire.項2_3耐火等級
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_3)
                                            str = If(evelationTite <> 91, evelationTite.ToString, "－")

                                        Case CellKeyUnitFire.項2_3該当なし
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_3)
                                            str = If(evelationTite = 91, "■", "□")

                                        Case CellKeyUnitFire.項2_4バルコニー
                                            ' The 2-4 value is read as a string of flag
                                            ' characters. Positions 1 to 4 drive バルコニー, 避難器具, その他
                                            ' and 該当なし in that order, and a string shorter than 4
                                            ' leaves the cell blank. For example, "1001" checks
                                            ' the first and fourth boxes.
                                            Dim stx As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.等級2_4)
                                            If stx.Length >= 4 Then
                                                str = If(Mid(stx, 1, 1) = "1", "■", "□")
                                            End If

                                        Case CellKeyUnitFire.項2_4避難器具
                                            Dim stx As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.等級2_4)
                                            If stx.Length >= 4 Then
                                                str = If(Mid(stx, 2, 1) = "1", "■", "□")
                                            End If

                                        Case CellKeyUnitFire.項2_4その他
                                            Dim stx As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.等級2_4)
                                            If stx.Length >= 4 Then
                                                str = If(Mid(stx, 3, 1) = "1", "■", "□")
                                            End If

                                        Case CellKeyUnitFire.項2_4該当なし
                                            Dim stx As String = _document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.等級2_4)
                                            If stx.Length >= 4 Then
                                                str = If(Mid(stx, 4, 1) = "1", "■", "□")
                                            End If

                                        Case CellKeyUnitFire.項2_7等級
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_7)
                                            str = If(evelationTite <> 91, evelationTite.ToString, "－")

                                        ' Both 該当なし cells of 2-7 follow the same grade, so they
                                        ' are always checked together.
                                        Case CellKeyUnitFire.項2_7界壁該当なし, CellKeyUnitFire.項2_7界床該当なし
                                            evelationTite = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_7)
                                            str = If(evelationTite = 91, "■", "□")

                                    End Select
                                    ' The value is written into the matrix; the sheet is updated
                                    ' only when the whole matrix is assigned back to the range.
                                    _targetMatrix.SetValue(str, i, j)

                                End If
                            End If
                        Next
                    Next
                    'ターゲットレンジ設定（シート）
                    _targetRange.Value = _targetMatrix

                    '改頁設定
                    If _breakRow Then
                        With targetSheet.Rows(_breakRow)
                            .PageBreak = Range.XlPageBreak.xlPageBreakManual
                            .Dispose()
                        End With
                    End If
                    '行ポイント合計数設定（データ領域行加算）
                    _rowPointTotal += _targetRange.Height
                    '次貼付行加算
                    _nextPasteRow += _connectRowCount

                    _targetMatrix = Nothing
                    _targetRange.Dispose()
                    _sourceMatrix = Nothing
                    _sourceRange.Dispose()
                    _sourceSheet.Dispose()

                End If

            Next

        End If

        ' Only the local reference is cleared; `_targetSheet` itself stays open.
        targetSheet = Nothing

        ' Reached both after all flagged blocks are pasted and when no item is flagged.
        Return True

    End Function


End Class
End Namespace

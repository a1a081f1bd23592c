' Builds the structure-diagram section of the construction report by copying blocks from template
' sheets onto the output sheet and filling their placeholder cells from the document's
' measurements and settings. connectStructure picks two template sheets by the numeric suffix of
' their names. Which suffix it looks for depends on the evaluation method, the construction type
' and the wood detail type. It first pastes row 1 of one sheet as a header row, then pastes a
' marker-delimited block from the other and replaces its "#" placeholders in memory. The method
' shares state with the rest of the class through fields it reads and advances: _targetSheet,
' _nextPasteRow, _rowPointTotal, _tempSheetNameDic, _pageEndCol, _countMarker, _breakRow and
' _rowTitlePoint. Under Option Compare Text, "=" and "<>" string comparisons here ignore case, but
' EndsWith and StartsWith do not.
Option Compare Text
Option Strict On


Imports Belsara.Utilitys

Namespace Belsara.PrintDocumentObjects
    Partial Public Class PrintDocumentOfConstructionReport
        Inherits PrintDocumentExportBase

#Region "DeleteSheets"

        '削除するシート

#End Region

#Region "Consts"

#Region "ConnectStructure"

        ''' <summary>
        ''' 一覧表から該当種類の構造図をつなげる
        ''' </summary>
        Private Function connectStructure(ByVal pTempSheets As Izumi.ExcelLateBinding.WorkSheets) As Boolean
            ' Local alias for the output sheet; every paste and height measurement below targets
            ' it at the running row _nextPasteRow.
            Dim pastSheet As Izumi.ExcelLateBinding.WorkSheet = _targetSheet

            Dim is2Sheet As Boolean = False
            Dim is1_5Hyouji As Boolean = False
            Dim hyoukaHouhou As String = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.評価方法1_1)
            '確認型式部認定で、確認検査機関評価なのか判定
            If hyoukaHouhou.Length >= 4 Then
                ' Mid is 1-based, so this tests the fourth character; for example "ABC1" sets
                ' is1_5Hyouji. Values shorter than four characters leave it False.
                If Mid(hyoukaHouhou, 4, 1) = "1" Then
                    is1_5Hyouji = True
                End If
            End If

            '型式部認定判定
            If Me._document.Overview.GetConstructionType = DocumentObjects.ConstructionTypes.RC造 Then
                ' Only RC construction without the 1_5 flag uses the two-sheet layout, which
                ' selects suffixes 16 and 17 instead of the per-type ones.
                If Not is1_5Hyouji Then
                    is2Sheet = True
                End If
            End If

            ' Template sheet names end in "+" plus a two-digit code, so the header sheet is the
            ' one ending "+10" or "+16".
            Me._findStr = "+"
            If Not is2Sheet Then
                Me._findStr &= "10"
            Else
                Me._findStr &= "16"
            End If
            ' The dictionary value is the sheet name and its key is the index passed to
            ' pTempSheets.Item; the first name in enumeration order that matches wins.
            For Each pair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If pair.Value.EndsWith(_findStr) Then
                    _sourceSheet = pTempSheets.Item(pair.Key)
                    Exit For
                End If
            Next

            If _sourceSheet Is Nothing Then
                Return False
            End If

            ' The header takes exactly one row: row 1 of the source sheet goes to _nextPasteRow.
            ' Its height is added to the running total and the paste row advances by one.
            Me._connectRowCount = 1
            Me._sourceRange = _sourceSheet.Rows(Me._connectRowCount)
            Me._targetRange = pastSheet.Rows(_nextPasteRow)
            Me._sourceRange.Copy(Me._targetRange)
            Me._rowPointTotal += Me._sourceRange.Height
            Me._nextPasteRow += Me._connectRowCount
            Me._sourceRange.Dispose()
            Me._targetRange.Dispose()
            Me._sourceSheet.Dispose()
            ' Clearing the field is needed so the Nothing check after the second search reflects
            ' only that search, not this header sheet.
            Me._sourceSheet = Nothing

            '付加4種の上に構造作成
            Me._findStr = "+"
            ' Body suffix mapping: two-sheet layout gives 17, steel or RC gives 15 or 14, and wood
            ' gives 13, 11 (conventional framing) or 12 (frame or log construction). For example,
            ' wood with the 1_5 flag unset and conventional framing gives "+11".
            If is2Sheet Then
                Me._findStr &= "17"
            Else
                Select Case Me._document.Overview.GetConstructionType
                    Case DocumentObjects.ConstructionTypes.鉄骨造, DocumentObjects.ConstructionTypes.RC造
                        If is1_5Hyouji Then
                            Me._findStr &= "15"
                        Else
                            Me._findStr &= "14"
                        End If
                    Case DocumentObjects.ConstructionTypes.木造
                        If is1_5Hyouji Then
                            Me._findStr &= "13"
                        Else
                            ' A wood detail type not listed here leaves _findStr as just "+",
                            ' which the length check below turns into a False return.
                            Select Case Me._document.Overview.GetConstructionDetailType
                                Case Belsara.FixedDataObjects.ConstructionDetailTypeKeys.木造_在来工法
                                    Me._findStr &= "11"
                                Case Belsara.FixedDataObjects.ConstructionDetailTypeKeys.木造_枠組工法, Belsara.FixedDataObjects.ConstructionDetailTypeKeys.木造_丸太組工法
                                    Me._findStr &= "12"
                            End Select
                        End If
                End Select
            End If
            For Each pair As KeyValuePair(Of Integer, String) In _tempSheetNameDic
                If pair.Value.EndsWith(_findStr) Then
                    _sourceSheet = pTempSheets.Item(pair.Key)
                    Exit For
                End If
            Next
            If Me._findStr.Length = 1 OrElse Me._sourceSheet Is Nothing Then
                Return False
            End If

            ' The whole used range is read into one 1-based Object array so the marker scan costs
            ' a single read instead of one per cell.
            Me._sourceRange = _sourceSheet.UsedRange
            Me._sourceMatrix = CType(Me._sourceRange.Value, System.Object(,))
            Const breakKey As String = "#Break"
            Dim i As Integer
            Me._connectRowCount = 0
            ' Column 1 holds the count marker and column _pageEndCol + 1 holds "#Break"; when
            ' either appears more than once, the last occurrence wins.
            For i = 1 To Me._sourceMatrix.GetLength(0)
                '貼り付け行数をカウントマーカーの値から取得
                If Me._sourceMatrix(i, 1) IsNot Nothing AndAlso Me._sourceMatrix.GetValue(i, 1).ToString = _countMarker Then
                    ' The marker row itself is not pasted; a marker in row 8 makes rows 1 to 7 the
                    ' block, so _connectRowCount is 7.
                    Me._connectRowCount = i - 1
                End If
                '改ページの行を取得
                If Me._sourceMatrix(i, Me._pageEndCol + 1) IsNot Nothing AndAlso Me._sourceMatrix.GetValue(i, Me._pageEndCol + 1).ToString = breakKey Then
                    ' _breakRow is a row index within the block, 1-based like the matrix, and is
                    ' used later relative to the pasted range.
                    Me._breakRow = i
                End If
            Next
            Me._sourceMatrix = Nothing
            Me._sourceRange.Dispose()
            ' Zero means the marker was absent or sat in row 1, so there is nothing to paste.
            If Me._connectRowCount = 0 Then
                Me._sourceSheet.Dispose()
                Return False
            End If

            Me._sourceRange = _sourceSheet.Rows(1, Me._connectRowCount)
            Me._sourceSheet.Dispose()
            Me._targetRange = pastSheet.Rows(Me._nextPasteRow, Me._nextPasteRow + Me._connectRowCount - 1)

            Me._sourceRange.Copy(Me._targetRange)
            Me._targetRange.Dispose()
            ' The range is widened to _pageEndCol + 1 columns so the "#Break" cells in the extra
            ' column are part of the matrix and get blanked.
            Me._targetRange = pastSheet.Range(Me._nextPasteRow, 1, Me._nextPasteRow + Me._connectRowCount - 1, _pageEndCol + 1)
            Me._targetMatrix = CType(Me._targetRange.Value, Object(,))


            'エリア自体の高さを取得
            Dim targetHeight As Single = Me._targetRange.Height
            Dim wFc As Izumi.ExcelLateBinding.FormatConditions = Me._targetRange.FormatConditions()
            '条件付き書式行を直す
            If wFc.Count > 0 Then
                ' The pasted rows carry conditional formats from the template;
                ' OffsetFormatConditionRows is only called when at least one exists.
                Me.OffsetFormatConditionRows(wFc)
            End If
            wFc.Dispose()

            Dim row As Integer
            Dim col As Integer

            ' Each cell is checked against three cases in turn: the "#Break" marker, "#"
            ' placeholders, and the item labels "1-2", "1-4" and "1-5". _chkStr keeps the original
            ' text, so a cell's value can change without affecting the later checks.
            For row = 1 To Me._targetMatrix.GetLength(0)
                For col = 1 To Me._targetMatrix.GetLength(1)
                    If Me._targetMatrix(row, col) IsNot Nothing Then
                        Me._chkStr = Me._targetMatrix.GetValue(row, col).ToString
                        If Me._chkStr = breakKey Then
                            Me._targetMatrix(row, col) = ""
                        End If
                        If Me._chkStr.StartsWith("#") AndAlso _chkStr <> breakKey Then
                            ' The text after removing "#" is parsed as an integer and cast to
                            ' CellKeyBuilding; for example "#12" becomes key 12.
                            Dim curKey As CellKeyBuilding = CType(ConvertValue.ToInt(Replace(Me._chkStr, "#", "")), CellKeyBuilding)
                            Dim value As Integer = -1
                            Dim putStr As String = ""

                            If Me._chkStr = SubStructureKey Then
                                putStr = ""
                            Else
                                ' putStr starts empty, so every Exit Select, the Case Else and any
                                ' unlisted key write a blank cell; only matched cases with data
                                ' write text.
                                Select Case curKey
                                    Case CellKeyBuilding.等級1_1上, CellKeyBuilding.等級1_1下
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_1)

                                        ' A grade of 90 is left blank instead of printed.
                                        If value = 90 Then
                                            Exit Select
                                        Else
                                            putStr = putStr & value.ToString
                                        End If

                                    Case CellKeyBuilding.等級1_2上, CellKeyBuilding.等級1_2下
                                        ' Items whose display flag in Properties is off produce a
                                        ' blank cell; the same check gates 1_4 and 1_5 below.
                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) Then Exit Select
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_2)

                                        If value = 90 Then
                                            Exit Select
                                        Else
                                            putStr = putStr & value.ToString
                                        End If

                                    Case CellKeyBuilding.その他1_3上, CellKeyBuilding.その他1_3下
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_3)

                                        ' "■" (filled box) is written when the 1_3 value is 11,
                                        ' otherwise "□" (empty box).
                                        If value = 11 Then
                                            putStr = "■"
                                        Else
                                            putStr = "□"
                                        End If

                                    Case CellKeyBuilding.等級1_4上, CellKeyBuilding.等級1_4下
                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) Then Exit Select

                                        ' Unlike 1_1, 1_2 and 1_5, this grade is printed without
                                        ' checking for a value that should be left blank.
                                        putStr = putStr & Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_4).ToString

                                    Case CellKeyBuilding.等級1_5上, CellKeyBuilding.等級1_5下
                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) Then Exit Select
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_5)
                                        ' The grade cell and the out-of-area cell below read the
                                        ' same 等級1_5 value: 92 blanks this cell and ticks the
                                        ' out-of-area box, and any other value prints the grade
                                        ' and leaves that box empty.
                                        If value = 92 Then
                                            Exit Select
                                        Else
                                            putStr = putStr & value.ToString
                                        End If

                                    Case CellKeyBuilding.区域外1_5上, CellKeyBuilding.区域外1_5下
                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) Then Exit Select
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_5)
                                        If value = 92 Then
                                            putStr = "■"
                                        Else
                                            putStr = "□"
                                        End If

                                    Case CellKeyBuilding.等級3_1上, CellKeyBuilding.等級3_1下
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級3_1)
                                        putStr = value.ToString

                                    ' The box is inverted against the design flag: pile foundation
                                    ' set gives "□", otherwise "■". A construction type matching
                                    ' neither case keeps value2 False and so gives "■".
                                    Case CellKeyBuilding.杭基礎該当なし
                                        Dim value2 As Boolean = False
                                        Select Case Me._document.Overview.GetConstructionType
                                            Case DocumentObjects.ConstructionTypes.鉄骨造, DocumentObjects.ConstructionTypes.RC造
                                                value2 = Me._document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用鉄骨RC_杭基礎)
                                            Case DocumentObjects.ConstructionTypes.木造
                                                value2 = Me._document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用木造構造_杭基礎)
                                        End Select
                                        If value2 Then
                                            putStr = "□"
                                        Else
                                            putStr = "■"
                                        End If

                                    ' Reads the same 等級1_3 value as the その他1_3 cells but ticks its
                                    ' box only when the value is 12.
                                    Case CellKeyBuilding.免震該当なし
                                        value = Me._document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級1_3)
                                        If value = 12 Then
                                            putStr = "■"
                                        Else
                                            putStr = "□"
                                        End If

                                    Case CellKeyBuilding.認証番号1_1
                                        ' The first certificate number is used when it is
                                        ' non-empty; otherwise the second is used, and it may also
                                        ' be empty.
                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_1_1)
                                        If putStr <> "" Then
                                            Exit Select
                                        End If
                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_1_2)

                                    Case CellKeyBuilding.認証番号1_2
                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) Then Exit Select

                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_2_1)
                                        If putStr <> "" Then
                                            Exit Select
                                        End If
                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_2_2)

                                    Case CellKeyBuilding.認証番号1_4
                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) Then Exit Select

                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_4_1)
                                        If putStr <> "" Then
                                            Exit Select
                                        End If
                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_4_2)

                                    Case CellKeyBuilding.認証番号1_5

                                        If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) Then Exit Select

                                        putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_5_1)
                                        ' Same first-then-second fallback as the other certificate
                                        ' numbers, written as a direct test instead of Exit
                                        ' Select.
                                        If putStr = "" Then
                                            putStr = Me._document.Mearsurement.GetValue(DocumentObjects.DocumentMeasurementKeys.認定書番号1_5_2)
                                        End If

                                    Case Else
                                        Exit Select
                                End Select
                            End If
                            ' Every "#" cell except "#Break" is overwritten, so no placeholder
                            ' text survives into the report.
                            Me._targetMatrix.SetValue(putStr, row, col)

                        End If
                        ' When item 1_2 is hidden, its label and a fixed pattern of cells at set
                        ' offsets below and to the right are blanked. These offsets depend on the
                        ' template layout around the label.
                        If Me._chkStr = "1-2" Then
                            If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2) Then
                                Me._targetMatrix.SetValue("", row, col)
                                Me._targetMatrix.SetValue("", row + 1, col)
                                Me._targetMatrix.SetValue("", row + 2, col + 1)
                                Me._targetMatrix.SetValue("", row + 3, col)
                                Me._targetMatrix.SetValue("", row + 3, col + 1)
                                Me._targetMatrix.SetValue("", row + 3, col + 3)
                                Me._targetMatrix.SetValue("", row + 3, col + 4)
                            End If
                        End If
                        ' Same blanking for item 1_4, using its own offset pattern over three
                        ' rows.
                        If Me._chkStr = "1-4" Then
                            If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4) Then
                                Me._targetMatrix.SetValue("", row, col)
                                Me._targetMatrix.SetValue("", row + 1, col)
                                Me._targetMatrix.SetValue("", row + 2, col + 1)
                                Me._targetMatrix.SetValue("", row + 2, col + 3)
                                Me._targetMatrix.SetValue("", row + 2, col + 4)
                            End If
                        End If
                        ' Same blanking for item 1_5, covering four rows.
                        If Me._chkStr = "1-5" Then
                            If Not Me._document.Properties(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5) Then
                                Me._targetMatrix.SetValue("", row, col)
                                Me._targetMatrix.SetValue("", row + 1, col)
                                Me._targetMatrix.SetValue("", row + 2, col + 1)
                                Me._targetMatrix.SetValue("", row + 2, col + 3)
                                Me._targetMatrix.SetValue("", row + 2, col + 4)
                                Me._targetMatrix.SetValue("", row + 3, col)
                                Me._targetMatrix.SetValue("", row + 3, col + 1)
                            End If
                        End If
                    End If

                Next
            Next
            ' All placeholder and blanking changes stay in the in-memory matrix until this single
            ' write back to the sheet.
            Me._targetRange.Value = Me._targetMatrix
            '改ページ設定があれば、その行に改ページを入れる
            If Me._breakRow <> 0 Then
                ' Rows(_breakRow) is relative to the pasted range, so with _nextPasteRow 40 and
                ' _breakRow 5 the manual break goes on sheet row 44.
                Dim r As Izumi.ExcelLateBinding.Range = Me._targetRange.Rows(Me._breakRow)
                r.PageBreak = Izumi.ExcelLateBinding.Range.XlPageBreak.xlPageBreakManual
                r.Dispose()

                ' After a break, the running height restarts as the title height plus the height
                ' from the row after the break through _nextPasteRow + _connectRowCount. With the
                ' numbers above and a count of 20, that is rows 45 to 60.
                r = pastSheet.Rows(Me._nextPasteRow + Me._breakRow, Me._nextPasteRow + Me._connectRowCount)
                Me._rowPointTotal = Me._rowTitlePoint + r.Height
                r.Dispose()
            Else
                ' Without a break, the whole block height, measured before the values were
                ' written, is added to the running total.
                Me._rowPointTotal += targetHeight
            End If


            Me._sourceRange.Dispose()
            Me._targetRange.Dispose()
            Me._targetMatrix = Nothing
            ' Advancing by the pasted row count leaves _nextPasteRow on the first free row for the
            ' next block.
            Me._nextPasteRow += Me._connectRowCount
            pastSheet = Nothing
            Return True
        End Function

#End Region

#End Region


    End Class
End Namespace

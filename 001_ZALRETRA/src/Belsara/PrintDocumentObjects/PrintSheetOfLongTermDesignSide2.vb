' Fills in and masks the second side of a long-term design sheet on an Excel template, for one
' construction type: RC, steel or wood. SheetName picks the template sheet from the application
' style and the construction type. UpdateWorkSheet reads the used range into an array. It replaces
' the title cell and every "#"-prefixed placeholder with text or box marks from the document's
' long-term template data, then writes the array back in one assignment. It then calls the
' CellMask routine for the same construction type, which paints dark-gray blocks over areas that
' must not be filled in, and finally protects and disposes the sheet. Both constructor arguments
' are fixed for the object's life and steer every one of these steps.
Imports Belsara.PrintDocumentObjects
Imports Belsara.PrintDocumentObjects.PrintSheetBase
Imports Belsara.Utilitys
Namespace Belsara.PrintDocumentObjects
Public Class PrintSheetOfLongTermDesignSide2
    Inherits PrintSheetBase
    ''' <summary>
    ''' Each sheet passes its own new PageNumber to the base. The struct argument selects the
    ''' template name, the placeholder key base and the mask routine. A value other than RC造, S造 or
    ''' 木造 gives an empty sheet name, leaves the key base at None and skips masking.
    ''' </summary>
    Public Sub New(ByVal printDocument As PrintDocumentBase, ByVal isAlone As Boolean, ByVal struct As DocumentObjects.ConstructionTypes)
        MyBase.New(printDocument, New PageNumber)
        _isAlone = isAlone
        _struct = struct
    End Sub
    ''' <summary>
    ''' Selects which title key goes into the top-left cell: the 戸建 common title when True, the 併用
    ''' common title when False.
    ''' </summary>
    Private _isAlone As Boolean = True
    ''' <summary>
    ''' None matches no case in any Select in this class, so it must be replaced by the constructor
    ''' for the sheet to do anything.
    ''' </summary>
    Private _struct As DocumentObjects.ConstructionTypes = DocumentObjects.ConstructionTypes.None
    Public Overrides ReadOnly Property BookBase As PrintDocumentBase
        Get
            ' Returns the inherited print document field. The TypeOf checks on that field in this
            ' class decide several text and mask cases.
            Return _printDocument
        End Get
    End Property
    Public Overrides ReadOnly Property SheetName As String
        Get
            ' Returned as-is when _struct matches none of the three cases.
            Dim workSheetName As String = ""
            ' The three 新基準 styles use the plain sheet names. Every other style, including 旧基準,
            ' uses the "_R4_10" variant of the same construction type.
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準_告示2464, DocumentObjects.ApplicationDtStyle.新基準_現行
                    ' 新基準書式定数：二面関連
                    Select Case _struct
                        Case DocumentObjects.ConstructionTypes.RC造 : workSheetName = "RC二面"
                        Case DocumentObjects.ConstructionTypes.S造 : workSheetName = "鉄骨二面"
                        Case DocumentObjects.ConstructionTypes.木造 : workSheetName = "木造二面"
                    End Select
                Case Else
                    Select Case _struct
                        Case DocumentObjects.ConstructionTypes.RC造 : workSheetName = "RC二面_R4_10"
                        Case DocumentObjects.ConstructionTypes.S造 : workSheetName = "鉄骨二面_R4_10"
                        Case DocumentObjects.ConstructionTypes.木造 : workSheetName = "木造二面_R4_10"
                    End Select
            End Select
            Return workSheetName
        End Get
    End Property
    ''' <summary>
    ''' The worksheet and its used range are both disposed before this returns, so the caller must
    ''' not touch the worksheet afterwards. Values are read and written as one array, so cell
    ''' contents change in a single assignment rather than per cell.
    ''' </summary>
    Public Overrides Sub UpdateWorkSheet(ByVal workSheet As Izumi.ExcelLateBinding.WorkSheet)
        With workSheet
            With .UsedRange
                ' Holds the used range as a two-dimensional array. The loops below index it from 1
                ' up to each dimension's length, which relies on the 1-based bounds an Excel range
                ' value array has.
                Dim values(,) As Object = .Value
                ' 定型保存値の書き込み
                Dim work As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm
                ' ワークシートの読み込み
                For rowIndex As Integer = 1 To values.GetLength(0)
                    ' Every cell of the used range is visited, row by row. Cells whose text does
                    ' not start with "#" after trimming, other than the title cell, are left
                    ' unchanged in the array.
                    For columnIndex As Integer = 1 To values.GetLength(1)
                        ' The top-left cell always receives the title, whatever the template holds
                        ' there, and is never treated as a placeholder.
                        If rowIndex = 1 And columnIndex = 1 Then
                            ' タイトルの上書き
                            If _isAlone Then
                                values.SetValue(work.GetValue(DocumentObjects.DocumentLongTermKeys.戸建共通_タイトル), rowIndex, columnIndex)
                            Else
                                values.SetValue(work.GetValue(DocumentObjects.DocumentLongTermKeys.併用共通_タイトル), rowIndex, columnIndex)
                            End If
                        ElseIf (values(rowIndex, columnIndex)) IsNot Nothing _
                             AndAlso values(rowIndex, columnIndex).ToString.Trim.StartsWith("#") Then
                            '対象可否中黒マスクに文字列がある場合
                            Dim answer As Integer = ConvertValue.ToInt(Mid(values(rowIndex, columnIndex).ToString.Trim, 2))
                            ' Mid(...,2) drops the leading "#". A cell reading " #12 " is trimmed
                            ' to "#12" and parsed as 12. When that number equals the inherited
                            ' LongTermJudgeInput, the cell becomes an empty box without any
                            ' dictionary lookup.
                            If answer = LongTermJudgeInput Then
                                '中黒マスクと現在の回答が一致
                                values.SetValue("□", rowIndex, columnIndex)
                            Else
                                ' Starts empty, so a text placeholder whose condition below fails
                                ' is written back as an empty string, which erases the "#" marker
                                ' from the printed sheet.
                                Dim value As String = ""
                                Dim baseValue As DocumentObjects.DocumentLongTermKeys = DocumentObjects.DocumentLongTermKeys.None

                                Select Case _struct
                                    ' Each construction type has its own base key. The placeholder
                                    ' number is an offset from it, so the same template numbering
                                    ' can serve all three sheets.
                                    Case DocumentObjects.ConstructionTypes.RC造 : baseValue = DocumentObjects.DocumentLongTermKeys.ＲＣ第二面Base
                                    Case DocumentObjects.ConstructionTypes.S造 : baseValue = DocumentObjects.DocumentLongTermKeys.鉄骨第二面Base
                                    Case DocumentObjects.ConstructionTypes.木造 : baseValue = DocumentObjects.DocumentLongTermKeys.木造第二面Base
                                End Select

                                ' Adds the offset to the base key: a cell "#12" on an RC sheet
                                ' looks up the key ＲＣ第二面Base plus 12. The sum is kept as an
                                ' Integer so it can be compared with the literal tag values below.
                                Dim tagValue As Integer = answer + baseValue
                                ' Guards every lookup below, so a key missing from the dictionary
                                ' never reaches GetValue or GetBoolValue.
                                Dim exists As Boolean = work.DataDictionary.ContainsKey(tagValue)

                                ' Set for three tags per construction type whose cells receive
                                ' stored text. All other placeholders are rendered as box marks.
                                Dim eraceRegist As Boolean = False
                                Select Case _struct
                                    Case DocumentObjects.ConstructionTypes.RC造
                                        eraceRegist = tagValue = 30410903 OrElse tagValue = 30411905 OrElse tagValue = 30411080
                                    Case DocumentObjects.ConstructionTypes.S造
                                        eraceRegist = tagValue = 30310907 OrElse tagValue = 30311905 OrElse tagValue = 30311080
                                    Case DocumentObjects.ConstructionTypes.木造
                                        eraceRegist = tagValue = 30110906 OrElse tagValue = 30111905 OrElse tagValue = 30111080
                                End Select
                                If eraceRegist Then
                                    '塗り対象の文字列取得
                                    Select Case tagValue
                                        ' RC tag 30410903 copies its text only when both the 型式1
                                        ' and 認定書1 values are empty and the key exists. Both style
                                        ' branches apply the same condition.
                                        Case 30410903
                                            Select Case _document.Properties.ApplicationDtStyle
                                                Case DocumentObjects.ApplicationDtStyle.旧基準
                                                    If work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                                                 AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                                                 AndAlso exists Then
                                                        value = work.GetValue(CType(tagValue, DocumentObjects.DocumentLongTermKeys))
                                                    End If
                                                Case Else
                                                    If work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                                                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                                                    AndAlso exists Then
                                                        value = work.GetValue(CType(tagValue, DocumentObjects.DocumentLongTermKeys))
                                                    End If
                                            End Select
                                        ' These six tags, two per construction type, are copied
                                        ' only when the print document is a
                                        ' PrintDocumentOfLongTermDesignContent. With any other
                                        ' print document the cell is written as an empty string.
                                        Case 30411080, 30411905, 30311080, 30311905, 30111080, 30111905
                                            If TypeOf _printDocument Is PrintDocumentOfLongTermDesignContent _
                                            AndAlso exists Then
                                                value = work.GetValue(CType(tagValue, DocumentObjects.DocumentLongTermKeys))
                                            End If
                                        ' Reached by the remaining text tags, 30310907 for steel
                                        ' and 30110906 for wood, which are copied whenever their
                                        ' key exists.
                                        Case Else
                                            If exists Then
                                                value = work.GetValue(CType(tagValue, DocumentObjects.DocumentLongTermKeys))
                                            End If
                                    End Select
                                ElseIf exists Then
                                    ' For box placeholders, a stored True gives a filled box and
                                    ' False an empty one. A key absent from the dictionary gives
                                    ' an empty box on the next branch.
                                    value = If(work.GetBoolValue(CType(tagValue, DocumentObjects.DocumentLongTermKeys)), "■", "□")
                                Else
                                    value = "□"
                                End If
                                ' Each placeholder cell is overwritten exactly once, so no "#"
                                ' marker from the template survives into the written array.
                                values.SetValue(value, rowIndex, columnIndex)
                            End If
                        End If
                    Next
                Next
                ' Clears only this local reference. Each mask routine fetches TemplateLongTerm
                ' again on its own.
                work = Nothing
                ' 値の設定
                .Value = values
                '' 書式マスクの設定
                Select Case _struct
                    ' Masks are painted after the new values are assigned and before Protect, so
                    ' they are in place when the sheet is locked. A _struct of None applies no
                    ' mask.
                    Case DocumentObjects.ConstructionTypes.木造
                        CellMask_Wood(workSheet)
                    Case DocumentObjects.ConstructionTypes.S造
                        CellMask_Steel(workSheet)
                    Case DocumentObjects.ConstructionTypes.RC造
                        CellMask_RC(workSheet)
                End Select
                '' シートの保護
                workSheet.Protect()
                ' The used range is disposed here and the worksheet itself just after, both inside
                ' this method.
                .Dispose()
            End With
            .Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Paints dark-gray masks on the wood sheet. Each Integer() holds four coordinates that are
    ''' passed in order to sheet.Range. Section one tests the status keys ending in 1 and always
    ''' runs. Section two tests the keys ending in 2, unless the print document is the Sub type, in
    ''' which case one large block is grayed instead.
    ''' </summary>
    Private Sub CellMask_Wood(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        '' 第二面
        '' RangeDefines
        '　特認　-手入力不可-
        Dim longTerminputNoUse1 As Integer() = {5, 5, 5, 31} '型式名称認定番号　使用不可
        ' On the wood sheet the section-one その他 area is split into two ranges, and the two are
        ' always grayed together.
        Dim longTerminputNoUseProvisionEnforcement As Integer() = {6, 5, 24, 31} '型式名称その他（その他ありライン）
        Dim longTerminputNoUseProvisionEnforcement2 As Integer() = {28, 5, 32, 31} '型式名称その他（その他なしライン）
        '　特認　-手入力不可-
        Dim longTerminputNoUse2 As Integer() = {39, 13, 39, 31} '型式名称認定番号　使用不可
        Dim longTerminputNoUseProvisionEnforcement3 As Integer() = {40, 13, 50, 31} '型式名称その他（その他ありライン）
        Dim longTerminputNoUseProvisionEnforcement4 As Integer() = {51, 9, 52, 31} '寸法
        Dim longTerminputNoUseProvisionEnforcement5 As Integer() = {53, 9, 56, 31} '特認名称その他（その他なしライン）
        ' Encloses the whole section-two area, including ranges 2 to 5. It is used only for the
        ' Sub print document.
        Dim longTerminputNoUseProvisionEnforcement6 As Integer() = {38, 1, 56, 39} '確認書名称その他（その他記載なし）

        ' Reused for every decision in this routine. Each assignment replaces the previous result
        ' rather than combining with it.
        Dim maskFlag As Boolean = False
        Dim range As Izumi.ExcelLateBinding.Range = Nothing
        Dim work As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm
        '　特認
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.旧基準
                ' True only when all five section-one status values are empty. Both style branches
                ' compute the same expression.
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1).Length = 0
            Case Else
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1).Length = 0
        End Select
        ' The two section-one masks cannot both fire, because this one needs 型式1 and 認定書1 empty
        ' and the next needs at least one of them set. If only 特認1, 確認書1 or 証明書1 is set, neither
        ' mask is painted.
        If maskFlag Then
            '型式　特認　の場合
            range = sheet.Range(longTerminputNoUse1(0), longTerminputNoUse1(1), longTerminputNoUse1(2), longTerminputNoUse1(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            ' Each range is disposed right after painting, before the variable is reused for the
            ' next range.
            range.Dispose()
        End If
        ' 塗りつぶし開始
        '　認定
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.旧基準
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length > 0 _
                    OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length > 0
            Case Else
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length > 0 _
                    OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length > 0
        End Select
        If maskFlag Then
            range = sheet.Range(longTerminputNoUseProvisionEnforcement(0), longTerminputNoUseProvisionEnforcement(1), longTerminputNoUseProvisionEnforcement(2), longTerminputNoUseProvisionEnforcement(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
            range = sheet.Range(longTerminputNoUseProvisionEnforcement2(0), longTerminputNoUseProvisionEnforcement2(1), longTerminputNoUseProvisionEnforcement2(2), longTerminputNoUseProvisionEnforcement2(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        End If

        '' 第二面 長期行為
        If TypeOf _printDocument Is PrintDocumentOfLongTermDesignContentSub Then
            '　仕様マスク用
            range = sheet.Range(longTerminputNoUseProvisionEnforcement6(0), longTerminputNoUseProvisionEnforcement6(1), longTerminputNoUseProvisionEnforcement6(2), longTerminputNoUseProvisionEnforcement6(3))
            ' For the Sub print document the whole section-two block is grayed in one step. None
            ' of the status-2 or その他 checks below run in that case.
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        Else
            ' Mask
            '　特認
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    ' Mirrors the section-one test using the keys ending in 2. It is true only
                    ' when all five are empty.
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2).Length = 0
                Case Else
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2).Length = 0
            End Select

            If maskFlag Then
                '　特認　-手入力不可-
                range = sheet.Range(longTerminputNoUse2(0), longTerminputNoUse2(1), longTerminputNoUse2(2), longTerminputNoUse2(3)) '型式名称認定番号　使用不可
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
            ' 塗りつぶし開始
            '　認定
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length > 0 _
                        OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length > 0
                Case Else
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length > 0 _
                        OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length > 0
            End Select
            ' Set when 型式2 or 認定書2 has a value. Both the その他 range and the 寸法 range are then
            ' grayed together.
            If maskFlag Then
                range = sheet.Range(longTerminputNoUseProvisionEnforcement3(0), longTerminputNoUseProvisionEnforcement3(1), longTerminputNoUseProvisionEnforcement3(2), longTerminputNoUseProvisionEnforcement3(3)) '型式名称その他（その他ありライン）
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
                range = sheet.Range(longTerminputNoUseProvisionEnforcement4(0), longTerminputNoUseProvisionEnforcement4(1), longTerminputNoUseProvisionEnforcement4(2), longTerminputNoUseProvisionEnforcement4(3)) '寸法
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If

            ' Decided only by the wood-structure その他 flag, independently of the status values
            ' above, and it grays only range 5.
            maskFlag = work.GetBoolValue(DocumentObjects.DocumentLongTermKeys.戸建併用木造構造_1_3_その他)
            If maskFlag Then
                range = sheet.Range(longTerminputNoUseProvisionEnforcement5(0), longTerminputNoUseProvisionEnforcement5(1), longTerminputNoUseProvisionEnforcement5(2), longTerminputNoUseProvisionEnforcement5(3)) '特認名称その他（その他なしライン）
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
        End If
        '' 後始末
        work = Nothing
    End Sub
    ''' <summary>
    ''' Paints masks on the steel sheet using the same two-section logic as the wood routine.
    ''' Section one has a single その他 range here. After the Sub/non-Sub branch, one more range is
    ''' grayed from a first-side flag, and that step runs for every print document type.
    ''' </summary>
    Private Sub CellMask_Steel(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        '' 第二面
        '' RangeDefines
        '　特認　-手入力不可-
        Dim longTerminputNoUse1 As Integer() = {5, 13, 5, 31} '型式名称認定番号　使用不可
        ' One range covers the whole section-one その他 area on the steel sheet.
        Dim longTerminputNoUseProvisionEnforcement As Integer() = {6, 5, 16, 31} '型式名称その他（その他ありライン）
        '　特認　-手入力不可-
        Dim longTerminputNoUse2 As Integer() = {23, 13, 23, 31} '型式名称認定番号　使用不可
        Dim longTerminputNoUseProvisionEnforcement3 As Integer() = {24, 13, 29, 31} '型式名称その他（その他ありライン）
        Dim longTerminputNoUseProvisionEnforcement4 As Integer() = {30, 9, 31, 31} '寸法
        Dim longTerminputNoUseProvisionEnforcement5 As Integer() = {32, 9, 35, 31} '特認名称その他（その他なしライン）
        ' Grayed by the flag read at the end of this routine, not by any status value.
        Dim longTerminputNoUseProvisionEnforcement6 As Integer() = {17, 9, 21, 31} '第一面特認　名称その他
        ' Encloses the section-two area and is used only for the Sub print document.
        Dim longTerminputNoUseProvisionEnforcement7 As Integer() = {22, 1, 35, 39} '仕様その他（その他記載なし）

        Dim maskFlag As Boolean = False
        Dim range As Izumi.ExcelLateBinding.Range = Nothing
        Dim work As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm
        '　特認
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.旧基準
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1).Length = 0
            Case Else
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1).Length = 0
        End Select
        ' With all five section-one values empty, only the certificate-number range is grayed. The
        ' next test cannot also pass, because it needs 型式1 or 認定書1 to be set.
        If maskFlag Then
            '型式　特認　の場合
            range = sheet.Range(longTerminputNoUse1(0), longTerminputNoUse1(1), longTerminputNoUse1(2), longTerminputNoUse1(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        End If
        ' 塗りつぶし開始
        '　認定
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.旧基準
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length > 0 _
                    OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length > 0
            Case Else
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length > 0 _
                    OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length > 0
        End Select
        If maskFlag Then
            range = sheet.Range(longTerminputNoUseProvisionEnforcement(0),
                longTerminputNoUseProvisionEnforcement(1),
                longTerminputNoUseProvisionEnforcement(2),
                longTerminputNoUseProvisionEnforcement(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        End If
        ' 第二面　長期行為
        If TypeOf _printDocument Is PrintDocumentOfLongTermDesignContentSub Then
            ' For the Sub print document, the whole section-two block is grayed and the status-2
            ' and その他 checks are skipped.
            range = sheet.Range(longTerminputNoUseProvisionEnforcement7(0), longTerminputNoUseProvisionEnforcement7(1), longTerminputNoUseProvisionEnforcement7(2), longTerminputNoUseProvisionEnforcement7(3)) '仕様その他（その他記載なし）
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        Else
            ' Mask
            '　特認
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2).Length = 0
                Case Else
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2).Length = 0
            End Select
            ' True only when all five status values ending in 2 are empty, the same rule as
            ' section one.
            If maskFlag Then
                '　特認　-手入力不可-
                range = sheet.Range(longTerminputNoUse2(0), longTerminputNoUse2(1), longTerminputNoUse2(2), longTerminputNoUse2(3)) '型式名称認定番号　使用不可
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
            ' 塗りつぶし開始
            '　認定
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length > 0 _
                        OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length > 0
                Case Else
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length > 0 _
                        OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length > 0
            End Select
            ' When 型式2 or 認定書2 has a value, both the その他 range and the 寸法 range are grayed.
            If maskFlag Then
                range = sheet.Range(longTerminputNoUseProvisionEnforcement3(0), longTerminputNoUseProvisionEnforcement3(1), longTerminputNoUseProvisionEnforcement3(2), longTerminputNoUseProvisionEnforcement3(3)) '型式名称その他（その他ありライン）
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
                '　寸法
                range = sheet.Range(longTerminputNoUseProvisionEnforcement4(0), longTerminputNoUseProvisionEnforcement4(1), longTerminputNoUseProvisionEnforcement4(2), longTerminputNoUseProvisionEnforcement4(3))
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
            ' Uses the key shared by the steel and RC routines, not the wood one.
            maskFlag = work.GetBoolValue(DocumentObjects.DocumentLongTermKeys.戸建併用鉄骨ＲＣ構造_1_3_その他)
            If maskFlag Then
                range = sheet.Range(longTerminputNoUseProvisionEnforcement5(0), longTerminputNoUseProvisionEnforcement5(1), longTerminputNoUseProvisionEnforcement5(2), longTerminputNoUseProvisionEnforcement5(3)) '特認名称その他（その他なしライン）
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
        End If
        ' 第一面仕様マスク用
        maskFlag = work.GetBoolValue(CType(30310070, DocumentObjects.DocumentLongTermKeys))
        ' The key is given as a literal cast to the key enum. Because this test sits after the
        ' Sub/non-Sub branch, range 6 can be grayed for any print document type.
        If maskFlag Then
            range = sheet.Range(longTerminputNoUseProvisionEnforcement6(0), longTerminputNoUseProvisionEnforcement6(1), longTerminputNoUseProvisionEnforcement6(2), longTerminputNoUseProvisionEnforcement6(3)) '第一面特認　名称その他
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        End If
        '' 後始末
        work = Nothing
    End Sub
    ''' <summary>
    ''' Paints masks on the RC sheet. Section one follows the same rule as the other two routines.
    ''' Section two picks its ranges by style: the three 新基準 styles use ranges 4, 5 and 6, and every
    ''' other style uses ranges 7 to 10. Several of those ranges end one step later than their 新基準
    ''' counterparts.
    ''' </summary>
    Private Sub CellMask_RC(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        '' 第二面
        '' RangeDefines
        '　特認　-手入力不可-
        Dim longTerminputNoUse1 As Integer() = {5, 13, 5, 31} '型式名称認定番号　使用不可
        ' The RC section-one その他 range reaches 36 in its last coordinate, wider than the 31 used
        ' by the other RC ranges.
        Dim longTerminputNoUseProvisionEnforcement As Integer() = {6, 5, 22, 36} '型式名称その他（その他ありライン）
        '　特認　-手入力不可-
        Dim longTerminputNoUse2 As Integer() = {24, 13, 24, 31} '型式名称認定番号　使用不可
        Dim longTerminputNoUseProvisionEnforcement3 As Integer() = {25, 13, 30, 31} '型式名称その他（その他ありライン）
        Dim longTerminputNoUseProvisionEnforcement4 As Integer() = {31, 9, 32, 31} '寸法
        Dim longTerminputNoUseProvisionEnforcement5 As Integer() = {33, 9, 36, 31} '特認名称その他（その他なしライン）
        Dim longTerminputNoUseProvisionEnforcement6 As Integer() = {23, 1, 36, 39} '仕様その他（その他記載なし）

        ' Ranges 7 to 10 are used only for styles outside the three 新基準 styles.
        Dim longTerminputNoUseProvisionEnforcement7 As Integer() = {27, 18, 27, 31} '第一面特認　名称その他（その他記載なし）
        Dim longTerminputNoUseProvisionEnforcement8 As Integer() = {32, 9, 33, 31} '第一面特認　名称その他　寸法ＯＲ備考（その他に記載なし）
        Dim longTerminputNoUseProvisionEnforcement9 As Integer() = {34, 9, 37, 31} '第一面特認　名称その他　寸法ＯＲ備考（その他ヲ記載アリ）
        Dim longTerminputNoUseProvisionEnforcement10 As Integer() = {23, 1, 37, 39} '第一面特認　仕様その他（その他記載なし）
        Dim maskFlag As Boolean = False
        Dim range As Izumi.ExcelLateBinding.Range = Nothing
        Dim work As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm
        '　特認
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.旧基準
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1).Length = 0
            Case Else
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1).Length = 0 _
                    AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1).Length = 0
        End Select
        ' True here means every section-one status value is empty, which rules out the next mask,
        ' since that one needs 型式1 or 認定書1 to be set.
        If maskFlag Then
            '型式　特認　の場合
            range = sheet.Range(longTerminputNoUse1(0), longTerminputNoUse1(1), longTerminputNoUse1(2), longTerminputNoUse1(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        End If
        ' 塗りつぶし開始
        '　認定
        Select Case _document.Properties.ApplicationDtStyle
            Case DocumentObjects.ApplicationDtStyle.旧基準
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length > 0 _
                    OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length > 0
            Case Else
                maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1).Length > 0 _
                    OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1).Length > 0
        End Select
        If maskFlag Then
            range = sheet.Range(longTerminputNoUseProvisionEnforcement(0), longTerminputNoUseProvisionEnforcement(1), longTerminputNoUseProvisionEnforcement(2), longTerminputNoUseProvisionEnforcement(3))
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        End If

        '' 第二面 長期行為
        If TypeOf _printDocument Is PrintDocumentOfLongTermDesignContentSub Then
            ' The Sub print document grays one block: range 6 for the 新基準 styles, or range 10 for
            ' any other style. Range 10 differs from range 6 only by ending at 37 instead of 36.
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準_告示2464, DocumentObjects.ApplicationDtStyle.新基準_現行
                    range = sheet.Range(longTerminputNoUseProvisionEnforcement6(0), longTerminputNoUseProvisionEnforcement6(1), longTerminputNoUseProvisionEnforcement6(2), longTerminputNoUseProvisionEnforcement6(3))
                Case Else
                    range = sheet.Range(longTerminputNoUseProvisionEnforcement10(0), longTerminputNoUseProvisionEnforcement10(1), longTerminputNoUseProvisionEnforcement10(2), longTerminputNoUseProvisionEnforcement10(3))
            End Select
            CellColorPaint(range, Drawing.Color.DarkGray)
            range.Dispose()
        Else
            ' Mask
            '　特認
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2).Length = 0
                Case Else
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2).Length = 0 _
                        AndAlso work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2).Length = 0
            End Select
            ' True only when all five status values ending in 2 are empty.
            If maskFlag Then
                '　特認　-手入力不可-
                range = sheet.Range(longTerminputNoUse2(0), longTerminputNoUse2(1), longTerminputNoUse2(2), longTerminputNoUse2(3)) '型式名称認定番号　使用不可
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
            ' 塗りつぶし開始
            '　認定
            Select Case _document.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length > 0 _
                        OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length > 0
                Case Else
                    maskFlag = work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2).Length > 0 _
                        OrElse work.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2).Length > 0
            End Select
            If maskFlag Then
                range = sheet.Range(longTerminputNoUseProvisionEnforcement3(0), longTerminputNoUseProvisionEnforcement3(1), longTerminputNoUseProvisionEnforcement3(2), longTerminputNoUseProvisionEnforcement3(3)) '型式名称　その他（その他ありライン）
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
                ' The その他 range is always grayed here. The 寸法 range depends on style: range 4 for
                ' 新基準 and range 8 otherwise.
                Select Case _document.Properties.ApplicationDtStyle
                    Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準_告示2464, DocumentObjects.ApplicationDtStyle.新基準_現行
                        range = sheet.Range(longTerminputNoUseProvisionEnforcement4(0), longTerminputNoUseProvisionEnforcement4(1), longTerminputNoUseProvisionEnforcement4(2), longTerminputNoUseProvisionEnforcement4(3)) '寸法
                    Case Else
                        range = sheet.Range(longTerminputNoUseProvisionEnforcement8(0), longTerminputNoUseProvisionEnforcement8(1), longTerminputNoUseProvisionEnforcement8(2), longTerminputNoUseProvisionEnforcement8(3)) '寸法
                End Select
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            Else
                ' Runs when neither 型式2 nor 認定書2 has a value. The 新基準 styles gray nothing here.
                ' For other styles, range 7 is grayed unless the RC grade value is exactly "1".
                Select Case _document.Properties.ApplicationDtStyle
                    Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準_告示2464, DocumentObjects.ApplicationDtStyle.新基準_現行
                    Case Else
                        ' This is a plain string comparison, so "01" or " 1" does not count as
                        ' "1", and range 7 is grayed for them.
                        If work.GetValue(DocumentObjects.DocumentLongTermKeys.ＲＣ第二面_2_等級).Equals("1") Then
                        Else
                            '寸法といっしょに　第三面　その他（その他ヲ記載アリ）
                            range = sheet.Range(longTerminputNoUseProvisionEnforcement7(0), longTerminputNoUseProvisionEnforcement7(1), longTerminputNoUseProvisionEnforcement7(2), longTerminputNoUseProvisionEnforcement7(3)) '第三面仕様マスク用
                            CellColorPaint(range, Drawing.Color.DarkGray)
                            range.Dispose()
                        End If
                End Select
            End If
            ' Uses the same その他 key as the steel routine. It grays range 5 for the 新基準 styles or
            ' range 9 otherwise.
            maskFlag = work.GetBoolValue(DocumentObjects.DocumentLongTermKeys.戸建併用鉄骨ＲＣ構造_1_3_その他)
            If maskFlag Then
                Select Case _document.Properties.ApplicationDtStyle
                    Case DocumentObjects.ApplicationDtStyle.新基準, DocumentObjects.ApplicationDtStyle.新基準_告示2464, DocumentObjects.ApplicationDtStyle.新基準_現行
                        range = sheet.Range(longTerminputNoUseProvisionEnforcement5(0), longTerminputNoUseProvisionEnforcement5(1), longTerminputNoUseProvisionEnforcement5(2), longTerminputNoUseProvisionEnforcement5(3)) '確認書名称その他（その他記載なし）
                    Case Else
                        range = sheet.Range(longTerminputNoUseProvisionEnforcement9(0), longTerminputNoUseProvisionEnforcement9(1), longTerminputNoUseProvisionEnforcement9(2), longTerminputNoUseProvisionEnforcement9(3)) '確認書名称その他（その他記載なし）
                End Select
                CellColorPaint(range, Drawing.Color.DarkGray)
                range.Dispose()
            End If
        End If
        '' 後始末
        work = Nothing
    End Sub
End Class
End Namespace

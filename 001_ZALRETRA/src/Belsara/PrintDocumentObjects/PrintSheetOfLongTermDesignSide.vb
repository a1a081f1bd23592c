' Fills the third and fourth pages of a long-term housing workbook from the document's
' TemplateLongTerm data, then greys out sections that do not apply and protects the sheet. Each
' UpdateWorkSheet reads the sheet's used range into a two-dimensional array. It replaces the title
' cell and every cell whose text starts with "#" by looking up the number after the "#" plus a
' base key, then writes the array back in one assignment before painting masks. In the third-page
' class, CheckMaskFlags must run first, because its flags both blank certain text values and
' decide which ranges CellMask_RC, CellMask_WDST or CellMask_WDSTRC paint. In that class the sheet
' name, the key base and the mask routine all follow the same pair of construction type and
' _isAlone. The fourth-page class uses one fixed key base and picks its template name and mask
' rows from the document's ApplicationDtStyle.
Imports Izumi.ExcelLateBinding
Imports Belsara.Utilitys
Imports Belsara.DocumentObjects

Namespace Belsara.PrintDocumentObjects

  ''' <summary>長期優良住宅シート_第三面クラス</summary>
  Public Class PrintSheetOfLongTermDesignSide3 : Inherits PrintSheetBase

    ''' <summary>一戸建住宅の場合：true 2世帯住宅の場合：false</summary>
    Private _isAlone As Boolean = True
    ''' <summary>
    ''' Construction type. Only RC造, 準耐火建築物Ｅ1 and 準耐火建築物Ｅ2 produce a sheet name, a key base and a
    ''' mask; any other value leaves the name empty, the base at None and no range painted.
    ''' </summary>
    Private _struct As DocumentObjects.ConstructionTypes = DocumentObjects.ConstructionTypes.None
    ''' <summary>
    ''' CheckMaskFlags recomputes these flags at the start of every UpdateWorkSheet, so values never
    ''' carry over between calls. _doMask1 and _doMask2 also blank the drawing-list entry text
    ''' cells, _doMask5 blanks free-text cells, and _doMask3 only picks a painted range.
    ''' </summary>
    Private _doMask1 As Boolean = False
    Private _doMask2 As Boolean = False
    Private _doMask3 As Boolean = False
    Private _doMask5 As Boolean = False

    ''' <summary>コンストラクタ</summary>
    ''' <param name="printDocument">本クラスの属する長期優良住宅シート集</param>
    Public Sub New(ByVal printDocument As PrintDocumentBase, ByVal isAlone As Boolean, ByVal struct As DocumentObjects.ConstructionTypes)
      ' Each sheet passes its own new PageNumber to the base class.
      MyBase.New(printDocument, New PageNumber)
      Me._isAlone = isAlone
      Me._struct = struct
    End Sub

    ''' <summary>帳票出力クラス</summary>
    Public Overrides ReadOnly Property BookBase() As PrintDocumentBase
      Get
        Return Me._printDocument
      End Get
    End Property

    Public Overrides ReadOnly Property SheetName() As String
      Get
        ' Starts empty so that a construction type outside the handled cases yields an empty sheet
        ' name. Both dual-use cases, RC and wood, map to the same 併_木造三面 template.
        Dim result = ""
        Select Case Me._struct
          Case ConstructionTypes.RC造
            result = If(Me._isAlone, "RC三面", "併_木造三面")
          Case ConstructionTypes.準耐火建築物Ｅ1, ConstructionTypes.準耐火建築物Ｅ2
            result = If(Me._isAlone, "木造三面", "併_木造三面")
        End Select
        Return result
      End Get
    End Property

    Public Overrides Sub UpdateWorkSheet(ByVal workSheet As Izumi.ExcelLateBinding.WorkSheet)


      ' Must come before the fill loop, because the loop reads _doMask1, _doMask2 and _doMask5 to
      ' decide whether text cells stay blank.
      Me.CheckMaskFlags()
      With workSheet
        'データの取得
        Dim usedRange As Izumi.ExcelLateBinding.Range = .UsedRange()
        'valueを取得
        Dim valueArray = CType(usedRange.Value, Object(,))

        'シートデータを取得し、書き込むデータを用意する
        Dim cellArray = Me._document.TemplateLongTerm
        ' The array from UsedRange.Value is indexed from 1, so the loops run from 1 to the length
        ' of each dimension. Cell (1,1) always receives the title, chosen by _isAlone, whatever it
        ' held before.
        For Row = 1 To valueArray.GetLength(0)
          For Col = 1 To valueArray.GetLength(1)
            If Row = 1 And Col = 1 Then
              If Me._isAlone Then
                valueArray.SetValue(cellArray.GetValue(DocumentLongTermKeys.戸建共通_タイトル), Row, Col)
              Else
                valueArray.SetValue(cellArray.GetValue(DocumentLongTermKeys.併用共通_タイトル), Row, Col)
              End If

            ElseIf (valueArray(Row, Col) IsNot Nothing) AndAlso (valueArray(Row, Col).ToString.Trim.StartsWith("#")) Then
              ' Drops the leading "#" and converts the rest to an integer; for example, a cell
              ' holding "#12001" gives index 12001.
              Dim index = ConvertValue.ToInt(Mid(valueArray(Row, Col).ToString.Trim, 2))

              ' Cells marked with the LongTermJudgeInput number always get an empty box,
              ' regardless of the stored data.
              If index = LongTermJudgeInput Then
                valueArray.SetValue("□", Row, Col)
              Else
                Dim cellValue As String = ""
                Dim defineBase As DocumentObjects.DocumentLongTermKeys = DocumentObjects.DocumentLongTermKeys.None
                ' The base key is added to the template index to form the data key, so the same
                ' template numbers address different data for each sheet variant.
                Select Case Me._struct
                  Case ConstructionTypes.RC造
                    defineBase = If(Me._isAlone, DocumentLongTermKeys.戸建ＲＣ第三面Base, DocumentLongTermKeys.併用木造第三面Base)
                  Case ConstructionTypes.準耐火建築物Ｅ1, ConstructionTypes.準耐火建築物Ｅ2
                    defineBase = If(Me._isAlone, DocumentLongTermKeys.戸建木造第三面Base, DocumentLongTermKeys.併用木造第三面Base)
                End Select

                Dim 文字列 As Boolean = False
                ' Example: template text "#12001" on a sheet whose base is B looks up data key
                ' 12001 + B.
                Dim 項目キー As Integer = index + defineBase
                ' These six keys are free-text items and are written as strings rather than as
                ' check marks.
                For Each ck As DocumentLongTermKeys In {DocumentLongTermKeys.戸建木造第三面_維持_自由記載箇所, DocumentLongTermKeys.戸建木造第三面_6_地域, DocumentLongTermKeys.戸建木造第三面_省エネ_自由記載箇所,
                                                          DocumentLongTermKeys.戸建ＲＣ第三面_維持_自由記載箇所, DocumentLongTermKeys.戸建ＲＣ第三面_6_地域, DocumentLongTermKeys.戸建ＲＣ第三面_省エネ_自由記載箇所}

                  If 項目キー = ck Then 文字列 = True : Exit For
                Next


                'Maskフラグで文字書き込みskipする項目の定義
                Dim 文字列skip As Boolean = False


                ' For the single-house sheet, the test uses the raw index, not the summed key. The
                ' listed CellKey items become text and are marked skippable under _doMask5. For
                ' the dual-use sheet, only the two drawing-list entry keys become text.
                If 文字列 = False Then
                  If Me._isAlone Then
                    Select Case index
                      Case CellKey.住宅規模_40平米以上_階, CellKey.住宅規模_40平米以上_平米, CellKey.住宅規模_40平米以上_階段,
                      CellKey.住宅規模_コメント欄, CellKey.住宅規模記載図書_自由記入欄,
                      CellKey.維持保全記載図書_自由記入欄,
                      CellKey.資金計画記載図書_自由記入欄,
                      CellKey.居住環境_コメント, CellKey.居住環境記載図書_自由記入欄
                        文字列 = True : 文字列skip = True
                    End Select
                  Else
                    If 項目キー = CellKey.維持記載図書入力 + defineBase OrElse 項目キー = CellKey.省エネ記載図書入力 + defineBase Then
                      文字列 = True
                    End If
                  End If
                End If


                ' A missing key is not an error: text cells stay an empty string and checkbox
                ' cells show an unchecked box.
                Dim has_item As Boolean = cellArray.DataDictionary.ContainsKey(項目キー)
                If 文字列 Then
                  ' The first matching case wins. Each text branch writes the stored string only
                  ' when its gating flag is False and the key exists; otherwise the cell is left
                  ' empty.
                  Select Case 項目キー
                    ' These two literal keys follow the same rule as the skippable items: text is
                    ' written only when _doMask5 is False.
                    Case 30510906, 30210906

                      If Me._doMask5 = False Then
                        If has_item Then
                          cellValue = cellArray.GetValue(項目キー)
                        End If
                      End If

                    ' The maintenance drawing-list entry is blanked whenever _doMask1 is set; the
                    ' same flag also paints the first mask range.
                    Case CellKey.維持記載図書入力 + defineBase
                      If Me._doMask1 = False Then
                        If has_item Then
                          cellValue = cellArray.GetValue(項目キー)
                        End If
                      End If


                    ' The energy-saving drawing-list entry is blanked whenever _doMask2 is set.
                    Case CellKey.省エネ記載図書入力 + defineBase
                      If Me._doMask2 = False Then
                        If has_item Then
                          cellValue = cellArray.GetValue(項目キー)
                        End If
                      End If


                    Case Else
                      ' Example: a single-house sheet in a PrintDocumentOfLongTermDesignContentSub
                      ' with index 12001 has text and skip set. Because _doMask5 is True there,
                      ' the cell is written as an empty string.
                      If 文字列skip = True Then

                        If Me._doMask5 = False Then
                          If has_item Then
                            cellValue = cellArray.GetValue(項目キー)
                          End If
                        End If

                      Else
                        If has_item Then
                          cellValue = cellArray.GetValue(項目キー)
                        End If

                      End If
                  End Select
                Else
                  ' Checkbox cells: a stored True gives "■"; False or a missing key gives "□".
                  If has_item Then
                    cellValue = If(cellArray.GetBoolValue(項目キー), "■", "□")
                  Else
                    cellValue = "□"
                  End If
                End If
                ' Every "#" cell is overwritten, so no placeholder text remains on the printed
                ' sheet.
                valueArray.SetValue(cellValue, Row, Col)

              End If
            End If
          Next
        Next
        cellArray = Nothing

        'データを書き込み
        usedRange.Value = valueArray
        '===========================================================
        'マスク処理
        '===========================================================
        Select Case Me._struct
          ' Single-house sheets use a mask routine per structure. Both dual-use variants share
          ' CellMask_WDSTRC because they share one template.
          Case ConstructionTypes.RC造
            If Me._isAlone Then
              Me.CellMask_RC(workSheet)
            Else
              Me.CellMask_WDSTRC(workSheet)
            End If
          Case ConstructionTypes.準耐火建築物Ｅ1, ConstructionTypes.準耐火建築物Ｅ2
            If Me._isAlone Then
              Me.CellMask_WDST(workSheet)
            Else
              Me.CellMask_WDSTRC(workSheet)
            End If
        End Select

        ' Protection is applied only after the values and masks are written. Both the range and
        ' the worksheet wrapper are then disposed, so the caller must not use workSheet after this
        ' call.
        .Protect()

        '終了処理
        usedRange.Dispose()
        .Dispose()

      End With
    End Sub


    ''' <summary>Mask(セルカラー塗りつぶし)フラグの初期化。</summary>
    Private Sub CheckMaskFlags()

      'フラグの初期化  
      Me._doMask1 = False
      Me._doMask2 = False
      Me._doMask3 = False
      Me._doMask5 = False

      ' Each _isAlone branch below assigns only some flags; the rest keep the False set above.
      Dim cellArray = Me._document.TemplateLongTerm

      If Me._isAlone Then
        ' _doMask1 is True only when all eight 長期活用状況 entries are empty strings.
        Me._doMask1 = (cellArray.GetValue(DocumentLongTermKeys.長期活用状況_特認6).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_1).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_2).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_3).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_4).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_認定書6).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_確認書6).Length = 0 AndAlso
                      cellArray.GetValue(DocumentLongTermKeys.長期活用状況_証明書6).Length = 0)

        ' _doMask2 is read from the 認定書等_住宅 flag only when at least one of the first six entries
        ' is non-empty. 確認書6 and 証明書6 are not part of this test, so if only those are filled,
        ' _doMask2 stays False.
        If (cellArray.GetValue(DocumentLongTermKeys.長期活用状況_特認6).Length > 0 OrElse
            cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_1).Length > 0 OrElse
            cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_2).Length > 0 OrElse
            cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_3).Length > 0 OrElse
            cellArray.GetValue(DocumentLongTermKeys.長期活用状況_型式6_4).Length > 0 OrElse
            cellArray.GetValue(DocumentLongTermKeys.長期活用状況_認定書6).Length > 0) Then
          If Me._struct = ConstructionTypes.RC造 Then
            Me._doMask2 = cellArray.GetBoolValue(DocumentLongTermKeys.戸建ＲＣ第三面_認定書等_住宅)
          Else
            Me._doMask2 = cellArray.GetBoolValue(DocumentLongTermKeys.戸建木造第三面_認定書等_住宅)
          End If
        End If
        ' _doMask3 comes from the 附則 flag for the structure. The painting step ignores it whenever
        ' _doMask2 is True.
        If Me._struct = ConstructionTypes.RC造 Then
          Me._doMask3 = cellArray.GetBoolValue(DocumentLongTermKeys.戸建ＲＣ第三面_適用する基準_附則)
        Else
          Me._doMask3 = cellArray.GetBoolValue(DocumentLongTermKeys.戸建木造第三面_適用する基準_附則)
        End If
        ' _doMask5 is True only when the owning print document is a
        ' PrintDocumentOfLongTermDesignContentSub.
        Me._doMask5 = If(TypeOf Me._printDocument Is PrintDocumentOfLongTermDesignContentSub, True, False)

      Else
        ' Dual-use sheets take masks 1 and 2 directly from the 該当無 flags, while _doMask3 and
        ' _doMask5 keep the False set above.
        Me._doMask1 = cellArray.GetBoolValue(DocumentLongTermKeys.併用木造第三面_4_2_該当無)
        Me._doMask2 = cellArray.GetBoolValue(DocumentLongTermKeys.併用木造第三面_4_3_該当無)
      End If

      cellArray = Nothing

    End Sub

    ''' <summary>Wood-Stl(戸建 木造、準耐火)セルマスク処理</summary>
    ''' <param name="sheet">対象ワークシート</param>
    Private Sub CellMask_WDST(ByVal sheet As WorkSheet)

      ' Each array holds top row, left column, bottom row and right column, passed in that order
      ' to sheet.Range. For example, range1 greys rows 16-17 across columns 5-31.
      Dim range1 As Integer() = {16, 5, 17, 31}                 ' 16 - 17行
      Dim range2 As Integer() = {18, 5, 36, 36}                 ' 18 - 36行
      Dim range3 As Integer() = {21, 5, 24, 31}                 ' 21 - 24行
      Dim range4 As Integer() = {25, 5, 30, 31}                 ' 25 - 30行
      Dim range5 As Integer() = {4, 1, 14, 39}                 ' 4 - 14行
      Dim range6 As Integer() = {37, 1, 61, 39}                 ' 37 - 61行

      Dim rangeX As Range = Nothing
      Dim array = Me._document.TemplateLongTerm

      If Me._doMask1 Then
        rangeX = sheet.Range(range1(0), range1(1), range1(2), range1(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

      ' Exactly one of range2, range3 and range4 is painted. _doMask2 takes precedence over
      ' _doMask3, and when neither is set, rows 25-30 are greyed.
      If Me._doMask2 Then
        rangeX = sheet.Range(range2(0), range2(1), range2(2), range2(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

      ElseIf Me._doMask3 Then
        rangeX = sheet.Range(range3(0), range3(1), range3(2), range3(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

      Else
        rangeX = sheet.Range(range4(0), range4(1), range4(2), range4(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

      ' When _doMask5 is set, the blocks above and below the item area are also greyed: rows 4-14
      ' and 37-61, columns 1-39.
      If Me._doMask5 = True Then
        rangeX = sheet.Range(range5(0), range5(1), range5(2), range5(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

        rangeX = sheet.Range(range6(0), range6(1), range6(2), range6(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

    End Sub

    ''' <summary>Wood-Stl-RC(併用 木造-鉄骨、RC造)セルマスク処理</summary>
    ''' <param name="sheet">対象ワークシート</param>
    Private Sub CellMask_WDSTRC(ByVal sheet As WorkSheet)

      ' range1 covers rows 5-23 and range2 covers rows 24-42, both across columns 5-36. Each is
      ' painted independently, from _doMask1 and _doMask2 respectively.
      Dim range1 As Integer() = {5, 5, 23, 36}                ' 5 - 23行
      Dim range2 As Integer() = {24, 5, 42, 36}                ' 24 - 42行

      Dim rangeX As Range = Nothing
      Dim array = Me._document.TemplateLongTerm

      If Me._doMask1 Then
        rangeX = sheet.Range(range1(0), range1(1), range1(2), range1(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If
      If Me._doMask2 Then
        rangeX = sheet.Range(range2(0), range2(1), range2(2), range2(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

    End Sub

    ''' <summary>RCセルマスク処理</summary>
    ''' <param name="sheet">対象ワークシート</param>
    Private Sub CellMask_RC(ByVal sheet As WorkSheet)

      Dim range1 As Integer() = {16, 5, 17, 31}                 ' 16 - 17行
      ' Same layout as the wooden sheet, except that range2 runs to row 39 and the lower _doMask5
      ' block covers rows 40-64, matching the taller RC template.
      Dim range2 As Integer() = {18, 5, 39, 36}                 ' 18 - 39行
      Dim range3 As Integer() = {21, 5, 24, 31}                 ' 21 - 24行
      Dim range4 As Integer() = {25, 5, 30, 31}                 ' 25 - 30行

      Dim range7 As Integer() = {4, 1, 14, 39}                 ' 4 - 14行
      Dim range8 As Integer() = {40, 1, 64, 39}                 ' 40 - 64行

      Dim rangeX As Range = Nothing

      Dim array = Me._document.TemplateLongTerm

      If Me._doMask1 Then
        rangeX = sheet.Range(range1(0), range1(1), range1(2), range1(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

      ' Same precedence as the wooden sheet: _doMask2 first, else _doMask3, else rows 25-30.
      If Me._doMask2 Then
        rangeX = sheet.Range(range2(0), range2(1), range2(2), range2(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

      ElseIf Me._doMask3 Then
        rangeX = sheet.Range(range3(0), range3(1), range3(2), range3(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

      Else
        rangeX = sheet.Range(range4(0), range4(1), range4(2), range4(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

      If Me._doMask5 = True Then
        rangeX = sheet.Range(range7(0), range7(1), range7(2), range7(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

        rangeX = sheet.Range(range8(0), range8(1), range8(2), range8(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()
      End If

    End Sub

    ''' <summary>
    ''' Template indexes written after "#" on the third page. The single-house text test compares
    ''' them as raw indexes; the two drawing-list entries are compared only after the key base is
    ''' added.
    ''' </summary>
    Private Enum CellKey

      none = -1
      '参照用キー 2以降
      維持記載図書入力 = 10907
      省エネ記載図書入力 = 11907
      住宅規模_面積75平米以上 = 12000
      住宅規模_40平米以上_階 = 12001
      住宅規模_40平米以上_平米 = 12002
      住宅規模_40平米以上_階段 = 12003
      住宅規模_コメント欄 = 12004
      住宅規模記載図書_面積表 = 12900
      住宅規模記載図書_平面図 = 12901
      住宅規模記載図書_自由チェック = 12902
      住宅規模記載図書_自由記入欄 = 12903
      維持保全_30年以上 = 13000
      維持保全_その他基準適合 = 13010
      維持保全記載図書_申請書 = 13900
      維持保全記載図書_計画書 = 13901
      維持保全記載図書_自由チェック = 13902
      維持保全記載図書_自由記入欄 = 13903
      資金計画_建築費用 = 14000
      資金計画_維持保全費用 = 14010
      資金計画記載図書_申請書 = 14900
      資金計画記載図書_自由チェック = 14901
      資金計画記載図書_自由記入欄 = 14902
      居住環境_地区計画適合 = 15000
      居住環境_選定公表該当なし = 15001
      居住環境_選定公表なし = 15002
      居住環境_建築制限区域外 = 15010
      居住環境_建築制限選定公表なし = 15011
      居住環境_コメントチェック = 15020
      居住環境_コメント = 15021
      居住環境記載図書_別添 = 15900
      居住環境記載図書_自由チェック = 15901
      居住環境記載図書_自由記入欄 = 15902

    End Enum

  End Class

  ''' <summary>長期優良住宅シート_第四面クラス</summary>
  Public Class PrintSheetOfLongTermDesignSide4 : Inherits PrintSheetBase

    ''' <summary>
    ''' The fourth page has no construction or household variants; only the document's
    ''' ApplicationDtStyle changes its layout.
    ''' </summary>
    Public Sub New(ByVal printDocument As PrintDocumentBase)
      MyBase.New(printDocument, New PageNumber)
    End Sub

    ''' <summary>帳票出力クラス</summary>
    Public Overrides ReadOnly Property BookBase() As PrintDocumentBase
      Get
        Return Me._printDocument
      End Get
    End Property

    Public Overrides ReadOnly Property SheetName() As String
      Get
        Dim 図面サイズ As String

        ' This range relies on the enum order of ApplicationDtStyle: every style from Wood2009
        ' through Wood2016 uses the older template, and any other value uses the newer one.
        Select Case Me._document.Properties.ApplicationDtStyle
          Case ApplicationDtStyle.Wood2009 To ApplicationDtStyle.Wood2016
            図面サイズ = "木造四面"
          Case Else
            図面サイズ = "木造四面_R4_10"
        End Select
        Return 図面サイズ
      End Get
    End Property

    Public Overrides Sub UpdateWorkSheet(ByVal workSheet As Izumi.ExcelLateBinding.WorkSheet)
      With workSheet
        'データの取得
        Dim usedRange As Izumi.ExcelLateBinding.Range = .UsedRange()
        'valueを取得
        Dim valueArray = CType(usedRange.Value, Object(,))

        'シートデータを取得し、書き込むデータを用意する
        Dim cellArray = Me._document.TemplateLongTerm
        For Row = 1 To valueArray.GetLength(0)
          For Col = 1 To valueArray.GetLength(1)
            If Row = 1 And Col = 1 Then
              ' The fourth page always uses the dual-use title.
              valueArray.SetValue(cellArray.GetValue(DocumentLongTermKeys.併用共通_タイトル), Row, Col)

            ElseIf (valueArray(Row, Col) IsNot Nothing) AndAlso (valueArray(Row, Col).ToString.Trim.StartsWith("#")) Then
              Dim index = ConvertValue.ToInt(Mid(valueArray(Row, Col).ToString.Trim, 2))

              If index = LongTermJudgeInput Then
                valueArray.SetValue("□", Row, Col)
              Else
                Dim cellValue As String = ""
                ' Fixed base key; each data key is the template index plus this base.
                Dim defineBase As DocumentObjects.DocumentLongTermKeys = DocumentObjects.DocumentLongTermKeys.併用木造第四面Base
                Dim 項目キー As Integer = index + defineBase
                Dim has_item As Boolean = cellArray.DataDictionary.ContainsKey(項目キー)
                Select Case 項目キー
                  ' Only these two literal keys are treated as text; every other key is rendered
                  ' as a checkbox.
                  Case 40211906,
                       40212906
                    ' The second text key is blanked whenever 9_2_等級_該当無 is True, which is the
                    ' same case in which CellMask greys its whole block.
                    If 項目キー = 40212906 Then
                      If cellArray.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_等級_該当無) = False Then
                        If has_item Then
                          cellValue = cellArray.GetValue(項目キー)
                        End If
                      End If
                    ElseIf has_item Then
                      cellValue = cellArray.GetValue(項目キー)
                    End If

                  Case Else
                    ' Checkbox cells: a stored True gives "■"; False or a missing key gives "□".
                    If has_item Then
                      cellValue = If(cellArray.GetBoolValue(項目キー), "■", "□")
                    Else
                      cellValue = "□"
                    End If
                End Select
                valueArray.SetValue(cellValue, Row, Col)

              End If
            End If
          Next
        Next
        cellArray = Nothing

        'データを書き込み
        usedRange.Value = valueArray
        '===========================================================
        'マスク処理
        '===========================================================
        Me.CellMask(workSheet)

        ' Protection follows the masking; the range and the worksheet wrapper are disposed
        ' afterwards, so workSheet must not be used after this call.
        .Protect()

        '終了処理
        usedRange.Dispose()
        .Dispose()

      End With
    End Sub


    Private Sub CellMask(ByVal sheet As WorkSheet)

      ' Rows and columns are given as top, left, bottom, right. The range9 set is used for older
      ' styles; the range10 set is the same three blocks moved down one row for the newer
      ' template.
      Dim range8 As Integer() = {23, 5, 43, 36}                ' 23 - 43行
      Dim range9 As Integer() = {23, 13, 25, 31}               ' 23 - 25行 13 - 31列
      Dim range9_2 As Integer() = {26, 13, 35, 31}               ' 26 - 35行 13 - 31列
      Dim range9_3 As Integer() = {36, 13, 43, 31}                ' 36 - 43行 13 - 31列
      Dim range10 As Integer() = {24, 13, 26, 31}              ' 24 - 26行 13 - 31列
      Dim range10_2 As Integer() = {27, 13, 36, 31}              ' 27 - 36行 13 - 31列
      Dim range10_3 As Integer() = {37, 13, 44, 31}                ' 37 - 44行 13 - 31列

      Dim rangeX As Range = Nothing
      Dim array = Me._document.TemplateLongTerm

      ' When 等級_該当無 is set, the whole block of rows 23-43, columns 5-36, is greyed and the three
      ' per-item masks are skipped.
      If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_等級_該当無) Then
        rangeX = sheet.Range(range8(0), range8(1), range8(2), range8(3))
        Me.CellColorPaint(rangeX, Color.DarkGray)
        rangeX.Dispose()

      Else
        ' Within each style, the corridor, stair and elevator flags are tested independently, so
        ' any combination of the three blocks can be greyed.
        Select Case Me._document.Properties.ApplicationDtStyle
          Case ApplicationDtStyle.Wood2009 To ApplicationDtStyle.Wood2016
            If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし) Then
              rangeX = sheet.Range(range9(0), range9(1), range9(2), range9(3))
              Me.CellColorPaint(rangeX, Color.DarkGray)
              rangeX.Dispose()
            End If
            If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし) Then
              rangeX = sheet.Range(range9_2(0), range9_2(1), range9_2(2), range9_2(3))
              Me.CellColorPaint(rangeX, Color.DarkGray)
              rangeX.Dispose()
            End If
            If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし) Then
              rangeX = sheet.Range(range9_3(0), range9_3(1), range9_3(2), range9_3(3))
              Me.CellColorPaint(rangeX, Color.DarkGray)
              rangeX.Dispose()
            End If
          Case Else
            If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし) Then
              rangeX = sheet.Range(range10(0), range10(1), range10(2), range10(3))
              Me.CellColorPaint(rangeX, Color.DarkGray)
              rangeX.Dispose()
            End If
            If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし) Then
              rangeX = sheet.Range(range10_2(0), range10_2(1), range10_2(2), range10_2(3))
              Me.CellColorPaint(rangeX, Color.DarkGray)
              rangeX.Dispose()
            End If
            If array.GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし) Then
              rangeX = sheet.Range(range10_3(0), range10_3(1), range10_3(2), range10_3(3))
              Me.CellColorPaint(rangeX, Color.DarkGray)
              rangeX.Dispose()
            End If
        End Select
      End If
      array = Nothing
    End Sub

  End Class

End Namespace

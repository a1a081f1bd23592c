' Fills a long-term design application worksheet by scanning its used range for cells whose text
' starts with "#". The number after the "#" is a data key, and each such cell is replaced with
' text or a □/■ checkbox from the document's long-term template. The structure passed to the
' constructor picks both the offset added to each placeholder key and which grey mask layout is
' painted afterwards. UpdateWorkSheet first calls CheckMaskFlags, whose four _doMask fields decide
' which text cells stay blank and which areas CellMask_WDST or CellMask_RC shade. The sheet is
' protected only after values and shading are in place.
Imports Belsara.DocumentObjects
Imports Belsara.Utilitys

Namespace Belsara.PrintDocumentObjects
''' <summary>
''' 長期・その他（単独・併用）【設計住宅性能評価申請書】印刷シート
''' </summary>
Public Class PrintSheetOfLongTermDesignSideOther
    Inherits PrintSheetBase
    ''' <summary>
    ''' 長期原本：その他に記載される項目のKeyを管理
    ''' </summary>
    ''' <remarks>
    ''' 併用住宅の場合、「長期　住戸２表・２裏」である「PrintDocumentOfLongTermDesignContentMain」と
    ''' 「長期　その他」である「PrintDocumentOfLongTermDesignContentSub」の
    ''' 両方に記載される項目がある為、カバーする必要有
    ''' </remarks>
    Private Enum CellKey As Integer
        ''' <summary>
        ''' The values group by prefix in thousands (住宅規模 11xxx, 維持保全 12xxx, 資金計画 13xxx, 居住環境
        ''' 14xxx), with the 記載図書 entries at xx900 and up. The fill loop compares placeholder
        ''' numbers against them directly.
        ''' </summary>
        none = -1
        住宅規模_面積75平米以上 = 11000
        住宅規模_40平米以上_階 = 11002
        住宅規模_40平米以上_平米 = 11003
        住宅規模_40平米以上_階段 = 11004
        住宅規模_コメント欄 = 11005
        住宅規模記載図書_面積表 = 11900
        住宅規模記載図書_平面図 = 11901
        住宅規模記載図書_自由チェック = 11902
        住宅規模記載図書_自由記入欄 = 11903
        維持保全_30年以上 = 12000
        維持保全_その他基準適合 = 12010
        維持保全記載図書_申請書 = 12900
        維持保全記載図書_計画書 = 12901
        維持保全記載図書_自由チェック = 12902
        維持保全記載図書_自由記入欄 = 12903
        資金計画_建築費用 = 13000
        資金計画_維持保全費用 = 13010
        資金計画記載図書_申請書 = 13900
        資金計画記載図書_自由チェック = 13901
        資金計画記載図書_自由記入欄 = 13902
        居住環境_地区計画適合 = 14000
        居住環境_選定公表該当なし = 14001
        居住環境_選定公表なし = 14002
        居住環境_建築制限区域外 = 14010
        居住環境_建築制限選定公表なし = 14011
        居住環境_コメントチェック = 14020
        居住環境_コメント = 14021
        居住環境記載図書_別添 = 14900
        居住環境記載図書_自由チェック = 14901
        居住環境記載図書_自由記入欄 = 14902
    End Enum

    ''' <summary>
    ''' isAlone only changes SheetName. struct is kept for the key offset and the mask layout, and
    ''' each instance hands the base its own new PageNumber.
    ''' </summary>
    Public Sub New(ByVal printDocument As PrintDocumentBase, ByVal isAlone As Boolean, ByVal struct As ConstructionTypes)
        MyBase.New(printDocument, New PageNumber)
        _isAlone = isAlone
        _struct = struct
    End Sub

    Private _isAlone As Boolean = True

    Private _struct As ConstructionTypes = ConstructionTypes.None

    Public Overrides ReadOnly Property BookBase() As PrintDocumentBase
        Get
            Return _printDocument
        End Get
    End Property

    Public Overrides ReadOnly Property SheetName() As String
        Get
            ' Single-use and combined-use sheets differ only by the 併_ prefix in the name.
            If _isAlone Then
                Return "その他"
            Else
                Return "併_その他"
            End If
        End Get
    End Property


    ''' <summary>
    ''' These flags are set by CheckMaskFlags at the start of every UpdateWorkSheet call and read by
    ''' the fill loop and both mask routines. _doMask1 shades the 6-region block, _doMask2 blanks
    ''' two text keys and picks mask2, _doMask3 picks mask3 over mask4, and _doMask5 blanks the
    ''' common text cells and shades mask5.
    ''' </summary>
    Private _doMask1 As Boolean = False
    Private _doMask2 As Boolean = False
    Private _doMask3 As Boolean = False
    Private _doMask5 As Boolean = False
    ''' <summary>
    ''' ワークシートを更新する()
    ''' </summary>
    ''' <param name="workSheet"></param>
    ''' <remarks></remarks>
    Public Overrides Sub UpdateWorkSheet(ByVal workSheet As Izumi.ExcelLateBinding.WorkSheet)
        ' The flags must exist before the loop, because _doMask2 and _doMask5 decide which text
        ' cells are left empty and not only which areas are shaded.
        CheckMaskFlags()
        With workSheet
            With .UsedRange
                ' The whole used range is read once into an array, edited in memory and written
                ' back in one assignment below, instead of touching the sheet once per cell. The
                ' loops run from 1 to GetLength, which relies on the array Excel returns being
                ' 1-based.
                Dim DtValue As Object(,) = .Value
                With _document.TemplateLongTerm
                    Dim maxrow As Integer = DtValue.GetLength(0)
                    Dim maxcol As Integer = DtValue.GetLength(1)
                    For rowIndex As Integer = 1 To maxrow
                        For clmIndex As Integer = 1 To maxcol
                            ' The top-left cell is always overwritten with the shared title,
                            ' whatever it held.
                            If rowIndex = 1 And clmIndex = 1 Then
                                DtValue.SetValue(.GetValue(DocumentLongTermKeys.併用共通_タイトル), rowIndex, clmIndex)
                            ElseIf Not DtValue(rowIndex, clmIndex) Is Nothing AndAlso _
                                   DtValue(rowIndex, clmIndex).ToString.Trim.StartsWith("#") Then
                                ' Mid$ from position 2 drops the leading "#", so a cell reading
                                ' "#11002" yields key 11002.
                                Dim dtkey As Integer = ConvertValue.ToInt(Mid$(DtValue(rowIndex, clmIndex).ToString.Trim, 2))
                                ' Cells carrying the LongTermJudgeInput key always become an empty
                                ' box, without a template lookup.
                                If dtkey = LongTermJudgeInput Then
                                    DtValue.SetValue("□", rowIndex, clmIndex)
                                Else
                                    Dim SetValue As String = ""
                                    Dim keyDiff As DocumentLongTermKeys = DocumentLongTermKeys.None
                                    ' Placeholder numbers on the sheet are relative; adding the
                                    ' structure's base lets one layout address either the wooden/S
                                    ' block or the RC block of keys. Structures not listed here
                                    ' leave keyDiff at DocumentLongTermKeys.None.
                                    Select Case _struct
                                        Case ConstructionTypes.木造, ConstructionTypes.S造_軸組工法, ConstructionTypes.その他
                                            keyDiff = DocumentLongTermKeys.併用木造第五面Base
                                        Case ConstructionTypes.RC造
                                            keyDiff = DocumentLongTermKeys.併用ＲＣ第五面Base
                                    End Select

                                    Dim isTextSet As Boolean = False
                                    ' After the offset is added, the 6-region and free-entry keys
                                    ' of either block are text cells rather than checkboxes.
                                    Select Case dtkey + keyDiff
                                        Case DocumentLongTermKeys.併用木造第五面_6_地域, DocumentLongTermKeys.併用木造第五面_自由記載箇所, DocumentLongTermKeys.併用ＲＣ第五面_6_地域, DocumentLongTermKeys.併用ＲＣ第五面_自由記載箇所
                                            isTextSet = True
                                    End Select

                                    '単独住宅・併用住宅「長期　その他」の共通項目処理
                                    Dim isCommonNumber As Boolean = False ' Key値が単独・併用共通か？
                                    ' This check uses the raw dtkey, not the offset sum, so these
                                    ' numbers are recognised the same way on every sheet. The
                                    ' lookup below still adds keyDiff.
                                    If Not isTextSet Then
                                        Select Case dtkey
                                            Case CellKey.住宅規模_40平米以上_階, CellKey.住宅規模_40平米以上_平米, CellKey.住宅規模_40平米以上_階段, CellKey.住宅規模_コメント欄, CellKey.住宅規模記載図書_自由記入欄, CellKey.維持保全記載図書_自由記入欄, CellKey.資金計画記載図書_自由記入欄, CellKey.居住環境_コメント, CellKey.居住環境記載図書_自由記入欄
                                                isTextSet = True
                                                isCommonNumber = True
                                        End Select
                                    End If

                                    ' Missing keys are tolerated: a text cell then stays empty and
                                    ' a checkbox cell becomes □.
                                    Dim isExistDataProperty As Boolean = .DataDictionary.ContainsKey(dtkey + keyDiff)

                                    If isTextSet Then
                                        ' The two literal sums are blanked whenever _doMask2 is
                                        ' set. Common text cells are blanked when _doMask5 is set,
                                        ' which happens only for
                                        ' PrintDocumentOfLongTermDesignContentSub. Any other text
                                        ' cell takes the stored value whenever the key exists.
                                        If dtkey + keyDiff = 40410907 OrElse dtkey + keyDiff = 40310907 Then
                                            If Not _doMask2 Then
                                                If isExistDataProperty Then SetValue = .GetValue(dtkey + keyDiff)
                                            End If
                                        ElseIf isCommonNumber Then
                                            If Not _doMask5 Then
                                                If isExistDataProperty Then SetValue = .GetValue(dtkey + keyDiff)
                                            End If
                                        Else
                                            If isExistDataProperty Then SetValue = .GetValue(dtkey + keyDiff)
                                        End If
                                    Else
                                        If isExistDataProperty Then ' をつけるbool
                                            ' Boolean keys become ■ when True and □ when False.
                                            SetValue = If(.GetBoolValue(dtkey + keyDiff), "■", "□")
                                        Else
                                            SetValue = "□"
                                        End If
                                    End If
                                    ' Every placeholder cell is overwritten, so no "#" marker
                                    ' survives; an empty SetValue clears the cell.
                                    DtValue.SetValue(SetValue, rowIndex, clmIndex)
                                End If
                            End If
                        Next
                    Next
                End With
                .Value = DtValue
                ' Structures other than the three wooden/S kinds and RC get no shading at all.
                Select Case _struct
                    Case ConstructionTypes.木造, ConstructionTypes.S造_軸組工法, ConstructionTypes.その他
                        CellMask_WDST(workSheet)
                    Case ConstructionTypes.RC造
                        CellMask_RC(workSheet)
                End Select
                ' Protection is applied last, after all value writes and painting.
                workSheet.Protect()
                ' Disposes the range wrapper here, then the worksheet wrapper once its With block
                ' closes.
                .Dispose()
            End With
            .Dispose()
        End With
    End Sub


    ''' <summary>
    ''' マスク処理を行う必要有無フラグを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckMaskFlags()
        ' All four flags are reset first because _doMask2 is only assigned inside a condition and
        ' would otherwise keep a value from an earlier call.
        _doMask1 = False
        _doMask2 = False
        _doMask3 = False
        _doMask5 = False
        ' The 旧基準 branch and Case Else run identical steps, so ApplicationDtStyle does not change
        ' the resulting flags.
        Select Case _document.Properties.ApplicationDtStyle
            Case ApplicationDtStyle.旧基準
                ' _doMask1 is True only when all eight 6-region fields are empty; a single filled
                ' field makes it False and leaves that block unshaded.
                With _document.TemplateLongTerm
                    '6地域フラグ設定
                    _doMask1 = .GetValue(DocumentLongTermKeys.長期活用状況_特認6).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_1).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_2).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_3).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_4).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_認定書6).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_確認書6).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_証明書6).Length = 0
                    ' _doMask2 is only read when one of the first six 6-region fields has text. If
                    ' only 確認書6 or 証明書6 is filled, _doMask1 is False and _doMask2 also stays
                    ' False.
                    If .GetValue(DocumentLongTermKeys.長期活用状況_特認6).Length > 0 OrElse _
                            .GetValue(DocumentLongTermKeys.長期活用状況_型式6_1).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_2).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_3).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_4).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_認定書6).Length > 0 Then
                        If _struct = ConstructionTypes.RC造 Then
                            ' RC reads key 40410010 by number, while every other structure reads
                            ' the named wooden-block key; _doMask3 below splits the same way with
                            ' 40410022.
                            _doMask2 = .GetBoolValue(40410010)
                        Else
                            _doMask2 = .GetBoolValue(DocumentLongTermKeys.併用木造第五面_認定書等_住宅)
                        End If
                    End If

                    If _struct = ConstructionTypes.RC造 Then
                        _doMask3 = .GetBoolValue(40410022)
                    Else
                        _doMask3 = .GetBoolValue(DocumentLongTermKeys.併用木造第五面_適用する基準_附則)
                    End If
                    ' True only when this sheet is printed through the Sub document.
                    _doMask5 = TypeOf _printDocument Is PrintDocumentOfLongTermDesignContentSub
                End With
            Case Else
                With _document.TemplateLongTerm
                    '6地域フラグ設定
                    _doMask1 = .GetValue(DocumentLongTermKeys.長期活用状況_特認6).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_1).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_2).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_3).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_4).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_認定書6).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_確認書6).Length = 0 AndAlso _
                                .GetValue(DocumentLongTermKeys.長期活用状況_証明書6).Length = 0
                    If .GetValue(DocumentLongTermKeys.長期活用状況_特認6).Length > 0 OrElse _
                            .GetValue(DocumentLongTermKeys.長期活用状況_型式6_1).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_2).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_3).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_型式6_4).Length > 0 OrElse _
                                .GetValue(DocumentLongTermKeys.長期活用状況_認定書6).Length > 0 Then
                        If _struct = ConstructionTypes.RC造 Then
                            _doMask2 = .GetBoolValue(40410010)
                        Else
                            _doMask2 = .GetBoolValue(DocumentLongTermKeys.併用木造第五面_認定書等_住宅)
                        End If
                    End If

                    If _struct = ConstructionTypes.RC造 Then
                        _doMask3 = .GetBoolValue(40410022)
                    Else
                        _doMask3 = .GetBoolValue(DocumentLongTermKeys.併用木造第五面_適用する基準_附則)
                    End If
                    ' Same result as the 旧基準 branch: the Sub document blanks the common text cells
                    ' and shades mask5.
                    _doMask5 = TypeOf _printDocument Is PrintDocumentOfLongTermDesignContentSub
                End With
        End Select

    End Sub

    ''' <summary>
    ''' 木造、Ｓ造マスク処理
    ''' </summary>
    ''' <param name="sheet"></param>
    ''' <remarks></remarks>
    Private Sub CellMask_WDST(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        ' Each array holds four numbers passed in order to sheet.Range, one array per shaded
        ' block. mask1 to mask5 follow _doMask1 to _doMask5, with mask4 as the fallback when
        ' _doMask3 is False.
        Dim mask1 As Integer() = {5, 5, 6, 31}
        Dim mask2 As Integer() = {7, 5, 25, 36}
        Dim mask3 As Integer() = {10, 5, 13, 31}
        Dim mask4 As Integer() = {14, 5, 19, 31}
        Dim mask5 As Integer() = {26, 1, 50, 39}
        Dim r As Izumi.ExcelLateBinding.Range = Nothing

        With _document.TemplateLongTerm
            '6地域のマスク
            If _doMask1 Then
                r = sheet.Range(mask1(0), mask1(1), mask1(2), mask1(3))
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                ' Each range wrapper is disposed right after painting, before r is reused for the
                ' next block.
                r.Dispose()
            End If
            '特別認定住宅のマスク
            If _doMask2 Then
                r = sheet.Range(mask2(0), mask2(1), mask2(2), mask2(3))
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            Else
                '省令準耐火構造・防火構造のマスク
                If _doMask3 Then
                    r = sheet.Range(mask3(0), mask3(1), mask3(2), mask3(3))
                Else
                    ' When _doMask2 is False, exactly one of mask3 or mask4 is shaded, so every
                    ' call greys at least one of mask2, mask3 or mask4.
                    r = sheet.Range(mask4(0), mask4(1), mask4(2), mask4(3))
                End If
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            End If
            If _doMask5 Then
                r = sheet.Range(mask5(0), mask5(1), mask5(2), mask5(3))
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            End If
        End With

    End Sub

    ''' <summary>
    ''' ＲＣ、ＳＲＣマスク処理
    ''' </summary>
    ''' <param name="sheet"></param>
    ''' <remarks></remarks>
    Private Sub CellMask_RC(ByVal sheet As Izumi.ExcelLateBinding.WorkSheet)
        ' Same blocks as the wooden/S layout, except that mask2 ends at 28 instead of 25 and mask5
        ' spans 29 to 53 instead of 26 to 50, a shift of three rows.
        Dim mask1 As Integer() = {5, 5, 6, 31}
        Dim mask2 As Integer() = {7, 5, 28, 36}
        Dim mask3 As Integer() = {10, 5, 13, 31}
        Dim mask4 As Integer() = {14, 5, 19, 31}
        Dim mask5 As Integer() = {29, 1, 53, 39}
        Dim r As Izumi.ExcelLateBinding.Range = Nothing

        With _document.TemplateLongTerm
            '6地域のマスク
            If _doMask1 Then
                r = sheet.Range(mask1(0), mask1(1), mask1(2), mask1(3))
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            End If
            '特別認定住宅のマスク
            If _doMask2 Then
                r = sheet.Range(mask2(0), mask2(1), mask2(2), mask2(3))
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            Else
                '省令準耐火構造・防火構造のマスク
                If _doMask3 Then
                    r = sheet.Range(mask3(0), mask3(1), mask3(2), mask3(3))
                Else
                    r = sheet.Range(mask4(0), mask4(1), mask4(2), mask4(3))
                End If
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            End If
            ' As in the wooden/S version, mask5 is independent of the other flags and is painted
            ' on top of whichever block was chosen above.
            If _doMask5 Then
                r = sheet.Range(mask5(0), mask5(1), mask5(2), mask5(3))
                CellColorPaint(r, System.Drawing.Color.DarkGray)
                r.Dispose()
            End If
        End With
    End Sub

End Class
End Namespace

Option Compare Text

Imports ExcelElements
Imports iText = iTextSharp.text
Imports iTextPdf = iTextSharp.text.pdf

Namespace ExcelToWPF

    ''' <summary>
    ''' Excelレイアウトを書類データの値でPDFへ描画する（WorkPageWindowの印刷版、WPFは使わない）
    '''  1. StartOutputPDF でファイルを開く
    '''  2. ページごとに SetInitialSettings → AddLayout / InsertTitleRow → WriteHeaderFooter → NextPage
    '''  3. EndOutputPDF で閉じる
    ''' レイアウトの1ページ分（MaxCols×行数）をA4縦に収まるよう縮小して描く。
    ''' </summary>
    Public Class OutputPDF
        Implements IDisposable

        ''' <summary>ヘッダー・フッターの文字列</summary>
        Public Class HeaderFooterInfo
            ''' <summary>
            ''' Each field defaults to an empty string, so WriteHeaderFooter can pass every one
            ''' straight to ShowTextAligned with no Nothing check. There are no left or center
            ''' header fields, so only the right header is drawn at the top of the page.
            ''' </summary>
            Public Property RightHeader As String = ""
            Public Property LeftFooter As String = ""
            Public Property CenterFooter As String = ""
            Public Property RightFooter As String = ""
        End Class

#Region "PrivateMembers"
        Private _root As ZALRETRA.Root = Nothing
        ''' <summary>
        ''' These three objects are created together in StartOutputPDF. Every drawing method
        ''' dereferences _writer or _document, so drawing calls are only valid between
        ''' StartOutputPDF and EndOutputPDF.
        ''' </summary>
        Private _document As iText.Document = Nothing
        Private _writer As iTextPdf.PdfWriter = Nothing
        Private _stream As IO.FileStream = Nothing
        ''' <summary>
        ''' These are filled lazily by GetFont on first use and then reused for the rest of this
        ''' instance, so each font is created at most once.
        ''' </summary>
        Private _gothic As iTextPdf.BaseFont = Nothing
        Private _mincho As iTextPdf.BaseFont = Nothing
        ''' <summary>
        ''' This is the page height in layout rows that Scale fits onto the page. It starts at 62
        ''' and is replaced by SetInitialSettings.
        ''' </summary>
        Private _pageRows As Integer = 62

        ''' <summary>
        ''' Margins and the header and footer bands are in PDF points. Scale and PdfY take the two
        ''' bands out of the drawable height, so layout content never overlaps the header or footer
        ''' text.
        ''' </summary>
        Private Const PageMargin As Single = 20
        Private Const HeaderHeight As Single = 14
        Private Const FooterHeight As Single = 14
        ''' <summary>
        ''' This converts a font size in points to layout pixels at 96 dpi (about 1.333), so text
        ''' then scales by the same factor as the cells. For example, 10 pt × 1.333 × a scale of
        ''' 0.594 gives about 7.9 pt in the PDF.
        ''' </summary>
        Private Const FontSizeRatio As Single = 96.0F / 72.0F
#End Region

#Region "PublicProperty"
        ''' <summary>値を取り出すデータ</summary>
        Public Property DataDictionary As Dictionary(Of Integer, String) = Nothing
        ''' <summary>DataDictionary に無いキーを探すデータ</summary>
        Public Property SecondaryDataDictionary As Dictionary(Of Integer, String) = Nothing
        Public Property WorkPageKey As ZALRETRA.WorkPageKeys = ZALRETRA.WorkPageKeys.None
        Public Property PDFTitle As String = ""
        ''' <summary>
        ''' MaxCols, CellWidth and CellHeight describe the layout grid in pixels. Scale uses them on
        ''' every call, so changing them mid-page changes the size of everything drawn afterwards.
        ''' </summary>
        Public Property MaxCols As Integer = 0
        Public Property CellWidth As Integer = 21
        Public Property CellHeight As Integer = 21
        ''' <summary>現在ページに配置済みの行数</summary>
        Public Property LastBottomRow As Integer = 0
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' The constructor only sets the initial column count; SetInitialSettings overwrites it,
        ''' together with the cell size, for each page.
        ''' </summary>
        Public Sub New(root As ZALRETRA.Root, maxColValue As Integer)
            Me._root = root
            Me.MaxCols = maxColValue
        End Sub
#End Region

#Region "出力の開始・終了"
        Public Sub StartOutputPDF(path As String)
            ' FileMode.Create truncates an existing file at the path. The file stays open for
            ' writing until EndOutputPDF or Dispose.
            _stream = New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
            _document = New iText.Document(iText.PageSize.A4, PageMargin, PageMargin, PageMargin, PageMargin)
            _writer = iTextPdf.PdfWriter.GetInstance(_document, _stream)
            ' The creator metadata is set before Open. The page size and margins are fixed at A4
            ' and 20 pt here for the whole file.
            _document.AddCreator(Application.ProductName)
            _document.Open()
            LastBottomRow = 0
        End Sub

        ''' <summary>
        ''' This starts a new page and resets the row cursor to 0. Because WriteHeaderFooter draws
        ''' on the current page, it has to be called before this method for the page being finished.
        ''' </summary>
        Public Sub NextPage()
            ' 空のページは出力されないため、改ページ位置を必ず残す
            _writer.PageEmpty = False
            _document.NewPage()
            LastBottomRow = 0
        End Sub

        ''' <summary>
        ''' This can be called more than once. The IsOpen check and the nulled stream make a second
        ''' call do nothing, which lets Dispose call it again after an explicit call.
        ''' </summary>
        Public Sub EndOutputPDF()
            If _document IsNot Nothing AndAlso _document.IsOpen Then
                _document.Close()
            End If
            If _stream IsNot Nothing Then
                _stream.Dispose()
                _stream = Nothing
            End If
        End Sub
#End Region

#Region "初期設定"
        ''' <summary>ページの列数・セルサイズ・行数（縮小率の基準）を設定する</summary>
        Public Sub SetInitialSettings(em As ExcelLayoutManager, rows As Integer)
            Me.MaxCols = em.MaxCols
            Me.CellWidth = em.CellWidth
            Me.CellHeight = em.CellHeight
            ' rows sets the page height that Scale fits. A smaller value enlarges the drawing, but
            ' only until the width limit given by MaxCols × CellWidth takes over.
            Me._pageRows = rows
        End Sub
#End Region

#Region "座標変換"
        ''' <summary>レイアウトのピクセル→PDFポイントの倍率</summary>
        Private Function Scale() As Single
            ' A4 is 595 × 842 points. The usable area is 555 points wide and 842 − 40 − 28 = 774
            ' points high.
            Dim page As iText.Rectangle = _document.PageSize
            Dim w As Single = page.Width - PageMargin * 2
            Dim h As Single = page.Height - PageMargin * 2 - HeaderHeight - FooterHeight
            ' Clamping to 1 avoids dividing by zero before any columns or rows are set.
            Dim cols As Integer = Math.Max(Me.MaxCols, 1)
            Dim rows As Integer = Math.Max(Me._pageRows, 1)
            ' The smaller of the width and height fits wins, so the whole grid fits on the page.
            ' For example, with 30 columns × 21 px the width fit is 555 / 630 ≈ 0.881, and with 62
            ' rows × 21 px the height fit is 774 / 1302 ≈ 0.594, so the scale is 0.594.
            Return CSng(Math.Min(w / (cols * Me.CellWidth), h / (rows * Me.CellHeight)))
        End Function

        ''' <summary>
        ''' This converts a layout x in pixels, measured from the left page margin, to PDF points.
        ''' </summary>
        Private Function PdfX(x As Double) As Single
            Return CSng(PageMargin + x * Scale())
        End Function

        ''' <summary>
        ''' PDF y grows upward from the bottom of the page, while layout y grows downward. Layout y
        ''' = 0 therefore maps to 842 − 20 − 14 = 808, just under the header band. Rectangles are
        ''' passed y + height because iText places them by their lower-left corner.
        ''' </summary>
        Private Function PdfY(y As Double) As Single
            Return CSng(_document.PageSize.Height - PageMargin - HeaderHeight - y * Scale())
        End Function
#End Region

#Region "レイアウト描画"
        ''' <summary>現在の行位置にレイアウトを描画する</summary>
        Public Sub AddLayout(em As ExcelLayoutManager)
            ' This only ever widens MaxCols. Because Scale reads MaxCols each time, a wider layout
            ' shrinks this layout and everything drawn later on the page, but content already
            ' drawn keeps its earlier size.
            If em.MaxCols > Me.MaxCols Then Me.MaxCols = em.MaxCols
            Dim cb As iTextPdf.PdfContentByte = _writer.DirectContent
            ' This is the layout's pixel offset below the content already placed on the page. For
            ' example, after 10 rows of 21 px the layout starts at y = 210.
            Dim top As Double = Me.LastBottomRow * em.CellHeight

            For Each cell As CellBase In em.Cells
                ' NotPrint cells get neither background nor text.
                If cell.NotPrint Then Continue For
                Dim x As Double = cell.Left(), y As Double = top + cell.Top()
                ' White backgrounds are skipped by comparing ARGB values. Backgrounds are painted
                ' before the text so that the text stays on top.
                If cell.DrawingBackColor.ToArgb <> System.Drawing.Color.White.ToArgb Then
                    FillRect(cb, x, y, cell.ColCount * em.CellWidth, cell.RowCount * em.CellHeight, cell.DrawingBackColor)
                End If
                DrawCell(cb, cell, x, y, cell.ColCount * em.CellWidth, cell.RowCount * em.CellHeight)
            Next

            ' 条件を満たすマスク範囲は灰色で覆う（GroupKeyごとに最初の1つ）
            Dim done As New List(Of Integer)
            ' Groups with key 0 are never recorded, so every fulfilled group with key 0 is drawn.
            ' For a nonzero key, only the first fulfilled group is drawn; an earlier unfulfilled
            ' group does not block a later one. Masks are drawn after the cells so they hide the
            ' text, and before the borders so the lines stay visible.
            For Each mrg As MaskRangeGroup In em.MaskRangeGroups
                If (mrg.GroupKey = 0 OrElse Not done.Contains(mrg.GroupKey)) AndAlso mrg.IsFulFill Then
                    If mrg.GroupKey <> 0 Then done.Add(mrg.GroupKey)
                    For Each r As MaskRange In mrg.Ranges
                        ' Mask rows and columns are 1-based, hence the − 1. For example, Col 3
                        ' with a 21 px cell starts at x = 42.
                        FillRect(cb, (r.Col - 1) * em.CellWidth, top + (r.Row - 1) * em.CellHeight,
                                 r.ColCount * em.CellWidth, r.RowCount * em.CellHeight, System.Drawing.Color.DarkGray)
                    Next
                End If
            Next

            For Each border As ExcelBorder In em.Borders
                DrawLine(cb, border, top)
            Next

            ' The row cursor advances by the layout's full height, so the next layout or title row
            ' starts directly below it.
            Me.LastBottomRow += em.MaxRows
        End Sub

        ''' <summary>タイトル行（太枠と太字）を追加する</summary>
        Public Sub InsertTitleRow(titleText As String)
            Dim cb As iTextPdf.PdfContentByte = _writer.DirectContent
            ' Title rows use this instance's CellHeight and MaxCols, which SetInitialSettings
            ' copies from the layout.
            Dim y As Double = Me.LastBottomRow * Me.CellHeight
            Dim w As Double = Me.MaxCols * Me.CellWidth
            cb.SetLineWidth(1.0F)
            cb.SetColorStroke(iText.BaseColor.Black)
            ' The outline's lower-left corner is at y + CellHeight, and it spans every page
            ' column.
            cb.Rectangle(PdfX(0), PdfY(y + Me.CellHeight), CSng(w * Scale()), CSng(Me.CellHeight * Scale()))
            cb.Stroke()
            ' A temporary LabelCell carries the bold style and 10-pt size into DrawText. Its
            ' FontName is not set, so GetFont picks the gothic font unless the default name
            ' contains 明朝.
            Dim label As New LabelCell
            label.Text = titleText
            label.FontBold = True
            label.FontSize = 10
            label.CellWidth = Me.CellWidth
            label.CellHeight = Me.CellHeight
            DrawText(cb, label, titleText, 3, y, w, Me.CellHeight)
            Me.LastBottomRow += 1
        End Sub

        ''' <summary>ヘッダー・フッターを現在のページに書く</summary>
        Public Sub WriteHeaderFooter(info As HeaderFooterInfo)
            Dim cb As iTextPdf.PdfContentByte = _writer.DirectContent
            Dim page As iText.Rectangle = _document.PageSize
            ' The header baseline is 842 − 20 − 9 = 813, inside the 14-pt band between 808 and
            ' 822. The footer baseline sits on the 20-pt bottom margin, inside the footer band.
            Dim headerY As Single = page.Height - PageMargin - 9
            Dim footerY As Single = PageMargin
            cb.BeginText()
            ' Header and footer text uses a fixed 8-pt gothic font and is not scaled with the
            ' layout.
            cb.SetFontAndSize(GetFont(""), 8)
            cb.SetColorFill(iText.BaseColor.Black)
            cb.ShowTextAligned(iText.Element.ALIGN_RIGHT, info.RightHeader, page.Width - PageMargin, headerY, 0)
            cb.ShowTextAligned(iText.Element.ALIGN_LEFT, info.LeftFooter, PageMargin, footerY, 0)
            cb.ShowTextAligned(iText.Element.ALIGN_CENTER, info.CenterFooter, page.Width / 2, footerY, 0)
            cb.ShowTextAligned(iText.Element.ALIGN_RIGHT, info.RightFooter, page.Width - PageMargin, footerY, 0)
            cb.EndText()
        End Sub

        ''' <summary>セルに表示する値（データにあればデータ、無ければレイアウトの文字）</summary>
        Private Function GetCellValue(cell As CellBase) As String
            ' A DataKey of 0 or below always shows the layout text. Because ContainsKey is used, a
            ' key present in DataDictionary wins even when its value is empty, and
            ' SecondaryDataDictionary is only consulted when the key is missing from
            ' DataDictionary.
            If cell.DataKey > 0 Then
                If DataDictionary IsNot Nothing AndAlso DataDictionary.ContainsKey(cell.DataKey) Then
                    Return DataDictionary(cell.DataKey)
                End If
                If SecondaryDataDictionary IsNot Nothing AndAlso SecondaryDataDictionary.ContainsKey(cell.DataKey) Then
                    Return SecondaryDataDictionary(cell.DataKey)
                End If
            End If
            Return cell.Text
        End Function

        Private Sub DrawCell(cb As iTextPdf.PdfContentByte, cell As CellBase, x As Double, y As Double, w As Double, h As Double)
            Dim val As String = GetCellValue(cell)
            Select Case cell.CellType
                Case ExcelCellTypes.チェックボックス
                    ' 1セル分の四角、チェック時はレ点。ラベルは右側に
                    Dim size As Double = cell.CellHeight * 0.6
                    Dim bx As Double = x + 3
                    Dim by As Double = y + (h - size) / 2
                    Dim s As Single = Scale()
                    cb.SetLineWidth(0.6F)
                    cb.SetColorStroke(iText.BaseColor.Black)
                    cb.Rectangle(PdfX(bx), PdfY(by + size), CSng(size * s), CSng(size * s))
                    cb.Stroke()
                    ' The tick needs a data-bound cell whose value is "True", ignoring case. A
                    ' checkbox with DataKey 0 is always drawn empty.
                    If cell.DataKey > 0 AndAlso String.Compare(val, "True", True) = 0 Then
                        cb.SetLineWidth(1.2F)
                        ' These three points are fractions of the box with y pointing down. The
                        ' stroke goes down from the left middle and then up to the top right,
                        ' which forms the tick.
                        cb.MoveTo(PdfX(bx + size * 0.2), PdfY(by + size * 0.5))
                        cb.LineTo(PdfX(bx + size * 0.45), PdfY(by + size * 0.8))
                        cb.LineTo(PdfX(bx + size * 0.85), PdfY(by + size * 0.15))
                        cb.Stroke()
                    End If
                    ' The label beside the box always shows the layout text, not the data value.
                    ' It starts size + 6 px to the right of the cell's left edge.
                    DrawText(cb, cell, cell.Text, x + size + 6, y, w - size - 6, h)
                Case ExcelCellTypes.日付ピッカー
                    ' 日付として読めない値はそのまま、最小値（未入力）は空欄
                    If IsDate(val) Then
                        ' A value that parses to DateTime.MinValue shows as blank. Any other
                        ' parsable value is rewritten as year年month月day日 with no leading zeros,
                        ' and text that is not a date is printed unchanged.
                        val = If(DateTime.Parse(val) > DateTime.MinValue, Format(DateTime.Parse(val), "yyyy年M月d日"), "")
                    End If
                    DrawText(cb, cell, val, x + 2, y, w - 4, h)
                Case Else
                    DrawText(cb, cell, val, x + 2, y, w - 4, h)
            End Select
        End Sub

        ''' <summary>文字列をセル範囲に配置する（幅を超える場合は複数行セルなら折返し、1行なら縮小）</summary>
        Private Sub DrawText(cb As iTextPdf.PdfContentByte, cell As CellBase, text As String, x As Double, y As Double, w As Double, h As Double)
            ' Nothing is drawn for empty text or a non-positive width. This happens, for example,
            ' when a checkbox cell is narrower than its box plus 6 px.
            If String.IsNullOrEmpty(text) OrElse w <= 0 Then Return
            Dim s As Single = Scale()
            Dim bf As iTextPdf.BaseFont = GetFont(cell.FontName)
            Dim size As Single = CSng(cell.FontSize * FontSizeRatio * s)
            Dim width As Single = CSng(w * s)
            ' CRLF is normalized first so that splitting on LF alone yields the explicit lines.
            Dim lines As New List(Of String)(text.Replace(vbCrLf, vbLf).Split(CChar(vbLf)))
            ' Only single-line text that is too wide gets adjusted; text with explicit line breaks
            ' is drawn as it is. Multi-row cells wrap, and one-row cells shrink the font. Because
            ' text width is linear in font size, size × width / textWidth makes the text exactly
            ' fill the cell: 120 pt of text in a 90-pt cell is drawn at 0.75 of the size.
            If lines.Count = 1 AndAlso bf.GetWidthPoint(text, size) > width Then
                If cell.RowCount > 1 Then
                    lines = WrapText(bf, text, size, width)
                Else
                    size = size * width / bf.GetWidthPoint(text, size)
                End If
            End If
            ' Line spacing is 1.15 × the font size, and the block height covers every line for
            ' vertical alignment.
            Dim leading As Single = size * 1.15F
            Dim blockH As Single = leading * lines.Count
            Dim cellTop As Single = PdfY(y), cellH As Single = CSng(h * s)
            Dim firstBase As Single
            Select Case cell.AlignVertical
                Case ExcelVerticalAlignTypes.xlVAlignTop
                    firstBase = cellTop - size
                Case ExcelVerticalAlignTypes.xlVAlignBottom
                    ' With bottom alignment, the last baseline lands 0.35 × size above the cell's
                    ' bottom edge: 0.15 from the leading plus the extra 0.2. This leaves room for
                    ' descenders.
                    firstBase = cellTop - cellH + blockH - size + size * 0.2F
                Case Else
                    ' Centering leaves equal space above and below the block. For example, a
                    ' 12.47-pt cell with one 7.92-pt line puts the baseline (12.47 − 9.11) / 2 +
                    ' 7.92 ≈ 9.6 pt below the cell top.
                    firstBase = cellTop - (cellH - blockH) / 2 - size
            End Select

            cb.BeginText()
            cb.SetFontAndSize(bf, size)
            Dim c As System.Drawing.Color = cell.DrawingForeColor
            cb.SetColorFill(New iText.BaseColor(c.R, c.G, c.B))
            If cell.FontBold Then
                ' Bold is simulated by stroking the glyph outlines in the text color at size / 30,
                ' and the fill mode is restored after the loop.
                cb.SetTextRenderingMode(iTextPdf.PdfContentByte.TEXT_RENDER_MODE_FILL_STROKE)
                cb.SetLineWidth(size / 30)
                cb.SetColorStroke(New iText.BaseColor(c.R, c.G, c.B))
            End If
            Dim left As Single = PdfX(x)
            For i As Integer = 0 To lines.Count - 1
                Dim line As String = lines(i)
                Dim base As Single = firstBase - leading * i
                Select Case cell.AlignHorizontal
                    Case ExcelHorizontalAlignTypes.xlCenter
                        cb.ShowTextAligned(iText.Element.ALIGN_CENTER, line, left + width / 2, base, 0)
                    Case ExcelHorizontalAlignTypes.xlRight
                        cb.ShowTextAligned(iText.Element.ALIGN_RIGHT, line, left + width, base, 0)
                    Case ExcelHorizontalAlignTypes.xlForce_Justify, ExcelHorizontalAlignTypes.xlForce_Distributed
                        ' 均等割付：文字間を広げてセル幅に合わせる
                        If line.Length > 1 Then
                            ' The free width is spread over the gaps between characters. For
                            ' example, a 4-character, 30-pt line in a 60-pt cell gets 10 pt per
                            ' gap. Max(0, …) keeps text that is already too wide from being
                            ' squeezed, and a one-character line is simply left-aligned.
                            cb.SetCharacterSpacing(Math.Max(0, (width - bf.GetWidthPoint(line, size)) / (line.Length - 1)))
                        End If
                        cb.ShowTextAligned(iText.Element.ALIGN_LEFT, line, left, base, 0)
                        ' The spacing is reset so the next line or cell is not stretched.
                        cb.SetCharacterSpacing(0)
                    Case Else
                        cb.ShowTextAligned(iText.Element.ALIGN_LEFT, line, left, base, 0)
                End Select
            Next
            If cell.FontBold Then cb.SetTextRenderingMode(iTextPdf.PdfContentByte.TEXT_RENDER_MODE_FILL)
            cb.EndText()
        End Sub

        ''' <summary>
        ''' Wrapping is greedy, character by character. A line is closed only when it already has a
        ''' character, so a single character wider than the cell still forms its own line and the
        ''' loop always progresses.
        ''' </summary>
        Private Shared Function WrapText(bf As iTextPdf.BaseFont, text As String, size As Single, width As Single) As List(Of String)
            Dim lines As New List(Of String)
            Dim line As String = ""
            For Each ch As Char In text
                If line.Length > 0 AndAlso bf.GetWidthPoint(line & ch, size) > width Then
                    lines.Add(line)
                    line = ""
                End If
                line &= ch
            Next
            lines.Add(line)
            Return lines
        End Function

        ''' <summary>
        ''' Coordinates are layout pixels. The rectangle is placed by its lower-left corner at y +
        ''' h.
        ''' </summary>
        Private Sub FillRect(cb As iTextPdf.PdfContentByte, x As Double, y As Double, w As Double, h As Double, c As System.Drawing.Color)
            Dim s As Single = Scale()
            cb.SetColorFill(New iText.BaseColor(c.R, c.G, c.B))
            cb.Rectangle(PdfX(x), PdfY(y + h), CSng(w * s), CSng(h * s))
            cb.Fill()
        End Sub

        Private Sub DrawLine(cb As iTextPdf.PdfContentByte, border As ExcelBorder, top As Double)
            ' Borders with no line style are skipped entirely.
            If border.LineStyle = XlLineStyleTypes.xlLineStyleNone Then Return
            ' Line widths are fixed in PDF points and do not follow the layout scale.
            Select Case border.Weight
                Case XlBorderWeightTypes.xlHairline : cb.SetLineWidth(0.3F)
                Case XlBorderWeightTypes.xlMedium : cb.SetLineWidth(1.0F)
                Case XlBorderWeightTypes.xlThick : cb.SetLineWidth(1.6F)
                Case Else : cb.SetLineWidth(0.6F)
            End Select
            Select Case border.LineStyle
                Case XlLineStyleTypes.xlDash : cb.SetLineDash(3.0F, 1.5F, 0)
                Case XlLineStyleTypes.xlDot : cb.SetLineDash(1.0F, 1.0F, 0)
                ' DashDotDot is drawn with the same pattern as DashDot.
                Case XlLineStyleTypes.xlDashDot, XlLineStyleTypes.xlDashDotDot : cb.SetLineDash(New Single() {3.0F, 1.0F, 1.0F, 1.0F}, 0)
                Case Else : cb.SetLineDash(0)
            End Select
            Dim c As System.Drawing.Color = border.DrawingColor
            cb.SetColorStroke(New iText.BaseColor(c.R, c.G, c.B))
            ' Border end points are layout pixels, offset by the layout's starting y on the page.
            cb.MoveTo(PdfX(border.X1), PdfY(top + border.Y1))
            cb.LineTo(PdfX(border.X2), PdfY(top + border.Y2))
            cb.Stroke()
            ' The dash pattern is cleared so that later strokes, such as checkbox boxes and title
            ' outlines, stay solid.
            cb.SetLineDash(0)
        End Sub
#End Region

#Region "フォント"
        ''' <summary>
        ''' 日本語フォント：埋め込めるフォントファイル（Windows の MS ゴシック/明朝、Linux の IPA フォント）を使い、
        ''' 無ければ名前だけの HeiseiKakuGo-W5 / HeiseiMin-W3 を使う
        ''' </summary>
        Private Function GetFont(fontName As String) As iTextPdf.BaseFont
            ' Names containing 明朝 get the mincho font; any other name, including Nothing or an
            ' empty string, gets the gothic font. Each font is created once per instance.
            If fontName IsNot Nothing AndAlso fontName.Contains("明朝") Then
                If _mincho Is Nothing Then _mincho = CreateFont({"msmincho.ttc,0", "ipam.ttf"}, "HeiseiMin-W3")
                Return _mincho
            End If
            If _gothic Is Nothing Then _gothic = CreateFont({"msgothic.ttc,2", "ipagp.ttf", "ipag.ttf"}, "HeiseiKakuGo-W5")
            Return _gothic
        End Function

        Private Shared Function CreateFont(fileNames As String(), cjkName As String) As iTextPdf.BaseFont
            Dim folders As New List(Of String)
            folders.Add(Environment.GetFolderPath(Environment.SpecialFolder.Fonts))
            folders.Add("/usr/share/fonts/opentype/ipafont-gothic")
            folders.Add("/usr/share/fonts/opentype/ipafont-mincho")
            For Each fn As String In fileNames
                ' The ",n" suffix selects a face inside a .ttc collection. It is stripped for the
                ' existence check but kept for CreateFont.
                Dim file As String = fn.Split(","c)(0)
                ' The file names are tried in the order given, and each one is searched in every
                ' folder before moving to the next name. The first hit is embedded with Identity-H
                ' encoding.
                For Each folder As String In folders
                    ' The Fonts special folder can come back empty on some platforms, so empty
                    ' entries are skipped.
                    If folder.Length > 0 AndAlso IO.File.Exists(IO.Path.Combine(folder, file)) Then
                        Return iTextPdf.BaseFont.CreateFont(IO.Path.Combine(folder, fn), iTextPdf.BaseFont.IDENTITY_H, iTextPdf.BaseFont.EMBEDDED)
                    End If
                Next
            Next
            ' If no file is found, a non-embedded CJK font is referenced by name, so the PDF
            ' viewer has to supply the glyphs.
            Return iTextPdf.BaseFont.CreateFont(cjkName, "UniJIS-UCS2-H", iTextPdf.BaseFont.NOT_EMBEDDED)
        End Function
#End Region

#Region "IDisposable Support"
        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Errors from closing the PDF are swallowed so that Dispose does not throw. The flag
            ' is set even when disposing is False, so later calls do nothing.
            If Not Me.disposedValue Then
                If disposing Then
                    Try
                        Me.EndOutputPDF()
                    Catch ex As Exception
                    End Try
                    _document = Nothing
                    _writer = Nothing
                End If
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class
End Namespace

Namespace ExcelElements

    ''' <summary>
    ''' レイアウトファイル（Templates\…+ID.xml）を読み込み、行・列・セル・罫線・マスク範囲を保持する。
    ''' 形式:
    '''   &lt;Layout MaxCols MaxRows CellWidth CellHeight&gt;
    '''     &lt;Cell Type Row Col [Row2 Col2 Text DataKey ParentDataKey LinkParentDataKey Align VAlign
    '''           Font FontSize Bold Italic ForeColor BackColor ReadOnly NotPrint MaxLength MultiLine
    '''           MasterInput Value Editable Reverse GroupKey]&gt;[&lt;Item&gt;…]&lt;/Cell&gt;
    '''     &lt;Border Row Col [Row2 Col2 LineStyle Weight Color Edges Grid]/&gt;  範囲の外枠（Edges=LTRB の一部も可、Grid で行の境目も）
    '''     &lt;Mask [GroupKey]&gt;&lt;Condition DataKey [Value Not]/&gt;&lt;Range Row Col [Row2 Col2]/&gt;&lt;/Mask&gt;
    '''   &lt;/Layout&gt;
    ''' </summary>
    Public Class ExcelLayoutManager
        Implements IDisposable

        ''' <summary>
        ''' Both start at 0. LoadXml reads them from the root and then raises them to cover every
        ''' cell's Row2 and Col2.
        ''' </summary>
        Public Property MaxCols As Integer = 0
        Public Property MaxRows As Integer = 0
        ''' <summary>
        ''' These must be set before any Cell or Border element is read, because ReadCell copies
        ''' them into each cell and AddBox multiplies by them.
        ''' </summary>
        Public Property CellWidth As Integer = 21
        Public Property CellHeight As Integer = 21
        ''' <summary>画面上の配置開始位置（マスク描画用）</summary>
        Public Property StartUpPositionX As Double = 0
        Public Property StartUpPositionY As Double = 0
        Public Property FileName As String = ""

        ''' <summary>
        ''' These hold the layout in file order. LoadXml clears them on each load, and Dispose
        ''' clears them too.
        ''' </summary>
        Public ReadOnly Property Cells As New List(Of CellBase)
        Public ReadOnly Property Borders As New List(Of ExcelBorder)
        Public ReadOnly Property MaskRangeGroups As New List(Of MaskRangeGroup)

        ''' <summary>レイアウトファイルを読み込む</summary>
        Public Sub LoadXml(path As String)
            ' The file is parsed before anything is cleared, so a missing or malformed file throws
            ' and leaves the previous layout intact.
            Dim root As XElement = XDocument.Load(path).Root
            FileName = path
            ' Loading replaces the layout; elements from an earlier load are not kept.
            Cells.Clear()
            Borders.Clear()
            MaskRangeGroups.Clear()
            MaxCols = Num(root, "MaxCols", 0)
            MaxRows = Num(root, "MaxRows", 0)
            CellWidth = Num(root, "CellWidth", 21)
            CellHeight = Num(root, "CellHeight", 21)

            ' Only direct children of the root named Cell, Border or Mask are read. Any other
            ' element is ignored.
            For Each e As XElement In root.Elements
                Select Case e.Name.LocalName
                    Case "Cell"
                        Cells.Add(ReadCell(e))
                    Case "Border"
                        AddBox(e)
                    Case "Mask"
                        Dim g As New MaskRangeGroup
                        g.GroupKey = Num(e, "GroupKey", 0)
                        For Each c As XElement In e.Elements("Condition")
                            Dim mc As New MaskCondition
                            mc.DataKey = Num(c, "DataKey", 0)
                            mc.Value = Str(c, "Value", "True")
                            mc.Not = Bool(c, "Not")
                            g.Conditions.Add(mc)
                        Next
                        For Each r As XElement In e.Elements("Range")
                            Dim mr As New MaskRange
                            mr.Row = Num(r, "Row", 1)
                            mr.Col = Num(r, "Col", 1)
                            ' For example, Row=3 and Row2=5 give RowCount 3. A missing Row2
                            ' defaults to Row, which gives 1.
                            mr.RowCount = Num(r, "Row2", mr.Row) - mr.Row + 1
                            mr.ColCount = Num(r, "Col2", mr.Col) - mr.Col + 1
                            g.Ranges.Add(mr)
                        Next
                        MaskRangeGroups.Add(g)
                End Select
            Next

            ' 指定がなければセルの範囲から行数・列数を求める
            For Each c As CellBase In Cells
                ' Grid size only grows here, so an explicit MaxRows or MaxCols larger than the
                ' cells is kept and a smaller one is raised. Borders and mask ranges do not affect
                ' the size.
                If c.Row2 > MaxRows Then MaxRows = c.Row2
                If c.Col2 > MaxCols Then MaxCols = c.Col2
            Next
        End Sub

        Private Function ReadCell(e As XElement) As CellBase
            ' An unknown type name makes Enum.Parse throw part-way through the load, after the
            ' lists were cleared. The cells added so far remain.
            Dim t As ExcelCellTypes = [Enum].Parse(GetType(ExcelCellTypes), Str(e, "Type", "ラベル"))
            Dim cell As CellBase
            Select Case t
                Case ExcelCellTypes.テキストボックス
                    Dim tb As New TextBoxCell
                    tb.MaxLength = Num(e, "MaxLength", 0)
                    tb.MultiLine = Bool(e, "MultiLine")
                    tb.MasterInput = Bool(e, "MasterInput")
                    tb.Value = Str(e, "Value", "")
                    cell = tb
                Case ExcelCellTypes.チェックボックス
                    Dim cb As New CheckBoxCell
                    cb.GroupKey = Num(e, "GroupKey", 0)
                    cb.IsReverse = Bool(e, "Reverse")
                    cell = cb
                Case ExcelCellTypes.コンボボックス
                    Dim co As New ComboBoxCell
                    co.Editable = Bool(e, "Editable")
                    co.IsReverse = Bool(e, "Reverse")
                    For Each i As XElement In e.Elements("Item")
                        co.Items.Add(i.Value)
                    Next
                    cell = co
                ' Date-picker cells get a plain CellBase, so they carry no subclass settings.
                Case ExcelCellTypes.日付ピッカー
                    cell = New CellBase
                ' Empty cells, labels and "unknown" all become LabelCell, while CellType still
                ' records the parsed type.
                Case Else
                    cell = New LabelCell
            End Select
            cell.CellType = t
            ' The cell holds its own copy of the unit size, so changing the manager's CellWidth
            ' later does not move cells already loaded.
            cell.CellWidth = CellWidth
            cell.CellHeight = CellHeight
            cell.Row = Num(e, "Row", 1)
            cell.Col = Num(e, "Col", 1)
            cell.Row2 = Num(e, "Row2", cell.Row)
            cell.Col2 = Num(e, "Col2", cell.Col)
            cell.Text = Str(e, "Text", "")
            ' For text boxes an empty Text falls back to the Value attribute, which was read
            ' above.
            If TypeOf cell Is TextBoxCell AndAlso cell.Text.Length = 0 Then cell.Text = DirectCast(cell, TextBoxCell).Value
            cell.DataKey = Num(e, "DataKey", 0)
            cell.ParentDataKey = Num(e, "ParentDataKey", 0)
            cell.LinkParentDataKey = Num(e, "LinkParentDataKey", 0)
            cell.AlignHorizontal = [Enum].Parse(GetType(ExcelHorizontalAlignTypes), Str(e, "Align", "xlLeft"))
            cell.AlignVertical = [Enum].Parse(GetType(ExcelVerticalAlignTypes), Str(e, "VAlign", "xlVAlignCenter"))
            ' When the Font attribute is absent, the cell keeps CellBase's default font name.
            cell.FontName = Str(e, "Font", cell.FontName)
            ' Val gives 0 for non-numeric text instead of throwing, unlike Num, which uses CInt.
            cell.FontSize = Val(Str(e, "FontSize", "9"))
            cell.FontBold = Bool(e, "Bold")
            cell.FontItalic = Bool(e, "Italic")
            cell.DrawingForeColor = Clr(e, "ForeColor", System.Drawing.Color.Black)
            cell.DrawingBackColor = Clr(e, "BackColor", System.Drawing.Color.White)
            cell.IsReadOnly = Bool(e, "ReadOnly")
            cell.NotPrint = Bool(e, "NotPrint")
            Return cell
        End Function

        ''' <summary>範囲の外枠を罫線として追加する</summary>
        Private Sub AddBox(e As XElement)
            Dim r1 As Integer = Num(e, "Row", 1), c1 As Integer = Num(e, "Col", 1)
            Dim r2 As Integer = Num(e, "Row2", r1), c2 As Integer = Num(e, "Col2", c1)
            ' The box spans from the left/top of the first cell to the right/bottom of the last
            ' cell. For example, Row=2, Col=3, Row2=4, Col2=5 at 21 px give x1=42, x2=105, y1=21,
            ' y2=84.
            Dim x1 As Double = (c1 - 1) * CellWidth, x2 As Double = c2 * CellWidth
            Dim y1 As Double = (r1 - 1) * CellHeight, y2 As Double = r2 * CellHeight
            ' Each character adds one border. Repeated letters add duplicate lines, and characters
            ' other than L, T, R and B are skipped.
            Dim edges As String = Str(e, "Edges", "LTRB")
            For Each ch As Char In edges
                Dim b As New ExcelBorder
                ' Style, weight and color are read again for each edge, so every edge of one
                ' Border element shares them.
                b.LineStyle = [Enum].Parse(GetType(XlLineStyleTypes), Str(e, "LineStyle", "xlContinuous"))
                b.Weight = [Enum].Parse(GetType(XlBorderWeightTypes), Str(e, "Weight", "xlThin"))
                b.DrawingColor = Clr(e, "Color", System.Drawing.Color.Black)
                Select Case ch
                    Case "L"c
                        b.EdgeKey = XlBordersIndexTypes.xlEdgeLeft
                        b.X1 = x1 : b.X2 = x1 : b.Y1 = y1 : b.Y2 = y2
                    Case "T"c
                        b.EdgeKey = XlBordersIndexTypes.xlEdgeTop
                        b.X1 = x1 : b.X2 = x2 : b.Y1 = y1 : b.Y2 = y1
                    Case "R"c
                        b.EdgeKey = XlBordersIndexTypes.xlEdgeRight
                        b.X1 = x2 : b.X2 = x2 : b.Y1 = y1 : b.Y2 = y2
                    Case "B"c
                        b.EdgeKey = XlBordersIndexTypes.xlEdgeBottom
                        b.X1 = x1 : b.X2 = x2 : b.Y1 = y2 : b.Y2 = y2
                    Case Else
                        Continue For
                End Select
                Borders.Add(b)
            Next
            ' Grid="True" は範囲内の行の境目にも横線を引く
            If Bool(e, "Grid") Then
                ' Row r's bottom lies at r × CellHeight. For example, r1=2 and r2=4 add lines at
                ' y=42 and y=63. A single-row range adds none.
                For r As Integer = r1 To r2 - 1
                    Dim b As New ExcelBorder
                    b.EdgeKey = XlBordersIndexTypes.xlEdgeBottom
                    ' Grid lines always use hairline weight with the default style and black,
                    ' whatever the element's LineStyle, Weight and Color say.
                    b.Weight = XlBorderWeightTypes.xlHairline
                    b.X1 = x1 : b.X2 = x2 : b.Y1 = r * CellHeight : b.Y2 = b.Y1
                    Borders.Add(b)
                Next
            End If
        End Sub

        ''' <summary>マスク条件を書類データで更新する</summary>
        Public Sub RefreshMaskConditions(dic As Dictionary(Of Integer, String))
            ' Only the cached IsFulFill flags of each condition are updated.
            ' MaskRangeGroup.IsFulFill reads these flags, so this must run after loading and after
            ' each change to the document data.
            For Each g As MaskRangeGroup In MaskRangeGroups
                For Each c As MaskCondition In g.Conditions
                    c.Refresh(dic)
                Next
            Next
        End Sub

        Private Shared Function Str(e As XElement, name As String, def As String) As String
            Dim a As XAttribute = e.Attribute(name)
            If a Is Nothing Then Return def
            Return a.Value
        End Function

        ''' <summary>
        ''' A missing attribute returns the default. Non-numeric text throws, and CInt rounds
        ''' decimals.
        ''' </summary>
        Private Shared Function Num(e As XElement, name As String, def As Integer) As Integer
            Dim a As XAttribute = e.Attribute(name)
            If a Is Nothing Then Return def
            Return CInt(a.Value)
        End Function

        Private Shared Function Bool(e As XElement, name As String) As Boolean
            Dim a As XAttribute = e.Attribute(name)
            ' Only "1" or "True" in any letter case count as true. An absent attribute or any
            ' other text is false.
            Return a IsNot Nothing AndAlso (a.Value = "1" OrElse String.Compare(a.Value, "True", True) = 0)
        End Function

        ''' <summary>#RRGGBB</summary>
        Private Shared Function Clr(e As XElement, name As String, def As System.Drawing.Color) As System.Drawing.Color
            Dim a As XAttribute = e.Attribute(name)
            If a Is Nothing Then Return def
            ' ColorTranslator.FromHtml parses the "#RRGGBB" form and also accepts HTML color
            ' names.
            Return System.Drawing.ColorTranslator.FromHtml(a.Value)
        End Function

#Region "IDisposable Support"
        Private disposedValue As Boolean

        ''' <summary>
        ''' Clearing Tag drops the references to screen controls along with the lists. Because
        ''' disposedValue is set afterwards, later calls do nothing.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    For Each c As CellBase In Cells
                        c.Tag = Nothing
                    Next
                    Cells.Clear()
                    Borders.Clear()
                    MaskRangeGroups.Clear()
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

Namespace ExcelElements

    ''' <summary>
    ''' レイアウト上の1セル（結合セルは範囲で表す）。位置はレイアウト左上からのピクセル。
    ''' 色とフォントは System.Drawing の値と名前で保持し、WPF の値は画面側のプロパティで変換する
    ''' （WPF を使わない呼び出し元が Mono でも読み込めるように）。
    ''' </summary>
    Public Class CellBase

        ''' <summary>
        ''' ReadCell always overwrites this default with the parsed Type attribute, so カラセル only
        ''' remains on cells built in code.
        ''' </summary>
        Public Property CellType As ExcelCellTypes = ExcelCellTypes.カラセル
        ''' <summary>
        ''' Row/Row2 and Col/Col2 are an inclusive, 1-based grid range. Equal pairs mean a single
        ''' unmerged cell, and RowCount and ColCount come from them as end − start + 1.
        ''' </summary>
        Public Property Row As Integer = 1
        Public Property Row2 As Integer = 1
        Public Property Col As Integer = 1
        Public Property Col2 As Integer = 1
        ''' <summary>
        ''' These are the pixel size of one grid unit, not of the cell. ReadCell copies the layout's
        ''' CellWidth and CellHeight into every cell, so Left, Top, Width and Height are all
        ''' multiples of them.
        ''' </summary>
        Public Property CellWidth As Integer = 21
        Public Property CellHeight As Integer = 21
        Public Property Text As String = ""
        Public Property DataKey As Integer = 0
        Public Property ParentDataKey As Integer = 0
        Public Property LinkParentDataKey As Integer = 0
        Public Property AlignHorizontal As ExcelHorizontalAlignTypes = ExcelHorizontalAlignTypes.xlLeft
        Public Property AlignVertical As ExcelVerticalAlignTypes = ExcelVerticalAlignTypes.xlVAlignCenter
        Public Property FontName As String = "ＭＳ Ｐゴシック"
        Public Property FontSize As Double = 9
        Public Property FontBold As Boolean = False
        Public Property FontItalic As Boolean = False
        Public Property DrawingForeColor As System.Drawing.Color = System.Drawing.Color.Black
        Public Property DrawingBackColor As System.Drawing.Color = System.Drawing.Color.White
        Public Property IsReadOnly As Boolean = False
        Public Property NotPrint As Boolean = False
        ''' <summary>画面のコントロール</summary>
        Public Property Tag As Object = Nothing

        ''' <summary>
        ''' A value of -1 marks "not set". Any value of 0 or more, including 0, replaces the derived
        ''' width.
        ''' </summary>
        Private _width As Double = -1
        ''' <summary>幅（未設定なら列数×セル幅）</summary>
        Public Property Width As Double
            Get
                ' For example, Col=3, Col2=5 and CellWidth=21 give 3 × 21 = 63 pixels when no
                ' width was set.
                If _width >= 0 Then Return _width
                Return ColCount * CellWidth
            End Get
            Set(value As Double)
                _width = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike Width, Height has no override and always follows the row range.
        ''' </summary>
        Public ReadOnly Property Height As Double
            Get
                Return RowCount * CellHeight
            End Get
        End Property

        Public ReadOnly Property ColCount As Integer
            Get
                Return Col2 - Col + 1
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Row2 - Row + 1
            End Get
        End Property

        ''' <summary>
        ''' Pixel offsets of the cell's top-left corner. For example, Col=3 with CellWidth=21 gives
        ''' 2 × 21 = 42, and Row=1 gives Top 0.
        ''' </summary>
        Public Function Left() As Double
            Return (Col - 1) * CellWidth
        End Function

        Public Function Top() As Double
            Return (Row - 1) * CellHeight
        End Function

        ''' <summary>フォント（WPF の FontFamily）</summary>
        Public Property FontFamily As Object
            Get
                ' A new WPF FontFamily is built on every read from FontName. The setter stores
                ' only the ToString of whatever it is given.
                Return New System.Windows.Media.FontFamily(FontName)
            End Get
            Set(value As Object)
                FontName = value.ToString
            End Set
        End Property

        ''' <summary>文字色（WPF の Color）</summary>
        Public Property ForeColor As Object
            Get
                Return ToMediaColor(DrawingForeColor)
            End Get
            Set(value As Object)
                DrawingForeColor = ToDrawingColor(value)
            End Set
        End Property

        ''' <summary>背景色（WPF の Color）</summary>
        Public Property BackColor As Object
            Get
                Return ToMediaColor(DrawingBackColor)
            End Get
            Set(value As Object)
                DrawingBackColor = ToDrawingColor(value)
            End Set
        End Property

        ''' <summary>
        ''' Each channel, alpha included, is copied one to one.
        ''' </summary>
        Friend Shared Function ToMediaColor(c As System.Drawing.Color) As Object
            Return System.Windows.Media.Color.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        Friend Shared Function ToDrawingColor(value As Object) As System.Drawing.Color
            ' The argument must hold a WPF Color. Any other type fails this conversion.
            Dim c As System.Windows.Media.Color = value
            Return System.Drawing.Color.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        ''' <summary>別のセルの内容を写す</summary>
        Public Sub Import(cell As CellBase)
            ' Every layout field is copied, including the raw _width, so an unset width stays
            ' derived from the copied range. Tag is not copied, and neither are subclass members
            ' such as MaxLength, Items or GroupKey.
            CellType = cell.CellType
            Row = cell.Row
            Row2 = cell.Row2
            Col = cell.Col
            Col2 = cell.Col2
            CellWidth = cell.CellWidth
            CellHeight = cell.CellHeight
            Text = cell.Text
            DataKey = cell.DataKey
            ParentDataKey = cell.ParentDataKey
            LinkParentDataKey = cell.LinkParentDataKey
            AlignHorizontal = cell.AlignHorizontal
            AlignVertical = cell.AlignVertical
            FontName = cell.FontName
            FontSize = cell.FontSize
            FontBold = cell.FontBold
            FontItalic = cell.FontItalic
            DrawingForeColor = cell.DrawingForeColor
            DrawingBackColor = cell.DrawingBackColor
            IsReadOnly = cell.IsReadOnly
            NotPrint = cell.NotPrint
            _width = cell._width
        End Sub

    End Class

    Public Class LabelCell
        Inherits CellBase
    End Class

    ''' <summary>
    ''' ReadCell creates this type for テキストボックス cells and uses Value as the Text when the Text
    ''' attribute is empty.
    ''' </summary>
    Public Class TextBoxCell
        Inherits CellBase
        ''' <summary>最大バイト数（0は制限なし）</summary>
        Public Property MaxLength As Integer = 0
        Public Property MultiLine As Boolean = False
        ''' <summary>マスタ参照入力の対象</summary>
        Public Property MasterInput As Boolean = False
        ''' <summary>既定値</summary>
        Public Property Value As String = ""
    End Class

    Public Class ComboBoxCell
        Inherits CellBase
        ''' <summary>
        ''' ReadCell fills this from the cell's Item child elements in document order.
        ''' </summary>
        Public Property Items As New List(Of String)
        Public Property Editable As Boolean = False
        ''' <summary>親チェックONで無効になる</summary>
        Public Property IsReverse As Boolean = False
    End Class

    ''' <summary>
    ''' ReadCell creates this type for チェックボックス cells, reading GroupKey and the Reverse attribute.
    ''' </summary>
    Public Class CheckBoxCell
        Inherits CellBase
        ''' <summary>排他グループ（0はなし）</summary>
        Public Property GroupKey As Integer = 0
        ''' <summary>親チェックONで無効になる</summary>
        Public Property IsReverse As Boolean = False
    End Class

End Namespace

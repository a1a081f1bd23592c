' Turns a stack of Excel layouts into a WPF form on one canvas and moves values between its
' controls and dictionaries keyed by DataKey. AddLayout places each ExcelLayoutManager below the
' previous one, and CreateControls builds TextBlocks, TextBoxes, CheckBoxes, ComboBoxes and
' DatePickerEx controls from its cells, registers them in Controls by DataKey, and then lets
' RelationSetting tie parent check boxes to child cells. LoadData and SaveData copy values between
' the controls and the dictionaries. Check box changes can run Refresh, which saves the values,
' re-evaluates mask conditions and redraws the masks that disable covered controls. _dataLoading
' and _checkedEventCancel stop handlers from reacting to changes the code makes itself.
Option Compare Text

Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Shapes
Imports ZALRETRA
Imports ZALRETRA.DocumentObjects
Imports ZALRETRA.ZALRETRAConstants
Imports ZALRETRA.Forms
Imports ExcelElements
Imports System.Globalization

Namespace ExcelToWPF

    ''' <summary>
    ''' Excelフォーム用レイアウトマネージャ
    '''  1. Excelレイアウト読込
    '''  2. ExcelレイアウトからWorkPageWindowのコントロールを作成
    '''  3. 各項目の初期設定
    '''  4. 各項目の紐付け実装
    '''  5. 各項目へのデータセット・データ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Class WorkPageWindow
        Implements IDisposable

#Region "PrivateMembers"
        ''' <summary>
        ''' Set only by the constructor that takes a Root. SyncRealtime returns early when it is
        ''' Nothing. The level rules in CreateCheckBox, the focus handler and the note case in
        ''' OnParentItemChecked read it directly, so forms that reach those paths need that
        ''' constructor.
        ''' </summary>
        Private _root As Root = Nothing
        ''' <summary>
        ''' Every border, background rectangle, mask and control is added straight to this canvas.
        ''' CreateControls resizes it for each layout, and ClearLayout empties its Children.
        ''' </summary>
        Protected _canvas As Canvas
        ''' <summary>
        ''' Holds the layouts in the order AddLayout received them. AddOutline sizes the paper from
        ''' the first entry, and Refresh and RefreshMask walk all of them.
        ''' </summary>
        Protected _excelCellManagers As List(Of ExcelLayoutManager)
        ''' <summary>
        ''' Keyed by the cells' GroupKey and filled lazily by CreateCheckBox. LoadData sets
        ''' CheckCancel on every manager while it writes values and calls PerformCheckedChangedEvent
        ''' on each one afterwards.
        ''' </summary>
        Protected _checkGroupManagers As Dictionary(Of Integer, CheckGroupManager)
        ''' <summary>
        ''' Maps a parent check box's DataKey to the cells it controls. RelationSetting fills it and
        ''' hooks the parent's Checked and Unchecked events to OnParentItemChecked. ClearLayout
        ''' unhooks those events before it clears the map.
        ''' </summary>
        Protected _relationLists As Dictionary(Of Integer, List(Of CellBase))
        ''' <summary>
        ''' Holds the dictionaries handed to LoadData, each stored once by reference. Refresh writes
        ''' control values into all of them, while SyncRealtime saves only into the first.
        ''' </summary>
        Protected _dataDictionaries As List(Of Dictionary(Of Integer, String))
        Private _FillCellBackground As Boolean = False
#End Region

#Region "PublicParameters"
        ''' <summary>常に変化するコンテナのキャンバス(上書き不可)</summary>
        Public ReadOnly Property ContainerCanvas As Object
            Get
                Return Me._canvas
            End Get
        End Property
        ''' <summary>Cellマネージャ(上書き不可)</summary>
        Public ReadOnly Property ExcelCellManagers As List(Of ExcelLayoutManager)
            Get
                Return Me._excelCellManagers
            End Get
        End Property
        ''' <summary>グループマネージャ(上書き不可)</summary>
        Public ReadOnly Property CheckGroupManagers As Dictionary(Of Integer, CheckGroupManager)
            Get
                Return Me._checkGroupManagers
            End Get
        End Property
        ''' <summary>連結対象リスト(上書き不可)</summary>
        Public ReadOnly Property RelationLists As Dictionary(Of Integer, List(Of CellBase))
            Get
                Return Me._relationLists
            End Get
        End Property
        ''' <summary>セットするデータの格納リスト(上書き不可)</summary>
        Public ReadOnly Property DataDictionaries As List(Of Dictionary(Of Integer, String))
            Get
                Return Me._dataDictionaries
            End Get
        End Property
#End Region
#Region "PublicProperty"
        Public Property FillCellBackground As Boolean
            Get
                Return _FillCellBackground
            End Get
            Set(value As Boolean)
                _FillCellBackground = value
            End Set
        End Property
#End Region

#Region "InitialSettings"
        ''' <summary>
        ''' _LastBottomRow is the number of grid rows already used on the canvas, which is where the
        ''' next layout or title row starts. AddLayout and InsertTitleRow advance it, and
        ''' ClearLayout resets it to 0.
        ''' </summary>
        Private _LastBottomRow As Integer = 0, _MaxCols As Integer = 0, _MaxRows As Integer = 62
        Protected ReadOnly DefaultFontFamily As String = "ＭＳ Ｐゴシック"
        ''' <summary>
        ''' Stays empty unless the Root constructor found the configured font file and copied it.
        ''' GetExternalCharacterSupportedFontFamily adds the external font fallback only when this
        ''' value is non-empty.
        ''' </summary>
        Private _ExternalCharacterFileName As String = ""
        ''' <summary>
        ''' Per-kind counters, incremented as controls are created and appended to the controls'
        ''' Name values. ClearLayout resets all five to 0.
        ''' </summary>
        Private _TextBoxCount As Integer = 0, _CheckBoxCount As Integer = 0,
                _LabelCount As Integer = 0, _ComboBoxCount As Integer = 0, _DatePickerCount As Integer = 0

        ''' <summary>最終行</summary>
        Public Property LastBottomRow As Integer
            Get
                Return _LastBottomRow
            End Get
            Set(value As Integer)
                _LastBottomRow = value
            End Set
        End Property

        ''' <summary>列数</summary>
        Public Property MaxCols As Integer
            Get
                Return _MaxCols
            End Get
            Set(value As Integer)
                _MaxCols = value
            End Set
        End Property

        Public Property MaxRows As Integer
            Get
                Return _MaxRows
            End Get
            Set(value As Integer)
                _MaxRows = value
            End Set
        End Property

        Protected Property ExternalCharacterFileName As String
            Get
                Return _ExternalCharacterFileName
            End Get
            Set(value As String)
                _ExternalCharacterFileName = value
            End Set
        End Property

        Protected Property TextBoxCount As Integer
            Get
                Return _TextBoxCount
            End Get
            Set(value As Integer)
                _TextBoxCount = value
            End Set
        End Property

        Protected Property CheckBoxCount As Integer
            Get
                Return _CheckBoxCount
            End Get
            Set(value As Integer)
                _CheckBoxCount = value
            End Set
        End Property

        Protected Property LabelCount As Integer
            Get
                Return _LabelCount
            End Get
            Set(value As Integer)
                _LabelCount = value
            End Set
        End Property

        Protected Property ComboBoxCount As Integer
            Get
                Return _ComboBoxCount
            End Get
            Set(value As Integer)
                _ComboBoxCount = value
            End Set
        End Property

        Protected Property DatePickerCount As Integer
            Get
                Return _DatePickerCount
            End Get
            Set(value As Integer)
                _DatePickerCount = value
            End Set
        End Property


#End Region

#Region "UICellItems"
        ''' <summary>
        ''' DataKey-to-control map shared by LoadData, SaveData, ClearControlData and the relation
        ''' code. Only cells with a DataKey above 0 are added. When two cells share a DataKey, the
        ''' control created first keeps the entry.
        ''' </summary>
        Protected _controls As Dictionary(Of Integer, FrameworkElement)
        Public ReadOnly Property Controls As Dictionary(Of Integer, FrameworkElement)
            Get
                Return Me._controls
            End Get
        End Property
        ''' <summary>
        ''' Grid cell size in pixels, copied from a layout by SetInitialSettings. InsertTitleRow
        ''' sizes its row with these values, whereas CreateControls uses the layout's own CellWidth
        ''' and CellHeight.
        ''' </summary>
        Private _CellWidth As Integer = 21
        Public Property CellWidth As Integer
            Get
                Return _CellWidth
            End Get
            Set(value As Integer)
                _CellWidth = value
            End Set
        End Property
        Private _CellHeight As Integer = 21
        Public Property CellHeight As Integer
            Get
                Return _CellHeight
            End Get
            Set(value As Integer)
                _CellHeight = value
            End Set
        End Property
        Private _ChkFlg As Integer = 0
        ''' <summary>
        ''' Controls that were disabled at creation, such as read-only date pickers and text boxes,
        ''' or check boxes disabled by the level rules. RefreshMask never re-enables these, even
        ''' when they lie outside every mask.
        ''' </summary>
        Private _initiallyDisabledElements As HashSet(Of FrameworkElement) = New HashSet(Of FrameworkElement)
#End Region

#Region "General Options"
        ''' <summary>
        ''' Fixed drawing constants. The paper margins give the offset of the grid's top-left corner
        ''' on the canvas and the padding added to its size, and the brushes give each control kind
        ''' its colours.
        ''' </summary>
        Protected Class GeneralOptions
            Public Shared ReadOnly PaperLeftMargin As Integer = 15
            Public Shared ReadOnly PaperRightMargin As Integer = 15
            Public Shared ReadOnly PaperTopMargin As Integer = 15
            Public Shared ReadOnly PaperBottomMargin As Integer = 15

            Public Shared ReadOnly LeftMargin As Integer = 3
            Public Shared ReadOnly RightMargin As Integer = 3
            Public Shared ReadOnly TopMargin As Integer = 3
            Public Shared ReadOnly BottomMargin As Integer = 3

            'フォームオプション
            Public Shared ReadOnly TextBoxForeground As Brush = Brushes.Black
            Public Shared ReadOnly TextBoxBackground As Brush = Brushes.LightYellow
            Public Shared ReadOnly CheckBoxLabelForeground As Brush = Brushes.Navy
            Public Shared ReadOnly CheckBoxLabelBackground As Brush = Brushes.White
            Public Shared ReadOnly ComboBoxListForeground As Brush = Brushes.Navy
            Public Shared ReadOnly ComboBoxListBackground As Brush = Brushes.LightGreen
            Public Shared ReadOnly DatePickerForeground As Brush = Brushes.Navy
            Public Shared ReadOnly DatePickerBackground As Brush = Brushes.White
        End Class
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="root"></param>
        ''' <param name="targetCanvas"></param>
        ''' <param name="maxColValue"></param>
        ''' <remarks></remarks>
        Public Sub New(root As Root, targetCanvas As Canvas, maxColValue As Integer)
            ' Runs the canvas-only constructor first, so every collection exists before the
            ' Root-specific setup below.
            Me.New(targetCanvas, maxColValue)

            'rootを保持
            Me._root = root

            '外字フォントファイルをコピーして保持
            If System.IO.File.Exists(root.AppConfig.ExternalCharacterFontFileName) Then
                ' The configured font file is copied over any existing file at the name Root
                ' supplies. Only a successful copy records that name, which turns on the external
                ' font fallback for controls created afterwards.
                Dim FileName = root.GetUsableExternalCharacterFontFileName
                System.IO.File.Copy(root.AppConfig.ExternalCharacterFontFileName, FileName, True)
                Me.ExternalCharacterFileName = FileName
            End If
        End Sub
        ''' <summary>
        ''' コンストラクタ(追加)
        ''' </summary>
        ''' <param name="targetCanvas"></param>
        ''' <param name="maxColValue"></param>
        ''' <remarks></remarks>
        Public Sub New(targetCanvas As Canvas, maxColValue As Integer)
            'Canvasを保持
            Me._canvas = targetCanvas

            'リストを生成
            Me._excelCellManagers = New List(Of ExcelLayoutManager)
            Me._controls = New Dictionary(Of Integer, FrameworkElement)
            Me._checkGroupManagers = New Dictionary(Of Integer, CheckGroupManager)
            Me._relationLists = New Dictionary(Of Integer, List(Of CellBase))
            Me._dataDictionaries = New List(Of Dictionary(Of Integer, String))

            '追加行数を初期値としてセット
            Me.LastBottomRow = 0

            Me.MaxCols = maxColValue
        End Sub
#End Region

#Region "レイアウト・フォームコントロール生成処理"

#Region "初期設定"
        ''' <summary>
        ''' 初期設定
        ''' </summary>
        ''' <param name="em"></param>
        ''' <remarks></remarks>
        Public Sub SetInitialSettings(em As ExcelLayoutManager)
            'ExcelLayoutManagerを構成する初期設定を取込み
            Me.MaxCols = em.MaxCols
            ' Unlike AddLayout, which only widens MaxCols, this overwrites the column count and
            ' the cell size with the layout's values.
            Me.CellWidth = em.CellWidth
            Me.CellHeight = em.CellHeight
        End Sub
#End Region

#Region "Excelレイアウト読込"
        ''' <summary>
        ''' Excelレイアウト読込
        ''' </summary>
        ''' <param name="em"></param>
        ''' <remarks></remarks>
        Public Overridable Sub AddLayout(em As ExcelLayoutManager)
            '列数に変更があれば変更する
            If (em.MaxCols > Me.MaxCols) Then Me.MaxCols = em.MaxCols

            ' The manager is stored before its controls are built, and LastBottomRow advances only
            ' after CreateControls has used it as the top row. For example, two layouts of 40 and
            ' 20 rows start at rows 0 and 40, leaving LastBottomRow at 60.
            Me.ExcelCellManagers.Add(em)

            '現在の行位置にコントロールを作成
            CreateControls(em, Me.LastBottomRow)

            '最終行情報を変更
            Me.LastBottomRow += em.MaxRows

        End Sub
#End Region

#Region "レイアウトにタイトル行追加（一部の書類用）"
        ''' <summary>
        ''' Draws a one-row box with medium black edges across MaxCols columns below everything
        ''' added so far, puts a bold italic title inside it and advances LastBottomRow by one. With
        ''' LastBottomRow 40 and CellHeight 21, the box spans y 855 to 876 after the 15 pixel top
        ''' margin.
        ''' </summary>
        Public Overridable Sub InsertTitleRow(titleText As String)
            'パーツの座標
            Dim p As New Point(GeneralOptions.PaperLeftMargin, GeneralOptions.PaperTopMargin + (Me.LastBottomRow * Me.CellHeight))

            ' Zero margin, used by CreateLabel and in the final positioning. CreateLabel receives
            ' it by value, so its own margin of 3 never changes this one.
            Dim m As New Thickness

            '境界線追加
            For i = 0 To 3
                Dim border As New ExcelBorder
                border.LineStyle = XlLineStyleTypes.xlContinuous
                ' Edge coordinates are computed from the grid origin. The left edge sits at x 1,
                ' and the top and bottom edges run from x 2 to MaxCols times CellWidth. All four
                ' edges are shifted by the paper margins afterwards.
                Select Case i
                    Case 0
                        border.EdgeKey = XlBordersIndexTypes.xlEdgeLeft
                        border.X1 = 1
                        border.X2 = 1
                        border.Y1 = Me.LastBottomRow * Me.CellHeight
                        border.Y2 = border.Y1 + Me.CellHeight
                    Case 1
                        border.EdgeKey = XlBordersIndexTypes.xlEdgeTop
                        border.X1 = 2
                        border.X2 = Me.MaxCols * Me.CellWidth
                        border.Y1 = Me.LastBottomRow * Me.CellHeight
                        border.Y2 = border.Y1
                    Case 2
                        border.EdgeKey = XlBordersIndexTypes.xlEdgeRight
                        border.X1 = Me.MaxCols * Me.CellWidth
                        border.X2 = border.X1
                        border.Y1 = Me.LastBottomRow * Me.CellHeight
                        border.Y2 = border.Y1 + Me.CellHeight
                    Case 3
                        border.EdgeKey = XlBordersIndexTypes.xlEdgeBottom
                        border.X1 = 2
                        border.X2 = Me.MaxCols * Me.CellWidth
                        border.Y1 = (Me.LastBottomRow * Me.CellHeight) + Me.CellHeight
                        border.Y2 = border.Y1
                End Select
                border.X1 += GeneralOptions.PaperLeftMargin
                border.X2 += GeneralOptions.PaperLeftMargin
                border.Y1 += GeneralOptions.PaperTopMargin
                border.Y2 += GeneralOptions.PaperTopMargin
                border.Weight = XlBorderWeightTypes.xlMedium
                border.Color = Colors.Black
                ' The offset is (0,0) because the paper margins were already added to the border
                ' coordinates above. ZIndex -1 keeps the box behind the controls.
                Dim l As Line = Me.CreateLine(border, New Point(0, 0))
                Panel.SetZIndex(l, -1)
                Me._canvas.Children.Add(l)
            Next
            ' The title occupies row LastBottomRow + 1 (rows count from 1 here) and columns 1 to
            ' MaxCols, so its text spans the full width of the box.
            Dim label As LabelCell = New LabelCell()
            label.Text = titleText
            label.Row = Me.LastBottomRow + 1
            label.Row2 = label.Row
            label.Col = 1
            label.Col2 = Me.MaxCols
            label.Width = Me.MaxCols * Me.CellWidth
            label.AlignHorizontal = ExcelHorizontalAlignTypes.xlLeft
            label.AlignVertical = ExcelVerticalAlignTypes.xlVAlignCenter
            label.FontFamily = New FontFamily(Me.DefaultFontFamily)
            label.FontSize = 10
            label.FontBold = True
            label.FontItalic = True
            label.ForeColor = Colors.Black
            label.BackColor = Colors.Red
            ' Y is reset to the bare top margin because the label's vertical position comes from
            ' label.Top() for its Row, not from the row offset used for the border lines.
            p.Y = GeneralOptions.PaperTopMargin
            Dim tb As TextBlock = Me.CreateLabel(label, m, p)

            'コントロールをページ上に表示させる
            Me._canvas.Children.Add(tb)

            '計算の為Leftを再計算
            Canvas.SetLeft(tb, label.Left() + p.X + m.Left)
            ' These calls replace the provisional position CreateLabel gave the TextBlock, which
            ' lacked the horizontal page offset.
            Canvas.SetTop(tb, label.Top() + p.Y + m.Top)

            ''セット
            Me.LastBottomRow += 1
        End Sub
#End Region

#Region "レイアウト外枠・背景色のセット"

        ''' <summary>
        ''' Draws the paper behind the whole form: a near-white rectangle starting at the canvas
        ''' origin, then two black lines along its bottom and right edges. The rectangle covers the
        ''' first layout's width and all LastBottomRow rows, plus both margins. Because it reads
        ''' ExcelCellManagers(0), at least one layout must have been added first. With 30 columns of
        ''' 21 pixels, the paper is 630 + 30 = 660 pixels wide.
        ''' </summary>
        Public Overridable Sub AddOutline()

            'パーツの座標
            Dim p As New Point(GeneralOptions.PaperLeftMargin, GeneralOptions.PaperTopMargin)

            Dim r As New Rectangle()
            ' p minus the margin is 0, so the paper starts at the canvas origin while the grid
            ' starts 15 pixels in.
            Canvas.SetLeft(r, p.X - GeneralOptions.PaperLeftMargin)
            Canvas.SetTop(r, p.Y - GeneralOptions.PaperTopMargin)
            Dim man As ExcelLayoutManager = Me.ExcelCellManagers(0)
            r.Width = man.MaxCols * man.CellWidth + GeneralOptions.PaperRightMargin + GeneralOptions.PaperLeftMargin
            r.Height = Me.LastBottomRow * man.CellHeight + GeneralOptions.PaperBottomMargin + GeneralOptions.PaperTopMargin
            r.Fill = New SolidColorBrush(Color.FromRgb(252, 252, 252))
            r.Stroke = Brushes.DarkGray
            r.StrokeThickness = 0.5
            Me._canvas.Children.Add(r)
            ' ZIndex -99 puts the paper below the cell backgrounds (-3), the masks (-2) and the
            ' data markers and title borders (-1). The edge lines below get -100.
            Panel.SetZIndex(r, -99)


            ' Pass 0 draws the bottom line from x 1 to the paper width, at the paper height. Pass
            ' 1 draws the right line from y 1 to the paper height, at the paper width. For a 660
            ' by 870 paper these are (1,870)-(660,870) and (660,1)-(660,870).
            For i As Integer = 0 To 1
                Dim s As Point = New Point()
                Dim e As Point = New Point()

                Select Case i
                    Case 0
                        s.X = p.X - GeneralOptions.PaperLeftMargin + 1
                        e.X = s.X + r.Width - 1
                        s.Y = p.Y - GeneralOptions.PaperTopMargin + r.Height
                        e.Y = s.Y

                    Case 1
                        s.X = p.X - GeneralOptions.PaperLeftMargin + r.Width
                        e.X = s.X
                        s.Y = p.Y - GeneralOptions.PaperTopMargin + 1
                        e.Y = s.Y + r.Height - 1
                End Select

                Dim l As Line = New Line()
                l.X1 = s.X
                l.X2 = e.X
                l.Y1 = s.Y
                l.Y2 = e.Y
                l.Stroke = Brushes.Black
                l.StrokeThickness = 1

                Me._canvas.Children.Add(l)
                Panel.SetZIndex(l, -100)

            Next i
        End Sub
#End Region

#Region "レイアウトのクリア"
        ''' <summary>
        ''' Returns the instance to its just-constructed state. It detaches the relation handlers,
        ''' removes every canvas child and unregisters it from Controls, and clears the counters,
        ''' group managers, initially-disabled set, layouts and data dictionary list. The
        ''' dictionaries themselves are not emptied, only dropped from the list.
        ''' </summary>
        Public Overridable Sub ClearLayout()
            '一旦Relationを削除
            For Each pair As KeyValuePair(Of Integer, List(Of CellBase)) In Me.RelationLists
                ' Relation parents are check boxes, because RelationSetting only records parents
                ' whose Tag is a CheckBox.
                Dim c As Control = Me.Controls(pair.Key)
                If TypeOf (c) Is CheckBox Then
                    RemoveHandler DirectCast(c, CheckBox).Checked, AddressOf Me.OnParentItemChecked
                    RemoveHandler DirectCast(c, CheckBox).Unchecked, AddressOf Me.OnParentItemChecked
                End If
            Next
            Me.RelationLists.Clear()

            ' Each pass takes the first child and removes it at the end, so the loop ends when the
            ' canvas is empty.
            While Me._canvas.Children.Count > 0
                Dim c As UIElement = Me._canvas.Children(0)
                ' Shapes have no handlers attached, so only controls need detaching here.
                If Not (TypeOf (c) Is Shapes.Shape) Then
                    If TypeOf (c) Is Control Then
                        With DirectCast(c, Control)
                            If Not (TypeOf (c) Is TextBox) Then RemoveHandler .KeyDown, AddressOf Me.OnCells_KeyDown
                        End With
                    ElseIf TypeOf (c) Is CheckBox Then
                        With DirectCast(c, CheckBox)
                            RemoveHandler .Checked, AddressOf Me.OnCheckBox_CheckedChanged
                            RemoveHandler .Unchecked, AddressOf Me.OnCheckBox_CheckedChanged
                        End With
                    End If
                End If
                ' Finds the element's entry in Controls by reference and removes it. Exit For is
                ' needed because continuing to enumerate a Dictionary after Remove can throw.
                For Each pair As KeyValuePair(Of Integer, FrameworkElement) In Me.Controls
                    If pair.Value Is c Then
                        Me.Controls.Remove(pair.Key)
                        Exit For
                    End If
                Next
                Me._canvas.Children.RemoveAt(0) ' 最後に親子を全削除
                c = Nothing
            End While

            '行情報をリセット
            Me.LastBottomRow = 0
            Me.LabelCount = 0
            Me.TextBoxCount = 0
            Me.CheckBoxCount = 0
            Me.ComboBoxCount = 0
            Me.DatePickerCount = 0
            Me._checkGroupManagers.Clear()
            Me._initiallyDisabledElements.Clear()

            'EMのデータも削除
            Me.ExcelCellManagers.Clear()

            '現在表示しているフォームのデータを削除するので，Dictionaryリストも削除する
            Me.DataDictionaries.Clear()

        End Sub
#End Region

#Region "コントロールの生成"
        ''' <summary>
        ''' Builds one layout's visuals with its top edge at grid row topRow: background rectangles
        ''' and controls for each cell, then borders, then relations. The canvas is resized to reach
        ''' this layout's bottom. For example, topRow 40 with 20 rows of 21 pixels gives a height of
        ''' 60 × 21 + 30 = 1290.
        ''' </summary>
        Protected Overridable Sub CreateControls(em As ExcelLayoutManager, topRow As Integer)
            'パーツの座標
            Dim p As New Point(GeneralOptions.PaperLeftMargin, GeneralOptions.PaperTopMargin + (topRow * em.CellHeight))
            ' RefreshMask later reads StartUpPositionX and StartUpPositionY to place mask
            ' rectangles in this layout's coordinates.
            em.StartUpPositionX = p.X
            em.StartUpPositionY = p.Y

            ' The width comes from this layout alone, so the layout added most recently decides
            ' the canvas width.
            Me._canvas.Width = em.MaxCols * em.CellWidth + GeneralOptions.PaperLeftMargin + GeneralOptions.PaperRightMargin
            Me._canvas.Height = (topRow + em.MaxRows) * em.CellHeight + GeneralOptions.PaperTopMargin + GeneralOptions.PaperBottomMargin
            '列幅・行高はemのものに統一する

            Dim elem As FrameworkElement = Nothing
            Dim m As Thickness = Nothing

            For Each cell As CellBase In em.Cells

                ' Any non-white cell colour gets a filled rectangle at ZIndex -3, under the
                ' controls and above the paper. It is sized by the cell's own column and row span.
                If cell.BackColor <> Colors.White Then
                    Dim r As Rectangle = New Rectangle()
                    Canvas.SetLeft(r, p.X + cell.Left())
                    Canvas.SetTop(r, p.Y + cell.Top())
                    r.Width = cell.ColCount * cell.CellWidth
                    r.Height = cell.RowCount * cell.CellHeight
                    r.Fill = New SolidColorBrush(cell.BackColor)
                    r.Stroke = Brushes.Transparent
                    Me._canvas.Children.Add(r)
                    Panel.SetZIndex(r, -3)

                End If

                ' Per-cell reset. CreateCheckBox and CreateLabel set _directLocation and
                ' _directSize as side effects, and zero values mean the cell's grid position and
                ' span are used below.
                elem = Nothing
                m = New Thickness(0)
                Me._directLocation = New Point(0, 0)
                Me._directSize = New Size(0, 0)

                Select Case cell.CellType
                    ' Empty cells and labels both become TextBlocks. Force-justified text is split
                    ' into one TextBlock per character instead of a single label.
                    Case ExcelCellTypes.カラセル, ExcelCellTypes.ラベル
                        ' 均等割付の場合は、1文字ずつラベルを並べて作成する
                        If cell.AlignHorizontal = ExcelHorizontalAlignTypes.xlForce_Justify Then

                            ' ラベルを1文字ずつに分ける
                            Dim labelList As Char() = cell.Text.ToArray()
                            Dim labelSizeList As New List(Of Size)
                            Dim labelWidth As Double = 0
                            For Each label As String In labelList
                                ' Each character is measured at the cell's font size converted
                                ' from points to pixels, and the widths are summed for the spacing
                                ' calculation.
                                Dim size As Size = Me.MeasureString(label, cell.FontSize * Me.GetFontSizeRatio(), New Typeface(cell.FontFamily.ToString))
                                labelSizeList.Add(size)
                                labelWidth += size.Width
                            Next

                            ' 間隔の計算
                            Dim hs As Double = cell.CellWidth / 10
                            ' hs is an inset of a tenth of a cell on each side, and mw is the gap
                            ' between characters. For 4 columns of 21 pixels and three 12 pixel
                            ' characters, hs is 2.1 and mw is (84 - 4.2 - 36) / 2 = 21.9. With a
                            ' single character the divisor is 0, but mw is only added after the
                            ' last character, so it is never used. Empty text produces no labels.
                            Dim mw As Double = ((cell.ColCount * em.CellWidth) - hs * 2 - labelWidth) / (labelList.Count() - 1)

                            ' 初期位置を設定
                            Dim leftX As Double = cell.Left() + p.X + m.Left + hs

                            ' ラベルの繰り返し生成
                            For ii As Integer = 0 To labelList.Count() - 1
                                LabelCount += 1
                                Dim label As LabelCell = New LabelCell()
                                ' Each character label copies the cell's settings and is centred
                                ' inside its own measured width.
                                label.Import(cell)
                                label.AlignHorizontal = ExcelHorizontalAlignTypes.xlCenter

                                label.AlignVertical = cell.AlignVertical
                                label.Text = labelList(ii)
                                Dim tb As TextBlock = Me.CreateLabel(label, m, p)

                                elem = tb
                                ' m becomes 3 once the first character label is built, so every
                                ' character gets a 3 pixel top offset. leftX was already computed
                                ' with the zero margin.
                                m = New Thickness(3)
                                tb.UseLayoutRounding = True

                                'コントロールをページ上に表示させる
                                Me._canvas.Children.Add(tb)
                                Canvas.SetLeft(elem, leftX)
                                ' CreateLabel sets _directLocation.Y when a label is vertically
                                ' centred and does not wrap. In that case the centred top is used
                                ' instead of the cell's top.
                                If Me._directLocation.Y > 0 Then
                                    Canvas.SetTop(elem, Me._directLocation.Y + p.Y + m.Top)
                                Else
                                    Canvas.SetTop(elem, cell.Top() + p.Y + m.Top)
                                End If


                                ' Each character box is as wide as its glyph and as tall as the
                                ' merged rows. leftX then moves past the box plus the common gap.
                                elem.Width = labelSizeList(ii).Width
                                elem.Height = cell.RowCount * em.CellHeight

                                leftX += labelSizeList(ii).Width + mw
                            Next
                            ' Cleared so that the shared positioning block below skips the
                            ' character labels. They get no Tag, no handlers and no Controls
                            ' entry.
                            elem = Nothing
                        Else
                            ' 通常ラベルを作成
                            LabelCount += 1
                            Dim tb As TextBlock = Me.CreateLabel(cell, m, p)
                            elem = tb

                            'コントロールをページ上に表示させる
                            Me._canvas.Children.Add(tb)
                        End If

                        ' Printable labels bound to a DataKey get a pale bluish outlined rectangle
                        ' at ZIndex -1, marking where data will appear.
                        If cell.DataKey > 0 And cell.NotPrint = False Then
                            Dim r As Rectangle = New Rectangle()
                            Dim c As SolidColorBrush = New SolidColorBrush(Color.FromRgb(244, 244, 255))
                            Canvas.SetLeft(r, p.X + cell.Left())
                            Canvas.SetTop(r, p.Y + cell.Top())
                            r.Width = cell.ColCount * cell.CellWidth
                            r.Height = cell.RowCount * cell.CellHeight
                            r.Fill = c
                            r.Stroke = Brushes.LightGray
                            r.StrokeThickness = 0.5
                            Me._canvas.Children.Add(r)
                            Panel.SetZIndex(r, -1)

                        End If

                    Case ExcelCellTypes.テキストボックス
                        TextBoxCount += 1
                        Dim tb As TextBox = Me.CreateTextBox(cell, m, p)
                        elem = tb

                        'コントロールをページ上に表示させる
                        Me._canvas.Children.Add(tb)

                    ' Every check box syncs through OnCheckBoxCell_CheckChanged when checked. Only
                    ' the three listed keys also sync when unchecked, and those keys get no
                    ' LostFocus sync below.
                    Case ExcelCellTypes.チェックボックス
                        CheckBoxCount += 1
                        Dim cb As CheckBox = Me.CreateCheckBox(cell, m, p)
                        AddHandler cb.Checked, AddressOf Me.OnCheckBoxCell_CheckChanged
                        Select Case cell.DataKey
                            Case 20711005, 20711006, 20711010 '利用目的〜生産・サービス設備具備
                                AddHandler cb.Unchecked, AddressOf Me.OnCheckBoxCell_CheckChanged
                        End Select
                        elem = cb

                        'コントロールをページ上に表示させる
                        Me._canvas.Children.Add(cb)

                    Case ExcelCellTypes.コンボボックス
                        ComboBoxCount += 1
                        Dim cbo As ComboBox = Me.CreateComboBox(cell, m, p)
                        elem = cbo
                        'コントロールをページ上に表示させる
                        Me._canvas.Children.Add(cbo)

                    Case ExcelCellTypes.日付ピッカー
                        DatePickerCount += 1

                        Dim dtp As DatePickerEx = CreateDatePicker(cell, m, p)

                        ' Switches the whole thread's current culture to ja-JP with the Gregorian
                        ' calendar. This affects later date strings in SaveData and
                        ' OnCell_LostFocus and the culture MeasureString uses, not only this
                        ' picker.
                        Dim cultrureInfo As CultureInfo = New CultureInfo("ja-JP", True)
                        cultrureInfo.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar

                        System.Threading.Thread.CurrentThread.CurrentCulture = cultrureInfo
                        elem = dtp
                        'コントロールをページ上に表示させる
                        Me._canvas.Children.Add(dtp)
                End Select

                ' Common placement for the single control built for this cell. The control's Tag
                ' and cell.Tag link the two in both directions, which SaveData, the handlers and
                ' RelationSetting rely on.
                If elem IsNot Nothing Then
                    elem.Tag = cell
                    If Not elem.IsEnabled Then Me._initiallyDisabledElements.Add(elem)
                    ' A direct location is used only when both coordinates are above 0; otherwise
                    ' the grid position applies. m is zero here in every path, because the Create
                    ' functions receive it by value and the justify path leaves elem empty.
                    If Me._directLocation.X > 0 AndAlso Me._directLocation.Y > 0 Then
                        Canvas.SetLeft(elem, Me._directLocation.X + p.X + m.Left)
                        Canvas.SetTop(elem, Me._directLocation.Y + p.Y + m.Top)
                    Else
                        Canvas.SetLeft(elem, cell.Left() + p.X + m.Left)
                        Canvas.SetTop(elem, cell.Top() + p.Y + m.Top)
                    End If
                    ' A non-zero _directSize comes only from CreateCheckBox, for multi-column
                    ' check boxes without text, and shrinks them to one cell. All other controls
                    ' fill their merged span.
                    If Me._directSize.Width = 0 And Me._directSize.Height = 0 Then
                        elem.Width = cell.ColCount * em.CellWidth
                        elem.Height = cell.RowCount * em.CellHeight
                    Else
                        elem.Width = Me._directSize.Width
                        elem.Height = Me._directSize.Height
                    End If
                    AddHandler elem.KeyDown, AddressOf Me.OnCells_KeyDown
                    AddHandler elem.GotFocus, AddressOf Me.OnCell_GotFocus
                    ' Key 0 and the listed keys get no LostFocus handler. All other controls push
                    ' their value through SyncRealtime when they lose focus.
                    Select Case cell.DataKey
                        Case 0, 20711005, 20711006, 20711010 '利用目的〜生産・サービス設備具備
                        Case Else
                            AddHandler elem.LostFocus, AddressOf Me.OnCell_LostFocus
                    End Select
                    ' The first control for a DataKey is kept. Later cells with the same key are
                    ' still drawn but cannot be reached through Controls.
                    If cell.DataKey > 0 AndAlso Not Me.Controls.ContainsKey(cell.DataKey) Then
                        Me.Controls.Add(cell.DataKey, elem)
                    End If
                    cell.Tag = elem
                End If

            Next

            ' Borders get ZIndex 2, so grid lines are drawn over the controls and backgrounds.
            For Each border As ExcelBorder In em.Borders
                Dim shape As Line = Me.CreateLine(border, p)
                Panel.SetZIndex(shape, 2)

                'コントロールをページ上に表示させる
                Me._canvas.Children.Add(shape)
            Next

            '連結指定
            Me.RelationSetting(em)

            'Relationの親ごとに一度呼び出す
            For Each DataKey As Integer In Me.RelationLists.Keys
                ' RelationSetting must run just before this, after every cell of the layout has
                ' its Tag, because relations are made only when the parent cell's Tag is a
                ' CheckBox. This loop then applies each parent's current state to its children
                ' once. RelationLists accumulates across layouts, so parents from earlier layouts
                ' are applied again too.
                Dim c As CheckBox = Me.Controls(DataKey)
                Me.OnParentItemChecked(c, New RoutedEventArgs)
            Next

        End Sub
#End Region

#Region "コントロール生成時に使用するコンポーネント"

#Region "フォントファミリーオブジェクト生成"
        ''' <summary>
        ''' Builds a WPF fallback font list: the base family first, then the combined external
        ''' character font names from Root. Characters missing from the base font are looked up in
        ''' the others. With no copied external font file, the base family is returned unchanged.
        ''' </summary>
        Protected Function GetExternalCharacterSupportedFontFamily(baseName As FontFamily) As FontFamily
            Dim f As FontFamily = Nothing
            If Me.ExternalCharacterFileName.Length > 0 Then
                f = New FontFamily(baseName.Source & ", " & Me._root.CombinedExternalCharacterFontFileNames)
            Else
                f = baseName
            End If

            Return f
        End Function
#End Region

#Region "日付ピッカー"

        ''' <summary>
        ''' Creates a date picker preset to today, with the cell's alignment, the date picker
        ''' colours and a font scaled from points. A read-only cell gives a disabled picker, which
        ''' CreateControls records as initially disabled.
        ''' </summary>
        Protected Function CreateDatePicker(item As CellBase, margin As Thickness,
                                            offset As Point) As DatePickerEx
            Dim datePicker As DatePickerEx = New DatePickerEx()
            datePicker.SelectedDate = Today

            Dim hAlign As HorizontalAlignment = HorizontalAlignment.Left
            Select Case item.AlignHorizontal
                Case ExcelHorizontalAlignTypes.xlLeft
                    hAlign = HorizontalAlignment.Left
                Case ExcelHorizontalAlignTypes.xlCenter
                    hAlign = HorizontalAlignment.Center
                Case ExcelHorizontalAlignTypes.xlRight
                    hAlign = HorizontalAlignment.Right
            End Select
            'Alignment
            Dim vAlign As VerticalAlignment = VerticalAlignment.Top
            Select Case item.AlignVertical
                Case ExcelVerticalAlignTypes.xlVAlignCenter
                    vAlign = VerticalAlignment.Center
                Case ExcelVerticalAlignTypes.xlVAlignBottom
                    vAlign = VerticalAlignment.Bottom
                Case ExcelVerticalAlignTypes.xlVAlignTop
                Case Else
            End Select
            datePicker.FontFamily = New FontFamily("MS UI Gothic")
            datePicker.FontSize = item.FontSize * Me.GetFontSizeRatio()
            datePicker.Foreground = GeneralOptions.DatePickerForeground
            datePicker.Background = GeneralOptions.DatePickerBackground
            datePicker.Padding = New Thickness(5, 0, 0, 0)
            datePicker.HorizontalAlignment = hAlign
            datePicker.HorizontalContentAlignment = HorizontalAlignment.Stretch
            datePicker.VerticalContentAlignment = vAlign
            datePicker.VerticalAlignment = vAlign
            datePicker.Visibility = Visibility.Visible
            datePicker.Name = "_datePicker" & _CheckBoxCount.ToString()
            datePicker.IsEnabled = Not item.IsReadOnly

            Return datePicker
        End Function

#End Region

#Region "数字用テキストボックス"

        ''' <summary>
        ''' Creates an input text box. The cell must be a TextBoxCell, or the CType conversion
        ''' throws InvalidCastException. A read-only cell gives a disabled box.
        ''' </summary>
        Protected Function CreateTextBox(item As CellBase, margin As Thickness,
                                         offset As Point) As TextBox

            ' テキストボックスオプション
            Dim textBox As New TextBox()
            margin = New Thickness(1)

            Dim _cell As TextBoxCell = CType(item, TextBoxCell)

            'TextAlignment
            Dim hAlign As TextAlignment = TextAlignment.Left
            Select Case item.AlignHorizontal
                Case ExcelHorizontalAlignTypes.xlLeft
                    hAlign = TextAlignment.Left
                Case ExcelHorizontalAlignTypes.xlCenter
                    hAlign = TextAlignment.Center
                Case ExcelHorizontalAlignTypes.xlRight
                    hAlign = TextAlignment.Right
            End Select
            Select Case item.AlignVertical
                Case ExcelVerticalAlignTypes.xlVAlignTop 'セル内の上端に文字を配置します。
                Case ExcelVerticalAlignTypes.xlVAlignCenter 'セル内の中央に文字を配置します。
                Case ExcelVerticalAlignTypes.xlVAlignBottom 'セル内の下端に文字を配置します。
                Case Else
            End Select

            textBox.FontFamily = Me.GetExternalCharacterSupportedFontFamily(item.FontFamily)
            textBox.FontSize = item.FontSize * Me.GetFontSizeRatio()
            textBox.Foreground = GeneralOptions.TextBoxForeground
            textBox.Background = GeneralOptions.TextBoxBackground
            textBox.BorderBrush = Brushes.DarkGray
            textBox.BorderThickness = New Thickness(1)

            textBox.TextAlignment = hAlign
            ' In WPF, TextBox.MaxLength counts characters and 0 means no limit. SaveData applies
            ' the same number again as a byte limit using LenB.
            textBox.MaxLength = _cell.MaxLength
            textBox.Text = item.Text
            If _cell.MultiLine Then
                'テキストボックス内での改行を可能にする
                textBox.AcceptsReturn = True
            End If
            textBox.Name = "_textBox" + _TextBoxCount.ToString()


            textBox.IsEnabled = Not item.IsReadOnly

            Return textBox

        End Function

#End Region

#Region "複数選択リスト"

        ''' <summary>
        ''' Creates a combo box that lists the cell's Items in order. When Editable is set, free
        ''' text can be typed. SaveData reads .Text, so either a chosen item or typed text is
        ''' stored.
        ''' </summary>
        Protected Function CreateComboBox(item As ComboBoxCell,
                                          margin As Thickness, offset As Point) As ComboBox

            Dim comboBox As New ComboBox()
            'Alignment
            Dim hAlign As HorizontalAlignment = HorizontalAlignment.Left
            Select Case item.AlignHorizontal
                Case ExcelHorizontalAlignTypes.xlLeft
                    hAlign = HorizontalAlignment.Left
                Case ExcelHorizontalAlignTypes.xlCenter
                    hAlign = HorizontalAlignment.Center
                Case ExcelHorizontalAlignTypes.xlRight
                    hAlign = HorizontalAlignment.Right
            End Select
            'Alignment
            Dim vAlign As VerticalAlignment = VerticalAlignment.Top
            Select Case item.AlignVertical
                Case ExcelVerticalAlignTypes.xlVAlignCenter
                    vAlign = VerticalAlignment.Center
                Case ExcelVerticalAlignTypes.xlVAlignBottom
                    vAlign = VerticalAlignment.Bottom
                Case ExcelVerticalAlignTypes.xlVAlignTop
                Case Else
            End Select

            comboBox.FontFamily = Me.GetExternalCharacterSupportedFontFamily(item.FontFamily)
            comboBox.FontSize = item.FontSize * Me.GetFontSizeRatio()
            comboBox.Foreground = GeneralOptions.ComboBoxListForeground
            comboBox.Background = GeneralOptions.ComboBoxListBackground
            comboBox.Padding = New Thickness(5, 0, 0, 0)
            comboBox.HorizontalAlignment = hAlign
            comboBox.HorizontalContentAlignment = hAlign
            comboBox.VerticalContentAlignment = vAlign
            comboBox.VerticalAlignment = vAlign
            comboBox.Visibility = Visibility.Visible
            For Each s As String In item.Items
                comboBox.Items.Add(s)
            Next
            comboBox.IsEditable = item.Editable
            comboBox.Name = "_comboBox" + _CheckBoxCount.ToString()

            Return comboBox

        End Function

#End Region

#Region "チェックボックス"

        ''' <summary>
        ''' Side channel from CreateCheckBox and CreateLabel to CreateControls: a position within
        ''' the layout and an explicit size, both in pixels. CreateControls resets both to zero
        ''' before each cell and ignores them while they stay zero.
        ''' </summary>
        Protected _directLocation As Point = New Point(0, 0)
        Protected _directSize As Size = New Size(0, 0)
        ''' <summary>
        ''' Creates a check box whose label is the cell text. Besides building the control, it can
        ''' set _directLocation and _directSize, registers the box with its group manager, and
        ''' applies the per-key visibility and level rules. The level rules need _root and its
        ''' active document.
        ''' </summary>
        Protected Function CreateCheckBox(item As CheckBoxCell,
                                     margin As Thickness, offset As Point) As CheckBox

            'チェックボックス
            Dim _checkBox As New CheckBox()

            'Alignment
            Dim hAlign As HorizontalAlignment = HorizontalAlignment.Left
            Select Case item.AlignHorizontal
                Case ExcelHorizontalAlignTypes.xlLeft
                    hAlign = HorizontalAlignment.Left
                Case ExcelHorizontalAlignTypes.xlCenter
                    hAlign = HorizontalAlignment.Center
                Case ExcelHorizontalAlignTypes.xlRight
                    hAlign = HorizontalAlignment.Right
            End Select
            'Alignment
            Select Case item.AlignVertical
                Case ExcelVerticalAlignTypes.xlVAlignCenter
                Case ExcelVerticalAlignTypes.xlVAlignBottom
                Case ExcelVerticalAlignTypes.xlVAlignTop
                Case Else
            End Select

            _checkBox.FontFamily = Me.GetExternalCharacterSupportedFontFamily(item.FontFamily)
            _checkBox.FontSize = item.FontSize * Me.GetFontSizeRatio()
            _checkBox.Content = item.Text

            _checkBox.Foreground = GeneralOptions.CheckBoxLabelForeground
            _checkBox.Background = GeneralOptions.CheckBoxLabelBackground

            '1文字分の高さから上マージンを算出
            Dim size As Size = Me.MeasureString("f", _checkBox.FontSize, New Typeface(item.FontFamily.ToString))
            _checkBox.Padding = New Thickness(4, 0, 0, 0)
            ' The top margin centres one line of text in a cell. With CellHeight 21 and a measured
            ' line height of 15, it is (21 - 15 - 1) / 2 = 2.5 pixels.
            _checkBox.Margin = New Thickness(4, (item.CellHeight - size.Height - 1) / 2, 0, 0)
            _checkBox.HorizontalAlignment = hAlign
            _checkBox.HorizontalContentAlignment = HorizontalAlignment.Left
            _checkBox.VerticalContentAlignment = VerticalAlignment.Top
            _checkBox.VerticalAlignment = VerticalAlignment.Top

            '縦結合の場合、直接位置を指定する
            If item.RowCount > 1 Then
                ' A vertically merged cell's box is placed at the cell's left edge. When the cell
                ' is centred, the box drops by half the extra height: 3 rows of 21 pixels give (63
                ' - 21) / 2 = 21, the middle row. A non-centred merge leaves Y at 0, so
                ' CreateControls falls back to the grid position.
                Me._directLocation.X = item.Left()
                If item.AlignVertical = ExcelVerticalAlignTypes.xlVAlignCenter Then
                    Me._directLocation.Y = item.Top() + ((item.RowCount * item.CellHeight) - item.CellHeight) / 2
                End If
            End If
            ' A multi-column check box without text is shrunk to one cell and shifted to the
            ' middle of its span. For example, 3 columns of 21 pixels add (63 - 21) / 2 = 21 to X.
            If item.ColCount > 1 AndAlso item.Text.Trim.Length = 0 Then
                Me._directSize = New Size(item.CellWidth, item.CellHeight)
                If Me._directLocation.X = 0 Then
                    Me._directLocation.X = item.Left()
                    Me._directLocation.Y = item.Top() + ((item.RowCount * item.CellHeight) - item.CellHeight) / 2
                End If
                Me._directLocation.X += ((item.ColCount * item.CellWidth) - item.CellWidth) / 2
            End If

            _checkBox.Visibility = Visibility.Visible
            _checkBox.Name = "_checkBox" + _CheckBoxCount.ToString()

            ' Read-only boxes stay enabled but ignore clicks and tab focus. They are therefore not
            ' counted as initially disabled, and their label stays black.
            If item.IsReadOnly Then
                _checkBox.IsHitTestVisible = False
                _checkBox.IsTabStop = False
                _checkBox.Foreground = Brushes.Black
            End If

            With item
                'グループマネージャ判定
                If .GroupKey > 0 Then
                    ' Boxes with a GroupKey above 0 share one CheckGroupManager per key, created
                    ' on first use.
                    If Not Me._checkGroupManagers.ContainsKey(.GroupKey) Then
                        Dim m As CheckGroupManager = New CheckGroupManager()
                        Me._checkGroupManagers.Add(.GroupKey, m)
                    End If
                    Me._checkGroupManagers(.GroupKey).AddItem(_checkBox)
                End If

                '暗黙的なフラグ作成
                Select Case item.DataKey
                    ' One listed key is hidden. The others are disabled when the level read from
                    ' the active document's measurements exceeds the threshold for that key, which
                    ' is 1, 2 or 3.
                    Case 20711006
                        _checkBox.Visibility = Visibility.Hidden
                    Case 20511012
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_5)
                        If level > 1 Then _checkBox.IsEnabled = False
                    Case 20511011
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_5)
                        If level > 2 Then _checkBox.IsEnabled = False
                    Case 20611103
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)
                        If level > 1 Then _checkBox.IsEnabled = False
                    Case 20611203
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)
                        If level > 1 Then _checkBox.IsEnabled = False
                    Case 20611102
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)
                        If level > 2 Then _checkBox.IsEnabled = False
                    Case 20611202
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)
                        If level > 2 Then _checkBox.IsEnabled = False
                    Case 20611101
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)
                        If level > 3 Then _checkBox.IsEnabled = False
                    Case 20611201
                        Dim level As Integer = Me._root.ActiveDocument.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級2_6)
                        If level > 3 Then _checkBox.IsEnabled = False
                End Select
            End With

            ' OnCheckBox_CheckedChanged runs on every change, but it triggers Refresh only when a
            ' mask condition refers to this box's DataKey.
            AddHandler _checkBox.Checked, AddressOf Me.OnCheckBox_CheckedChanged
            AddHandler _checkBox.Unchecked, AddressOf Me.OnCheckBox_CheckedChanged

            Return _checkBox
        End Function

#End Region

#Region "ラベル"
        ''' <summary>
        ''' ラベルの作成
        ''' </summary>
        ''' <param name="item">ExcelLayoutManager.Cell</param>
        ''' <param name="margin">マージン</param>
        ''' <param name="offset">オフセット</param>
        ''' <returns></returns>
        ''' <remarks>
        ''' ・ExcelのラベルではTextBlockを利用
        ''' </remarks>
        Protected Function CreateLabel(item As LabelCell,
                                           margin As Thickness, offset As Point) As TextBlock

            ' Creates the TextBlock for a label cell, with alignment, wrapping and a scaled font
            ' taken from the cell. The position it sets is relative to the layout, and every
            ' caller replaces it. When the text does not wrap and is vertically centred, it also
            ' sets _directLocation for CreateControls.
            Dim tb As TextBlock = New TextBlock()

            'Alignment Horizontal
            Dim hAlign As HorizontalAlignment = HorizontalAlignment.Left
            Select Case item.AlignHorizontal
                Case ExcelHorizontalAlignTypes.xlLeft
                    hAlign = HorizontalAlignment.Left
                Case ExcelHorizontalAlignTypes.xlCenter
                    hAlign = HorizontalAlignment.Center
                Case ExcelHorizontalAlignTypes.xlRight
                    hAlign = HorizontalAlignment.Right
            End Select
            'Alignment Vertical
            Dim vAlign As VerticalAlignment = VerticalAlignment.Top
            Select Case item.AlignVertical
                Case ExcelVerticalAlignTypes.xlVAlignCenter
                    vAlign = VerticalAlignment.Center
                Case ExcelVerticalAlignTypes.xlVAlignBottom
                    vAlign = VerticalAlignment.Bottom
                Case ExcelVerticalAlignTypes.xlVAlignTop
                Case Else
            End Select

            Dim dock As FrameworkElement = Nothing
            ' margin is a local copy here, so the 3 pixel value only affects the provisional
            ' position set at the end.
            margin = New Thickness(3)
            dock = tb

            tb.Padding = New Thickness(0)
            tb.Margin = New Thickness(0, 2, 4, 0)
            tb.FontFamily = Me.GetExternalCharacterSupportedFontFamily(item.FontFamily)
            tb.FontSize = item.FontSize * Me.GetFontSizeRatio()


            '矩形の生成
            Dim r As Rect = New Rect(item.Left() + margin.Left, item.Top() + offset.Y + margin.Top, item.Width - margin.Left - margin.Right, item.Height - margin.Top - margin.Bottom)

            Dim s As String = item.Text
            'フォント・フォントサイズ
            Dim size As Size = Me.MeasureString(s, item.FontSize * Me.GetFontSizeRatio(), New Typeface(item.FontFamily.ToString))

            tb.Background = Brushes.LightYellow
            If item.ColCount = 1 AndAlso size.Width > tb.Width Then tb.Width = size.Width
            If item.RowCount = 1 AndAlso size.Height > tb.Height Then tb.Height = size.Height

            tb.Padding = New Thickness(0)

            'こっちは文字自体を左右へ寄せる
            If hAlign = HorizontalAlignment.Left Then
                ' Keeps left-aligned text 2 pixels off the left edge and right-aligned text 3
                ' pixels off the right edge.
                tb.Padding = New Thickness(2, 0, 0, 0)
            ElseIf hAlign = HorizontalAlignment.Right Then
                tb.Padding = New Thickness(0, 0, 3, 0)
            End If

            'テキストの配置
            Dim textAlign As TextAlignment = TextAlignment.Left
            Select Case item.AlignHorizontal
                Case ExcelHorizontalAlignTypes.xlLeft
                    textAlign = TextAlignment.Left
                Case ExcelHorizontalAlignTypes.xlCenter
                    textAlign = TextAlignment.Center
                Case ExcelHorizontalAlignTypes.xlRight
                    textAlign = TextAlignment.Right
                Case ExcelHorizontalAlignTypes.xlForce_Justify,
                             ExcelHorizontalAlignTypes.xlForce_Distributed
                    ' 列の両端に合わせて、テキストの均等な配置を行います。
                    textAlign = TextAlignment.Justify
            End Select


            tb.HorizontalAlignment = hAlign
            tb.TextAlignment = textAlign
            tb.VerticalAlignment = vAlign

            tb.Text = item.Text


            'テキスト折り返し対応
            'DataKey紐づく場合は折り返し前にデータがあるので常に折り返し有り
            If item.AlignHorizontal <> ExcelHorizontalAlignTypes.xlCenter Then
                If (item.DataKey > 0 And tb.Text.Length = 0) OrElse size.Width > tb.Width Then
                    tb.TextWrapping = TextWrapping.Wrap
                    tb.TextTrimming = TextTrimming.CharacterEllipsis
                Else
                    tb.TextWrapping = TextWrapping.NoWrap
                    tb.TextTrimming = TextTrimming.None
                End If
            Else
                ' Centred labels never wrap or trim.
                tb.TextWrapping = TextWrapping.NoWrap
                tb.TextTrimming = TextTrimming.None
            End If

            tb.Name = "_textBlock" + _LabelCount.ToString()
            tb.Foreground = New SolidColorBrush(item.ForeColor)
            tb.Background = Brushes.Transparent
            tb.UseLayoutRounding = True

            ' Provisional position without the page offset. CreateControls and InsertTitleRow
            ' overwrite it with the absolute position.
            Canvas.SetLeft(dock, item.Left() + margin.Left)
            Canvas.SetTop(dock, item.Top() + offset.Y + margin.Top)
            ' The height is one row even for merged cells. CreateControls later sets the full span
            ' for normal labels and for character labels, while the title keeps this single-row
            ' height.
            tb.Width = item.Width
            tb.Height = item.CellHeight
            ' A non-wrapping, vertically centred label has its one-row block moved to the middle
            ' of the merged rows. For example, 2 rows of 21 pixels place it 10.5 pixels below the
            ' cell top. The value persists until CreateControls resets it for the next cell.
            If tb.TextWrapping = TextWrapping.NoWrap Then
                Select Case vAlign
                    Case VerticalAlignment.Top
                    Case VerticalAlignment.Center
                        Me._directLocation.X = item.Left()
                        Me._directLocation.Y = item.Top() + ((item.RowCount * item.CellHeight) - item.CellHeight) / 2
                    Case VerticalAlignment.Bottom
                    Case Else
                End Select
            End If


            Return tb
        End Function
#End Region

        ''' <summary>
        ''' ラインオブジェクトを生成
        ''' </summary>
        ''' <param name="border"></param>
        ''' <param name="offset"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Function CreateLine(border As ExcelBorder,
                                      offset As Point) As Line

            ' Converts an Excel border to a WPF line. Dash styles become StrokeDashArray entries,
            ' which WPF measures in multiples of the stroke thickness. Weights become thicknesses
            ' from 0.5 to 2, and the coordinates are shifted by offset.
            Dim shape As Line = New Line()

            If border.LineStyle <> XlLineStyleTypes.xlContinuous Then
                Dim dList As DoubleCollection = New DoubleCollection()

                ' The dash array is assigned only when it has entries, so styles that add none
                ' keep a solid stroke.
                Select Case border.LineStyle
                    Case XlLineStyleTypes.xlDash
                        dList.Add(5)
                        dList.Add(2)
                    Case XlLineStyleTypes.xlSlantDashDot
                    Case XlLineStyleTypes.xlDashDot
                        dList.Add(5)
                        dList.Add(2)
                        dList.Add(2)
                        dList.Add(2)
                    Case XlLineStyleTypes.xlDashDotDot
                        dList.Add(5)
                        dList.Add(2)
                        dList.Add(2)
                        dList.Add(2)
                        dList.Add(2)
                        dList.Add(2)
                    Case XlLineStyleTypes.xlDot
                        dList.Add(2)
                        dList.Add(2)
                    Case XlLineStyleTypes.xlDouble
                    Case XlLineStyleTypes.xlLineStyleNone
                End Select
                If dList.Count > 0 Then shape.StrokeDashArray = dList
            End If
            shape.Stroke = New SolidColorBrush(border.Color)

            ' xlMedium, which InsertTitleRow uses for its box, maps to 1.2 pixels. Any other
            ' unlisted weight falls back to 1.
            Select Case border.Weight
                Case XlBorderWeightTypes.xlMedium
                    shape.StrokeThickness = 1.2
                Case XlBorderWeightTypes.xlHairline
                    shape.StrokeThickness = 0.5
                Case XlBorderWeightTypes.xlThin
                    shape.StrokeThickness = 1
                Case XlBorderWeightTypes.xlThick
                    shape.StrokeThickness = 2
                Case Else
                    shape.StrokeThickness = 1
            End Select

            ' 縦罫線がない場合、左枠線が表示されないため１ずらす
            If (border.X1 = 0 AndAlso border.X2 = 0) Then
                shape.X1 = 1 + offset.X
                shape.X2 = 1 + offset.X
            Else
                shape.X1 = border.X1 + offset.X
                shape.X2 = border.X2 + offset.X
            End If
            shape.Y1 = border.Y1 + offset.Y
            shape.Y2 = border.Y2 + offset.Y

            Return shape
        End Function

#End Region
#End Region

#Region "連結設定"
        ''' <summary>
        ''' Groups each layout's cells under a parent check box, through either ParentDataKey or
        ''' LinkParentDataKey, and hooks the parent's events. The parent is searched for only within
        ''' this layout. gList records the DataKeys of cells already grouped, so those cells cannot
        ''' start another group.
        ''' </summary>
        Protected Sub RelationSetting(em As ExcelLayoutManager)

            Dim gList As List(Of Integer) = New List(Of Integer)()

            For Each cell As CellBase In em.Cells

                ' These parent keys are reset to 0 on the cell itself. Those cells then join no
                ' relation, and RefreshMask later treats them as having no parent.
                Select Case cell.ParentDataKey
                    Case 7010000, 7010010, 7010020, 7010030, _
                        7010050, 7010060, 7010070, 7010080, 7010090, _
                        7010100, 7010110
                        If cell.ParentDataKey <> "0" Then
                            cell.ParentDataKey = "0"
                        End If
                End Select

                ' A group is built from the first cell that names this parent: every cell of the
                ' layout with the same ParentDataKey becomes a child. Because gList is keyed by
                ' DataKey, once a child with some DataKey is grouped, every cell with that
                ' DataKey, including 0, is skipped as a group starter.
                If Not gList.Contains(cell.DataKey) AndAlso cell.ParentDataKey > 0 Then
                    Dim parentItem As CellBase = Me.FindItem(em, cell.ParentDataKey)
                    If parentItem IsNot Nothing AndAlso parentItem.Tag IsNot Nothing AndAlso TypeOf (parentItem.Tag) Is CheckBox Then
                        Dim childItems As List(Of CellBase) = New List(Of CellBase)()
                        For Each childItem As CellBase In em.Cells
                            If childItem.ParentDataKey = cell.ParentDataKey Then
                                childItems.Add(childItem)
                                gList.Add(childItem.DataKey)
                            End If
                        Next
                        ' A parent seen for the first time gets a new list and its event hooks. A
                        ' parent already present, for example from another group or layout, has
                        ' the children appended, without hooking its events a second time.
                        If Not Me.RelationLists.ContainsKey(parentItem.DataKey) Then
                            Me.RelationLists.Add(parentItem.DataKey, childItems)
                            With DirectCast(parentItem.Tag, CheckBox)
                                AddHandler .Checked, AddressOf Me.OnParentItemChecked
                                AddHandler .Unchecked, AddressOf Me.OnParentItemChecked
                            End With
                        Else
                            Me.RelationLists(parentItem.DataKey).AddRange(childItems)
                        End If

                    End If
                End If

                ' Same grouping for LinkParentDataKey. Cells already grouped by ParentDataKey are
                ' skipped, and OnParentItemChecked makes these children mirror the parent instead
                ' of enabling or disabling them.
                If Not gList.Contains(cell.DataKey) AndAlso cell.LinkParentDataKey > 0 Then
                    Dim parentItem As CellBase = Me.FindItem(em, cell.LinkParentDataKey)
                    If parentItem IsNot Nothing AndAlso parentItem.Tag IsNot Nothing AndAlso TypeOf (parentItem.Tag) Is CheckBox Then
                        Dim childItems As List(Of CellBase) = New List(Of CellBase)()
                        For Each childItem As CellBase In em.Cells
                            If childItem.LinkParentDataKey = cell.LinkParentDataKey Then
                                childItems.Add(childItem)
                                gList.Add(childItem.DataKey)
                            End If
                        Next
                        If Not Me.RelationLists.ContainsKey(parentItem.DataKey) Then
                            Me.RelationLists.Add(parentItem.DataKey, childItems)
                            With DirectCast(parentItem.Tag, CheckBox)
                                AddHandler .Checked, AddressOf Me.OnParentItemChecked
                                AddHandler .Unchecked, AddressOf Me.OnParentItemChecked
                            End With

                        Else
                            Me.RelationLists(parentItem.DataKey).AddRange(childItems)
                        End If

                    End If
                End If

            Next

        End Sub

        ''' <summary>
        ''' Re-evaluates the masks when a check box that some mask condition refers to changes. It
        ''' does nothing while data is loading or while a Refresh started here is still running. Any
        ''' exception is swallowed, and the Finally block always clears _checkedEventCancel.
        ''' </summary>
        Protected Sub OnCheckBox_CheckedChanged(sender As Object, e As RoutedEventArgs)

            If Not Me._checkedEventCancel AndAlso Not _dataLoading Then
                Dim dataKey As Integer = 0
                If TypeOf (sender) Is CheckBox Then
                    Dim c As CheckBox = DirectCast(sender, CheckBox)
                    If c.Tag IsNot Nothing AndAlso TypeOf (c.Tag) Is CellBase Then
                        dataKey = DirectCast(c.Tag, CellBase).DataKey
                    End If
                End If
                If dataKey <> 0 Then
                    Try
                        Dim bMaskExists As Boolean = False
                        For Each man As ExcelLayoutManager In Me.ExcelCellManagers
                            For Each mrg As MaskRangeGroup In man.MaskRangeGroups
                                For Each cond As MaskCondition In mrg.Conditions
                                    If cond.DataKey = dataKey Then
                                        bMaskExists = True
                                        Exit For
                                    End If
                                Next
                                If bMaskExists Then Exit For
                            Next
                            If bMaskExists Then Exit For
                        Next
                        If bMaskExists Then
                            ' Set before Refresh, so check boxes unchecked by RefreshMask or by
                            ' the relation pass do not start nested refreshes.
                            Me._checkedEventCancel = True
                            Me.Refresh()
                        End If
                    Catch ex As Exception
                    Finally
                        Me._checkedEventCancel = False
                    End Try
                End If
            End If
        End Sub

        ''' <summary>
        ''' Brings the masks in line with the controls. Values are first written into every
        ''' dictionary, then each layout re-evaluates its mask conditions against every dictionary,
        ''' and finally RefreshMask redraws. With no dictionaries loaded it does nothing.
        ''' </summary>
        Public Sub Refresh()
            If Me.DataDictionaries.Count = 0 Then Return
            For Each dictionary As Dictionary(Of Integer, String) In Me.DataDictionaries
                Me.SaveData(dictionary)
            Next
            For Each man As ExcelLayoutManager In Me.ExcelCellManagers
                For Each dictionary As Dictionary(Of Integer, String) In Me.DataDictionaries
                    man.RefreshMaskConditions(dictionary)
                Next
            Next
            Me.RefreshMask()
        End Sub

        ''' <summary>
        ''' Re-applies each relation parent's state to its children. Disabled parents, such as
        ''' masked ones, are skipped and leave their children as they are.
        ''' </summary>
        Public Sub RefreshRelatedControlls()
            For Each dataKey As Integer In Me.RelationLists.Keys
                Dim c As CheckBox = Me.Controls(dataKey)
                If c.IsEnabled Then
                    Me.OnParentItemChecked(c, New RoutedEventArgs)
                End If
            Next
        End Sub

        Protected _checkedEventCancel As Boolean = False

#End Region

#Region "レイアウトデータセット"

        ''' <summary>
        ''' True only while LoadData runs, so the handlers ignore the control changes it makes.
        ''' </summary>
        Protected _dataLoading As Boolean = False

        ''' <summary>
        ''' 書類データをセットする
        ''' </summary>
        ''' <param name="dataDictionary"></param>
        ''' <remarks></remarks>
        Public Overridable Sub SaveData(dataDictionary As Dictionary(Of Integer, String))

            ' Writes control values back into dataDictionary for every registered DataKey.
            ' Non-empty values are added or replaced, and empty values remove the key, labels
            ' aside. A checked box is stored as "True" and an unchecked box removes its key;
            ' LoadData's Boolean.TryParse turns "True" back into a checked box.
            For Each pair As KeyValuePair(Of Integer, FrameworkElement) In Me.Controls

                If pair.Key <= 0 Then Continue For '0つまりセットするデータのないTextブロック等をスキップ

                Dim c As FrameworkElement = pair.Value

                Dim val As String = ""
                Dim bTextBlockNoText As Boolean = False 'テキストブロックの場合

                Select Case Me.GetCellType(c)
                    Case ExcelCellTypes.カラセル
                        Dim textBlock As TextBlock = CType(c, TextBlock)

                        If textBlock.Tag IsNot Nothing AndAlso TypeOf textBlock.Tag Is CellBase Then
                            ' Labels never yield a value, so a label keeps its dictionary entry
                            ' untouched.
                            bTextBlockNoText = True
                        End If
                    Case ExcelCellTypes.テキストボックス
                        Dim textbox As TextBox = CType(c, TextBox)
                        val = textbox.Text.TrimEnd
                        If textbox.Tag IsNot Nothing AndAlso TypeOf (textbox.Tag) Is TextBoxCell Then
                            Dim cell As TextBoxCell = DirectCast(textbox.Tag, TextBoxCell)
                            ' When the trimmed text's LenB byte length exceeds MaxLength,
                            ' ByteCutString cuts it to MaxLength. A MaxLength of 0 skips the cut.
                            If cell.MaxLength > 0 AndAlso LenB(val) > cell.MaxLength Then
                                val = ByteCutString(val, cell.MaxLength)
                            End If
                        End If
                    Case ExcelCellTypes.チェックボックス
                        Dim checkBox As CheckBox = CType(c, CheckBox)

                        If checkBox.IsChecked.GetValueOrDefault Then
                            'チェックされている場合値をセット
                            val = checkBox.IsChecked.ToString
                        End If
                    Case ExcelCellTypes.コンボボックス
                        Dim comboBox As ComboBox = CType(c, ComboBox)
                        'コンボボックスが編集可能なのであれば、comboBox.Textを利用する
                        val = comboBox.Text
                    Case ExcelCellTypes.日付ピッカー
                        Dim datePickerEx As DatePickerEx = CType(c, DatePickerEx)
                        If datePickerEx.IsChecked Then
                            ' The date is stored only when the picker is checked. It is formatted
                            ' with the thread's current culture, which CreateControls and LoadData
                            ' set to ja-JP with the Gregorian calendar.
                            val = datePickerEx.SelectedDate.ToString
                        End If
                End Select


                If val.Length > 0 Then
                    If dataDictionary.ContainsKey(pair.Key) Then
                        'データを更新
                        dataDictionary(pair.Key) = val
                    Else
                        'データを追加
                        dataDictionary.Add(pair.Key, val)
                    End If
                ElseIf Not bTextBlockNoText Then
                    'データを削除
                    If dataDictionary.ContainsKey(pair.Key) Then dataDictionary.Remove(pair.Key)
                End If
            Next pair
        End Sub

        ''' <summary>
        ''' 書類データをレイアウト上のコントロールへセット
        ''' </summary>
        ''' <param name="dataDictionary"></param>
        ''' <remarks></remarks>
        Public Overridable Sub LoadData(dataDictionary As Dictionary(Of Integer, String))

            ' Pushes dictionary values into the matching controls. Controls whose key is missing
            ' from the dictionary keep their current value, so ClearControlData is needed first to
            ' blank a form. The dictionary is remembered for Refresh and SyncRealtime. While
            ' values are written, group managers are paused and _dataLoading is set. Any exception
            ' is swallowed, leaving the form partly loaded but with both flags restored.
            Try

                If Not (Me.DataDictionaries.Contains(dataDictionary)) Then
                    Me.DataDictionaries.Add(dataDictionary)
                End If

                Me._dataLoading = True

                For Each pair In Me._checkGroupManagers.Values
                    pair.CheckCancel = True
                Next

                '文字列をセットする
                For Each pair As KeyValuePair(Of Integer, FrameworkElement) In Me.Controls

                    If pair.Key <= 0 Then Continue For '0つまりセットするデータのないTextブロック等をスキップ

                    If Not dataDictionary.ContainsKey(pair.Key) Then Continue For 'もとエクセルレイアウトに記載されているがセットするデータのない項目はスキップ
                    Dim c As FrameworkElement = pair.Value

                    Dim val As String = dataDictionary(pair.Key)

                    Select Case Me.GetCellType(c)
                        Case ExcelCellTypes.カラセル
                            Dim textBlock As TextBlock = CType(c, TextBlock)
                            textBlock.Text = val
                            ' サイズ調整
                            Dim cell As CellBase = CType(textBlock.Tag, CellBase)
                            Dim size As Size = Me.MeasureString(textBlock.Text, textBlock.FontSize, New Typeface(textBlock.FontFamily.ToString))
                            ' CreateControls set the TextBlock's Width from the cell span. Text
                            ' wider than that gets an ellipsis, and multi-row cells also wrap.
                            If size.Width > textBlock.Width Then
                                textBlock.TextTrimming = TextTrimming.CharacterEllipsis
                                If cell.RowCount > 1 Then '複数行セルは元々折返しされているため折返し
                                    textBlock.TextWrapping = TextWrapping.Wrap
                                End If
                            End If
                        Case ExcelCellTypes.テキストボックス
                            Dim textbox As TextBox = CType(c, TextBox)
                            textbox.Text = val
                        Case ExcelCellTypes.チェックボックス
                            Dim checkBox As CheckBox = CType(c, CheckBox)
                            Dim flag As Boolean = False
                            ' Only values that Boolean.TryParse accepts, such as the "True" that
                            ' SaveData writes, change the box. Anything else leaves the box as it
                            ' was.
                            If Boolean.TryParse(val, flag) Then
                                checkBox.IsChecked = flag
                            End If
                        Case ExcelCellTypes.コンボボックス
                            Dim comboBox As ComboBox = CType(c, ComboBox)
                            comboBox.Text = val

                        Case ExcelCellTypes.日付ピッカー
                            Dim datePickerEx As DatePickerEx = CType(c, DatePickerEx)

                            Dim dateVal As DateTime = Nothing
                            ' Values that IsDate rejects are ignored. The value is formatted as
                            ' yyyy/MM/dd only to read its leading digits for the calendar choice;
                            ' the original string is what gets parsed.
                            If IsDate(val) Then
                                Dim newVal As String = Format(DateTime.Parse(val), "yyyy/MM/dd")
                                Dim cultrureInfo As CultureInfo = New CultureInfo("ja-JP", True)
                                ' Values whose formatted year starts with "19" or "20" are parsed
                                ' with the Gregorian calendar; any other year is parsed again with
                                ' the Japanese calendar.
                                If Mid(newVal, 1, 2) = "20" OrElse Mid(newVal, 1, 2) = "19" Then
                                    cultrureInfo.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
                                Else
                                    cultrureInfo.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
                                End If

                                System.Threading.Thread.CurrentThread.CurrentCulture = cultrureInfo

                                ' A successful parse checks the picker and sets the date. A failed
                                ' parse leaves the picker as it was.
                                If DateTime.TryParse(val, dateVal) Then
                                    datePickerEx.IsChecked = True
                                    datePickerEx.SelectedDate = dateVal
                                End If

                                ' Whichever calendar was used for parsing, the thread culture is
                                ' left afterwards as ja-JP with the Gregorian calendar.
                                cultrureInfo.DateTimeFormat.Calendar = New System.Globalization.GregorianCalendar
                                System.Threading.Thread.CurrentThread.CurrentCulture = cultrureInfo

                            End If
                    End Select
                Next

            Catch ex As Exception
            Finally
                Me._dataLoading = False

                ' The group managers resume, and each runs PerformCheckedChangedEvent once now
                ' that all values are in place.
                For Each pair In Me._checkGroupManagers.Values
                    pair.CheckCancel = False
                    pair.PerformCheckedChangedEvent()
                Next

            End Try

        End Sub


        ''' <summary>
        ''' データを消す
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub ClearControlData()

            ' Blanks every registered control without touching the dictionaries. _dataLoading is
            ' not set, so unchecking a box runs its handlers as a user change would. Those
            ' handlers can run Refresh, which saves the blanks into the loaded dictionaries.
            For Each pair As KeyValuePair(Of Integer, FrameworkElement) In Me.Controls
                If pair.Key <= 0 Then Continue For '0つまりセットするデータのないTextブロック等をスキップ
                Dim c As FrameworkElement = pair.Value

                Select Case Me.GetCellType(c)
                    Case ExcelCellTypes.カラセル
                        Dim textBlock As TextBlock = CType(c, TextBlock)
                        textBlock.Text = ""
                    Case ExcelCellTypes.テキストボックス
                        Dim textbox As TextBox = CType(c, TextBox)
                        textbox.Text = ""
                    Case ExcelCellTypes.チェックボックス
                        Dim checkBox As CheckBox = CType(c, CheckBox)
                        checkBox.IsChecked = False
                    Case ExcelCellTypes.コンボボックス
                        Dim comboBox As ComboBox = CType(c, ComboBox)
                        comboBox.Text = ""

                    Case ExcelCellTypes.日付ピッカー
                        Dim datePickerEx As DatePickerEx = CType(c, DatePickerEx)
                        datePickerEx.IsChecked = False
                        datePickerEx.SelectedDate = DateTime.MinValue
                End Select
            Next

        End Sub

#End Region

#Region "コントロール種類判定"

        ''' <summary>
        ''' Grey rectangles drawn by the last RefreshMask. They decide which controls count as
        ''' masked, both in RefreshMask and in IsMaskedControl.
        ''' </summary>
        Protected _maskRectangles As List(Of Rectangle) = New List(Of Rectangle)
        Public ReadOnly Property MaskRectangles As List(Of Rectangle)
            Get
                Return _maskRectangles
            End Get
        End Property

        ''' <summary>
        ''' Removes every mask rectangle from both the canvas and the list.
        ''' </summary>
        Public Sub ClearMask()
            While Me._maskRectangles.Count > 0
                Dim mr As Rectangle = Me._maskRectangles(0)
                Me._canvas.Children.Remove(mr)
                Me._maskRectangles.Remove(mr)
            End While
            Me._maskRectangles.Clear()
        End Sub

        ''' <summary>
        ''' Redraws the masks and updates the controls to match. Each satisfied mask group gets grey
        ''' rectangles at ZIndex -2. Every input control or TextBlock whose centre lies in a
        ''' rectangle is disabled, greyed and cleared, while other controls get their normal look
        ''' back. RefreshRelatedControlls runs last, so relation children are set after the masks.
        ''' </summary>
        Public Sub RefreshMask()

            Me.ClearMask()

            For Each man As ExcelLayoutManager In Me.ExcelCellManagers
                If man.MaskRangeGroups.Count > 0 Then
                    Dim processedGroupKeyList As List(Of Integer) = New List(Of Integer)
                    For Each mrg As MaskRangeGroup In man.MaskRangeGroups
                        ' Within one layout, only the first satisfied group of each non-zero
                        ' GroupKey draws its ranges. Groups with GroupKey 0 draw whenever they are
                        ' satisfied.
                        If (mrg.GroupKey = 0 Or Not processedGroupKeyList.Contains(mrg.GroupKey)) AndAlso mrg.IsFulFill Then
                            If (mrg.GroupKey <> 0) Then
                                processedGroupKeyList.Add(mrg.GroupKey)
                            End If

                            For Each r As MaskRange In mrg.Ranges
                                Dim rect As Rectangle = New Rectangle
                                Dim p As Point = New Point(0, 0)
                                ' Ranges use 1-based rows and columns within the layout. For
                                ' example, column 3, row 2 with 21 pixel cells, on a layout
                                ' starting at (15, 855), gives a rectangle at (57, 876).
                                Canvas.SetLeft(rect, man.StartUpPositionX + ((r.Col - 1) * man.CellWidth))
                                Canvas.SetTop(rect, man.StartUpPositionY + ((r.Row - 1) * man.CellHeight))
                                rect.Width = man.CellWidth * r.ColCount
                                rect.Height = man.CellHeight * r.RowCount
                                rect.Fill = Brushes.DarkGray
                                rect.Stroke = Brushes.Black
                                rect.StrokeThickness = 0
                                Me._canvas.Children.Add(rect)
                                Panel.SetZIndex(rect, -2)
                                Me._maskRectangles.Add(rect)
                            Next
                        End If
                    Next
                End If
            Next

            Dim grayBrush As SolidColorBrush = Brushes.Gray
            Dim _cpElements As List(Of FrameworkElement) = New List(Of FrameworkElement)()

            ' The canvas children are copied to a list before the pass. Shapes are
            ' FrameworkElements too, so the type test below filters them out.
            For Each elem As FrameworkElement In Me._canvas.Children
                _cpElements.Add(elem)
            Next
            For Each elem As FrameworkElement In _cpElements
                Dim bItemfound As Boolean = False
                If TypeOf elem Is TextBox OrElse
                        TypeOf elem Is TextBlock OrElse
                        TypeOf elem Is CheckBox OrElse
                        TypeOf elem Is ComboBox OrElse
                        TypeOf elem Is DatePickerEx Then
                    bItemfound = True
                End If
                If Not bItemfound Then Continue For
                ' A control counts as masked when its centre point lies inside a mask rectangle. A
                ' partly covered control stays active unless a rectangle covers its middle.
                Dim controlCenter As Point = New Point(Canvas.GetLeft(elem) + elem.Width / 2, Canvas.GetTop(elem) + elem.Height / 2)
                Dim bMatched As Boolean = False
                For Each rect As Rectangle In Me._maskRectangles
                    If New Rect(New Point(Canvas.GetLeft(rect), Canvas.GetTop(rect)), New Size(rect.Width, rect.Height)).Contains(controlCenter) Then
                        elem.IsEnabled = False
                        If TypeOf elem Is TextBlock Then
                            DirectCast(elem, TextBlock).Foreground = grayBrush
                        ElseIf TypeOf elem Is CheckBox Then
                            Dim cb As CheckBox = DirectCast(elem, CheckBox)
                            cb.Foreground = grayBrush
                            ' Unchecking raises the check box events. When RefreshMask runs from
                            ' OnCheckBox_CheckedChanged, the cancel flag stops this from starting
                            ' another refresh.
                            cb.IsChecked = False
                        ElseIf TypeOf elem Is DatePickerEx Then
                            DirectCast(elem, DatePickerEx).IsChecked = False
                        ElseIf TypeOf elem Is TextBox Then
                            DirectCast(elem, TextBox).Background = Brushes.DarkGray
                        End If
                        bMatched = True
                        Exit For
                    End If
                Next
                If Not bMatched Then
                    Dim cell As CellBase = Nothing
                    If elem.Tag IsNot Nothing AndAlso TypeOf (elem.Tag) Is CellBase Then cell = DirectCast(elem.Tag, CellBase)
                    ' Unmasked controls are re-enabled only when they have no relation parent and
                    ' were enabled when created. Children are set afterwards by RefreshRelatedControlls.
                    If cell IsNot Nothing AndAlso cell.ParentDataKey = 0 AndAlso Not Me._initiallyDisabledElements.Contains(elem) Then elem.IsEnabled = True
                    ' TextBlocks tagged with a cell return to the cell's colour, and others, such
                    ' as the title label, return to the text box foreground. Read-only check boxes
                    ' keep black labels, and text boxes regain their yellow background.
                    If TypeOf elem Is TextBlock Then
                        If elem.Tag IsNot Nothing AndAlso TypeOf (elem.Tag) Is CellBase Then
                            Dim _cell As CellBase = DirectCast(elem.Tag, CellBase)
                            DirectCast(elem, TextBlock).Foreground = New SolidColorBrush(_cell.ForeColor)
                        Else
                            DirectCast(elem, TextBlock).Foreground = GeneralOptions.TextBoxForeground
                        End If
                    ElseIf TypeOf elem Is CheckBox Then
                        Dim cb As CheckBox = DirectCast(elem, CheckBox)

                        Dim bReadOnly = False
                        If elem.Tag IsNot Nothing AndAlso TypeOf (elem.Tag) Is CheckBoxCell Then
                            bReadOnly = DirectCast(elem.Tag, CellBase).IsReadOnly
                        End If
                        If bReadOnly Then
                            cb.Foreground = Brushes.Black
                        Else
                            cb.Foreground = GeneralOptions.CheckBoxLabelForeground
                        End If

                    ElseIf TypeOf elem Is DatePickerEx Then
                    ElseIf TypeOf elem Is TextBox Then
                        DirectCast(elem, TextBox).Background = GeneralOptions.TextBoxBackground
                    End If
                End If
            Next


            ' 以下連携チェック
            Me.RefreshRelatedControlls()

        End Sub

        ''' <summary>
        ''' Same centre-in-rectangle test as RefreshMask, run against the rectangles currently
        ''' drawn. OnParentItemChecked uses it to keep masked children off.
        ''' </summary>
        Private Function IsMaskedControl(ctrl As FrameworkElement) As Boolean
            Dim ret As Boolean = False
            Dim grayBrush As SolidColorBrush = Brushes.Gray
            Dim controlCenter As Point = New Point(Canvas.GetLeft(ctrl) + ctrl.Width / 2, Canvas.GetTop(ctrl) + ctrl.Height / 2)
            For Each rect As Rectangle In Me._maskRectangles
                If New Rect(New Point(Canvas.GetLeft(rect), Canvas.GetTop(rect)), New Size(rect.Width, rect.Height)).Contains(controlCenter) Then
                    ret = True
                    Exit For
                End If
            Next
            Return ret
        End Function

        ''' <summary>
        ''' 渡されたコントロール種類を返す
        ''' </summary>
        ''' <param name="ctrl"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetCellType(ctrl As FrameworkElement) As ExcelCellTypes
            ' Maps a control to the cell type used by LoadData, SaveData and ClearControlData.
            ' Label and TextBlock both count as カラセル. Shapes and other elements give unknown,
            ' which those methods skip.
            Dim ct As ExcelCellTypes = ExcelCellTypes.unknown

            If TypeOf ctrl Is Label Then
                ct = ExcelCellTypes.カラセル
            ElseIf TypeOf ctrl Is TextBlock Then
                ct = ExcelCellTypes.カラセル
            ElseIf TypeOf ctrl Is TextBox Then
                ct = ExcelCellTypes.テキストボックス
            ElseIf TypeOf ctrl Is CheckBox Then
                ct = ExcelCellTypes.チェックボックス
            ElseIf TypeOf ctrl Is ComboBox Then
                ct = ExcelCellTypes.コンボボックス
            ElseIf TypeOf ctrl Is DatePickerEx Then
                ct = ExcelCellTypes.日付ピッカー
            End If

            Return ct
        End Function


#End Region

#Region "基本的な算出など"
        ''' <summary>下位にある項目検索処理</summary>
        Protected Function FindItem(em As ExcelLayoutManager,
              dataKey As Integer) As CellBase
            ' Linear search through one layout's cells. It returns the first cell with the
            ' DataKey, or Nothing when no cell has it.
            Dim found As CellBase = Nothing
            For Each item As CellBase In em.Cells
                If item.DataKey = dataKey Then
                    found = item
                    Exit For
                End If
            Next

            Return found
        End Function
        ''' <summary>最上位の親項目検索処理</summary>
        Protected Function FindTopParent(em As ExcelLayoutManager,
              item As CellBase, list As List(Of CellBase)) As CellBase
            ' Follows ParentDataKey upwards and returns the first item that has no parent. The
            ' list guards against cycles by stopping at an item seen before. Every parent key
            ' along the chain must exist in em, because the next call reads ParentDataKey from the
            ' item found.
            Dim found As CellBase = Nothing
            If item.ParentDataKey > 0 AndAlso Not list.Contains(item) Then
                list.Add(item)
                found = Me.FindTopParent(em, Me.FindItem(em, item.ParentDataKey), list)
            Else
                found = item
            End If

            Return found
        End Function

#End Region

#Region "アプリケーションごとに変化させたいパラメータ"
        Protected Function GetFontSizeRatio() As Double
            ' Converts points to WPF pixels: 96 / 72 = 1.333, so a 10 point cell font becomes
            ' about 13.3 pixels.
            Return 96 / 72
        End Function
        Protected Function MeasureString(text As String, fontSize As Double, typeFace As Typeface) As Size
            ' Measures a single-line rendering of the text with FormattedText. It uses the
            ' thread's current culture, which the date code may have switched to ja-JP.
            Dim t As FormattedText = New FormattedText(text, CultureInfo.CurrentCulture, System.Windows.FlowDirection.LeftToRight, typeFace, fontSize, System.Windows.Media.Brushes.Black)

            Return New Size(t.Width, t.Height)
        End Function
#End Region

#Region "連結処理"
        ''' <summary>
        ''' Applies a parent check box's state to each child registered in Controls, and masked
        ''' children are forced off. Link children mirror the parent's checked state and are enabled
        ''' only while the parent is unchecked. Other non-read-only children are enabled together
        ''' with the parent, or against it when IsReverse is set. Children that end up off are
        ''' cleared, and one specific parent-child pair toggles a note TextBlock and the matching
        ''' design value in the active document.
        ''' </summary>
        Protected Overridable Sub OnParentItemChecked(sender As Object, e As RoutedEventArgs)
            If TypeOf (sender) Is CheckBox Then
                Dim c As CheckBox = DirectCast(sender, CheckBox)
                If c.Tag IsNot Nothing AndAlso TypeOf (c.Tag) Is CheckBoxCell Then
                    Dim cell As CheckBoxCell = DirectCast(c.Tag, CheckBoxCell)
                    If Me.RelationLists.ContainsKey(cell.DataKey) Then
                        Dim l As List(Of CellBase) = Me.RelationLists(cell.DataKey)
                        For Each o As CellBase In l
                            If Me.Controls.ContainsKey(o.DataKey) Then
                                Dim r As FrameworkElement = Me.Controls(o.DataKey)
                                Dim bReverse As Boolean = False

                                '条件付き非表示コントロール判定、対応
                                Dim bMasked As Boolean = Me.IsMaskedControl(r)
                                ' For example, a link child of a checked parent becomes checked
                                ' and disabled, and unchecking the parent unchecks the child and
                                ' enables it.
                                If o.LinkParentDataKey > 0 Then

                                    If TypeOf (r) Is CheckBox Then
                                        DirectCast(r, CheckBox).IsChecked = If(bMasked, False, c.IsChecked)
                                        DirectCast(r, CheckBox).IsEnabled = If(bMasked, False, Not c.IsChecked)
                                    End If
                                Else

                                    If Not o.IsReadOnly Then
                                        If TypeOf o Is CheckBoxCell Then
                                            bReverse = DirectCast(o, CheckBoxCell).IsReverse
                                        ElseIf TypeOf o Is ComboBoxCell Then
                                            bReverse = DirectCast(o, ComboBoxCell).IsReverse
                                        End If
                                        If bReverse Then
                                            'チェックON時にdisable、OFF時にenableとする場合
                                            r.IsEnabled = If(bMasked, False, Not c.IsChecked)
                                        Else
                                            r.IsEnabled = If(bMasked, False, c.IsChecked)
                                        End If
                                    End If

                                    '無効になった子のデータをクリア
                                    Dim isOff As Boolean? = If(bReverse, c.IsChecked, False) Or If(bReverse, False, Not c.IsChecked)
                                    ' isOff is the parent's checked state for reverse children and
                                    ' its unchecked state for all others. An indeterminate parent
                                    ' gives Nothing, which If treats as false, so nothing is
                                    ' cleared. Read-only children are not enabled or disabled
                                    ' above, but they are still cleared here.
                                    If isOff Then
                                        If TypeOf r Is CheckBox Then
                                            DirectCast(r, CheckBox).IsChecked = False
                                        ElseIf TypeOf r Is TextBox Then
                                            DirectCast(r, TextBox).Text = ""
                                        ElseIf TypeOf r Is ComboBox Then
                                            DirectCast(r, ComboBox).Text = ""
                                        ElseIf TypeOf r Is DatePickerEx Then
                                            Dim datePicker As DatePickerEx = DirectCast(r, DatePickerEx)
                                            datePicker.IsChecked = False
                                            datePicker.SelectedDate = DateTime.MinValue
                                        ElseIf TypeOf r Is TextBlock AndAlso cell.DataKey = 30111091 Then
                                            Select Case o.DataKey
                                                Case 30111090
                                                    ' Hiding the note also clears the stored design
                                                    ' value and marks the cell NotPrint. The Else branch
                                                    ' below restores all three, and it expects that
                                                    ' child to be a TextBlock.
                                                    r.Visibility = Visibility.Hidden
                                                    DirectCast(r, TextBlock).Text = ""
                                                    Me._root.ActiveDocument.TemplateDesign.SetValue( _
                                                        DocumentObjects.DocumentDesignKeys.調整_適合性_EOガス滅菌器, "")
                                                    o.NotPrint = True
                                            End Select
                                        End If
                                    Else
                                        If cell.DataKey = 30111091 Then
                                            Select Case o.DataKey
                                                Case 30111090
                                                    r.Visibility = Visibility.Visible
                                                    DirectCast(r, TextBlock).Text = "※等級３へ適合が必要"
                                                    Me._root.ActiveDocument.TemplateDesign.SetValue( _
                                                        DocumentObjects.DocumentDesignKeys.調整_適合性_EOガス滅菌器, "※等級３へ適合が必要")
                                                    o.NotPrint = False
                                            End Select
                                        End If
                                    End If
                                End If

                            End If
                        Next
                    End If
                End If
            End If
        End Sub

#End Region

#Region "キーボード処理"
        ''' <summary>
        ''' Enterでフォーカスを移動
        ''' </summary>
        ''' <param name="sender">Controls</param>
        ''' <param name="e">KeyEventArgs</param>
        ''' <remarks></remarks>
        Protected Overridable Sub OnCells_KeyDown(sender As Object, e As KeyEventArgs)
            ' Enter moves focus to the next element in tab order, so the form can be filled using
            ' the Enter key.
            Select Case e.Key
                Case Key.Enter
                    DirectCast(sender, Control).MoveFocus(New TraversalRequest(FocusNavigationDirection.Next))
            End Select
        End Sub
        Protected Overridable Sub OnCell_GotFocus(sender As Object, e As EventArgs)
            ' MasterReferenceKey is reset to 0 on every focus change and set to the DataKey only
            ' for text box cells marked MasterInput. The toolbar is refreshed only when the key
            ' actually changed.
            Dim iOldKey As Integer = _root.MainWindow.MasterReferenceKey
            _root.MainWindow.MasterReferenceKey = 0

            Dim c As Control = DirectCast(sender, Control)

            If Not IsNothing(c.Tag) AndAlso TypeOf (c.Tag) Is TextBoxCell Then
                If CType(c.Tag, TextBoxCell).MasterInput Then
                    _root.MainWindow.MasterReferenceKey = CType(c.Tag, TextBoxCell).DataKey
                End If
            End If

            If iOldKey <> _root.MainWindow.MasterReferenceKey Then
                _root.MainWindow.RefreshToolStripItems()
            End If

        End Sub

#End Region

#Region "リアルタイム連携"
        ''' <summary>チェック変更時のリアルタイム連携</summary>
        Protected Sub OnCheckBoxCell_CheckChanged(sender As Object, e As RoutedEventArgs)
            ' Ignores changes made by LoadData. An indeterminate box is passed as False.
            If Me._dataLoading Then Return
            Dim c As CheckBox = DirectCast(sender, CheckBox)
            Me.SyncRealtime(c, c.IsChecked.GetValueOrDefault)
        End Sub

        ''' <summary>入力確定（フォーカス移動）時のリアルタイム連携</summary>
        Protected Sub OnCell_LostFocus(sender As Object, e As RoutedEventArgs)
            ' Passes the control's current value to SyncRealtime: text for text boxes and combo
            ' boxes, a Boolean for check boxes, and the date string for a checked date picker. An
            ' unchecked date picker passes an empty string, and other element types are ignored.
            Dim elem As FrameworkElement = DirectCast(sender, FrameworkElement)
            Dim val As Object = ""
            Select Case Me.GetCellType(elem)
                Case ExcelCellTypes.テキストボックス
                    val = DirectCast(elem, TextBox).Text
                Case ExcelCellTypes.コンボボックス
                    val = DirectCast(elem, ComboBox).Text
                Case ExcelCellTypes.チェックボックス
                    val = DirectCast(elem, CheckBox).IsChecked.GetValueOrDefault
                Case ExcelCellTypes.日付ピッカー
                    If DirectCast(elem, DatePickerEx).IsChecked Then val = DirectCast(elem, DatePickerEx).SelectedDate.ToString
                Case Else
                    Return
            End Select
            Me.SyncRealtime(elem, val)
        End Sub

        ''' <summary>
        ''' 画面の値を書類へ書き戻し、モードごとのリアルタイム連携を行う。連携で他の項目が変わったら読み直す。
        ''' </summary>
        Private Sub SyncRealtime(elem As FrameworkElement, val As Object)
            ' Needs a Root with an active document, at least one loaded dictionary, and a control
            ' bound to a DataKey above 0. The first dictionary is brought up to date before the
            ' sync for the current operation mode runs. Modes other than the three listed leave
            ' changed False.
            If Me._root Is Nothing OrElse Me._root.ActiveDocument Is Nothing OrElse Me.DataDictionaries.Count = 0 Then Return
            If elem.Tag Is Nothing OrElse Not TypeOf elem.Tag Is CellBase Then Return
            Dim dataKey As Integer = DirectCast(elem.Tag, CellBase).DataKey
            If dataKey <= 0 Then Return
            Me.SaveData(Me.DataDictionaries(0))
            Dim changed As Boolean = False
            With Me._root.ActiveDocument
                Select Case Me._root.MainWindow.OperationMode
                    Case MainWindow.OperationModeKeys.設計評価
                        changed = .TemplateDesign.SyncDesignRealtime(dataKey, val)
                    Case MainWindow.OperationModeKeys.建設評価
                        changed = .TemplateConstruction.SyncConstructionRealtime(dataKey, val)
                    Case MainWindow.OperationModeKeys.長期優良
                        changed = .TemplateLongTerm.SyncLongRealtime(dataKey, val)
                End Select
            End With
            If changed Then
                ' When the sync changed other items, every dictionary is reloaded into the
                ' controls, iterating a copy of the list that LoadData checks and adds to.
                ' LoadData sets _dataLoading, so check box changes during the reload do not call
                ' back into SyncRealtime.
                For Each dictionary As Dictionary(Of Integer, String) In Me.DataDictionaries.ToArray
                    Me.LoadData(dictionary)
                Next
            End If
        End Sub

#End Region

#Region "破棄"


#Region "IDisposable Support"
        Private disposedValue As Boolean ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Only the first call does the work. It removes the masks and everything on the
            ' canvas, then drops the canvas, so no layout method can be used afterwards.
            If Not Me.disposedValue Then
                If disposing Then

                    Me.ClearMask()

                    'キャンバスの子全てを削除
                    Me.ClearLayout()
                    Me._canvas = Nothing

                    'ガーベージコレクトを実行
                    GC.Collect()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region
#End Region

    End Class
End Namespace

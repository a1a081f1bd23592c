Option Compare Text

Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Shapes

Imports ZALRETRA.DocumentObjects
Imports ZALRETRA.ExcelToWPF
Imports ZALRETRA.ZALRETRAConstants
Imports System.Environment
Imports ZALRETRA.TELLARANodeBase
Imports ZALRETRA.TELLARALayoutItemBase
Imports System.Text

Namespace ZALRETRA
Partial Public Class AutoGenerateWorkPageBase
    Inherits WorkPageFormBase
    ''' <summary>
    ''' Owns one tab: a TabPage hosting a WPF ScrollViewer through an ElementHost, with the Canvas
    ''' inside it and the WorkPageWindow that lays items onto that canvas. The TabPage's Tag points
    ''' back here, so tab handlers can recover it.
    ''' </summary>
    Public Class TabInformation
        Implements IDisposable

#Region " プロパティ "
        ''' <summary>
        ''' Read-only view of the page built in the constructor. GenerateTabPages adds it to
        ''' _mainTabControl and sets its Text. The form's selection handler then matches on that
        ''' Text to decide which buttons and which ellipse to show.
        ''' </summary>
        Public ReadOnly Property Tab As TabPage
            Get
                Return _tab
            End Get
        End Property
        ''' <summary>
        ''' Assigned once in the constructor and never replaced. Dispose does not touch it, so Tab
        ''' returns the same page for the object's whole lifetime.
        ''' </summary>
        Protected Property _tab As TabPage = Nothing

        ''' <summary>
        ''' The bridge control that carries the WPF tree inside the WinForms page. Dispose disposes
        ''' it and sets the field to Nothing, so this property returns Nothing on a disposed object.
        ''' </summary>
        Public ReadOnly Property ElementHost As Forms.Integration.ElementHost
            Get
                Return _elementHost
            End Get
        End Property
        Protected _elementHost As Forms.Integration.ElementHost = Nothing

        ''' <summary>
        ''' Returns Nothing once Dispose has run. That is why _mainTabControl_SelectedIndexChanged
        ''' and PageActivated test it before calling Focus.
        ''' </summary>
        Public ReadOnly Property ScrollViewer As ScrollViewer
            Get
                Return _scrollViewer
            End Get
        End Property
        ''' <summary>
        ''' Declared WithEvents so the PreviewMouseWheel handler is attached when the field is
        ''' assigned. Setting the field to Nothing in Dispose detaches that handler again.
        ''' </summary>
        Protected WithEvents _scrollViewer As ScrollViewer = Nothing

        ''' <summary>
        ''' WorkPageWindow fills this surface and ScaleValue scales it with a LayoutTransform. The
        ''' form's selection handler also adds the ellipse wrapper here, and the form reaches the
        ''' canvas only through this property.
        ''' </summary>
        Public ReadOnly Property Canvas As Canvas
            Get
                Return _canvas
            End Get
        End Property
        ''' <summary>
        ''' WithEvents wires the MouseMove and preview button handlers that implement drag
        ''' scrolling. They stop firing once Dispose sets the field to Nothing.
        ''' </summary>
        Protected WithEvents _canvas As Canvas = Nothing

        ''' <summary>
        ''' Created in the constructor against this tab's canvas. ReleasePageData disposes it, but
        ''' Dispose here never clears _workPageWindow, so the property still returns that disposed
        ''' object afterwards.
        ''' </summary>
        Public ReadOnly Property WorkPageWindow As WorkPageWindow
            Get
                Return _workPageWindow
            End Get
        End Property

        ''' <summary>
        ''' Public setter so the form's selection handler can record that it added the ellipse.
        ''' Nothing inside this class reads or resets the value.
        ''' </summary>
        Public Property IsEllipseDrawn As Boolean
            Get
                Return _isEllipseDrawn
            End Get
            Set(value As Boolean)
                _isEllipseDrawn = value
            End Set
        End Property
        Protected Property _isEllipseDrawn As Boolean = False
#End Region

#Region " メンバ変数 "
        ''' <summary>
        ''' Built with the parent form's Root and this tab's canvas. GenerateTabPages later feeds it
        ''' title rows and layouts, and then calls AddOutline.
        ''' </summary>
        Protected _workPageWindow As WorkPageWindow = Nothing
        ''' <summary>
        ''' The constructor uses it to pass Root to the WorkPageWindow, and the wheel handler uses
        ''' it to reach the ZoomIn and ZoomOut commands.
        ''' </summary>
        Protected _parentForm As AutoGenerateWorkPageBase = Nothing
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' Builds the visual chain TabPage, ElementHost, ScrollViewer, Canvas and then the
        ''' WorkPageWindow. It does not add the page to any tab control; GenerateTabPages does that.
        ''' parentForm must already expose a usable Root, because the last step reads it.
        ''' </summary>
        Public Sub New(parentForm As AutoGenerateWorkPageBase)
            _parentForm = parentForm
            _tab = New TabPage
            ' Zero padding lets the docked host cover the whole page, with no WinForms strip
            ' around the WPF content.
            _tab.Padding = New Forms.Padding(0)
            _tab.Tag = Me

            ' With Auto visibility, the scroll bars appear only when the canvas, including any
            ' zoom transform, is larger than the visible area.
            _scrollViewer = New ScrollViewer
            _scrollViewer.Background = Brushes.WhiteSmoke
            _scrollViewer.Padding = New Thickness(0)
            _scrollViewer.HorizontalScrollBarVisibility = ScrollBarVisibility.Auto
            _scrollViewer.VerticalScrollBarVisibility = ScrollBarVisibility.Auto
            _scrollViewer.BorderBrush = Brushes.Black
            _scrollViewer.HorizontalAlignment = Windows.HorizontalAlignment.Stretch
            _scrollViewer.VerticalAlignment = Windows.VerticalAlignment.Stretch
            _scrollViewer.BorderThickness = New Thickness(0)
            _scrollViewer.Margin = New Thickness(0)
            ' Background is assigned twice in this block. This later White assignment is the one
            ' that takes effect.
            _scrollViewer.Background = Brushes.White

            _canvas = New Canvas
            ' Left and top alignment keep the canvas at the viewer's origin, so scroll offsets and
            ' canvas coordinates line up. The 10-unit margin lies outside the coordinate space
            ' that GetPosition(_canvas) reports.
            _canvas.HorizontalAlignment = HorizontalAlignment.Left
            _canvas.VerticalAlignment = VerticalAlignment.Top
            _canvas.Margin = New Thickness(10)
            _canvas.Background = Brushes.White
            ' Gives the hosted WPF controls Aero styles whatever the system theme is.
            Dim customTheme As ResourceDictionary = CType(Application.LoadComponent(New System.Uri("/presentationframework.Aero;component/themes/aero.normalcolor.xaml", System.UriKind.Relative)), ResourceDictionary)
            ' Replacing Resources puts the Aero dictionary at the canvas level. Every control that
            ' WorkPageWindow adds later then finds its implicit styles through resource lookup up
            ' the tree.
            _canvas.Resources = customTheme
            ' The canvas is the viewer's only content, so the canvas size after the
            ' LayoutTransform sets the scrollable extent.
            _scrollViewer.Content = _canvas

            ' Display formatting with ClearType keeps small text sharp inside the WinForms host.
            Media.TextOptions.SetTextFormattingMode(_canvas, TextFormattingMode.Display)
            Media.TextOptions.SetTextRenderingMode(_canvas, TextRenderingMode.ClearType)
            ' Snaps layout to whole pixels so cell borders are not blurred.
            Canvas.UseLayoutRounding = True

            _elementHost = New Forms.Integration.ElementHost
            ' The ScrollViewer, not the canvas, is the host's child. Scrolling therefore happens
            ' inside WPF, and the WinForms page never shows scroll bars of its own.
            _elementHost.Child = _scrollViewer
            _elementHost.Padding = New Forms.Padding(0)
            _elementHost.Margin = New Forms.Padding(0)
            ' Adding the host to the tab before docking makes Fill size it to that tab.
            _elementHost.Parent = Tab
            _elementHost.Dock = Forms.DockStyle.Fill

            ' Created last, once the canvas exists and carries its styles and text settings, so
            ' everything the WorkPageWindow adds inherits them.
            _workPageWindow = New ExcelToWPF.WorkPageWindow(_parentForm.Root, _canvas, 41)
        End Sub
#End Region

#Region "IDisposableサポート"
        ''' <summary>
        ''' Guards both Dispose paths so the teardown below runs at most once per object.
        ''' </summary>
        Private disposedValue As Boolean

        ''' <summary>
        ''' Only the disposing branch releases anything. A call with False just marks the object as
        ''' disposed, and after that a call with True has no effect.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                If disposing Then
                    ' Removes children one at a time from the front until none remain.
                    ' ReleasePageData disposes the WorkPageWindow before this runs, while the
                    ' canvas is still attached.
                    While _canvas.Children.Count > 0
                        ' Every canvas child must be a FrameworkElement, because this cast throws
                        ' for any other UIElement. FindUIControl and the drop-down loop in the
                        ' button-down handler make the same assumption.
                        Dim child As FrameworkElement = CType(_canvas.Children.Item(0), FrameworkElement)
                        _canvas.Children.Remove(child)
                        child = Nothing
                    End While
                    ' Clearing the WithEvents fields also unhooks the mouse and wheel handlers, so
                    ' no drag or zoom event reaches a disposed tab.
                    _canvas = Nothing
                    _scrollViewer = Nothing
                    ' Disposing the host releases the WinForms window that carried the WPF tree.
                    ' The TabPage in _tab is not disposed here; RefreshPage removes it from the
                    ' tab control afterwards.
                    _elementHost.Dispose()
                    _elementHost = Nothing
                    ' Forces a full, blocking collection after the tree is released.
                    ' ReleasePageData disposes each tab in turn, so a rebuild runs one collection
                    ' per tab.
                    GC.Collect()
                End If
            End If
            ' Set even when disposing is False, so a later Dispose(True) does nothing.
            disposedValue = True
        End Sub

        ''' <summary>
        ''' Public entry that ReleasePageData calls after it has already disposed this tab's
        ''' WorkPageWindow.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#Region " マウス操作によるスクロール "
        ''' <summary>
        ''' Pointer position at the press, in ScrollViewer coordinates. The viewer itself does not
        ''' move while scrolling, so this stays a valid reference for the whole drag.
        ''' </summary>
        Protected _mouseDownLocation As Point = Nothing
        ''' <summary>
        ''' Horizontal and vertical offsets at the press. Each MouseMove computes the new offsets
        ''' from these starting values rather than from the previous move, so small rounding errors
        ''' do not build up over a long drag.
        ''' </summary>
        Protected _mouseDownScrollViewerPosition As Point = Nothing
        ''' <summary>
        ''' Set only by the left-button preview down handler when a drag actually starts, and
        ''' cleared by the up handler on every release.
        ''' </summary>
        Protected _mouseDown As Boolean = False

        ''' <summary>
        ''' Both the flag and a pressed left button are required. Moves with no drag in progress, or
        ''' after the button is up, leave the offsets alone.
        ''' </summary>
        Private Sub _canvas_MouseMove(sender As Object, e As System.Windows.Input.MouseEventArgs) Handles _canvas.MouseMove
            If _mouseDown AndAlso e.LeftButton = MouseButtonState.Pressed Then
                ' The position is taken relative to the ScrollViewer, not the canvas, because the
                ' canvas itself moves while scrolling. Example: press at X 100 with offset 50,
                ' then drag to X 70, and the offset becomes 80, so the content follows the
                ' pointer.
                Dim spos As Windows.Point = e.GetPosition(_scrollViewer)
                Dim moveVector As New Windows.Point(spos.X - _mouseDownLocation.X, spos.Y - _mouseDownLocation.Y)
                _scrollViewer.ScrollToHorizontalOffset(_mouseDownScrollViewerPosition.X - moveVector.X)
                _scrollViewer.ScrollToVerticalOffset(_mouseDownScrollViewerPosition.Y - moveVector.Y)
            End If
        End Sub

        Private Sub _canvas_PreviewMouseLeftButtonDown(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles _canvas.PreviewMouseLeftButtonDown
            ' The position is taken in canvas coordinates, so the zoom LayoutTransform needs no
            ' correction. A drag starts unless the press lands on an enabled checkbox, text box,
            ' combo box or DatePickerEx.
            Dim fe As FrameworkElement = FindUIControl(e.GetPosition(_canvas))
            ' Example: a press on a TextBlock is skipped by FindUIControl, fe is Nothing, and a
            ' drag starts. A press on an enabled ComboBox fails every test, so the handler leaves
            ' the event to the ComboBox.
            If fe Is Nothing OrElse
               (Not TypeOf fe Is CheckBox AndAlso
                Not TypeOf fe Is TextBox AndAlso
                Not TypeOf fe Is ComboBox AndAlso
                Not TypeOf fe Is DatePickerEx) OrElse
               Not fe.IsEnabled Then
                ' While any drop-down is open, no drag is started, so the click can close the
                ' drop-down or pick an item.
                For Each ctrl As FrameworkElement In _canvas.Children
                    If TypeOf ctrl Is DatePickerEx Then
                        If CType(ctrl, DatePickerEx)._datePicker.IsDropDownOpen Then
                            ' Returning here leaves _mouseDown False, so MouseMove does nothing
                            ' until a later press starts a drag.
                            Return
                        End If
                    ElseIf TypeOf ctrl Is ComboBox Then
                        If CType(ctrl, ComboBox).IsDropDownOpen Then
                            Return
                        End If
                    End If
                Next

                _mouseDown = True
                ' Taken in the same ScrollViewer frame that MouseMove uses, so the difference
                ' between the two positions is the drag distance.
                _mouseDownLocation = e.GetPosition(_scrollViewer)
                _mouseDownScrollViewerPosition = New Windows.Point(_scrollViewer.HorizontalOffset, _scrollViewer.VerticalOffset)
                ' Capturing keeps MouseMove coming when the pointer leaves the canvas mid-drag.
                ' PreviewMouseLeftButtonUp releases it.
                _canvas.CaptureMouse()
                ' The ScrollAll cursor marks drag mode, and the up handler restores the arrow.
                _canvas.Cursor = Cursors.ScrollAll
            End If
        End Sub

        ''' <summary>
        ''' Runs on every left-button release, drag or not, so the state and cursor always return to
        ''' idle. Releasing capture when none is held has no effect. As a tunnelling event it runs
        ''' even when a child control handles the release.
        ''' </summary>
        Private Sub _canvas_PreviewMouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs) Handles _canvas.PreviewMouseLeftButtonUp
            _mouseDown = False
            _mouseDownLocation = Nothing
            _mouseDownScrollViewerPosition = Nothing
            _canvas.ReleaseMouseCapture()
            _canvas.Cursor = Cursors.Arrow
        End Sub

        ''' <summary>
        ''' Returns the first child that is not decoration and whose rectangle contains pt, or
        ''' Nothing. Children are scanned in insertion order, so when two controls overlap, the
        ''' earlier one is returned even though the later one is drawn on top.
        ''' </summary>
        Private Function FindUIControl(pt As Point) As FrameworkElement
            Dim ret As FrameworkElement = Nothing
            For Each fe As FrameworkElement In _canvas.Children
                ' Shapes and text blocks are decoration and must not stop a drag from starting.
                If TypeOf fe Is Shape OrElse
                   TypeOf fe Is TextBlock Then
                    Continue For
                End If

                ' The first child in Children order whose rectangle holds the point wins. A child
                ' without explicit Left, Top, Width and Height gives NaN values, whose comparisons
                ' are false, so it is never matched.
                Dim rc As Rect = GetControlRect(fe)
                If rc.Contains(pt) Then
                    ret = fe
                    Exit For
                End If
            Next
            Return ret
        End Function

        ''' <summary>
        ''' Builds the rectangle from the Canvas.Left and Canvas.Top attached values and the
        ''' declared Width and Height, not the rendered size. It is Friend, so other code in the
        ''' assembly can build the same rectangle.
        ''' </summary>
        Friend Function GetControlRect(ByVal ctrl As FrameworkElement) As Rect
            Return New Rect(New Point(Canvas.GetLeft(ctrl), Canvas.GetTop(ctrl)), New Size(ctrl.Width, ctrl.Height))
        End Function

#End Region

        ''' <summary>
        ''' Environment.TickCount value before which further Ctrl+wheel zoom steps are ignored. The
        ''' initial 0 lets the first step through.
        ''' </summary>
        Protected _nextTickCount As Integer = 0
        ''' <summary>
        ''' Handles the ScrollViewer's tunnelling wheel event, so it sees the wheel before the
        ''' viewer scrolls and can mark it handled. Example: with Ctrl held, a Delta of 120 clicks
        ''' ZoomIn once, and a second notch 50 ms later is swallowed without zooming.
        ''' </summary>
        Private Sub _canvas_PreviewMouseWheel(sender As Object, e As System.Windows.Input.MouseWheelEventArgs) Handles _scrollViewer.PreviewMouseWheel
            ' KeyStates.Down is the lowest bit, so it survives the conversion to Byte.
            Dim states As Byte = Input.Keyboard.GetKeyStates(Key.LeftCtrl)
            If (states And KeyStates.Down) > 0 OrElse
               (Input.Keyboard.GetKeyStates(Key.RightCtrl) And KeyStates.Down) > 0 Then

                ' A Delta of 0 fires neither command, but it still starts a new throttle window.
                Dim tickCount As Integer = Environment.TickCount
                If tickCount > _nextTickCount Then
                    If e.Delta > 0 Then
                        _parentForm.Root.Commands.ZoomIn.Click()
                    ElseIf e.Delta < 0 Then
                        _parentForm.Root.Commands.ZoomOut.Click()
                    End If
                    ' Allows one zoom step per 120 ms (0.2 × 600), so a fast wheel spin does not
                    ' jump several zoom levels.
                    _nextTickCount = tickCount + CInt(0.2 * 600)
                End If
                ' Marked handled whenever Ctrl is down, even when throttled, so the ScrollViewer
                ' does not also scroll.
                e.Handled = True
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Designer constructor. It does not call the base constructor that takes a root and a page
    ''' key, and it leaves _tabInformations Nothing; only the two-argument constructor creates the
    ''' list.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Exposes _root to TabInformation, whose constructor passes it to WorkPageWindow and whose
    ''' wheel handler uses it to reach the zoom commands.
    ''' </summary>
    Public ReadOnly Property Root() As Root
        Get
            Return _root
        End Get
    End Property

    ''' <summary>
    ''' Runs the base constructor with the root and page key, then the designer setup, and then
    ''' creates the list that GenerateTabPages and ReleasePageData rely on.
    ''' </summary>
    Public Sub New(root As Root, workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        _tabInformations = New List(Of TabInformation)
    End Sub

    ''' <summary>
    ''' Returns False to keep the user on this page. The first Select runs checks tied to the
    ''' current template page, and the second runs summary-length checks tied to the main window's
    ''' season. A failing check either returns at once or clears targetMessageFlg and lets later
    ''' checks run, so one call can show more than one message box.
    ''' </summary>
    Public Overrides Function CanLeave() As Boolean
        Dim ret As Boolean = True '初期値
        ' Returned at once, and always as False, by the 5-2 electricity-sales check and the
        ' long-term seismic check.
        Dim targetShosaiCheck As Boolean = True
        ' Cleared by the UA, ηA, daylight and summary-length failures. Its value is the result
        ' whenever no earlier return happens.
        Dim targetMessageFlg As Boolean = True '中断するかはこれで判定
        ' Read once and reused by both reference tables. Under Option Compare Text, the region
        ' Select Case matches below compare as text, not as binary values.
        Dim targetAreaKBN As String = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.温熱環境地域区分)
        Dim targetConstructionType As ConstructionTypes = _document.Overview.GetConstructionType 'まず建設区分の取得
        ' Set by a UA, ηA or 7-1 failure. Each later check tests it first, so a UA failure skips
        ' the ηA check and both daylight checks.
        Dim targetCalcSearchKijun As Boolean = False
        Dim strMessage As String = String.Empty
        ' Only three page keys have checks here. Every other page passes this stage without any
        ' check.
        Select Case _templateWorkPageInfo.Key
            Case WorkPageKeys.設計_設計内容説明書
                ' Pushes the edits on the active page into the document first, so the checks below
                ' read what the user just entered.
                _root.ActiveWorkPage.StorePage()
                '第五面の項目5-1のチェック追加
                If (_document.Properties(DocumentIndicationKeys.性能表示項目5_1)) Then
                    ' The 5-1 grade, used as the second index into both the UA and the ηA tables.
                    Dim targetSousaCalc As Integer = 0 'まず素材計算を取得
                    Dim targetTokyrooCalc As Decimal = 0 '特例適応項目(Ⅲ)の基準値
                    Dim targetChkToKureCalc As String = "" 'UAの基準値
                    Dim targetAreaKBNCalc As String = targetAreaKBN 'UAの基準値2
                    targetSousaCalc = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級5_1)
                    ' These are UA reference values by region and grade. Grades 6/16 and 7/17
                    ' share values. A region or grade not listed leaves the value at 0.
                    Select Case targetAreaKBNCalc
                        ' Regions 1 and 2 share one row, and regions 5 and 6 share another. 8地域
                        ' has no row in this UA table, so its reference stays 0 and any positive
                        ' numeric UA entry exceeds it. Example: region 3 with grade 16 gives 0.28.
                        Case "1地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 0.72
                                Case 3
                                    targetTokyrooCalc = 0.54
                                Case 4
                                    targetTokyrooCalc = 0.46
                                Case 5
                                    targetTokyrooCalc = 0.4
                                Case 6, 16
                                    targetTokyrooCalc = 0.28
                                Case 7, 17
                                    targetTokyrooCalc = 0.2
                            End Select
                        Case "2地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 0.72
                                Case 3
                                    targetTokyrooCalc = 0.54
                                Case 4
                                    targetTokyrooCalc = 0.46
                                Case 5
                                    targetTokyrooCalc = 0.4
                                Case 6, 16
                                    targetTokyrooCalc = 0.28
                                Case 7, 17
                                    targetTokyrooCalc = 0.2
                            End Select
                        Case "3地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 1.21
                                Case 3
                                    targetTokyrooCalc = 1.04
                                Case 4
                                    targetTokyrooCalc = 0.56
                                Case 5
                                    targetTokyrooCalc = 0.5
                                Case 6, 16
                                    targetTokyrooCalc = 0.28
                                Case 7, 17
                                    targetTokyrooCalc = 0.2
                            End Select
                        Case "4地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 1.47
                                Case 3
                                    targetTokyrooCalc = 1.25
                                Case 4
                                    targetTokyrooCalc = 0.75
                                Case 5
                                    targetTokyrooCalc = 0.6
                                Case 6, 16
                                    targetTokyrooCalc = 0.34
                                Case 7, 17
                                    targetTokyrooCalc = 0.23
                            End Select
                        Case "5地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 1.67
                                Case 3
                                    targetTokyrooCalc = 1.54
                                Case 4
                                    targetTokyrooCalc = 0.87
                                Case 5
                                    targetTokyrooCalc = 0.6
                                Case 6, 16
                                    targetTokyrooCalc = 0.46
                                Case 7, 17
                                    targetTokyrooCalc = 0.26
                            End Select
                        Case "6地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 1.67
                                Case 3
                                    targetTokyrooCalc = 1.54
                                Case 4
                                    targetTokyrooCalc = 0.87
                                Case 5
                                    targetTokyrooCalc = 0.6
                                Case 6, 16
                                    targetTokyrooCalc = 0.46
                                Case 7, 17
                                    targetTokyrooCalc = 0.26
                            End Select
                        Case "7地域"
                            Select Case targetSousaCalc
                                Case 2
                                    targetTokyrooCalc = 2.35
                                Case 3
                                    targetTokyrooCalc = 1.81
                                Case 4
                                    targetTokyrooCalc = 0.87
                                Case 5
                                    targetTokyrooCalc = 0.6
                                Case 6, 16
                                    targetTokyrooCalc = 0.46
                                Case 7, 17
                                    targetTokyrooCalc = 0.26
                            End Select
                    End Select

                    ' Only RC and the two wooden construction types supply a value. For any other
                    ' type the text stays empty and the check is skipped.
                    If targetConstructionType = ConstructionTypes.RC造 Then
                        targetChkToKureCalc = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建併用RC_5_1_UAの値を評価書に表示するの値)
                    ElseIf targetConstructionType = ConstructionTypes.木造軸組工法 OrElse
                           targetConstructionType = ConstructionTypes.木造枠組み壁工法_ツーバイフォー工法_等 Then
                        targetChkToKureCalc = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの値を評価書に表示するの値)
                    End If
                    ' A non-numeric or empty entry is not checked. Example: region 4, grade 4
                    ' gives 0.75, so an entry of 0.80 shows the message and blocks leaving.
                    If IsNumeric(targetChkToKureCalc) AndAlso CDec(targetChkToKureCalc) > targetTokyrooCalc Then
                        ' Set before the message box, so the ηA check and both daylight checks
                        ' that follow are skipped.
                        targetCalcSearchKijun = True
                        '強制的にMessageに「UAの値が基準値を超えています。」を表示するようにする
                        Forms.MessageBox.Show("UAの値が基準値(" & targetTokyrooCalc.ToString & ")を超えています。",
                                            Forms.Application.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Exclamation)
                        targetMessageFlg = False
                    End If
                    ' ηA reference values exist only for regions 5 to 8. Both the value and the
                    ' text are reset so no UA data carries over.
                    If Not targetCalcSearchKijun Then 'UAをチェックにて引っかる場合はηAをチェックしない
                        targetTokyrooCalc = 0
                        targetChkToKureCalc = ""
                        ' Example: region 6 with grade 3 gives 3.8, so an entered ηA of 4.0 fails
                        ' and 3.8 passes. In 8地域, grades 4 and 5 give 6.7 and grades 6 and 16 give
                        ' 5.1; grades not listed keep 0.
                        Select Case targetAreaKBNCalc
                            Case "5地域"
                                Select Case targetSousaCalc
                                    Case 3
                                        targetTokyrooCalc = 4
                                    Case 4, 5, 6, 7, 16, 17
                                        targetTokyrooCalc = 3
                                End Select
                            Case "6地域"
                                Select Case targetSousaCalc
                                    Case 3
                                        targetTokyrooCalc = 3.8
                                    Case 4, 5, 6, 7, 16, 17
                                        targetTokyrooCalc = 2.8
                                End Select
                            Case "7地域"
                                Select Case targetSousaCalc
                                    Case 3
                                        targetTokyrooCalc = 4
                                    Case 4, 5, 6, 7, 16, 17
                                        targetTokyrooCalc = 2.7
                                End Select
                            Case "8地域"
                                Select Case targetSousaCalc
                                    Case 4, 5
                                        targetTokyrooCalc = 6.7
                                    Case 6, 16
                                        targetTokyrooCalc = 5.1
                                End Select

                        End Select
                        ' The ηA entry uses template keys separate from the UA entry, chosen by
                        ' the same construction-type rule. Other construction types leave the text
                        ' empty and skip the check.
                        If targetConstructionType = ConstructionTypes.RC造 Then
                            targetChkToKureCalc = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建併用RC_5_1_ηAの値を評価書に表示するの値)
                        ElseIf targetConstructionType = ConstructionTypes.木造軸組工法 OrElse
                               targetConstructionType = ConstructionTypes.木造枠組み壁工法_ツーバイフォー工法_等 Then
                            targetChkToKureCalc = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの値を評価書に表示するの値)
                        End If
                        If IsNumeric(targetChkToKureCalc) AndAlso CDec(targetChkToKureCalc) > targetTokyrooCalc Then
                            targetCalcSearchKijun = True
                            '強制的にMessageに「η値の値が基準値を超えています。」を表示するようにする
                            Forms.MessageBox.Show("ηAの値が基準値(" & targetTokyrooCalc.ToString & ")を超えています。",
                                                Forms.Application.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Exclamation)
                            targetMessageFlg = False

                        End If
                    End If
                End If

                'ApplicationDtStyle.H28_04_01以降のとき
                If _document.Properties.ApplicationDtStyle >= ApplicationDtStyle.H28_04_01 Then
                    '第五面の項目5-2のチェック追加
                    If _document.Properties(DocumentIndicationKeys.性能表示項目5_2) Then
                        Dim targetToki2 As Integer = 0 '素材情報(一次エネルギー)の取得
                        Dim targetChk6 As Boolean = False
                        ' The grade for 5-2. Only grades 16, 17 and 18 can fail the check below.
                        targetToki2 = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級5_2)
                        ' ret is still True here, so this tests that the reduction-rate flag is
                        ' set.
                        If (ret = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の削減率を評価書に記載する)) Then
                            ' Example: grade 17 with neither sales option set reaches targetChk6 =
                            ' True and blocks leaving. Grade 4 never enters the check at all.
                            Select Case targetToki2
                                Case 16, 17, 18
                                    Dim targetChkToKureFlgHan As Boolean = True
                                    ' Grades 16 to 18 need one of the two electricity-sales
                                    ' options. If either is set, Exit Select leaves targetChk6
                                    ' False.
                                    If targetChkToKureFlgHan = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用_5_2_売電分を含む) OrElse
                                       targetChkToKureFlgHan = _document.TemplateDesign.GetBoolValue(DocumentObjects.DocumentDesignKeys.戸建併用_5_2_売電分を除く) Then
                                        Exit Select
                                    End If
                                    targetChk6 = True
                            End Select
                            If targetChk6 Then
                                Forms.MessageBox.Show("設計一次エネルギー消費量の売電分を含む、売電分を除くの" + vbCrLf +
                                                    "いずれかを選択してください。",
                                                    Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                                ' This failure returns at once. The UA, ηA and daylight failures
                                ' instead only clear targetMessageFlg and let the remaining checks
                                ' run.
                                targetShosaiCheck = False
                                Return targetShosaiCheck
                            End If
                        End If
                    End If
                End If

                strMessage = String.Empty
                ' Once a UA or ηA failure is reported, the daylight checks are skipped, so at most
                ' one of these messages is shown per attempt.
                If Not targetCalcSearchKijun Then
                    ' The valid range is 0 to 100 inclusive. Example: -0.1 gives the negative
                    ' message, 100 passes, and 100.1 gives the over-100 message. No single value
                    ' can trigger both messages.
                    Dim chk7_1Tanjunk As Decimal = _document.TemplateDesign.GetDecimalValue(DocumentObjects.DocumentDesignKeys.戸建光視_7_1_単純開口率)
                    If chk7_1Tanjunk < 0 Then
                        strMessage = "単純開口率がマイナス値です。"
                        targetCalcSearchKijun = True
                    End If
                    If chk7_1Tanjunk > 100 Then
                        strMessage = "単純開口率が100%を超えています。"
                        targetCalcSearchKijun = True
                    End If
                    If targetCalcSearchKijun Then
                        Forms.MessageBox.Show(strMessage,
                                           Forms.Application.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Exclamation)
                        targetMessageFlg = False
                    End If
                End If

                'ここから下で7-2チェック
                If Not targetCalcSearchKijun Then
                    ' All five face ratios are read once. The total below is their plain sum,
                    ' negative values included.
                    Dim chk7_2Hokui As Decimal = _document.TemplateDesign.GetDecimalValue(DocumentObjects.DocumentDesignKeys.戸建光視_7_2_北面)
                    Dim chk7_2Touza As Decimal = _document.TemplateDesign.GetDecimalValue(DocumentObjects.DocumentDesignKeys.戸建光視_7_2_東面)
                    Dim chk7_2Nan As Decimal = _document.TemplateDesign.GetDecimalValue(DocumentObjects.DocumentDesignKeys.戸建光視_7_2_南面)
                    Dim chk7_2Sayu As Decimal = _document.TemplateDesign.GetDecimalValue(DocumentObjects.DocumentDesignKeys.戸建光視_7_2_西面)
                    Dim chk7_2Mauwe As Decimal = _document.TemplateDesign.GetDecimalValue(DocumentObjects.DocumentDesignKeys.戸建光視_7_2_真上)
                    Dim chk7_2Goukei As Decimal = (chk7_2Hokui + chk7_2Touza + chk7_2Nan + chk7_2Sayu + chk7_2Mauwe)
                    Dim chkFlg7_2 As Boolean = False
                    '下の処理で比率がマイナス値になっている項目を調べている
                    strMessage = String.Empty
                    ' The face names only make strMessage non-empty. The box shown below uses
                    ' fixed text and does not list them.
                    If chk7_2Hokui < 0 Then
                        strMessage = strMessage + "北面"
                    End If
                    If chk7_2Touza < 0 Then
                        strMessage = strMessage + "東面"
                    End If
                    If chk7_2Nan < 0 Then
                        strMessage = strMessage + "南面"
                    End If
                    If chk7_2Sayu < 0 Then
                        strMessage = strMessage + "西面"
                    End If
                    If chk7_2Mauwe < 0 Then
                        strMessage = strMessage + "真上"
                    End If

                    ' This reduces to whether any face name was collected, meaning at least one
                    ' ratio is negative.
                    If chkFlg7_2 OrElse Not String.IsNullOrEmpty(strMessage) OrElse 0 < strMessage.Length Then
                        chkFlg7_2 = True
                    End If
                    ' Example: a north ratio of -5 with the other faces non-negative shows the
                    ' negative-ratio box and clears targetMessageFlg.
                    If chkFlg7_2 AndAlso 0 < strMessage.Length Then
                        Forms.MessageBox.Show("方位別開口部の面積合計の比の入力値がマイナス値です。",
                                           Forms.Application.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Exclamation)
                        targetMessageFlg = False
                    End If

                    '下の処理で100を超えている項目を調べている
                    strMessage = String.Empty
                    If chk7_2Hokui > 100 Then
                        strMessage = strMessage & "北面"
                    End If
                    If chk7_2Touza > 100 Then
                        strMessage = strMessage & "東面"
                    End If

                    If chk7_2Nan > 100 Then
                        strMessage = strMessage & "南面"
                    End If

                    If chk7_2Sayu > 100 Then
                        strMessage = strMessage & "西面"
                    End If
                    If chk7_2Mauwe > 100 Then
                        strMessage = strMessage & "真上"
                    End If

                    ' The total is checked only when no ratio is negative. Example: 40 + 30 + 20 +
                    ' 10 + 5 = 105 fails, while exactly 100 passes.
                    If Not chkFlg7_2 Then
                        If Not chk7_2Goukei = 100 Then
                            If 100 < chk7_2Goukei Then
                                chkFlg7_2 = True
                            End If
                        End If
                    End If
                    ' chkFlg7_2 can already be True from the negative check. A negative ratio
                    ' together with a total above 100, for example -5 plus four faces summing to
                    ' 110, therefore shows both boxes.
                    If chkFlg7_2 AndAlso chk7_2Goukei > 100 Then

                        Forms.MessageBox.Show("方位別開口部の面積合計の比が100%を超えています。",
                                           Forms.Application.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Exclamation)
                        targetMessageFlg = False
                    End If
                End If
            ' The technical review request only stores the page and has no checks at this stage.
            Case WorkPageKeys.長期_技術的審査依頼書
                '第一面 チェック項目追加
                _root.ActiveWorkPage.StorePage()
            ' Stores the page first, then requires one of the four seismic options. A failure
            ' returns False at once, before the season checks run.
            Case WorkPageKeys.長期_確認申請書
                Dim chkFlgLong As Boolean = False
                _root.ActiveWorkPage.StorePage()
                '第一面 チェック項目追加
                If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                    Dim targetToki12 As Boolean = True  '変更申請
                    ' At least one of the four seismic options must be set. The change application
                    ' and the first application use separate keys.
                    If (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.変更確認_第一面_免震建築物)) AndAlso
                        (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.変更確認_第一面_耐震等級３)) AndAlso
                        (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.変更確認_第一面_耐震等級２)) AndAlso
                        (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.変更確認_第一面_耐震等級１)) Then
                        ' Example: all four flags False makes every <> test True, so the message
                        ' is shown. Any single True flag makes the whole condition False.
                        chkFlgLong = True
                    End If
                Else
                    Dim targetToki12 As Boolean = True  '認定申請
                    If (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.確認_第一面_免震建築物)) AndAlso
                        (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.確認_第一面_耐震等級３)) AndAlso
                        (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.確認_第一面_耐震等級２)) AndAlso
                        (targetToki12 <> _document.TemplateLongTerm.GetBoolValue(DocumentObjects.DocumentLongTermKeys.確認_第一面_耐震等級１)) Then
                        chkFlgLong = True
                    End If
                End If

                If chkFlgLong Then
                    Forms.MessageBox.Show("免震建築物、耐震等級２、３、１の" + vbCrLf +
                                        "いずれかを選択してください。",
                                        Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                    targetShosaiCheck = False
                    Return targetShosaiCheck
                End If

        End Select

        '申請者（依頼者等）の設定
        Dim strErrMsg As String = ""
        ' Set to the first applicant flagged for the first face. -1 selects the single-name fields
        ' and any other value selects the two-name fields. It is only used on the application page
        ' below.
        Dim nErrRei As Integer = -1

        ' The season comes from the main window, not from the page key, so the applicant scan runs
        ' on any page. Each branch then limits its length checks to one application page.
        Select Case _root.MainWindow.Season
            Case ZALRETRAConstants.Season.変更設計評価
                Dim targetHyouji As Boolean = True
                If targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示) Then
                    nErrRei = 1
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示) Then
                    nErrRei = 2
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示) Then
                    nErrRei = 3
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示) Then
                    nErrRei = 4
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示) Then
                    nErrRei = 5
                End If
                ' The summary lines are checked only on the design application page. On other
                ' pages this branch only computes nErrRei, which nothing else reads.
                If _templateWorkPageInfo.Key = WorkPageKeys.設計_申請書 Then
                    _root.ActiveWorkPage.StorePage()
                    If nErrRei = -1 Then 'その他の場合
                        ' The single-name keys are used because no applicant among 1 to 5 is
                        ' flagged for the first face.
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面一名_変更の概要1行目)
                        ' Limits are in Shift_JIS bytes: a full-width character counts 2, so 70
                        ' bytes is 35 full-width characters. The first line over its limit blocks
                        ' leaving and returns at once.
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面一名_変更の概要2行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面一名_変更の概要3行目)
                        ' The third line allows only 60 bytes.
                        If LenB(strErrMsg) > 60 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大60バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面一名_変更の概要4行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                    Else
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面二名_変更の概要1行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面二名_変更の概要2行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面二名_変更の概要3行目)
                        If LenB(strErrMsg) > 60 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大60バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateDesign.GetValue(DocumentObjects.DocumentDesignKeys.変更_第一面二名_変更の概要4行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                    End If
                End If
            ' Construction change applies the same applicant scan and byte limits as the design
            ' branch. It reads the construction template and runs its length checks only on the
            ' construction application page.
            Case ZALRETRAConstants.Season.変更建設評価
                Dim targetHyouji As Boolean = True
                If targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                    nErrRei = 1
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                    nErrRei = 2
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                    nErrRei = 3
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                    nErrRei = 4
                ElseIf targetHyouji = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                    nErrRei = 5
                End If
                If _templateWorkPageInfo.Key = WorkPageKeys.建設_申請書 Then
                    _root.ActiveWorkPage.StorePage()
                    If nErrRei = -1 Then 'その他の場合
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面一名_変更の概要_1行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面一名_変更の概要_2行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面一名_変更の概要_3行目)
                        If LenB(strErrMsg) > 60 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大60バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面一名_変更の概要_4行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                    Else
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_1行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_2行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_3行目)
                        If LenB(strErrMsg) > 60 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大60バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                        strErrMsg = _document.TemplateConstruction.GetValue(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_変更の概要_4行目)
                        If LenB(strErrMsg) > 70 Then
                            Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大70バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                            targetMessageFlg = False
                            Return targetMessageFlg
                        End If
                    End If
                End If
            ' Long-term change has one summary field and no applicant scan, so nErrRei stays -1
            ' and is not used here.
            Case ZALRETRAConstants.Season.長期優良住宅変更
                If _templateWorkPageInfo.Key = WorkPageKeys.長期_確認申請書 Then
                    _root.ActiveWorkPage.StorePage()

                    strErrMsg = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.変更確認_第一面_変更の概要)
                    ' 400 bytes is 200 full-width characters.
                    If LenB(strErrMsg) > 400 Then
                        Forms.MessageBox.Show("変更の概要が長すぎます。確認してください(最大400バイト)", Me.ProductName, Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)
                        targetMessageFlg = False
                        Return targetMessageFlg
                    End If
                End If
        End Select
        ' Reached when no early return happened. False here means a UA, ηA or daylight failure was
        ' already reported.
        Return targetMessageFlg

    End Function

    ''' <summary>
    ''' Counts bytes as Shift_JIS encodes them. Example: "ABC" is 3 and "あいう" is 6.
    ''' </summary>
    Private Function LenB(stTarget As String) As Integer
        ' Half-width katakana count as 1 byte and full-width characters as 2, which matches the
        ' byte limits in CanLeave. The encoding is looked up on every call.
        Return Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>
    ''' Also called directly from Shown and GenerateTabPages with the tab as sender. The handler
    ''' ignores sender and reads the tab control's current selection. Pages whose Tag is not a
    ''' TabInformation are ignored entirely.
    ''' </summary>
    Private Sub _mainTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _mainTabControl.SelectedIndexChanged
        If _mainTabControl.SelectedTab IsNot Nothing AndAlso
           _mainTabControl.SelectedTab.Tag IsNot Nothing AndAlso
           TypeOf _mainTabControl.SelectedTab.Tag Is TabInformation Then
            ' Clears the selected master reference and refreshes the toolbar for the newly shown
            ' tab.
            _root.MainWindow.MasterReferenceKey = 0
            _root.MainWindow.RefreshToolStripItems()
            Dim ti As TabInformation = CType(_mainTabControl.SelectedTab.Tag, TabInformation)
            If ti.ScrollViewer IsNot Nothing Then
                ' Focusing the viewer gives it keyboard focus, so arrow and page keys scroll this
                ' tab without a click first.
                ti.ScrollViewer.Focus()
            End If

            Dim btn1_Visible As Boolean = False
            Select Case ti.Tab.Text
                ' Only the power-of-attorney tabs show the notes button.
                Case "委任状", "変更依頼書 委任状", "依頼書 委任状", "委任状(別紙)"
                    btn1_Visible = True
            End Select
            If _msgFunction2.Visible <> btn1_Visible Then
                _msgFunction2.Visible = btn1_Visible
            End If

            '交付者営業所の確認
            _msgFunction1.Visible = False

            ' _msgFunction1 has just been hidden, and each branch calls spSetButton, which shows
            ' it again, only for its own tab name and change state. Example: construction mode on
            ' 第三面 shows "※1※2 交付者設定" whether or not the document is a change.
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価

                    If _root.ActiveDocument.Properties.IsModifiedDesign Then
                        If (ti.Tab.Text.Equals("第一面")) Then
                            Call spSetButton(820, 625, "※交付者設定")
                        End If
                    End If
                Case MainWindow.OperationModeKeys.建設評価

                    If (ti.Tab.Text.Equals("第三面")) Then
                        Call spSetButton(870, 325, "※1※2 交付者設定")
                    End If
                    If _root.ActiveDocument.Properties.IsModifiedConstruction AndAlso
                       ti.Tab.Text.Equals("第一面") Then
                        Call spSetButton(808, 830, "※交付者設定")
                    End If

                Case MainWindow.OperationModeKeys.長期優良

                    If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                        If (ti.Tab.Text.Equals("第一面")) Then
                            Call spSetButton(780, 625, "※交付者設定")
                        End If
                    End If
            End Select

            'ここからは工事着手予定日の転記ボタン表示チェック
            Dim blShowDanwaFuncBtn As Boolean = False
            ' The transcribe button appears only in long-term mode on 依頼書 or 第四面. Every other tab
            ' hides it.
            If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.長期優良 AndAlso
               (ti.Tab.Text = "依頼書" OrElse ti.Tab.Text = "第四面") Then
                blShowDanwaFuncBtn = True
            End If

            If blShowDanwaFuncBtn Then
                _ymdextendFunction.Visible = True
                ' The designer places this button on TabPage1, which TabPages.Clear removes.
                ' Reparenting to the form keeps it visible over whichever tab is shown, and
                ' BringToFront puts it above the tab control.
                _ymdextendFunction.Parent = Me
                _ymdextendFunction.Visible = True
                _ymdextendFunction.BringToFront()
                _ymdextendFunction.Location = New System.Drawing.Point(530, 2)
                _ymdextendFunction.AutoSize = True
                ' The caption written here is the key that _ymdextendFunction_Click dispatches on.
                ' On 第四面, the older style copies from the technical review request, and every
                ' newer style copies from the overview.
                Select Case ti.Tab.Text
                    Case "依頼書"
                        _ymdextendFunction.Text = "認定申請書第四面より工事着手予定日を転記"
                    Case "第四面"
                        Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                            Case ApplicationDtStyle.旧基準                              '変更基準は置いて①平成26年７月３０まで
                                _ymdextendFunction.Text = "技術的審査依頼書より工事着手予定日を転記"
                            Case Else
                                _ymdextendFunction.Text = "申請物件概要より工事着手予定日を転記"
                        End Select
                End Select
            Else
                _ymdextendFunction.Visible = False
            End If

            'ここから設計の申出書をコピー表示チェック
            If ti.Tab.Text = "申出書（別添）" AndAlso
               _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.建設評価 AndAlso
                _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供する) = "1" Then

                ' Reparented to the form for the same reason as _ymdextendFunction.
                _extendFunction.Parent = Me
                ' Shown only on 申出書（別添） in construction mode, and only when the design indication
                ' value for liquefaction information is exactly "1".
                _extendFunction.Visible = True
                _extendFunction.BringToFront()
                _extendFunction.Location = New System.Drawing.Point(874, 2)
            Else
                _extendFunction.Visible = False
            End If

            If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.長期優良 AndAlso
               _root.ActiveDocument.Properties.IsOnAndAfterH28_0401 AndAlso
               Not ti.IsEllipseDrawn Then

                ' Drawn only once per tab, and only for long-term documents on or after the H28
                ' style.
                Dim x As Boolean = False
                Select Case ti.Tab.Text
                    Case "依頼書", "第一面", "変更認定申請書", "変更依頼書", "変更確認申請書"
                        If ti.WorkPageWindow.ExcelCellManagers.Count > 0 Then
                            Dim rowNo As Single = 0
                            Dim adjustX As Single = -4
                            Dim adjustY As Single = -4
                            ' Example: an unmodified 依頼書 gives rowNo 3 with offsets -8 and -6, and
                            ' a modified one gives rowNo 4 with 5 and -5. 第一面 uses rowNo 5 and
                            ' sets x only when DisplayItemKey is the long-term application;
                            ' otherwise it uses rowNo 8.
                            Select Case ti.Tab.Text
                                Case "依頼書", "変更依頼書"
                                    If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                                        rowNo = 4
                                        adjustX = 5
                                        adjustY = -5
                                    Else
                                        rowNo = 3
                                        adjustX = -8
                                        adjustY = -6
                                    End If
                                Case "変更認定申請書", "変更確認申請書"
                                    rowNo = 5
                                    x = True
                                Case Else

                                    Select Case DisplayItemKey
                                        Case WorkPageKeys.長期_確認申請書
                                            rowNo = 5
                                            x = True
                                        Case Else
                                            rowNo = 8
                                    End Select
                            End Select
                            ' rowNo and adjustX are changed here only for the newer application
                            ' styles. The older style and the H28/H30 non-change styles keep the
                            ' values set above.
                            If x Then
                                ' Example: a modified 変更確認申請書 in a newer style ends with rowNo 4,
                                ' adjustX -44 and adjustY -4. An unmodified one with the H28_04_01
                                ' or H30_04_01 style keeps rowNo 5 and adjustX -4, and other newer
                                ' unmodified styles get adjustX -32.
                                Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                                    Case ApplicationDtStyle.旧基準 '変更基準は置いて①平成26年７月３０まで
                                        x = False
                                    Case Else
                                        If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                                            rowNo = 4
                                            adjustX = -44
                                        Else
                                            Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                                                Case ApplicationDtStyle.H28_04_01, ApplicationDtStyle.H30_04_01
                                                    x = False
                                                Case Else
                                                    adjustX = -32
                                            End Select
                                        End If
                                End Select
                            End If

                            ' Positions come from the first layout manager's cell size, which is
                            ' why at least one manager is required above.
                            Dim mgr As ExcelElements.ExcelLayoutManager = ti.WorkPageWindow.ExcelCellManagers.Item(0)

                            ' The ellipse spans two cell widths and one cell height plus 3, so its
                            ' size follows the sheet's cell metrics.
                            Dim ellipseWidth As Double = 2 * mgr.CellWidth
                            Dim ellipseHeight As Double = mgr.CellHeight + 3

                            ' y holds the left offset and x1 the top offset. Example: CellWidth
                            ' 20, CellHeight 18, rowNo 3, adjustX -8, adjustY -6 gives left 232
                            ' and top 48, with an ellipse of 40 × 21.
                            Dim y As Double = 12 * mgr.CellWidth + adjustX
                            Dim x1 As Double = rowNo * mgr.CellHeight + adjustY
                            Dim circle As New Ellipse
                            circle.StrokeThickness = 2
                            circle.Stroke = Media.Brushes.Black
                            circle.Width = ellipseWidth
                            circle.Height = ellipseHeight

                            ' The ellipse sits inside a sized Canvas so the wrapper can carry
                            ' Left, Top, Width and Height. FindUIControl hit-tests this wrapper,
                            ' which is neither a Shape nor an editing control, so a press on the
                            ' ellipse still starts a drag.
                            Dim ellipseCanvas As New Canvas
                            ellipseCanvas.Width = ellipseWidth
                            ellipseCanvas.Height = ellipseHeight
                            Canvas.SetLeft(ellipseCanvas, y)
                            Canvas.SetTop(ellipseCanvas, x1)
                            ellipseCanvas.Children.Add(circle)
                            ' Added directly to the tab canvas rather than through WorkPageWindow.
                            ' TabInformation.Dispose removes it along with the other children.
                            ti.Canvas.Children.Add(ellipseCanvas)
                            ' Prevents a second ellipse when the tab is reselected. RefreshPage
                            ' creates new TabInformation objects, so the ellipse is drawn again
                            ' after a rebuild.
                            ti.IsEllipseDrawn = True
                        End If
                    Case Else
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows _msgFunction1 on the form itself, not on the tab, so intX and intY are form
    ''' coordinates. The caption passed in must match one of the cases in _msgFunction1_Click, or a
    ''' click there writes nothing.
    ''' </summary>
    Private Sub spSetButton(intX As Integer, intY As Integer, Optional sText As String = "※交付者設定")
        _msgFunction1.Visible = True
        _msgFunction1.Parent = Me
        _msgFunction1.Visible = True
        _msgFunction1.BringToFront()
        _msgFunction1.Location = New System.Drawing.Point(intX, intY)
        ' If the button would extend past the tab control's bottom edge, it is moved to (870,
        ' intX). Example: height 629 minus button height 27 gives 602, so spSetButton(808, 830)
        ' ends at (870, 808).
        If Me._mainTabControl.Bounds.Height - _msgFunction1.Height < intY Then _msgFunction1.Location = New System.Drawing.Point(870, intX)
        _msgFunction1.Text = sText
    End Sub

    ''' <summary>
    ''' Also runs the selection logic on first display, so the buttons and the ellipse match the
    ''' initial tab.
    ''' </summary>
    Private Sub AutoGenerateWorkPage_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Nothing happens on a form with no tabs.
        If _mainTabControl.TabPages.Count > 0 Then
            _mainTabControl_SelectedIndexChanged(_mainTabControl.SelectedTab, New EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Copies design indication values into the construction template and then rebuilds the tabs.
    ''' Answering No to the prompt leaves the document, the tabs and the cursor unchanged.
    ''' </summary>
    Private Sub _extendFunction_Click(sender As Object, e As EventArgs) Handles _extendFunction.Click
        Dim chkFlg As Boolean = False
        ' Asks only when the construction template already holds data, and the default answer is
        ' No. An empty template is filled without a prompt.
        If 0 < _document.IndicationConstruction.DataDictionary.Count Then
            ' The default button is No, so pressing Enter cancels the copy.
            If Forms.MessageBox.Show("設計の申出書を建設へコピーします。宜しいですか？",
                               Forms.Application.ProductName, Forms.MessageBoxButtons.YesNo, Forms.MessageBoxIcon.Information, Forms.MessageBoxDefaultButton.Button2) = Forms.DialogResult.No Then
                chkFlg = True
            End If
        End If
        If chkFlg = False Then

            _root.MainWindow.Cursor = Forms.Cursors.WaitCursor

            ' Stores first so that edits on the visible page reach the document before the copy
            ' reads from it and RefreshPage rebuilds every tab.
            _root.ActiveWorkPage.StorePage()
            ' Copies keys 7010000 to 7010126 (127 values) by number. This relies on the design and
            ' construction enums sharing the same numeric values in this range. Nothing values are
            ' skipped, so those construction fields keep their old content.
            For i As Integer = 7010000 To 7010126
                Dim moji As Object = _document.TemplateDesign.GetValue(CType(i, DocumentObjects.DocumentDesignKeys))
                If Not IsNothing(moji) Then
                    _document.TemplateConstruction.SetValue(CType(i, DocumentObjects.DocumentConstructionKeys), moji)
                End If
            Next
            ' RefreshPage rebuilds the tabs so the copied values are shown. The saved index
            ' returns the user to the same tab.
            Dim selectedindex As Integer = _mainTabControl.SelectedIndex
            RefreshPage()

            ' Setting SelectedIndex raises SelectedIndexChanged when it differs from the rebuilt
            ' default. The buttons and the ellipse therefore follow the restored tab.
            _mainTabControl.SelectedIndex = selectedindex

            _root.MainWindow.Cursor = Forms.Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' The base class runs its closing steps first. Then every tab's WPF tree and the template info
    ''' are released.
    ''' </summary>
    Public Overrides Sub WorkPageClosing()
        MyBase.WorkPageClosing()

        ReleasePageData()
    End Sub

    ''' <summary>
    ''' Overridable so derived pages can release data of their own. The TabPages stay in the tab
    ''' control until RefreshPage or RefreshSelectedTabPage clears them right after this call.
    ''' </summary>
    Public Overridable Sub ReleasePageData()
        ' The WorkPageWindow is disposed before its TabInformation, which clears the canvas and
        ' disposes the host.
        For Each ti As TabInformation In TabInformations
            ti.WorkPageWindow.Dispose()
            ti.Dispose()
        Next
        TabInformations.Clear()

        ' Also disposes the template info that GenerateTabPages creates anew.
        If _templateWorkPageInfo IsNot Nothing Then
            ' The field is not reset to Nothing, so it refers to a disposed object until
            ' GenerateTabPages replaces it.
            _templateWorkPageInfo.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns the selected page so focus lands on the visible tab. With no selection, it falls
    ''' back to the tab control.
    ''' </summary>
    Public Overrides Function GetFirstActiveControl(topControl As Forms.Control) As Forms.Control
        If _mainTabControl.SelectedTab IsNot Nothing Then
            Return _mainTabControl.SelectedTab
        Else
            Return _mainTabControl
        End If
    End Function

    ''' <summary>
    ''' Uses the same Tag test as the selection handler but repeats only the focus step. Buttons and
    ''' the ellipse are not recomputed.
    ''' </summary>
    Public Overrides Sub PageActivated()
        If _mainTabControl.SelectedTab IsNot Nothing AndAlso
           _mainTabControl.SelectedTab.Tag IsNot Nothing AndAlso
           TypeOf _mainTabControl.SelectedTab.Tag Is TabInformation Then

            Dim ti As TabInformation = CType(_mainTabControl.SelectedTab.Tag, TabInformation)
            If ti.ScrollViewer IsNot Nothing Then
                ti.ScrollViewer.Focus()
            End If
        End If
    End Sub

    Public Overrides Sub RefreshPage()
        ' Old tabs are disposed before the pages are cleared and rebuilt from the templates. The
        ' selection resets, so callers store SelectedIndex and restore it afterwards.
        ReleasePageData()

        ' Removing the pages detaches the already disposed hosts from the form. Clear removes the
        ' pages but does not dispose them.
        _mainTabControl.TabPages.Clear()

        GenerateTabPages()
    End Sub

    ''' <summary>
    ''' Rebuilds every tab exactly as RefreshPage does; the selected tab gets no separate treatment.
    ''' </summary>
    Public Overrides Sub RefreshSelectedTabPage()
        ReleasePageData()

        _mainTabControl.TabPages.Clear()

        GenerateTabPages()
    End Sub

    ''' <summary>
    ''' Setting the value rescales every TabInformation canvas currently in the tab control, and
    ''' GenerateTabPages reassigns it for new tabs. Example: 1.5 makes a canvas 600 units wide
    ''' measure 900, and the scroll extent grows to match.
    ''' </summary>
    Public Property ScaleValue() As Double
        Get
            Return _scaleValue
        End Get
        Set(value As Double)
            _scaleValue = value
            For Each tab As TabPage In _mainTabControl.TabPages
                If TypeOf tab.Tag Is TabInformation Then
                    ' A LayoutTransform, unlike a RenderTransform, also scales the canvas's
                    ' measured size, so the scroll bars cover the zoomed content.
                    CType(tab.Tag, TabInformation).Canvas.LayoutTransform = New ScaleTransform(_scaleValue, _scaleValue)
                End If
            Next
        End Set
    End Property
    ''' <summary>
    ''' 1 means unscaled. GenerateTabPages overwrites it with the main window's value on each build.
    ''' </summary>
    Protected _scaleValue As Double = 1

    ''' <summary>
    ''' One entry per tab, in the same order as _mainTabControl.TabPages, because GenerateTabPages
    ''' adds to both in one loop.
    ''' </summary>
    Public ReadOnly Property TabInformations() As List(Of TabInformation)
        Get
            Return _tabInformations
        End Get
    End Property
    Protected _tabInformations As List(Of TabInformation) = Nothing

    Public ReadOnly Property TemplateWorkPageInfo() As TemplateWorkPageInfo
        Get
            Return _templateWorkPageInfo
        End Get
    End Property
    ''' <summary>
    ''' Holds the page definitions of the current build. CanLeave reads its Key to choose which
    ''' checks to run.
    ''' </summary>
    Protected _templateWorkPageInfo As TemplateWorkPageInfo = Nothing

    ''' <summary>
    ''' Must follow ReleasePageData and TabPages.Clear, as RefreshPage does; otherwise the new pages
    ''' are added after the old ones.
    ''' </summary>
    Protected Overridable Sub GenerateTabPages()
        TabInformations.Clear()
        ' Built fresh on each call from the current document, so rebuilt tabs show the values now
        ' held in _document.
        _templateWorkPageInfo = New TemplateWorkPageInfo(_document, DisplayItemKey, ZALRETRA.TemplateWorkPageInfo.TemplateWorkPageInfoPurposeKeys.画面)

        For Each p As TemplatePageInfo In _templateWorkPageInfo.Pages
            Dim ti As New TabInformation(Me)
            ' The page joins the tab control before it is filled, so the ElementHost is already in
            ' place while WorkPageWindow lays out the items.
            _mainTabControl.TabPages.Add(ti.Tab)
            ti.Tab.Text = p.PageTitle

            ' Items are added in template order. Title rows go through InsertTitleRow with their
            ' text, and every other item goes through AddLayout with its layout.
            For Each i As TemplateItem In p.TemplateItems
                If i.Type = TemplateItem.ItemType.タイトル行 Then
                    ti.WorkPageWindow.InsertTitleRow(i.Text)
                Else
                    ti.WorkPageWindow.AddLayout(i.Layout)
                End If
            Next
            ' Called once per page, after the page's last item has been added.
            ti.WorkPageWindow.AddOutline()

            TabInformations.Add(ti)
        Next

        ' Applied after every tab exists so the setter reaches each canvas.
        ScaleValue = _root.MainWindow.ScaleValue

        If _mainTabControl.TabPages.Count > 0 Then
            ' Called directly so the buttons and the ellipse match the selected tab after every
            ' rebuild. Shown does the same for the first display.
            _mainTabControl_SelectedIndexChanged(_mainTabControl.SelectedTab, New EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Copies a construction start date between long-term application fields, then rebuilds the
    ''' tabs and returns to the same index. The wait cursor is set first and reset at the end.
    ''' </summary>
    Private Sub _ymdextendFunction_Click(sender As Object, e As EventArgs) Handles _ymdextendFunction.Click
        _root.MainWindow.Cursor = Forms.Cursors.WaitCursor

        _root.ActiveWorkPage.StorePage()

        Dim setzu As Integer = -1
        Dim targetSetzuTekiyou As Boolean = True '初期値はTrue
        ' setzu is the first representative flagged for the first face. -1 means none is flagged,
        ' which selects the single-name keys; any other value selects the two-name keys.
        If targetSetzuTekiyou = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            setzu = 1
        ElseIf targetSetzuTekiyou = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            setzu = 2
        ElseIf targetSetzuTekiyou = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            setzu = 3
        ElseIf targetSetzuTekiyou = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            setzu = 4
        ElseIf targetSetzuTekiyou = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            setzu = 5
        End If

        Dim tmpObj As Object = Nothing
        ' The direction of the copy is chosen by the button caption set in
        ' _mainTabControl_SelectedIndexChanged. A caption changed there must be changed here too,
        ' or the click does nothing.
        Select Case _ymdextendFunction.Text
            ' From 第四面 to the request. The source key follows the report style, and the target key
            ' follows the flagged representative and whether this is a change request. A Nothing
            ' source writes nothing.
            Case "認定申請書第四面より工事着手予定日を転記"
                If _document.Properties.LongTermAuthorizationReportStyle = LongTermAuthorizationReportStyleKeys.第3項 Then
                    tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.第四面_3項申請用_4_建築工事着手予定年月日)
                Else
                    tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事着手予定年月日)
                End If

                If Not IsNothing(tmpObj) Then
                    If setzu = -1 Then
                        If _document.Properties.IsModifiedLontTerm Then
                            _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.変更依頼書_一名用_h28_4建築工事着手予定年月日, CType(tmpObj, String))
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.依頼書_一名用_h28_4建築工事着手予定年月日, CType(tmpObj, String))
                        End If
                    Else
                        If _document.Properties.IsModifiedLontTerm Then
                            _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.変更依頼書_二名用_h28_4建築工事着手予定年月日, CType(tmpObj, String))
                        Else
                            _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.依頼書_二名用_h28_4建築工事着手予定年月日, CType(tmpObj, String))
                        End If
                    End If
                End If
            ' The reverse copy. It reads from the request field chosen by setzu and the change
            ' state, and writes to the 第四面 field chosen by the report style.
            Case "技術的審査依頼書より工事着手予定日を転記"
                If setzu = -1 Then
                    If _document.Properties.IsModifiedLontTerm Then
                        tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.変更依頼書_一名用_h28_4建築工事着手予定年月日)
                    Else
                        tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.依頼書_一名用_h28_4建築工事着手予定年月日)
                    End If
                Else
                    If _document.Properties.IsModifiedLontTerm Then
                        tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.変更依頼書_二名用_h28_4建築工事着手予定年月日)
                    Else
                        tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.依頼書_二名用_h28_4建築工事着手予定年月日)
                    End If
                End If
                If Not IsNothing(tmpObj) Then
                    If _document.Properties.LongTermAuthorizationReportStyle = LongTermAuthorizationReportStyleKeys.第3項 Then
                        _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_3項申請用_4_建築工事着手予定年月日, CType(tmpObj, String))
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事着手予定年月日, CType(tmpObj, String))
                    End If
                End If
            ' From the overview, the value is written only if Date.TryParse accepts the text. What
            ' is stored is the parsed Date converted back to a string, not the original overview
            ' text.
            Case "申請物件概要より工事着手予定日を転記"

                tmpObj = Nothing
                Dim tmpString1 As String = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.着手予定日)
                ' tmpObj is Nothing here, so tmpDate1 starts at Date's default value.
                Dim tmpDate1 As Date = tmpObj
                ' Parsing follows the current culture's date formats, so the same overview text
                ' can parse on one machine and fail on another.
                Dim chkflag1 As Boolean = Date.TryParse(tmpString1, tmpDate1)
                If chkflag1 Then tmpObj = tmpDate1

                If chkflag1 Then
                    If IsNothing(tmpObj) Then
                        If _document.Properties.LongTermAuthorizationReportStyle = LongTermAuthorizationReportStyleKeys.第3項 Then
                            tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.第四面_3項申請用_4_建築工事着手予定年月日)
                        Else
                            tmpObj = _document.TemplateLongTerm.GetValue(DocumentObjects.DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事着手予定年月日)
                        End If
                    End If
                End If
                ' If parsing failed, tmpObj is still Nothing, so the 第四面 field keeps its current
                ' value.
                If Not IsNothing(tmpObj) Then
                    If _document.Properties.LongTermAuthorizationReportStyle = LongTermAuthorizationReportStyleKeys.第3項 Then
                        _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_3項申請用_4_建築工事着手予定年月日, CType(tmpObj, String))
                    Else
                        _document.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事着手予定年月日, CType(tmpObj, String))
                    End If
                End If
        End Select
        Dim selectedindex As Integer = _mainTabControl.SelectedIndex

        ' The rebuild runs even when nothing was written, for example when the caption matched no
        ' case.
        RefreshPage()

        _mainTabControl.SelectedIndex = selectedindex

        _root.MainWindow.Cursor = Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then fills the issuer and representative fields for the current mode
    ''' through fpSetDai. It rebuilds the tabs only when something changed.
    ''' </summary>
    Private Sub _msgFunction1_Click(sender As Object, e As EventArgs) Handles _msgFunction1.Click
        Dim strMsg As String = "交付年月日で交付者が異なります。" & vbLf & " ※2026年8月27日以降の場合、代表者名は「山田　太郎」" & vbLf & " ※2021年8月27日以降の場合、代表者名は「佐藤　次郎」" & vbLf & " ※2021年8月26日以前の場合、代表者名は「鈴木　三郎」" & vbLf & " ※2015年8月27日以前の場合、代表者名は「高橋　四郎」" & vbLf & vbLf & "交付者を設定しますか？"
        ' The cursor reset at the end also runs when the user answers No.
        If MsgBox(strMsg, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            _root.MainWindow.Cursor = Forms.Cursors.WaitCursor
            _root.ActiveWorkPage.StorePage()
            Dim ti As TabInformation = CType(_mainTabControl.SelectedTab.Tag, TabInformation)

            Dim chkFlg As Boolean = False
            ' Each mode passes its own triples of date, issuer and representative keys. A mode or
            ' caption with no matching case writes nothing and skips the rebuild.
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.建設評価
                    ' Dispatches on the caption that spSetButton wrote. The literals here must
                    ' match the ones passed there.
                    Select Case _msgFunction1.Text
                        Case "※交付者設定"
                            If _root.ActiveDocument.Properties.IsModifiedConstruction Then
                                ' Each fpSetDai call runs on its own, so both date/issuer sets are
                                ' updated even when the first one already changed something.
                                If fpSetDai(DocumentObjects.DocumentConstructionKeys.変更_第一面一名_評価書交付年月日, DocumentObjects.DocumentConstructionKeys.変更_第一面一名_評価書交付者_上段, DocumentObjects.DocumentConstructionKeys.変更_第一面一名_評価書交付者_下段) Then
                                    chkFlg = True
                                End If
                                If fpSetDai(DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付年月日, DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付者_上段, DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付者_下段) Then
                                    chkFlg = True
                                End If
                            End If
                        Case "※1※2 交付者設定"

                            If fpSetDai(DocumentObjects.DocumentConstructionKeys.第三面_評価書交付年月日_年月日, DocumentObjects.DocumentConstructionKeys.第三面_評価書交付者_上段, DocumentObjects.DocumentConstructionKeys.第三面_評価書交付者_下段) Then
                                chkFlg = True
                            End If
                            If fpSetDai(DocumentObjects.DocumentConstructionKeys.第三面_確認済証交付年月日, DocumentObjects.DocumentConstructionKeys.第三面_確認済証交付者_上段, DocumentObjects.DocumentConstructionKeys.第三面_確認済証交付者_下段) Then
                                chkFlg = True
                            End If
                    End Select
                ' Design keys are cast to the construction enum only to fit fpSetDai's signature.
                ' fpSetDai recognises them by value and casts them back.
                Case MainWindow.OperationModeKeys.設計評価
                    If _root.ActiveDocument.Properties.IsModifiedDesign Then
                        If fpSetDai(CType(DocumentObjects.DocumentDesignKeys.設計_第一面_評価書交付年月日, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentDesignKeys.設計_第一面_評価書交付者_上段, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentDesignKeys.設計_第一面_評価書交付者_下段, DocumentObjects.DocumentConstructionKeys)) Then
                            chkFlg = True
                        End If
                        If fpSetDai(CType(DocumentObjects.DocumentDesignKeys.設計_第一面_確認済証交付年月日, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentDesignKeys.設計_第一面_確認済証交付者_上段, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentDesignKeys.設計_第一面_確認済証交付者_下段, DocumentObjects.DocumentConstructionKeys)) Then
                            chkFlg = True
                        End If
                    End If
                ' Only the change application is handled here. A first long-term application
                ' writes nothing.
                Case MainWindow.OperationModeKeys.長期優良
                    If _root.ActiveDocument.Properties.IsModifiedLontTerm Then
                        If fpSetDai(CType(DocumentObjects.DocumentLongTermKeys.長期_空白_空白_空白, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentLongTermKeys.長期_第一面_交付する場合_年月日, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentLongTermKeys.長期_第一面_交付する場合_評価書_代表者等, DocumentObjects.DocumentConstructionKeys)) Then
                            chkFlg = True
                        End If
                    End If
            End Select
            ' Rebuilds only if a value was written, and keeps the user on the same tab.
            If chkFlg Then
                Dim selectedIndex As Integer = _mainTabControl.SelectedIndex
                RefreshPage()
                _mainTabControl.SelectedIndex = selectedIndex
            End If
        End If
        _root.MainWindow.Cursor = Forms.Cursors.Default
    End Sub


    ''' <summary>
    ''' Design and long-term keys are cast to DocumentConstructionKeys so one signature serves all
    ''' three templates. The Case below picks the template by sKey1 alone, so the cast key values
    ''' must not collide across the enums, or the first matching branch reads the wrong template.
    ''' Returns True only if it wrote something.
    ''' </summary>
    Private Function fpSetDai(sKey1 As DocumentObjects.DocumentConstructionKeys, sKey2 As DocumentObjects.DocumentConstructionKeys, sKey3 As DocumentObjects.DocumentConstructionKeys) As Boolean '第一面 交付者設定  

        ' Set when either the issuer or the representative line is written, so the caller knows to
        ' rebuild the tabs.
        Dim chkFlg As Boolean = False
        ' Example: a design issue date with an empty issuer gets the configured organization name,
        ' and then the representative line is set from fpChkDai if it differs. A field with no
        ' date changes nothing, and the function returns False.
        Select Case sKey1
            Case CType(DocumentObjects.DocumentDesignKeys.設計_第一面_評価書交付年月日, DocumentObjects.DocumentConstructionKeys), CType(DocumentObjects.DocumentDesignKeys.設計_第一面_確認済証交付年月日, DocumentObjects.DocumentConstructionKeys) '設計
                ' Read through the design template after casting back, so sKey1 must be one of the
                ' two design date keys listed in this Case.
                Dim chkHiduke1 As String = _document.TemplateDesign.GetValue(CType(sKey1, DocumentObjects.DocumentDesignKeys))
                ' A date field that holds the minimum Date text counts as no date, so nothing is
                ' set.
                If IsDate(chkHiduke1) AndAlso Not chkHiduke1.Equals("0001/01/01 0:00:00") Then '交付年月日に日付が入っているか？

                    Dim tmpString1 As String = _document.TemplateDesign.GetValue(CType(sKey2, DocumentObjects.DocumentDesignKeys))
                    ' An empty issuer is filled with the configured organization name. This also
                    ' lets the representative line below be set on the same pass.
                    If tmpString1.Length = 0 Then '交付者が登録されていない（以前の申請）
                        tmpString1 = _document.Root.AppConfig.EvaluationOrganizationName
                        _document.TemplateDesign.SetValue(CType(sKey2, DocumentObjects.DocumentDesignKeys), tmpString1)
                        chkFlg = True
                    End If
                    Dim chkDai3 As String = _document.TemplateDesign.GetValue(CType(sKey3, DocumentObjects.DocumentDesignKeys))
                    ' The representative expected for this issue date, compared with the stored
                    ' text before any write.
                    Dim chkDai4 As String = fpChkDai(chkHiduke1)
                    If chkDai3.Equals(chkDai4) = False Then
                        ' The representative line is overwritten only when the issuer is the
                        ' configured organization name. A different issuer keeps whatever
                        ' representative text it has.
                        If tmpString1.Equals(_document.Root.AppConfig.EvaluationOrganizationName) Then '設定したいのは一般社団法人は登録上のは含まない
                            _document.TemplateDesign.SetValue(CType(sKey3, DocumentObjects.DocumentDesignKeys), chkDai4)
                            chkFlg = True
                        End If
                    End If
                End If
            ' Construction keys need no cast. The four date keys from the third face and from the
            ' change first face share this branch.
            Case DocumentObjects.DocumentConstructionKeys.第三面_評価書交付年月日_年月日, DocumentObjects.DocumentConstructionKeys.第三面_確認済証交付年月日, DocumentObjects.DocumentConstructionKeys.変更_第一面一名_評価書交付年月日, DocumentObjects.DocumentConstructionKeys.変更_第一面二名_評価書交付年月日 '建設
                Dim chkHiduke1 As String = _document.TemplateConstruction.GetValue(sKey1)
                If IsDate(chkHiduke1) AndAlso Not chkHiduke1.Equals("0001/01/01 0:00:00") Then '交付年月日に日付が入っているか？

                    Dim tmpString1 As String = _document.TemplateConstruction.GetValue(sKey2)
                    If tmpString1.Length = 0 Then '交付者が登録されていない（以前の申請）
                        tmpString1 = _document.Root.AppConfig.EvaluationOrganizationName
                        _document.TemplateConstruction.SetValue(sKey2, tmpString1)
                        chkFlg = True
                    End If
                    Dim chkDai3 As String = _document.TemplateConstruction.GetValue(sKey3)
                    Dim chkDai4 As String = fpChkDai(chkHiduke1)
                    If chkDai3.Equals(chkDai4) = False Then
                        If tmpString1.Equals(_document.Root.AppConfig.EvaluationOrganizationName) Then '設定したいのは一般社団法人は登録上のは含まない
                            _document.TemplateConstruction.SetValue(sKey3, chkDai4)
                            chkFlg = True
                        End If
                    End If
                End If
            ' A single first-key value selects the long-term branch. sKey2 and sKey3 are cast back
            ' to long-term keys for reading and writing.
            Case CType(DocumentObjects.DocumentLongTermKeys.長期_空白_空白_空白, DocumentObjects.DocumentConstructionKeys) '長期

                Dim chkHiduke1 As String = _document.TemplateLongTerm.GetValue(CType(sKey1, DocumentObjects.DocumentLongTermKeys))
                If IsDate(chkHiduke1) AndAlso Not chkHiduke1.Equals("0001/01/01 0:00:00") Then '交付年月日に日付が入っているか？

                    Dim tmpString1 As String = _document.TemplateLongTerm.GetValue(CType(sKey2, DocumentObjects.DocumentLongTermKeys))
                    If tmpString1.Length = 0 Then '交付者が登録されていない（以前の申請）
                        tmpString1 = _document.Root.AppConfig.EvaluationOrganizationName
                        _document.TemplateLongTerm.SetValue(CType(sKey2, DocumentObjects.DocumentLongTermKeys), tmpString1)
                        chkFlg = True
                    End If
                    Dim chkDai3 As String = _document.TemplateLongTerm.GetValue(CType(sKey3, DocumentObjects.DocumentLongTermKeys))
                    Dim chkDai4 As String = fpChkDai(chkHiduke1)
                    If chkDai3.Equals(chkDai4) = False Then
                        If tmpString1.Equals(_document.Root.AppConfig.EvaluationOrganizationName) Then '設定したいのは一般社団法人は登録上のは含まない
                            _document.TemplateLongTerm.SetValue(CType(sKey3, DocumentObjects.DocumentLongTermKeys), chkDai4)
                            chkFlg = True
                        End If
                    End If
                End If
        End Select

        Return chkFlg
    End Function
    ''' <summary>
    ''' Picks the representative line from the issue date. The comparisons are on strings, not dates
    ''' (Option Compare Text), so the order is right only when sText is year first with a
    ''' zero-padded month and day. The first cutoff it falls below wins. Any later date, or text
    ''' that is not a date, gets the value set in ret.
    ''' </summary>
    Private Function fpChkDai(sText As String) As String '年月日からテキスト変換
        ' Default for the latest period, and for any text that IsDate rejects.
        Dim ret As String = "代表取締役　山田　太郎" '現在
        If IsDate(sText) Then
            ' Returns as soon as one cutoff matches. The cutoffs are tested from earliest to
            ' latest, so each date gets the earliest period that it falls before.
            Dim targetToki = True
            ' targetToki is True, so each test reduces to the bracketed comparison.
            If targetToki = (sText < "2015/08/28") Then
                Return "代表取締役　高橋　四郎"
            ElseIf targetToki = (sText < "2021/08/27") Then
                Return "代表取締役　鈴木　三郎"
            ElseIf targetToki = (sText < "2026/08/27") Then
                Return "代表取締役　佐藤　次郎"
            End If
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Shows a fixed notice about power-of-attorney letters and reads or writes no document data.
    ''' The selection handler shows this button only on the power-of-attorney tabs.
    ''' </summary>
    Private Sub _msgFunction2_Click(sender As Object, e As EventArgs) Handles _msgFunction2.Click
        Dim msg As String = "委任状の作成について" & vbLf & vbLf & "・委任状は、必ず、委任者（建築主等）本人の意思に基づいて作成してください。" & vbLf & "・委任状の記載事項に関して、委任先（代理者）及び委任者（建築主等）の間で生じたトラブルについて、弊社はその責を負わないことをご了承ください。"

        Forms.MessageBox.Show(msg, "委任状作成上のご注意事項", Forms.MessageBoxButtons.OK, Forms.MessageBoxIcon.Information)

    End Sub
End Class
End Namespace

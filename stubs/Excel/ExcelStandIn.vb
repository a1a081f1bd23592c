' Excel の代わり(stand-in)。
' Excel は外部のホストプログラムなので、ここには Izumi.ExcelLateBinding が遅延バインディングで呼ぶ
' メンバーだけを置き、ブックの実際の読み書き(開く、セル値と行の高さ、行・シートのコピー、
' シートの削除と名前変更、ページ設定、条件付き書式、保存)は EPPlus が行う。
' CreateObject("Excel.Application") は ProgId からこのクラスを見つける(プログラムのフォルダーにある dll)。
Option Strict Off

Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices
Imports OfficeOpenXml
Imports OfficeOpenXml.ConditionalFormatting
Imports OfficeOpenXml.ConditionalFormatting.Contracts
Imports OfficeOpenXml.Style

Namespace ExcelStandIn

    <ProgId("Excel.Application")>
    Public Class Application
        ''' <summary>
        ''' DisplayAlerts and ScreenUpdating are only stored in this stub; nothing reads them. In
        ''' Excel, DisplayAlerts = False suppresses prompts such as save or delete confirmations.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True

        Public ReadOnly Property Version As String
            Get
                ' Always reports "16.0" in this stub, whatever is installed. Excel reports its own
                ' version.
                Return "16.0"
            End Get
        End Property

        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>開いているブックを保存せずに閉じる。</summary>
        Public Sub Quit()
            For Each book As Workbook In Workbooks.OpenBooks.ToList()
                book.Close(False)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly OpenBooks As New List(Of Workbook)

        Public Function Open(ByVal Filename As String) As Workbook
            ' In EPPlus, a FileInfo for a file that does not exist gives a new empty package
            ' instead of an error. Excel's Workbooks.Open fails on a missing file.
            Dim book As New Workbook(Me, New ExcelPackage(New FileInfo(Filename)))
            OpenBooks.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _owner As Workbooks
        Friend ReadOnly Package As ExcelPackage

        Friend Sub New(ByVal owner As Workbooks, ByVal package As ExcelPackage)
            _owner = owner
            Me.Package = package
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Public Sub Save()
            Package.Save()
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            If _owner.OpenBooks.Remove(Me) Then
                ' With SaveChanges omitted, this stub closes without saving and without asking.
                ' Excel prompts to save a changed workbook unless alerts are off.
                If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Package.Save()
                Package.Dispose()
            End If
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _book As Workbook

        Friend Sub New(ByVal book As Workbook)
            _book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _book.Package.Workbook.Worksheets.Count
            End Get
        End Property

        ''' <summary>Excel と同じく 1 から数えた位置、またはシート名(大文字小文字を区別しない)。</summary>
        Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                Dim all As List(Of ExcelWorksheet) = _book.Package.Workbook.Worksheets.ToList()
                If TypeOf Index Is String Then
                    Dim found As ExcelWorksheet = all.FirstOrDefault(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If found Is Nothing Then Throw New COMException("Sheet not found: " & CStr(Index))
                    Return New Worksheet(_book, found)
                End If
                ' A position past the last sheet throws the list's ArgumentOutOfRangeException
                ' here. Excel raises a COMException ("subscript out of range").
                Return New Worksheet(_book, all(CInt(Index) - 1))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _book As Workbook
        Friend ReadOnly Sheet As ExcelWorksheet

        Friend Sub New(ByVal book As Workbook, ByVal sheet As ExcelWorksheet)
            _book = book
            Me.Sheet = sheet
        End Sub

        Public Property Name As String
            Get
                Return Sheet.Name
            End Get
            Set(ByVal value As String)
                Sheet.Name = value
            End Set
        End Property

        ''' <summary>値か書式のあるセルを囲む範囲(空のシートは A1)。</summary>
        Public ReadOnly Property UsedRange As CellRange
            Get
                Dim d As ExcelAddressBase = Sheet.Dimension
                If d Is Nothing Then Return New CellRange(Me, 1, 1, 1, 1, False)
                Return New CellRange(Me, d.Start.Row, d.Start.Column, d.End.Row, d.End.Column, False)
            End Get
        End Property

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(Sheet)
            End Get
        End Property

        ''' <summary>行番号、または "5:10" の形の行全体。</summary>
        Public ReadOnly Property Rows(ByVal Index As Object) As CellRange
            Get
                Dim parts() As String = CStr(Index).Split(":"c)
                Return New CellRange(Me, CInt(parts(0)), 1, CInt(parts(parts.Length - 1)), ExcelPackage.MaxColumns, True)
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As CellRange
            Get
                Return New CellRange(Me, RowIndex, ColumnIndex, RowIndex, ColumnIndex, False)
            End Get
        End Property

        ''' <summary>2 つのセルを囲む範囲。</summary>
        Public ReadOnly Property Range(ByVal Cell1 As CellRange, ByVal Cell2 As CellRange) As CellRange
            Get
                Return New CellRange(Me, Math.Min(Cell1.Row1, Cell2.Row1), Math.Min(Cell1.Col1, Cell2.Col1),
                                     Math.Max(Cell1.Row2, Cell2.Row2), Math.Max(Cell1.Col2, Cell2.Col2), False)
            End Get
        End Property

        Public Sub Activate()
            Dim all As List(Of ExcelWorksheet) = _book.Package.Workbook.Worksheets.ToList()
            For Each s As ExcelWorksheet In all
                s.View.TabSelected = (s Is Sheet)
            Next
            _book.Package.Workbook.View.ActiveTab = all.IndexOf(Sheet)
        End Sub

        Public Sub Delete()
            _book.Package.Workbook.Worksheets.Delete(Sheet)
        End Sub

        Public Sub Protect()
            Sheet.Protection.IsProtected = True
        End Sub

        ''' <summary>Excel と同じく "名前 (2)" の名前で Before の前か After の後ろにコピーする。</summary>
        Public Sub Copy(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing)
            Dim sheets As ExcelWorksheets = _book.Package.Workbook.Worksheets
            Dim n As Integer = 2
            While sheets.Any(Function(s) String.Equals(s.Name, Sheet.Name & " (" & n & ")", StringComparison.OrdinalIgnoreCase))
                n += 1
            End While
            Dim copied As ExcelWorksheet = sheets.Add(Sheet.Name & " (" & n & ")", Sheet)
            ' With neither Before nor After, this stub appends the copy to the end of the same
            ' workbook. Excel instead puts the copy in a new workbook.
            If Before IsNot Nothing Then
                sheets.MoveBefore(copied.Name, DirectCast(Before, Worksheet).Name)
            ElseIf After IsNot Nothing Then
                sheets.MoveAfter(copied.Name, DirectCast(After, Worksheet).Name)
            End If
        End Sub
    End Class

    ''' <summary>行・列番号(1から)で囲む範囲。EntireRows は行全体。</summary>
    Public Class CellRange
        Friend ReadOnly Owner As Worksheet
        Friend ReadOnly Row1 As Integer, Col1 As Integer, Row2 As Integer, Col2 As Integer
        Friend ReadOnly EntireRows As Boolean

        Friend Sub New(ByVal owner As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, ByVal entireRows As Boolean)
            Me.Owner = owner
            Me.Row1 = row1 : Me.Col1 = col1 : Me.Row2 = row2 : Me.Col2 = col2
            Me.EntireRows = entireRows
        End Sub

        Private ReadOnly Property Sheet As ExcelWorksheet
            Get
                Return Owner.Sheet
            End Get
        End Property

        Private ReadOnly Property Address As ExcelAddress
            Get
                Return New ExcelAddress(Row1, Col1, Row2, Col2)
            End Get
        End Property

        ''' <summary>複数セルは 1 から始まる Object(,)、1 セルはその値。空のセルは Nothing。</summary>
        Public Property Value As Object
            Get
                If Row1 = Row2 AndAlso Col1 = Col2 Then Return Sheet.Cells(Row1, Col1).Value
                Dim values As Array = Array.CreateInstance(GetType(Object), New Integer() {Row2 - Row1 + 1, Col2 - Col1 + 1}, New Integer() {1, 1})
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        values.SetValue(Sheet.Cells(r, c).Value, r - Row1 + 1, c - Col1 + 1)
                    Next
                Next
                Return values
            End Get
            Set(ByVal value As Object)
                Dim values As Array = TryCast(value, Array)
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        Dim v As Object = value
                        If values IsNot Nothing Then
                            Dim i As Integer = values.GetLowerBound(0) + r - Row1
                            Dim j As Integer = values.GetLowerBound(1) + c - Col1
                            ' Cells outside the bounds of the assigned array are left unchanged
                            ' here. Excel fills those cells with #N/A.
                            If i > values.GetUpperBound(0) OrElse j > values.GetUpperBound(1) Then Continue For
                            v = values.GetValue(i, j)
                        End If
                        ' Excel と同じく "" は空のセルにする
                        If TypeOf v Is String AndAlso CStr(v).Length = 0 Then v = Nothing
                        Sheet.Cells(r, c).Value = v
                    Next
                Next
            End Set
        End Property

        ''' <summary>行の高さの合計(ポイント)。</summary>
        Public ReadOnly Property Height As Double
            Get
                Dim total As Double = 0
                For r As Integer = Row1 To Row2
                    total += Sheet.Row(r).Height
                Next
                Return total
            End Get
        End Property

        ''' <summary>-4135 (xlPageBreakManual) で範囲の上に改ページ、-4142 (xlPageBreakNone) で解除。</summary>
        Public Property PageBreak As Integer
            Get
                If Row1 > 1 AndAlso Sheet.Row(Row1 - 1).PageBreak Then Return -4135
                Return -4142
            End Get
            Set(ByVal value As Integer)
                If Row1 > 1 Then Sheet.Row(Row1 - 1).PageBreak = (value = -4135)
            End Set
        End Property

        Public ReadOnly Property FormatConditions As FormatConditions
            Get
                Return New FormatConditions(Sheet, Address)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Sheet.Cells(Row1, Col1, Row2, Col2))
            End Get
        End Property

        ''' <summary>範囲内の Index 行目(1から)。</summary>
        Public ReadOnly Property Rows(ByVal Index As Integer) As CellRange
            Get
                Return New CellRange(Owner, Row1 + Index - 1, Col1, Row1 + Index - 1, Col2, EntireRows)
            End Get
        End Property

        ''' <summary>
        ''' Destination の左上から値・書式・結合・条件付き書式を貼り付ける。行全体のコピーでは行の高さも写す。
        ''' </summary>
        Public Sub Copy(ByVal Destination As Object)
            Dim dest As CellRange = DirectCast(Destination, CellRange)
            Dim lastCol As Integer = Col2
            If EntireRows Then
                If Sheet.Dimension Is Nothing Then Exit Sub
                lastCol = Sheet.Dimension.End.Column
            End If
            Dim rowOffset As Integer = dest.Row1 - Row1
            Dim colOffset As Integer = dest.Col1 - Col1
            Sheet.Cells(Row1, Col1, Row2, lastCol).Copy(dest.Sheet.Cells(dest.Row1, dest.Col1))
            If EntireRows Then
                For r As Integer = Row1 To Row2
                    If Sheet.Row(r).CustomHeight Then dest.Sheet.Row(r + rowOffset).Height = Sheet.Row(r).Height
                Next
            End If
            ' Only expression rules are copied, and only their formula, fill background colour and
            ' font colour. Excel copies every kind of conditional format with its full formatting.
            For Each rule As IExcelConditionalFormattingRule In Sheet.ConditionalFormatting.ToList()
                Dim source As IExcelConditionalFormattingExpression = TryCast(rule, IExcelConditionalFormattingExpression)
                Dim part As ExcelAddress = Intersect(rule.Address, Row1, Col1, Row2, lastCol)
                If source Is Nothing OrElse part Is Nothing Then Continue For
                Dim added As IExcelConditionalFormattingExpression = dest.Sheet.ConditionalFormatting.AddExpression(
                    New ExcelAddress(part.Start.Row + rowOffset, part.Start.Column + colOffset, part.End.Row + rowOffset, part.End.Column + colOffset))
                added.Formula = source.Formula
                If source.Style.Fill.BackgroundColor.Color.HasValue Then
                    added.Style.Fill.PatternType = ExcelFillStyle.Solid
                    added.Style.Fill.BackgroundColor.Color = source.Style.Fill.BackgroundColor.Color
                End If
                If source.Style.Font.Color.Color.HasValue Then added.Style.Font.Color.Color = source.Style.Font.Color.Color
            Next
        End Sub

        ''' <summary>address と範囲の重なり(無ければ Nothing)。</summary>
        Friend Shared Function Intersect(ByVal address As ExcelAddress, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer) As ExcelAddress
            Dim r1 As Integer = Math.Max(address.Start.Row, row1), c1 As Integer = Math.Max(address.Start.Column, col1)
            Dim r2 As Integer = Math.Min(address.End.Row, row2), c2 As Integer = Math.Min(address.End.Column, col2)
            If r1 > r2 OrElse c1 > c2 Then Return Nothing
            Return New ExcelAddress(r1, c1, r2, c2)
        End Function
    End Class

    Public Class PageSetup
        Private ReadOnly _sheet As ExcelWorksheet

        Friend Sub New(ByVal sheet As ExcelWorksheet)
            _sheet = sheet
        End Sub

        ''' <summary>"A1:AD200" の形。"" で解除。</summary>
        Public Property PrintArea As String
            Get
                If _sheet.PrinterSettings.PrintArea Is Nothing Then Return ""
                Return _sheet.PrinterSettings.PrintArea.Address
            End Get
            Set(ByVal value As String)
                If String.IsNullOrEmpty(value) Then
                    _sheet.PrinterSettings.PrintArea = Nothing
                Else
                    _sheet.PrinterSettings.PrintArea = _sheet.Cells(value)
                End If
            End Set
        End Property

        Public Property LeftFooter As String
            Get
                Return _sheet.HeaderFooter.OddFooter.LeftAlignedText
            End Get
            Set(ByVal value As String)
                _sheet.HeaderFooter.OddFooter.LeftAlignedText = value
            End Set
        End Property

        Public Property CenterFooter As String
            Get
                Return _sheet.HeaderFooter.OddFooter.CenteredText
            End Get
            Set(ByVal value As String)
                _sheet.HeaderFooter.OddFooter.CenteredText = value
            End Set
        End Property

        Public Property RightFooter As String
            Get
                Return _sheet.HeaderFooter.OddFooter.RightAlignedText
            End Get
            Set(ByVal value As String)
                _sheet.HeaderFooter.OddFooter.RightAlignedText = value
            End Set
        End Property

        ' Excel の余白はポイント、EPPlus はインチ
        Public Property TopMargin As Double
            Get
                Return _sheet.PrinterSettings.TopMargin * 72
            End Get
            Set(ByVal value As Double)
                _sheet.PrinterSettings.TopMargin = CDec(value / 72)
            End Set
        End Property

        Public Property BottomMargin As Double
            Get
                Return _sheet.PrinterSettings.BottomMargin * 72
            End Get
            Set(ByVal value As Double)
                _sheet.PrinterSettings.BottomMargin = CDec(value / 72)
            End Set
        End Property

        Public Property LeftMargin As Double
            Get
                Return _sheet.PrinterSettings.LeftMargin * 72
            End Get
            Set(ByVal value As Double)
                _sheet.PrinterSettings.LeftMargin = CDec(value / 72)
            End Set
        End Property

        Public Property RightMargin As Double
            Get
                Return _sheet.PrinterSettings.RightMargin * 72
            End Get
            Set(ByVal value As Double)
                _sheet.PrinterSettings.RightMargin = CDec(value / 72)
            End Set
        End Property
    End Class

    ''' <summary>範囲に掛かる条件付き書式(優先順位順)。</summary>
    Public Class FormatConditions
        Private ReadOnly _sheet As ExcelWorksheet
        Private ReadOnly _address As ExcelAddress

        Friend Sub New(ByVal sheet As ExcelWorksheet, ByVal address As ExcelAddress)
            _sheet = sheet
            _address = address
        End Sub

        Private Function Rules() As List(Of IExcelConditionalFormattingRule)
            Return _sheet.ConditionalFormatting.Where(Function(r) CellRange.Intersect(r.Address, _address.Start.Row, _address.Start.Column, _address.End.Row, _address.End.Column) IsNot Nothing) _
                .OrderBy(Function(r) r.Priority).ToList()
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Rules().Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal Index As Integer) As FormatCondition
            Get
                Return New FormatCondition(_sheet, Rules()(Index - 1))
            End Get
        End Property

        Public Sub Delete()
            For Each rule As IExcelConditionalFormattingRule In Rules()
                _sheet.ConditionalFormatting.Remove(rule)
            Next
        End Sub
    End Class

    Public Class FormatCondition
        Private ReadOnly _sheet As ExcelWorksheet
        Private ReadOnly _rule As IExcelConditionalFormattingRule

        Friend Sub New(ByVal sheet As ExcelWorksheet, ByVal rule As IExcelConditionalFormattingRule)
            _sheet = sheet
            _rule = rule
        End Sub

        ''' <summary>2 (xlExpression) は数式、1 (xlCellValue) はセルの値による条件。</summary>
        Public ReadOnly Property Type As Integer
            Get
                If TypeOf _rule Is IExcelConditionalFormattingExpression Then Return 2
                ' Every rule that is not an expression reports 1 here. Excel also has other types,
                ' such as colour scales, data bars and icon sets.
                Return 1
            End Get
        End Property

        ''' <summary>Excel と同じく "=" で始まる数式。</summary>
        Public ReadOnly Property Formula1 As String
            Get
                Dim withFormula As IExcelConditionalFormattingWithFormula = TryCast(_rule, IExcelConditionalFormattingWithFormula)
                If withFormula Is Nothing Then Return ""
                Return "=" & withFormula.Formula
            End Get
        End Property

        ''' <summary>数式の条件(xlExpression)の数式を置き換える。</summary>
        Public Sub Modify(ByVal Type As Integer, Optional ByVal [Operator] As Object = Nothing, Optional ByVal Formula1 As Object = Nothing, Optional ByVal Formula2 As Object = Nothing)
            Dim expression As IExcelConditionalFormattingExpression = TryCast(_rule, IExcelConditionalFormattingExpression)
            ' This stub can only replace the formula of an expression rule, and it ignores
            ' Operator and Formula2. Excel's Modify also changes the type, operator and second
            ' formula of other conditions.
            If Type <> 2 OrElse expression Is Nothing Then Throw New NotSupportedException("Only expression conditions can be modified.")
            expression.Formula = CStr(Formula1).TrimStart("="c)
        End Sub
    End Class

    Public Class Interior
        Private ReadOnly _cells As ExcelRange

        Friend Sub New(ByVal cells As ExcelRange)
            _cells = cells
        End Sub

        ''' <summary>OLE カラー(Excel の Color と同じ)。</summary>
        Public WriteOnly Property Color As Integer
            Set(ByVal value As Integer)
                ' Color is write-only in this stub. In Excel, Interior.Color can also be read
                ' back.
                _cells.Style.Fill.PatternType = ExcelFillStyle.Solid
                _cells.Style.Fill.BackgroundColor.SetColor(ColorTranslator.FromOle(value))
            End Set
        End Property
    End Class

End Namespace

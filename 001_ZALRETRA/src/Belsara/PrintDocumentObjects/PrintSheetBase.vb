' Base for one printable sheet: a subclass names its workbook sheet and writes into it when
' PrintDocumentBase.UpdateWorkSheets passes it the matching worksheet. The base UpdateWorkSheet
' applies the owning document's margins. Helpers split text into a fixed number of parts and
' recolour a range while swapping filled check marks for empty ones. Option Strict is on, so
' values read from Excel need explicit conversion.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off
Namespace Belsara.PrintDocumentObjects

    <Serializable()>
    Public MustInherit Class PrintSheetBase
        Implements IDisposable

        Public Const CellKeyHeader As String = "#"
        Public Const LongTermHeaderPos As Integer = 1
        Public Const LongTermJudgeInput As Integer = 99999

        Public MustOverride ReadOnly Property BookBase As PrintDocumentBase

        ''' <summary>
        ''' Must match a sheet name in the template: it selects the worksheet to update and decides
        ''' which sheets survive the cleanup in CreateFile.
        ''' </summary>
        Public MustOverride ReadOnly Property SheetName As String

        'バージョンごとにシートに入力する値を変更する場合に用いる
        Protected _sheetVersion As String = ""

        ''' <summary>
        ''' Reads printDocument.Document at once, so that document's owner collection must already
        ''' be set.
        ''' </summary>
        Public Sub New(printDocument As PrintDocumentBase, pageNumber As PageNumber)
            _printDocument = printDocument
            _document = printDocument.Document
            _pageNumber = pageNumber
        End Sub

        Protected _disposed As Boolean = False

        Protected _printDocument As PrintDocumentBase = Nothing
        Protected _document As DocumentObjects.Document = Nothing



        Protected _pageNumber As PageNumber = Nothing

        ''' <summary>
        ''' Label made of a fixed title and a counter that starts at 1 unless given; e.g. title "P",
        ''' start 3, then IncrementNumber(2), gives Text "P5".
        ''' </summary>
        Public Class PageNumber
            Private _title As String = Nothing
            Private _number As Integer = 0
            Public Sub New()
                MyClass.New("", 1)
            End Sub
            Public Sub New(title As String)
                MyClass.New(title, 1)
            End Sub
            Public Sub New(title As String, startNumber As Integer)
                _title = title
                _number = startNumber
            End Sub
            Public ReadOnly Property Text As String
                Get
                    Return _title & _number.ToString
                End Get
            End Property
            ''' <summary>
            ''' Returns the default object text, not the label; use Text for the label.
            ''' </summary>
            Public Overrides Function ToString() As String
                Return MyBase.ToString()
            End Function

            Public Sub IncrementNumber()
                _number += 1
            End Sub

            Public Sub IncrementNumber(addCount As Integer)
                _number += addCount
            End Sub
        End Class

        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
        ' This Protected method is called by other Dispose methods.
        ' The disposing parameter should be false when called from a finalizer
        ' and is true when called from the public Dispose methods.
        Protected Overridable Overloads Sub Dispose(disposing As Boolean)
            ' Later calls do nothing; disposal only drops the two document references.
            If _disposed Then
                Exit Sub
            End If

            _printDocument = Nothing
            _document = Nothing

            _disposed = True

        End Sub


        ''' <summary>
        ''' For a positive count, returns exactly maxSeparation strings, padding with empty ones,
        ''' and joins extra pieces onto the last slot without the separator. Example: "a|b|c" on "|"
        ''' with 2 gives {"a", "bc"}; with 4 gives {"a", "b", "c", ""}. A count of zero or less
        ''' returns Nothing.
        ''' </summary>
        Public Function SeparateTextArray(baseText As String _
                                          , maxSeparation As Integer _
                                          , Optional separateString As String = vbNewLine) As String()
            '-------------------------------------------------
            '対象を指定の数まで分割する
            '-------------------------------------------------
            If maxSeparation <= 0 Then Return Nothing

            ' Limit -1 keeps every piece; CompareMethod.Text matches the separator
            ' case-insensitively.
            Dim splitArray() As String = Split(baseText, separateString, -1, CompareMethod.Text)
            Dim resultArray() As String = New String(maxSeparation - 1) {}

            For separateIndex As Integer = 0 To maxSeparation - 1
                If UBound(splitArray) < separateIndex Then
                    resultArray(separateIndex) = ""
                Else
                    resultArray(separateIndex) = splitArray(separateIndex)
                End If
            Next

            '分割数が設定数を超えている場合は、設定数にて全てが分割されているものとする
            If UBound(splitArray) > maxSeparation - 1 Then
                Dim splitText As String = resultArray(maxSeparation - 1)
                For restIndex As Integer = maxSeparation To UBound(splitArray)
                    splitText = splitText & splitArray(restIndex)
                Next
                resultArray(maxSeparation - 1) = splitText
            End If

            Return resultArray

        End Function

        ''' <summary>
        ''' Copies the four margins from the owning document into the page setup, then disposes the
        ''' PageSetup wrapper.
        ''' </summary>
        Public Overridable Sub UpdateWorkSheet(workSheet As Izumi.ExcelLateBinding.WorkSheet)
            With workSheet.PageSetup
                '余白の設定
                .TopMargin = _printDocument.MarginTop
                .BottomMargin = _printDocument.MarginBottom
                .LeftMargin = _printDocument.MarginLeft
                .RightMargin = _printDocument.MarginRight
                .Dispose()
            End With
        End Sub

        ''' <summary>
        ''' Colours the whole range, then reads all values, turns each cell that is exactly "■" into
        ''' "□", and writes the block back.
        ''' </summary>
        Public Sub CellColorPaint(target As Izumi.ExcelLateBinding.Range, setColor As System.Drawing.Color)
            'backed color changed 
            With target.Interior
                .Color = setColor
                .Dispose()
            End With

            'Marking
            Dim cellValues(,) As Object = CType(target.Value, Object(,))

            ' Excel returns a multi-cell range value as a 1-based two-dimensional array, so
            ' indices run from 1 to each length.
            For rowIndex As Integer = 1 To cellValues.GetLength(0)
                For columnIndex As Integer = 1 To cellValues.GetLength(1)
                    If Not cellValues(rowIndex, columnIndex) Is Nothing AndAlso cellValues(rowIndex, columnIndex).ToString = "■" Then
                        cellValues.SetValue("□", rowIndex, columnIndex)
                    End If
                Next
            Next
            ' One assignment writes every cell back, unchanged cells included.
            target.Value = cellValues
        End Sub

    End Class

End Namespace

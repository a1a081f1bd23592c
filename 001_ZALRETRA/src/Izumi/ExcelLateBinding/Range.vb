Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class Range
        Inherits ExcelObjectBase

        ''' <summary>
        ''' These are Excel's own page-break constants, passed as integers.
        ''' </summary>
        Public Enum XlPageBreak
            xlPageBreakAutomatic = -4105
            xlPageBreakManual = -4135
            xlPageBreakNone = -4142
        End Enum

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        ''' <summary>複数セルでは 1 から始まる Object(,)、1 セルでは値そのもの。</summary>
        Public Property Value As Object
            Get
                ' Reading a multi-cell range returns the whole block in one call.
                Return _excelObject.Value
            End Get
            Set(ByVal value As Object)
                ' Assigning a 2-D array to a range of the same shape writes every cell in one
                ' call.
                _excelObject.Value = value
            End Set
        End Property

        ''' <summary>範囲の高さ(ポイント)。</summary>
        Public ReadOnly Property Height As Single
            Get
                ' This is converted to Single from the value Excel returns.
                Return CSng(_excelObject.Height)
            End Get
        End Property

        ''' <summary>範囲の上に入る改ページ。</summary>
        Public Property PageBreak As XlPageBreak
            Get
                Return CType(CInt(_excelObject.PageBreak), XlPageBreak)
            End Get
            Set(ByVal value As XlPageBreak)
                ' Setting xlPageBreakManual on a row puts a manual break above it, and
                ' xlPageBreakNone removes it.
                _excelObject.PageBreak = CInt(value)
            End Set
        End Property

        Public ReadOnly Property FormatConditions As FormatConditions
            Get
                ' Each access returns a new wrapper around the range's conditional formats.
                Return New FormatConditions(_excelObject.FormatConditions)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(_excelObject.Interior)
            End Get
        End Property

        ''' <summary>範囲内の行番号(1から)の行。</summary>
        Public Function Rows(ByVal row As Integer) As Range
            ' The row number is relative to this range, so Rows(1) is the range's first row, not
            ' sheet row 1.
            Return New Range(_excelObject.Rows(row))
        End Function

        ''' <summary>destination の左上を先頭に書式ごと貼り付ける。</summary>
        Public Sub Copy(ByVal destination As Range)
            ' The destination's underlying Excel object is passed, so Excel pastes with its
            ' top-left cell as the anchor.
            _excelObject.Copy(destination.ExcelObject)
        End Sub

    End Class

End Namespace

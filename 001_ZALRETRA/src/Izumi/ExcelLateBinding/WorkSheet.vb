Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class WorkSheet
        Inherits ExcelObjectBase

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        Public Property Name As String
            Get
                ' CStr converts whatever the late-bound Name returns into a String.
                Return CStr(_excelObject.Name)
            End Get
            Set(ByVal value As String)
                _excelObject.Name = value
            End Set
        End Property

        Public ReadOnly Property UsedRange As Range
            Get
                ' Each read creates a new Range wrapper around the sheet's current used range.
                Return New Range(_excelObject.UsedRange)
            End Get
        End Property

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(_excelObject.PageSetup)
            End Get
        End Property

        ''' <summary>行番号(1から)の行全体。</summary>
        Public Function Rows(ByVal row As Integer) As Range
            ' A numeric row selects one whole row, so Rows(3) gives the third row.
            Return New Range(_excelObject.Rows(row))
        End Function

        ''' <summary>startRow 行から endRow 行までの行全体。</summary>
        Public Function Rows(ByVal startRow As Integer, ByVal endRow As Integer) As Range
            ' The address is built as text: startRow 2 and endRow 5 give "2:5", which covers rows
            ' 2 through 5 inclusive.
            Return New Range(_excelObject.Rows(startRow & ":" & endRow))
        End Function

        ''' <summary>行・列番号(1から)で囲む範囲。</summary>
        Public Function Range(ByVal startRow As Integer, ByVal startColumn As Integer, ByVal endRow As Integer, ByVal endColumn As Integer) As Range
            ' The two Cells calls give the corner cells, and Range spans the rectangle between
            ' them; (1, 1, 3, 2) covers three rows by two columns.
            Return New Range(_excelObject.Range(_excelObject.Cells(startRow, startColumn), _excelObject.Cells(endRow, endColumn)))
        End Function

        Public Sub Activate()
            _excelObject.Activate()
        End Sub

        Public Sub Delete()
            _excelObject.Delete()
        End Sub

        Public Sub Protect()
            _excelObject.Protect()
        End Sub

        ''' <summary>このシートを sheet の前または後ろにコピーする。</summary>
        Public Sub Copy(ByVal sheet As WorkSheet, ByVal position As SheetPosition)
            ' Only Before takes this branch, and every other position value copies after the
            ' sheet.
            If position = SheetPosition.Before Then
                ' Named arguments choose the Before or After parameter of the late-bound Copy, and
                ' sheet.ExcelObject supplies the underlying target sheet.
                _excelObject.Copy(Before:=sheet.ExcelObject)
            Else
                _excelObject.Copy(After:=sheet.ExcelObject)
            End If
        End Sub

    End Class

End Namespace

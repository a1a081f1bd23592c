Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class WorkSheets
        Inherits ExcelObjectBase

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return CInt(_excelObject.Count)
            End Get
        End Property

        ''' <summary>0 から数えた位置のシート。</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As WorkSheet
            Get
                ' Adds one because the underlying Item counts from 1, so index 0 returns the first
                ' sheet.
                Return New WorkSheet(_excelObject.Item(index + 1))
            End Get
        End Property

        ''' <summary>名前のシート。無い場合は Nothing。</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As WorkSheet
            Get
                Dim sheet As Object = Nothing
                ' Any exception from the lookup, not only a missing name, is caught and turned
                ' into Nothing.
                Try
                    sheet = _excelObject.Item(name)
                Catch ex As Exception
                    Return Nothing
                End Try
                ' A wrapper is created only when the lookup did not throw.
                Return New WorkSheet(sheet)
            End Get
        End Property

    End Class

End Namespace

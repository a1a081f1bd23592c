Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class WorkBooks
        Inherits ExcelObjectBase

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        Public Function Open(ByVal fileName As String) As WorkBook
            ' The object returned by the late-bound Open is wrapped in a new WorkBook, which
            ' callers release with WorkBook.Close.
            Return New WorkBook(_excelObject.Open(fileName))
        End Function

    End Class

End Namespace

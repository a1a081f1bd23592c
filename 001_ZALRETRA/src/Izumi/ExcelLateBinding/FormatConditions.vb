Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class FormatConditions
        Inherits ExcelObjectBase

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                ' The count is read from Excel on every access.
                Return CInt(_excelObject.Count)
            End Get
        End Property

        ''' <summary>0 から数えた位置の条件付き書式。</summary>
        Public ReadOnly Property Item(ByVal index As Integer) As FormatCondition
            Get
                ' Excel collections are 1-based, so Item(0) returns Excel's item 1. Every call
                ' creates a new wrapper.
                Return New FormatCondition(_excelObject.Item(index + 1))
            End Get
        End Property

        ''' <summary>範囲の条件付き書式をすべて削除する。</summary>
        Public Sub Delete()
            ' This acts on the whole collection held by this wrapper.
            _excelObject.Delete()
        End Sub

    End Class

End Namespace

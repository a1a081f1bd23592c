Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class FormatCondition
        Inherits ExcelObjectBase

        ''' <summary>
        ''' These values are Excel's own constants for a cell-value condition and a formula
        ''' condition, passed to and from Excel as integers.
        ''' </summary>
        Public Enum XlFormatConditionType
            xlCellValue = 1
            xlExpression = 2
        End Enum

        ''' <summary>
        ''' Instances are created only inside this assembly, by FormatConditions.Item.
        ''' </summary>
        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        Public ReadOnly Property Type As XlFormatConditionType
            Get
                Return CType(CInt(_excelObject.Type), XlFormatConditionType)
            End Get
        End Property

        Public ReadOnly Property Formula1 As String
            Get
                Return CStr(_excelObject.Formula1)
            End Get
        End Property

        Public Sub Modify(ByVal type As XlFormatConditionType, ByVal formula1 As String)
            ' The named arguments go through late binding to Excel's Modify method, which replaces
            ' the condition's type and first formula in place.
            _excelObject.Modify(Type:=CInt(type), Formula1:=formula1)
        End Sub

    End Class

End Namespace

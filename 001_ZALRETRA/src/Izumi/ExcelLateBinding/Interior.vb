Option Strict Off

Imports System.Drawing

Namespace Izumi.ExcelLateBinding

    Public Class Interior
        Inherits ExcelObjectBase

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        ''' <summary>塗りつぶしの色(Excel には OLE カラーで渡す)。</summary>
        Public WriteOnly Property Color As Color
            Set(ByVal value As Color)
                ' ToOle produces the BGR integer that Excel expects; for example, pure red becomes
                ' 255.
                _excelObject.Color = ColorTranslator.ToOle(value)
            End Set
        End Property

    End Class

End Namespace

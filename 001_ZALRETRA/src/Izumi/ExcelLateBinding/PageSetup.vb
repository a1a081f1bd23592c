Option Strict Off

Namespace Izumi.ExcelLateBinding

    Public Class PageSetup
        Inherits ExcelObjectBase

        ''' <summary>
        ''' Instances are only created inside this assembly from the underlying PageSetup object.
        ''' </summary>
        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        ''' <summary>"A1:AD200" の形式。"" で解除。</summary>
        Public Property PrintArea As String
            Get
                ' Each get or set is a separate call into Excel, and nothing is cached here.
                Return CStr(_excelObject.PrintArea)
            End Get
            Set(ByVal value As String)
                _excelObject.PrintArea = value
            End Set
        End Property

        Public Property LeftFooter As String
            Get
                ' Footer strings go to Excel unchanged, so Excel's own & codes inside them, such
                ' as the page number code, are interpreted by Excel.
                Return CStr(_excelObject.LeftFooter)
            End Get
            Set(ByVal value As String)
                _excelObject.LeftFooter = value
            End Set
        End Property

        Public Property CenterFooter As String
            Get
                Return CStr(_excelObject.CenterFooter)
            End Get
            Set(ByVal value As String)
                _excelObject.CenterFooter = value
            End Set
        End Property

        Public Property RightFooter As String
            Get
                Return CStr(_excelObject.RightFooter)
            End Get
            Set(ByVal value As String)
                _excelObject.RightFooter = value
            End Set
        End Property

        ' 余白はポイント単位
        Public Property TopMargin As Double
            Get
                ' Margins are plain Double values passed straight to Excel, with no conversion
                ' from other units.
                Return CDbl(_excelObject.TopMargin)
            End Get
            Set(ByVal value As Double)
                ' Each margin set is a separate call into Excel, so changing several margins costs
                ' one round trip each.
                _excelObject.TopMargin = value
            End Set
        End Property

        Public Property BottomMargin As Double
            Get
                Return CDbl(_excelObject.BottomMargin)
            End Get
            Set(ByVal value As Double)
                _excelObject.BottomMargin = value
            End Set
        End Property

        Public Property LeftMargin As Double
            Get
                Return CDbl(_excelObject.LeftMargin)
            End Get
            Set(ByVal value As Double)
                _excelObject.LeftMargin = value
            End Set
        End Property

        Public Property RightMargin As Double
            Get
                Return CDbl(_excelObject.RightMargin)
            End Get
            Set(ByVal value As Double)
                _excelObject.RightMargin = value
            End Set
        End Property

    End Class

End Namespace

Option Strict Off

Namespace Izumi.ExcelLateBinding

    ''' <summary>
    ''' Excel.Application を CreateObject で起動し、遅延バインディングで操作する。
    ''' </summary>
    Public Class Excel
        Inherits ExcelObjectBase

        Public Sub New()
            ' CreateObject needs the Excel COM class to be registered and starts a new Excel
            ' instance that this wrapper controls.
            MyBase.New(CreateObject("Excel.Application"))
        End Sub

        Public Property DisplayAlerts As Boolean
            Get
                Return CBool(_excelObject.DisplayAlerts)
            End Get
            Set(ByVal value As Boolean)
                ' Setting this to False stops Excel from showing prompts, such as save
                ' confirmations, that would wait for a user.
                _excelObject.DisplayAlerts = value
            End Set
        End Property

        Public Property ScreenUpdating As Boolean
            Get
                Return CBool(_excelObject.ScreenUpdating)
            End Get
            Set(ByVal value As Boolean)
                _excelObject.ScreenUpdating = value
            End Set
        End Property

        ''' <summary>"16.0" などのバージョン文字列。</summary>
        Public ReadOnly Property Version As String
            Get
                Return CStr(_excelObject.Version)
            End Get
        End Property

        Public ReadOnly Property WorkBooks As WorkBooks
            Get
                ' Each read wraps the current Workbooks collection in a new wrapper object.
                Return New WorkBooks(_excelObject.Workbooks)
            End Get
        End Property

        ''' <summary>Excel を終了して解放する。</summary>
        Public Sub Quit()
            If _excelObject IsNot Nothing Then
                _excelObject.Quit()
                ' After Quit, the base Dispose releases the COM object and sets it to Nothing, so
                ' a second Quit or Dispose does nothing.
                MyBase.Dispose()
            End If
        End Sub

        ''' <summary>終了していなければ Excel を終了する。</summary>
        Public Overrides Sub Dispose()
            ' Disposing goes through Quit, so disposing the wrapper also closes Excel instead of
            ' only releasing the reference.
            Quit()
        End Sub

    End Class

End Namespace

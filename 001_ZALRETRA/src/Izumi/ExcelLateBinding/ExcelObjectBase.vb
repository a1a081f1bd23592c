Option Strict Off

Imports System.Runtime.InteropServices

Namespace Izumi.ExcelLateBinding

    ''' <summary>
    ''' 遅延バインディングで保持する Excel オブジェクトの共通部分。
    ''' Dispose は何度呼んでもよく、COM オブジェクトであれば解放する。
    ''' </summary>
    Public MustInherit Class ExcelObjectBase
        Implements IDisposable

        ''' <summary>
        ''' This holds the late-bound Excel object that derived classes call through Option Strict
        ''' Off.
        ''' </summary>
        Protected _excelObject As Object = Nothing

        Protected Sub New(ByVal excelObject As Object)
            _excelObject = excelObject
        End Sub

        ''' <summary>保持している Excel 側のオブジェクト。Dispose 後は Nothing。</summary>
        Public ReadOnly Property ExcelObject As Object
            Get
                Return _excelObject
            End Get
        End Property

        ''' <summary>
        ''' ReleaseComObject drops this wrapper's reference once. Setting the field to Nothing makes
        ''' repeated calls do nothing. Non-COM objects are simply dropped.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            If _excelObject IsNot Nothing Then
                If Marshal.IsComObject(_excelObject) Then Marshal.ReleaseComObject(_excelObject)
                _excelObject = Nothing
            End If
            GC.SuppressFinalize(Me)
        End Sub

    End Class

End Namespace

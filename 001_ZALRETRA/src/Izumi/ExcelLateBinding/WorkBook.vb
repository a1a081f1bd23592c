Option Strict Off

Namespace Izumi.ExcelLateBinding

    ''' <summary>
    ''' Wraps a late-bound workbook; with Option Strict Off, member calls on _excelObject resolve at
    ''' run time.
    ''' </summary>
    Public Class WorkBook
        Inherits ExcelObjectBase

        Friend Sub New(ByVal excelObject As Object)
            MyBase.New(excelObject)
        End Sub

        Public ReadOnly Property WorkSheets As WorkSheets
            Get
                ' Each read creates a new WorkSheets wrapper.
                Return New WorkSheets(_excelObject.Worksheets)
            End Get
        End Property

        Public Sub Save()
            _excelObject.Save()
        End Sub

        ''' <summary>保存せずに閉じて解放する(保存は Save で行う)。</summary>
        Public Sub Close()
            If _excelObject IsNot Nothing Then
                ' Passing False closes without saving, so changes are lost unless Save ran first.
                _excelObject.Close(False)
                Dispose()
            End If
        End Sub

    End Class

End Namespace

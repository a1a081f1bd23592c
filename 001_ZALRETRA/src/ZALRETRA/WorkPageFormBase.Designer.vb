Namespace ZALRETRA
Partial Class WorkPageFormBase

    ''' <summary>資源を解放する</summary>
    ''' <param name="disposing">通常終了時に設定されるフラグ</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Not _disposed Then
            _root = Nothing
            _document = Nothing

            _disposed = True

            MyBase.Dispose(disposing)
        End If
    End Sub

End Class
End Namespace

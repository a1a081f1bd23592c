Namespace DialogObjects
    Partial Class DialogBase
        Inherits Windows.Forms.Form

        Protected Overrides Sub Dispose(disposing As Boolean)
            If _disposed = False Then
                ' プロパティ解放
                _root = Nothing
                _document = Nothing

                ' disposedセット
                _disposed = True

                MyBase.Dispose(disposing)
            End If
        End Sub

#Region " コンポーネントデザイナで生成されたコード "

        ''' <summary>
        ''' デザイナのサポートに必要なメソッドです。
        ''' コード エディタで変更しないでください。
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeComponent()
            Me.SuspendLayout()
            '
            'DialogBase
            '
            Me.ClientSize = New System.Drawing.Size(284, 262)
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "DialogBase"
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class
End Namespace

' Command captioned as the design-description output; its click opens the long-term Excel export
' dialog, and it stays enabled and visible by default.
Namespace CommandObjects
    Public Class ExcelExportCommand
        Inherits Command

        Sub New(ownerCollection As Commands, image As Image)
            MyBase.New(ownerCollection, image)

        End Sub

        Public Overrides ReadOnly Property Text As String
            Get
                Return "設計内容説明書出力"
            End Get
        End Property

        Public Overrides Sub Click()
            Root.Dialogs.ShowLongTermExcelExportDialog()
        End Sub

    End Class


End Namespace

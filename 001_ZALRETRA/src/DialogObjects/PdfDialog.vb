Namespace DialogObjects

    ''' <summary>
    ''' PDF出力ダイアログ (Dialogs.ShowPdfDialog から開くが、呼び出し元はない)
    ''' </summary>
    Public Class PdfDialog
        Inherits DialogBase

        ''' <summary>
        ''' Only passes root on to DialogBase; the class sets up no controls or state of its own.
        ''' </summary>
        Public Sub New(root As ZALRETRA.Root)
            MyBase.New(root)
        End Sub

    End Class

End Namespace

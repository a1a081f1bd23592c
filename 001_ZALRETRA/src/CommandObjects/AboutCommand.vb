' Menu command captioned with the version-information text; its click opens the about dialog
' through Root's dialog collection, and it keeps the base class's enabled and visible defaults.
Namespace CommandObjects
    Public Class AboutCommand
        Inherits Command


        Sub New(ownerCollection As Commands, image As Image)
            MyBase.New(ownerCollection, image)

        End Sub

        Public Overrides ReadOnly Property Text As String
            Get
                Return "バージョン情報"
            End Get
        End Property

        Public Overrides Sub Click()
            Root.Dialogs.ShowAboutDialog()
        End Sub

    End Class

End Namespace

' Command that closes the active document. It is enabled only while a document is open and is
' always hidden from menus and toolbars. Its click runs the close validation, closes the open work
' page and the document, then resets the main window to its root state.
Imports ZALRETRA

Namespace CommandObjects
    Public Class CloseCommand
        Inherits Command


        Sub New(ownerCollection As Commands, image As Image)
            MyBase.New(ownerCollection, image)

        End Sub

        Public Overrides ReadOnly Property Text As String
            Get
                Return "閉じる"
            End Get
        End Property

        Public Overrides ReadOnly Property Enabled As Boolean
            Get
                If Root.ActiveDocument Is Nothing Then
                    Return False
                End If

                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property Visible As Boolean
            Get
                Return False
            End Get
        End Property


        Public Overrides Sub Click()

            ' Nothing is closed unless the main window's close validation returns True.
            If Root.MainWindow.DocumentCloseValidation(False) Then

                If Root.ActiveDocument.ActiveWorkPage IsNot Nothing Then
                    Root.ActiveDocument.ActiveWorkPage.WorkPageForm.Close()
                End If

                Root.ActiveDocument.UnLockDocumentFile()
                Root.ActiveDocument.Close(False)

                ' Returns the window to the root view with no property selected, then refreshes
                ' the buttons to match.
                Root.MainWindow.MainWindowState = MainWindow.MainWindowStateKeys.ルート
                Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.物件未選択
                Root.MainWindow.RefreshButtonState()

            End If

        End Sub

    End Class
End Namespace

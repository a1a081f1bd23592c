' Work-page command that offers to start a modification. It is shown only when the main window is
' in Result menu mode and is always enabled.
Option Compare Text

Imports ZALRETRA

Namespace CommandObjects
    Public Class StartModifyCommand
        Inherits WorkPageCommand


        ''' <summary>
        ''' Chooses which caption Text returns; set once by the constructor.
        ''' </summary>
        Protected _mode As MainWindow.OperationModeKeys = MainWindow.OperationModeKeys.None

        Sub New(ownerCollection As Commands, image As Image, key1 As WorkPageKeys, mode As MainWindow.OperationModeKeys)
            MyBase.New(ownerCollection, image, key1)

            _mode = mode
        End Sub


        Public Overrides ReadOnly Property Text As String
            Get

                Dim r As String = ""

                ' Each evaluation mode gets its own modification caption, and any other mode
                ' yields an empty string. For the long-term mode, the caption depends on whether a
                ' main-window label shows a particular cutoff text: it uses a technical-review
                ' wording in that case and a confirmation-application wording otherwise.
                Select Case _mode
                    Case MainWindow.OperationModeKeys.設計評価
                        r = "変更設計の開始"
                    Case MainWindow.OperationModeKeys.建設評価
                        r = "変更建設の開始"
                    Case MainWindow.OperationModeKeys.長期優良
                        If Root.MainWindow.Label8.Text = "2022年2月19日以前" Then
                            r = "変更技術的審査の開始"
                        Else
                            r = "変更確認申請の開始"
                        End If
                End Select

                Return r
            End Get
        End Property

        Public Overrides ReadOnly Property Enabled As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property Visible As Boolean
            Get
                Dim r As Boolean = False

                ' A missing main window keeps the command hidden.
                If Root.MainWindow IsNot Nothing Then
                    If Root.MainWindow.MenuMode = MainWindow.MenuModeKeys.Result Then
                        r = True
                    End If
                End If

                Return r
            End Get
        End Property

    End Class


End Namespace

' Zoom-in or zoom-out command that moves the main window's zoom combo box by one entry, to a
' higher index for zoom in and a lower index for zoom out. It is shown only in Detail menu mode.
Imports ZALRETRA

Namespace CommandObjects
    Public Class ZoomCommand
        Inherits Command


        Protected _isZoomOut As Boolean = False

        Sub New(ownerCollection As Commands, image As Image, isZoomOut As Boolean)
            MyBase.New(ownerCollection, image)

            _isZoomOut = isZoomOut
        End Sub

        Public Overrides ReadOnly Property Text As String
            Get
                If _isZoomOut = False Then
                    Return "拡大"
                Else
                    Return "縮小"
                End If
            End Get
        End Property

        Public Overrides ReadOnly Property Enabled As Boolean
            Get
                Dim r As Boolean = False

                ' Mirrors the bounds checks in Click. With five entries, zoom out is disabled at
                ' index 0 and zoom in is disabled at index 4. With nothing selected (index -1),
                ' zoom out is disabled and zoom in is enabled, and zooming in moves to index 0.
                If _isZoomOut = True Then
                    If Root.MainWindow.ZoomComboBox.SelectedIndex > 0 Then
                        r = True
                    End If
                Else
                    If Root.MainWindow.ZoomComboBox.SelectedIndex < Root.MainWindow.ZoomComboBox.Items.Count - 1 Then
                        r = True
                    End If
                End If


                Return r
            End Get
        End Property

        Public Overrides ReadOnly Property Visible As Boolean
            Get
                Dim r As Boolean = False

                If Root.MainWindow IsNot Nothing Then
                    If Root.MainWindow.MenuMode = MainWindow.MenuModeKeys.Detail Then
                        r = True
                    End If
                End If

                Return r
            End Get
        End Property

        Public Overrides Sub Click()

            If _isZoomOut = True Then
                If Root.MainWindow.ZoomComboBox.SelectedIndex > 0 Then
                    Root.MainWindow.ZoomComboBox.SelectedIndex -= 1
                End If
            Else
                If Root.MainWindow.ZoomComboBox.SelectedIndex < Root.MainWindow.ZoomComboBox.Items.Count - 1 Then
                    Root.MainWindow.ZoomComboBox.SelectedIndex += 1
                End If
            End If

            ' Refreshes all tool strip items so that both zoom commands re-evaluate Enabled at the
            ' new index.
            Root.MainWindow.RefreshToolStripItems()

        End Sub

    End Class


End Namespace

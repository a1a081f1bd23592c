' Opens the program's modal dialogs for the root it was given. Each Show method builds its dialog
' with the root, blocks in ShowDialog, disposes the form and returns a DialogResult. Only the
' About and PDF dialogs pass on what ShowDialog returned; the authorization-number and
' liquefaction dialogs always report OK, and the option and long-term Excel export dialogs always
' report Cancel. Dispose only drops the root reference, after which the Show methods hand Nothing
' to the dialogs.
Imports System.Windows.Forms
Imports ZALRETRA
Imports DialogObjects

Namespace DialogObjects

    Public Class Dialogs
        Implements IDisposable

        Protected disposed As Boolean = False
        Protected _root As Root = Nothing

        ''' <summary>
        ''' new処理
        ''' </summary>
        ''' <param name="root">Root</param>
        ''' <remarks></remarks>
        Public Sub New(root As Root)
            _root = root
        End Sub

        ''' <summary>
        ''' finalize
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub Finalize()
            Dispose(False)
        End Sub

        ''' <summary>
        ''' dispose
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' dispose
        ''' </summary>
        ''' <param name="disposing">解放フラグ</param>
        ''' <remarks></remarks>
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The root is the only thing released, whether the call comes from Dispose or the
            ' finalizer, and the flag makes any later call do nothing.
            If disposed = False Then
                _root = Nothing

                disposed = True
            End If
        End Sub

        ''' <summary>
        ''' AboutDialog表示
        ''' </summary>
        ''' <returns>DialogResult</returns>
        ''' <remarks></remarks>
        Public Function ShowAboutDialog() As DialogResult
            Dim ret As DialogResult
            Dim dlg As AboutDialog = New AboutDialog(_root)

            ret = dlg.ShowDialog()
            ' A form shown with ShowDialog is only hidden when it closes, so it has to be disposed
            ' here to release its window handle and controls.
            dlg.Dispose()

            Return ret
        End Function

        ''' <summary>
        ''' PdfDialog表示
        ''' </summary>
        ''' <returns>DialogResult</returns>
        ''' <remarks></remarks>
        Public Function ShowPdfDialog() As DialogResult
            Dim ret As DialogResult
            Dim dlg As PdfDialog = New PdfDialog(_root)

            ret = dlg.ShowDialog()
            dlg.Dispose()

            Return ret
        End Function

        ''' <summary>
        ''' 認証番号登録ダイアログ表示
        ''' </summary>
        ''' <returns>DialogResult</returns>
        ''' <remarks></remarks>
        Public Function ShowAuthorizedNumberDialog() As DialogResult
            Dim ret As DialogResult
            ' The dialog gets the root's active work page as it is at the moment this method is
            ' called.
            Dim dlg As frmNinsyouTouroku = New frmNinsyouTouroku(_root, _root.ActiveWorkPage)

            dlg.ShowDialog()
            dlg.Dispose()
            ' What ShowDialog returned is discarded, so callers see OK however the dialog was
            ' closed.
            ret = System.Windows.Forms.DialogResult.OK

            Return ret
        End Function

        ''' <summary>
        ''' 液状化ダイアログ表示
        ''' </summary>
        ''' <returns>DialogResult</returns>
        ''' <remarks></remarks>
        Public Function ShowLiquefactionDialog() As DialogResult
            Dim ret As DialogResult
            Dim dlg As frmEkijouka = New frmEkijouka(_root, _root.ActiveWorkPage)

            dlg.ShowDialog()
            dlg.Dispose()
            ret = System.Windows.Forms.DialogResult.OK

            Return ret
        End Function

        ''' <summary>
        ''' 登録表示
        ''' </summary>
        ''' <returns>DialogResult</returns>
        ''' <remarks></remarks>
        Public Function ShowOptionDialog() As DialogResult
            Dim dlg As OptionDialog = New OptionDialog(_root)

            dlg.ShowDialog()
            dlg.Dispose()

            ' Cancel is returned regardless of how the option dialog was closed, so callers cannot
            ' tell from the result whether settings were changed.
            Return DialogResult.Cancel
        End Function

        ''' <summary>
        ''' 長期設計設定Excel出力ダイアログ表示
        ''' </summary>
        ''' <returns>DialogResult</returns>
        ''' <remarks></remarks>
        Public Function ShowLongTermExcelExportDialog() As DialogResult
            Dim dlg As LongTermExcelExportDialog = New LongTermExcelExportDialog(_root)

            dlg.ShowDialog()
            dlg.Dispose()

            Return DialogResult.Cancel
        End Function


    End Class
End Namespace

Namespace CommandObjects
''' <summary>
''' 所管行政庁の検索(ホームページを開く)のコマンドオブジェクト
''' </summary>
Public Class AgencySearchCommand
    Inherits Command

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="ownerCollection">所有者のコマンドオブジェクトコレクション</param>
    ''' <param name="image">ボタンに表示するイメージ</param>
    Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
        MyBase.New(ownerCollection, image)
    End Sub

    ''' <summary>
    ''' コマンドの表示名
    ''' </summary>
    ''' <returns></returns>
    Public Overrides ReadOnly Property Text() As String
        Get
            Return "所管行政庁の検索サイト"
        End Get
    End Property

    ''' <summary>
    ''' コマンドの実行処理
    ''' </summary>
    Public Overrides Sub Click()
        Dim oMainWindow As Windows.Forms.Form = Root.MainWindow
        ' MainWindow can be Nothing, so the cursor is changed only when a main window exists.
        If (oMainWindow IsNot Nothing) Then
            oMainWindow.Cursor = System.Windows.Forms.Cursors.WaitCursor
        End If
        'URL
        Const sURL As String = "http://www.hyoukakyoukai.or.jp/chouki/gyosei.php"
        ' Process.Start starts xdg-open, which passes the URL to the default browser and returns at
        ' once. A failure to start xdg-open is caught here, shown to the user and not thrown from Click.
        Try
            'URLを開く
            System.Diagnostics.Process.Start("xdg-open", """" & sURL & """") ' Mono の Process.Start(URL) は開けないため xdg-open で開く
        Catch ex As System.Exception
            ' Reset the cursor before the message box so the wait cursor is not left showing over
            ' the dialog.
            If (oMainWindow IsNot Nothing) Then
                oMainWindow.Cursor = System.Windows.Forms.Cursors.Default
            End If
            System.Windows.Forms.MessageBox.Show("'" & sURL & "' を開くことができませんでした。" & _
                        Environment.NewLine & Environment.NewLine & ex.Message, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
        ' Runs after both success and failure, so the cursor is always restored.
        If (oMainWindow IsNot Nothing) Then
            oMainWindow.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

End Class
End Namespace

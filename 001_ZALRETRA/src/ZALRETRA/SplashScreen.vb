Imports System.Windows.Forms
Imports System.Drawing

Namespace ZALRETRA
''' <summary>
''' ソフト起動時にスプラッシュスクリーンを作成する
''' </summary>
Public Class SplashScreen
    '-------------------------------------------------------------------------------
    ' イベント定義
    '-------------------------------------------------------------------------------
    ''' <summary>スプラッシュスクリーンを閉じるイベント</summary>
    Public Event CloseSplashScreen()

    ''' <summary>
    ''' waitInterval is in milliseconds and defaults to 2000. It only sets the timer's interval; the
    ''' countdown itself begins in the Shown handler.
    ''' </summary>
    Public Sub New(Optional ByVal waitInterval As Integer = 2000)
        MyBase.New()

        '-----------------------------------------------------
        ' このコール は Windows フォーム デザイナで必要です。
        '-----------------------------------------------------
        Me.InitializeComponent()

        '-------------------------------------------------------
        ' スプラッシュスクリーンを閉じるまでの待機時間を設定する
        '-------------------------------------------------------
        Me._waitTimer.Interval = waitInterval


        '----------------------------
        ' スプラッシュ画像を設定する
        '----------------------------
        Me.BackgroundImage = My.Resources.戸建申請ツールスプラッシュ画像
        ' This has to run after BackgroundImage is assigned, because the window size is copied
        ' from that image.
        Me.Size = Me.BackgroundImage.Size


        '----------------------------
        ' コピーライトを設定する
        '----------------------------
        Dim ass As System.Reflection.Assembly
        Dim copyrights As Object
        ass = System.Reflection.Assembly.GetExecutingAssembly()
        copyrights = System.Attribute.GetCustomAttribute(ass, GetType(System.Reflection.AssemblyCopyrightAttribute))
        copyrightLabel.Text = DirectCast(copyrights, System.Reflection.AssemblyCopyrightAttribute).Copyright
        copyrightLabel.Refresh()

        Me._fenlanixInHouseModeLabel.Visible = False


    End Sub

    ''' <summary>
    ''' フォームが表示されたとき、スプラッシュスクリーンの待ち時間を測るタイマーを起動する
    ''' </summary>
    Private Sub SplashScreen_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Starting the timer here rather than in the constructor means the wait is counted from
        ' the moment the window first appears. The timer is not stopped in Tick, so the event
        ' keeps firing every interval until the handler closes the form.
        Me._waitTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' 待ち時間が終了した時に、ウィンドウを閉じるイベントを発生させる
    ''' </summary>
    Private Sub _waitTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _waitTimer.Tick

        RaiseEvent CloseSplashScreen()

    End Sub

End Class
End Namespace

' Base form for the program's dialogs that keeps the application root and the document active when
' the dialog is built. The root-taking constructor switches the main window to a wait cursor and
' hooks Load, whose handler restores the default cursor, so the wait cursor lasts until the dialog
' first loads. Derived dialogs call InitializeForm once their size is final.
Imports ZALRETRA

Namespace DialogObjects
    Public Class DialogBase
        Inherits Windows.Forms.Form


#Region " private フィールド "
        Private _disposed As Boolean = False

        Private _root As ZALRETRA.Root = Nothing
        ''' <summary>
        ''' Read once from root.ActiveDocument in the constructor and not reassigned here, so it
        ''' stays the document that was active when the dialog was built.
        ''' </summary>
        Private _document As DocumentObjects.Document = Nothing
#End Region

#Region " コンストラクタ/デストラクタ "
        ''' <summary>
        ''' Leaves Root and Document as Nothing and hooks no Load or FormClosed handler, so the
        ''' main-window cursor is not touched.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(root As ZALRETRA.Root)
            MyBase.New()

            ' プロパティセット
            root.MainWindow.Cursor = System.Windows.Forms.Cursors.WaitCursor
            _root = root
            _document = root.ActiveDocument

            ' form初期化
            AddHandler Me.Load, AddressOf this_Load
            AddHandler Me.FormClosed, AddressOf this_FormClosed
        End Sub
#End Region

#Region " プロパティ "
        ''' <summary>
        ''' root取り出し
        ''' </summary>
        ReadOnly Property Root As ZALRETRA.Root
            Get
                Return _root
            End Get
        End Property

        ''' <summary>
        ''' document取り出し
        ''' </summary>
        ReadOnly Property Document As DocumentObjects.Document
            Get
                Return _document
            End Get
        End Property
#End Region

#Region " public/friendルーチン "
        ''' <summary>
        ''' Needs a form built with the root-taking constructor when the border is sizable, because
        ''' it calls through _root.
        ''' </summary>
        Public Sub InitializeForm()
            ' The size at the moment of the call becomes the smallest the user can shrink the
            ' dialog to.
            Me.MinimumSize = Me.Size
            If Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable OrElse Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow Then
                ' Fixed-border dialogs keep their default placement; only the two sizable styles
                ' are handed to AppConfig for positioning.
                _root.AppConfig.SetFormPosInScreen(Me)
            End If
        End Sub

#End Region

#Region " privateルーチン "
        Private Sub this_Load(sender As Object, e As System.EventArgs)
            ' WaitCursorキャンセル
            _root.MainWindow.Cursor = System.Windows.Forms.Cursors.Default
        End Sub

        ''' <summary>
        ''' フォームクローズイベント
        ''' </summary>
        ''' <param name="sender">object</param>
        ''' <param name="e">FormClosedEventArgs</param>
        ''' <remarks></remarks>
        Private Sub this_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
            If Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable Then
            ElseIf Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow Then
            End If
        End Sub


        ''' <summary>
        ''' 編集アイテムクリック(共通)
        ''' </summary>
        ''' <param name="sender">ToolStripItem</param>
        ''' <param name="e">EventArgs</param>
        ''' <remarks></remarks>
        Private Sub editMenuItem_Click(sender As System.Object, e As System.EventArgs)
            ' DirectCast throws if the sender is not a ToolStripItem; a Tag that is not a Command
            ' gives Nothing, and the click is then ignored.
            Dim cmd As CommandObjects.Command = TryCast((DirectCast(sender, ToolStripItem)).Tag, CommandObjects.Command)
            If cmd IsNot Nothing Then
                cmd.Click()
            End If
        End Sub

#End Region

    End Class
End Namespace

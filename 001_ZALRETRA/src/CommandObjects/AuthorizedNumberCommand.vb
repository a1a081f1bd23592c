' Menu command that opens the authorized-number dialog through Root.Dialogs. It is always enabled.
' Its visibility is worked out on every read from the main window's OperationMode and MenuMode,
' and in one mode also from the active document's selected work page, so it appears only in
' certain screen states.
Namespace CommandObjects
''' <summary>
''' 住宅性能評価書の認定書番号のコマンドオブジェクト
''' </summary>
Public Class AuthorizedNumberCommand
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
            Return "認定書番号"
        End Get
    End Property

    ''' <summary>
    ''' コマンドが有効かどうかを示す値を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>コマンドが有効な場合 true、それ以外の場合は false</returns>
    Public Overrides ReadOnly Property Enabled() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' コマンドが表示されているかどうかを示す値を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns>コマンドが表示されている場合 true、それ以外の場合は false</returns>
    Public Overrides ReadOnly Property Visible() As Boolean
        Get
            ' Starts hidden, and each matching mode below sets it to True, so without a main
            ' window the command stays hidden.
            Dim blnRes As Boolean = False
            If (Not (IsNothing(Root.MainWindow))) Then
                If Root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.設計評価 Then
                    '操作モード-設計評価
                    If Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Basic OrElse Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Detail Then
                        blnRes = True
                    End If
                End If
                ' In 長期優良 mode the command needs both the Detail menu and a selected page of
                ' 長期_活用状況 or 長期_活用状況_ERI用; for example, Detail with any other page leaves it
                ' hidden.
                If Root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.長期優良 Then
                    '操作モード-長期優良
                    If Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Detail AndAlso (Root.ActiveDocument.WorkPages.SelectedWorkPageKey = ZALRETRA.WorkPageKeys.長期_活用状況 Or Root.ActiveDocument.WorkPages.SelectedWorkPageKey = ZALRETRA.WorkPageKeys.長期_活用状況_ERI用) Then
                        'メニュー：詳細、ワークページ：活用状況
                        blnRes = True
                    End If
                End If
            End If
            Return blnRes
        End Get
    End Property

    ''' <summary>
    ''' コマンドの実行処理
    ''' </summary>
    Public Overrides Sub Click()
        ' Click makes no checks of its own, because Enabled is always True and Visible already
        ' limits when the button appears.
        Root.Dialogs.ShowAuthorizedNumberDialog()
    End Sub

End Class
End Namespace

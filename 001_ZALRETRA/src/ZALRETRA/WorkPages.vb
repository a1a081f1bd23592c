' Holds the fixed set of work pages for one document, keyed by WorkPageKeys. The constructor
' registers each key in turn, and CreateItem builds a WorkPage bound to this collection for a key.
' ActiveItem tracks the current page: a new value activates that page, records it and raises
' ActiveItemChanged, and a flag ignores any nested change made during that sequence. Dispose
' clears the owner and active-page references before handing off to the base class.
Imports Belsara.BaseCollections

Namespace ZALRETRA
''' <summary>作業ページコレクション</summary>
Public Class WorkPages
    Inherits DocumentObjects.DocumentFixedKeyCollectionBase(Of WorkPages, WorkPageKeys, WorkPage)

    ''' <summary>親ウィンドウへの参照</summary>
    Protected _ownerWindow As Control = Nothing

    ''' <summary>現在選択されている作業ページ
    ''' </summary>
    Protected _activeItem As WorkPage = Nothing

    ''' <summary>アクティブ作業項目の変更中フラグ
    ''' </summary>
    Protected _activeItemChanging As Boolean = False

    ''' <summary>現在存在し、アクティブになっている作業ページの作業ページキー</summary>
    Public Property SelectedWorkPageKey As WorkPageKeys

    ''' <summary>有効な作業項目のActivateItem値変更のための内部使用イベント</summary>
    Public Event ActiveItemChanged As EventHandler

    ''' <summary>コンストラクター</summary>
    ''' <param name="document">文書オブジェクトへの参照</param>
    ''' <param name="ownerWindow">親ウィンドウへの参照</param>
    Public Sub New(ByVal document As DocumentObjects.Document, ByVal ownerWindow As Control)
        ' 基底クラスの初期化
        MyBase.New(document)

        ' The base is initialised before the owner window is stored, and the pages are registered
        ' after it.
        _ownerWindow = ownerWindow

        ' オリジナルの実装順を表す作業ページとキーを生成、登録する
        ' 申請処理系作業ページ
        Add(WorkPageKeys.Home)
        Add(WorkPageKeys.申請物件概要)
        Add(WorkPageKeys.申請者等の概要)
        Add(WorkPageKeys.申請内容の選択等)
        Add(WorkPageKeys.等級評価方法)

        Add(WorkPageKeys.建築確認申請物件読込)
        Add(WorkPageKeys.設計_申請書)
        Add(WorkPageKeys.設計_委任状)
        Add(WorkPageKeys.設計_評価方法)
        Add(WorkPageKeys.設計_設計内容説明書)
        Add(WorkPageKeys.設計_設計内容説明書_混構造)

        Add(WorkPageKeys.建設_申請書)
        Add(WorkPageKeys.建設_委任状)
        Add(WorkPageKeys.建設_エクセル出力)

        ' 長期優良住宅系の申請処理ページ
        Add(WorkPageKeys.長期_技術的審査依頼書)
        Add(WorkPageKeys.長期_技術的審査委任状)
        Add(WorkPageKeys.長期_確認申請書)
        Add(WorkPageKeys.長期_確認申請委任状)
        Add(WorkPageKeys.長期_認定申請書)
        Add(WorkPageKeys.長期_認定申請委任状)
        Add(WorkPageKeys.長期_活用状況)
        Add(WorkPageKeys.長期_設計内容説明書)
        Add(WorkPageKeys.長期_設計内容説明書_ERI用)
        Add(WorkPageKeys.長期_設計内容説明書_行政用)
        Add(WorkPageKeys.長期_認定申請書_行政用)
        Add(WorkPageKeys.長期_認定申請委任状_行政用)

        ' 混構造
        Add(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
        Add(WorkPageKeys.長期_活用状況_ERI用)

        ' 混構造
        Add(WorkPageKeys.長期_設計内容説明書_混構造)

        ' 出力系に対して
        Add(WorkPageKeys.PDF出力)
        Add(WorkPageKeys.申請ファイル作成)
        Add(WorkPageKeys.変更設計の開始)
        Add(WorkPageKeys.変更建設の開始)
        Add(WorkPageKeys.変更長期の開始)

    End Sub

    ''' <summary>
    ''' 資源を解放する
    ''' </summary>
    ''' <param name="disposing">通常終了時に設定されるフラグ</param>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' References are released only on the first call that passes this guard.
        If Not _disposed Then
            _ownerWindow = Nothing
            _activeItem = Nothing

            MyBase.Dispose(disposing)
        End If
    End Sub

    ''' <summary>ひとつの項目に対するオブジェクトを作成して返す</summary>
    ''' <param name="key">作成するオブジェクトの識別キー</param>
    ''' <param name="args">作成時に使用される引数</param>
    ''' <returns>作成された作業ページ</returns>
    ''' <remarks>作成と同時にコレクションに追加がされる</remarks>
    Protected Overrides Function CreateItem(ByVal key As WorkPageKeys, ByVal args As ObjectCreateItemArgs) As Object
        ' args is ignored; each page receives only this collection and its key.
        Return New WorkPage(Me, key)
    End Function

    ''' <summary>親ウィンドウへの参照</summary>
    ''' <value>親ウィンドウへの参照</value>
    ''' <returns>親ウィンドウへの参照</returns>
    Public Property OwnerWindow() As Control
        Get
            Return _ownerWindow
        End Get
        Set(ByVal value As Control)
            _ownerWindow = value
        End Set
    End Property

    ''' <summary>現在のアクティブ作業項目</summary>
    ''' <value>設定するアクティブ作業項目</value>
    ''' <returns>現在のアクティブ作業項目</returns>
    ''' <remarks>ナルの場合、アクティブな作業項目がないことを示す</remarks>
    Public Property ActiveItem() As WorkPage
        Get
            Return _activeItem
        End Get
        Set(ByVal wp As WorkPage)

            ' 変更が必要な場合
            If _activeItem IsNot wp AndAlso Not _activeItemChanging Then
                ' 既存のアクティブ作業項目
                Dim oldItem As WorkPage = _activeItem

                ' The flag is raised before Activate and the event, so that if either sets
                ' ActiveItem again, the nested set is ignored and this change completes. Example:
                ' a handler that assigns page B while A is being activated leaves A active.
                _activeItemChanging = True

                ' 新しいアクティブ作業項目があるならこれを活性化する
                If wp IsNot Nothing Then
                    ' Only the new page is activated here; the previous page is not called.
                    ' Assigning Nothing just clears the active page and raises the event.
                    wp.Activate(False)
                End If

                ' アクティブ作業項目の記録
                _activeItem = wp

                ' 変更イベントの生成
                RaiseEvent ActiveItemChanged(Me, New EventArgs)

                ' The flag is cleared only after handlers have run, so the next outside assignment
                ' is accepted.
                _activeItemChanging = False

            End If

        End Set
    End Property

    ''' <summary>全ページクラスに対する環境色の変更</summary><remarks>ページそれぞれで独自処理を実行する</remarks>
    Public Sub RefreshEnvironmentColors()
        ' すべての作業ページオブジェクトに対して
        For Each wp As WorkPage In Me
            ' Each page applies its own colour handling, in the collection's enumeration order.
            wp.RefreshEnvironmentColors()
        Next
    End Sub

End Class

End Namespace

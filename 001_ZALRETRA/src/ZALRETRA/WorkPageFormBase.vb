' Provides the base form for work pages that are shown on the main window's free panel. The
' two-argument constructor captures the root, its active document and the page key.
' InitializeControlDesignSettings then walks the control tree recursively, restyling labels by
' name prefix and hooking combo box handlers on Windows 10. GetAllControls flattens the tree for
' GetFirstActiveControl and InitializeTabIndex, which choose the focus target and renumber tab
' order by position. LoadDescription and SaveDescription move values between tagged child controls
' and the document's description dictionary. Option Compare Text makes the `=` string comparisons
' here case-insensitive, including the label-name prefix tests.
Option Compare Text

Namespace ZALRETRA
''' <summary>作業ページ表示用フォームの基底クラス</summary>
Public Class WorkPageFormBase
    Inherits Form

    Private _disposed As Boolean = False

    ''' <summary>外字有りの時、文字列の背景色</summary>
    Protected ReadOnly ExternalStrBackColor As Color = Color.Magenta

    ''' <summary>ルートオブジェクトへの参照</summary>
    Protected _root As Root = Nothing

    ''' <summary>文書データへの参照</summary>
    Protected _document As DocumentObjects.Document = Nothing

    ''' <summary>作業ページキー値</summary>
    Protected _displayItemKey As WorkPageKeys = WorkPageKeys.None

    ''' <summary>入力値の変化をチェックする必要がある入力コントロールリスト</summary>
    Protected _inputControls As List(Of Control) = Nothing

    ''' <summary>入力値保存用</summary>
    Protected _saveValues As Dictionary(Of Control, Object) = Nothing

    ''' <summary>ページのリセット中フラグ</summary>
    Protected _pageResetting As Boolean = False


    ''' <summary>コンストラクター</summary>
    Public Sub New()
    End Sub

    ''' <summary>コンストラクター</summary>
    ''' <param name="root">ルートオブジェクト</param>
    ''' <param name="workpageKeyValue">作業ページキー値</param>
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        ' Members that dereference _root, such as the combo handlers and RefreshPage, throw
        ' NullReferenceException if the form was built with the parameterless constructor, because
        ' that constructor leaves every reference field as Nothing.
        _root = root
        ' The document reference is taken once here, so a later change of root.ActiveDocument is
        ' not seen through _document.
        _document = root.ActiveDocument
        _displayItemKey = workpageKeyValue
        ' Both collections are created empty, and nothing in this class adds to them.
        _inputControls = New List(Of Control)
        _saveValues = New Dictionary(Of Control, Object)

        ' フォームはフリーパネル上に表示されるので設計時設定は無効にする
        _root.MainWindow.UseFreeContentsPanel = False
    End Sub

    ''' <summary>デザイン時の設定を実行時のプロパティ値へ適合するための初期化処理</summary>
    ''' <param name="top">開始コントロール</param>
    ''' <remarks>
    ''' デザイン時の設定が無効になっているプロパティを有効にする
    ''' </remarks>
    Protected Overridable Sub InitializeControlDesignSettings(ByVal top As Control)

        ' 作業ページタイトルのラベルに対する初期化処理
        Dim newTopPanelUnderLabelCounter As Integer = 1
        ' 作業ページ番号ラベルに対する初期化処理
        Dim dispostionValidLabelCounter As Integer = 1

        ' すべてのコントロールに対して
        For Each ctrl As Control In top.Controls
            ' コントロールの種類に応じた初期化を実行する
            ' ラベル
            If TypeOf ctrl Is Label Then
                ' 作業ページタイトル・対象施設タイトルラベル
                Dim processed As Boolean = False
                ' The Length check keeps Substring from throwing ArgumentOutOfRangeException on
                ' shorter names. Labels with this prefix are only marked processed, so they are
                ' left unchanged and skip the two branches below.
                If ctrl.Name.Length >= "_displayItemHeaderLabel".Length AndAlso _
                    ctrl.Name.Substring(0, "_displayItemHeaderLabel".Length) _
                        = "_displayItemHeaderLabel" Then
                    '  _displayItemHeaderLabel で開始する名前のラベル
                    Dim titleLabel As Label = DirectCast(ctrl, Label)

                    processed = True
                End If

                ' ctrl is an item of top.Controls, so ctrl.Parent is the container being scanned.
                ' The DirectCast to Panel below therefore requires top to be a Panel, or it throws
                ' InvalidCastException.
                If Not processed AndAlso ctrl.Name.Length >= "_descriptionHeaderLabel".Length AndAlso _
                    ctrl.Name.Substring(0, "_descriptionHeaderLabel".Length) = "_descriptionHeaderLabel" Then
                    ' _descriptionHeaderLabel で開始する名前のラベル
                    ' 建築物概要の上部バーに対する初期化処理

                    ' アクセント(ラベルの高さと同じ変化量だけでパネルの大きさを広げる)
                    Dim descLabel As Label = DirectCast(ctrl, Label)

                    ' 色の設定
                    descLabel.ForeColor = SystemColors.HighlightText
                    descLabel.BackColor = Color.DarkGreen

                    ' テキストアライメント
                    descLabel.TextAlign = ContentAlignment.MiddleLeft

                    ' パネルのリサイズ
                    Dim parentPanel As Panel = DirectCast(ctrl.Parent, Panel)
                    ' Example: a 20-pixel-high label grows its panel by 20, and every child, this
                    ' label included, moves down 20. That leaves a 20-pixel strip at the top for
                    ' the title clone.
                    Dim extent As Integer = ctrl.Height
                    parentPanel.Height += extent
                    ' 他の要素を下にずらす
                    For Each c As Control In parentPanel.Controls
                        ' The shift also moves siblings that were already processed earlier in
                        ' this loop. The clone is created after the shift and so is not moved.
                        c.Location = New Point(c.Left, c.Top + extent)
                    Next

                    ' コントロールを複製してタイトルとして機能させる
                    Dim clone As Label = New Label
                    ' A control has a single parent, so assigning Parent below moves the clone out
                    ' of the form's collection and into the panel.
                    Me.Controls.Add(clone)

                    ' Each matching description label produces a clone with this same fixed name;
                    ' no uniqueness search is done here, unlike for the underline labels.
                    clone.Name = "_descriptionHeaderLabelTitle"
                    clone.Padding = ctrl.Padding
                    clone.Parent = parentPanel

                    ' The clone copies the colours that were just assigned to ctrl, so it matches
                    ' the green bar.
                    clone.ForeColor = ctrl.ForeColor
                    clone.BackColor = ctrl.BackColor

                    clone.TextAlign = ContentAlignment.MiddleLeft

                    ' 大きさと位置の設定
                    clone.Location = New Point(ctrl.Left, ctrl.Top - extent)
                    ' ctrl has already been shifted down by extent, so the clone sits at the
                    ' label's former top, inside the freed strip. The anchor is copied so that
                    ' both move alike on resize.
                    clone.Anchor = ctrl.Anchor
                    clone.AutoSize = False
                    clone.Size = ctrl.Size

                    clone.Visible = True

                    processed = True
                End If

                ' Restyles the header and then adds two helper labels to top, chained through Tag:
                ' headLabel.Tag holds the underline, and underline.Tag holds the "外字あり" flag
                ' label. The flag can be reached from the header by following the two Tags.
                If Not processed AndAlso ctrl.Name.Length >= "_headerLabel".Length AndAlso _
                    ctrl.Name.Substring(0, "_headerLabel".Length) = "_headerLabel" Then
                    ' _headerLabel で開始する名前のラベル
                    ' 建築物概要の上部バーに対する初期化処理


                    ' 対象のラベル
                    Dim headLabel As Label = DirectCast(ctrl, Label)

                    ' オート・サイズは有効にする
                    headLabel.AutoSize = True

                    ' 色の設定
                    headLabel.ForeColor = SystemColors.HotTrack
                    headLabel.BackColor = Color.Transparent

                    ' フォントをボールド体に設定
                    headLabel.Font = New Font(headLabel.Font, FontStyle.Bold)


                    ' 下線の設定(実際は細いラベルをコントロールの直下に配置している)

                    ' 対象のラベル
                    ' (コントロールの直下に置くラベルを作成する)
                    Dim underline As Label = New Label()

                    ' コントロールの貼付け
                    top.Controls.Add(underline)
                    underline.Parent = top

                    ' 対象コントロールに下線ラベルをタグとして組み込んでおく
                    headLabel.Tag = underline

                    ' 大きさと位置の設定
                    With underline
                        .AutoSize = False
                        ' The underline is 1 pixel high and runs from the header's left edge to
                        ' top's right edge. Example: a header at Left 10 in a 400-wide container
                        ' gives an underline 390 wide.
                        .Location = New Point(headLabel.Left, headLabel.Bottom)
                        .Size = New Size(top.Width - headLabel.Left, 1)
                        ' テキストは設定しない
                        .Text = ""
                        ' 背景色
                        .BackColor = SystemColors.HotTrack
                        ' 表示
                        .Visible = True

                        ' 名前の設定
                        While True
                            ' 名前候補
                            Dim candidateName As String = "_headerUnderLineLabel" & newTopPanelUnderLabelCounter.ToString
                            ' チェックフラグ
                            Dim check As Boolean = False
                            ' The uniqueness scan looks only at the form's direct children. The
                            ' counter is local to this call, so each recursive call restarts the
                            ' search at 1.
                            For Each stocked As Control In Me.Controls
                                If stocked.Name = candidateName Then
                                    check = True
                                    Exit For
                                End If
                            Next
                            ' 重複していないならこれを採用
                            If Not check Then
                                ' When top is the form itself, the underline just named is in
                                ' Me.Controls, so the next header's search moves past this number.
                                .Name = candidateName
                                Exit While
                            End If
                            newTopPanelUnderLabelCounter += 1
                        End While
                    End With


                    ' 外字ありを示すラベル
                    ' (コントロールの右横にコントロールの外字ありを示すラベルを配置する)
                    Dim label2 As Label = New Label()

                    ' コントロールの貼付け
                    top.Controls.Add(label2)
                    label2.Parent = top

                    ' 下線ラベルに外字ありを示すラベルをタグとして組み込んでおく
                    underline.Tag = label2

                    ' 大きさと位置の設定
                    With label2
                        .AutoSize = True
                        ' The flag sits 5 px to the right of the header, with its bottom 3 px
                        ' above the underline. label2.Height is read before Text and Font are
                        ' assigned, so it is the height at that moment.
                        .Location = New Point(headLabel.Right + 5, underline.Top - label2.Height - 3)
                        ' テキストは設定する
                        .Text = "外字あり"

                        ' フォントの設定
                        .Font = New Font(headLabel.Font, FontStyle.Regular)
                        ' 色の設定
                        .ForeColor = Color.White
                        ' The flag starts hidden, and nothing in this class makes it visible.
                        .BackColor = Color.Red

                        ' 初期状態は非表示
                        .Visible = False

                        ' 名前の設定
                        While True
                            ' 名前候補
                            Dim candidateName As String = "_headerValidLabel" & dispostionValidLabelCounter.ToString
                            ' チェックフラグ
                            Dim check As Boolean = False
                            For Each stocked As Control In Me.Controls
                                If stocked.Name = candidateName Then
                                    check = True
                                    Exit For
                                End If
                            Next
                            ' 重複していないならこれを採用
                            If Not check Then
                                .Name = candidateName
                                Exit While
                            End If
                            dispostionValidLabelCounter += 1
                        End While
                    End With

                    processed = True

                End If
            ElseIf TypeOf ctrl Is Button Then
                ' ボタン

                ' NOP

            ElseIf TypeOf ctrl Is ComboBox Then
                ' コンボボックス
                If _root.OsVersion.IsWindows10 Then
                    ' Windows10の場合
                    Dim combo As ComboBox = DirectCast(ctrl, ComboBox)
                    ' Only DropDownList combos become owner-drawn, with ComboBoxDrawItem painting
                    ' their items. Every combo gets the wheel filter, whatever its style.
                    If combo.DropDownStyle = ComboBoxStyle.DropDownList Then
                        combo.DrawMode = DrawMode.OwnerDrawFixed
                        AddHandler combo.DrawItem, AddressOf ComboBoxDrawItem
                    End If
                    AddHandler combo.MouseWheel, AddressOf ComboBoxMouseWheel
                End If
            End If

            ' 子コントロールを走査する
            If ctrl.HasChildren Then
                ' Child containers are scanned with fresh local counters. The labels created above
                ' have no children, so they add no recursion.
                InitializeControlDesignSettings(ctrl)
            End If
        Next

    End Sub

    ''' <summary>コンボボックスの項目を描画する
    ''' </summary>
    Public Sub ComboBoxDrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' The OS and DrawMode are checked again, so the handler paints nothing unless both
        ' conditions from the setup still hold.
        If _root.OsVersion.IsWindows10 Then
            Dim combo As ComboBox = DirectCast(sender, ComboBox)
            If combo.DrawMode = DrawMode.OwnerDrawFixed Then
                ' 背景描画
                e.DrawBackground()
                ' Index is -1 when there is no item to draw, and then only the background is
                ' painted. Item text is drawn in black at the top-left of the item bounds over the
                ' background drawn above.
                If e.Index > -1 Then
                    Dim brush As Brush = New SolidBrush(Color.Black)
                    Dim txt As String = combo.Items(e.Index).ToString()
                    e.Graphics.DrawString(txt, e.Font, brush, e.Bounds.X, e.Bounds.Y)
                    ' A new brush is created and disposed for every item drawn.
                    brush.Dispose()
                End If
            End If
        End If
    End Sub

    ''' <summary>マウスホイール イベントハンドラ
    ''' </summary>
    ''' <remarks>
    ''' コンボボックスにフォーカスが設定されている場合のみマウスホイール操作を有効にする
    ''' </remarks>
    Public Sub ComboBoxMouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' This handler is attached only to combo boxes, so the cast holds.
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        ' コンボボックスにフォーカスが設定されていない場合無視
        If Me.ActiveControl IsNot cb Then
            ' Marking the event handled stops an unfocused combo from changing its selection when
            ' the wheel turns over it. The cast relies on WinForms passing HandledMouseEventArgs
            ' for wheel events.
            DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>直下のコントロールと、指定されたコントロールに含まれるすべてのコントロールの配列を返す</summary>
    ''' <param name="top">基準となるコントロール</param>
    ''' <returns>コントロール配列</returns>
    Public Function GetAllControls(ByVal top As Control) As Control()
        ' Depth-first pre-order: each control is followed by all of its descendants, and top
        ' itself is excluded. Example: a panel P with children A and B gives [P, A, B].
        Dim list As List(Of Control) = New List(Of Control)

        ' トップコントロール直下に存在するコントロールの走査とそれに含まれるコントロールの走査
        For Each ctrl As Control In top.Controls
            list.Add(ctrl)
            ' さらに下位コントロールの追加
            list.AddRange(GetAllControls(ctrl))
        Next

        Return list.ToArray
    End Function

    ''' <summary>動作モードの変更通知</summary>
    ''' <param name="newMode">新しい動作モード</param>
    Public Overridable Sub OperationModeChanged(ByVal newMode As MainWindow.OperationModeKeys)

    End Sub

    ''' <summary>作業ページキー</summary>
    Public ReadOnly Property DisplayItemKey() As WorkPageKeys
        Get
            Return _displayItemKey
        End Get
    End Property

    ''' <summary>スクロールのリセット</summary>
    ''' <remarks>なにもしない</remarks>
    Public Overridable Sub ResetScroll()
    End Sub

    ''' <summary>表示内容を更新する</summary>    
    Public Overridable Sub RefreshPage()
        ' フォームはフリーパネル上に表示されるので設計時設定は無効にする
        _root.MainWindow.UseFreeContentsPanel = False

    End Sub

    ''' <summary>タブに格納される作業項目の内容のみ表示を更新する</summary>
    ''' <remarks>既定では通常のページと同じ処理が実行される</remarks>
    Public Overridable Sub RefreshSelectedTabPage()
        ' フォームはフリーパネル上に表示されるので設計時設定は無効にする
        _root.MainWindow.UseFreeContentsPanel = False

    End Sub

    ''' <summary>情報の格納</summary><remarks>処理が必要な場合のみオーバーライドする</remarks>
    Public Overridable Sub StorePage()

    End Sub

    ''' <summary>活性化されたときの処理</summary>
    ''' <remarks>既定の実装ではタブ順が最も上位にある入力可能なコントロールを探し、
    ''' フォーカスを設定する</remarks>
    Public Overridable Sub PageActivated()
        ' GetFirstActiveControl already returns only enabled controls, so the Enabled test here
        ' adds nothing when the default implementation is used.
        Dim firstActiveCtrl As Control = GetFirstActiveControl(Me)

        If firstActiveCtrl IsNot Nothing AndAlso firstActiveCtrl.Enabled Then
            firstActiveCtrl.Focus()
        End If
    End Sub

    ''' <summary>作業ページが閉じられる場合</summary><remarks>終了処理が必要な場合オーバーライドする</remarks>
    Public Overridable Sub WorkPageClosing()

    End Sub

    ''' <summary>作業ページを離れることができるかどうかを返す</summary>
    ''' <returns>常にTrue</returns>
    Public Overridable Function CanLeave() As Boolean

        Return True
    End Function

    ''' <summary>コンテナのメニューボタンがクリックされる場合</summary>
    ''' <param name="cancel">キャンセルの指示</param><remarks>終了処理が必要な場合オーバーライドする</remarks>
    Protected Overridable Sub OnContainerBeforeMenuButtonClick(ByRef cancel As Boolean)

    End Sub

    ''' <summary>環境色の変更</summary><remarks>なにもしない</remarks>
    Public Overridable Sub RefreshEnvironmentColors()

    End Sub

    ''' <summary>
    ''' フォーカスをセットできるコントロールのうちタブ順がもっとも上位にあるコントロールを返す。
    ''' 該当がないならナル
    ''' </summary>
    ''' <remarks>既定（フォーカスをセットできるコントロールはテキストボックスとチェックボックス）の実装</remarks>
    Public Overridable Function GetFirstActiveControl(ByVal topControl As Control) As Control
        ' すべてのコントロールの立ち入り
        Dim allControls() As Control = GetAllControls(topControl)

        ' 最小タブインデックス
        Dim minTabIndex As Integer = Integer.MaxValue
        ' 対象コントロール
        Dim target As Control = Nothing
        ' Chooses the enabled TextBox or CheckBox with the lowest TabIndex anywhere in the tree.
        ' TabIndex values from different containers are compared directly, and because the test is
        ' strict "<", a tie keeps the one found first in pre-order. Visibility is not checked.
        ' Example: a TextBox with index 3 and a CheckBox with index 1 returns the CheckBox.
        For Each ctlr In allControls
            ' 有効であることが必要
            If ctlr.Enabled Then
                ' 適格なコントロールか？
                Dim checked As Boolean = False
                If TypeOf ctlr Is TextBox Then
                    checked = True
                ElseIf TypeOf ctlr Is CheckBox Then
                    checked = True
                End If

                ' 適格でありタブインデックスが先行するか？
                If checked AndAlso ctlr.TabIndex < minTabIndex Then
                    minTabIndex = ctlr.TabIndex
                    target = ctlr
                End If
            End If
        Next

        Return target

    End Function

    ''' <summary>コントロールのタブ順序の初期化(座標基準)</summary>
    Public Overridable Sub InitializeTabIndex(ByVal container As Control)


        ' すべてのコントロールの立ち入り
        Dim allControls() As Control = GetAllControls(container)

        ' タブインデックスを揃える
        ' 配置の高さ 2000単位
        Dim sortedList As New SortedList(Of Integer, Control)
        ' Key = Y * 2000 + X, relative to container, which orders controls top to bottom and then
        ' left to right while X stays below 2000. Example: (30, 10) gives 20030, and (500, 5)
        ' gives 10500, which comes first.
        For Each ctlr As Control In allControls
            ' コントロールの絶対・座標値を取り出す
            Dim relLoc As Point = New Point(0, 0)
            ' relLoc must start at (0, 0), because GetRelativeLocation adds to the value it is
            ' given.
            GetRelativeLocation(container, ctlr, relLoc)

            ' Y成分を2000倍してX成分を加算する
            Dim lastLoc As Integer = relLoc.Y * 2000 + relLoc.X
            ' 項目あり?
            While sortedList.ContainsKey(lastLoc)
                ' An occupied key is bumped by 1 until a free key is found, so two controls at the
                ' same position keep their scan order.
                lastLoc += 1
            End While
            ' 採用
            sortedList.Add(lastLoc, ctlr)
        Next

        ' TABインデックスの設定
        Dim no As Integer = 0
        For Each ctrl In sortedList.Values
            ' Numbers run 0, 1, 2 and so on across the whole flattened tree, containers included.
            ' WinForms compares TabIndex only among siblings, so within each parent the order
            ' follows position.
            ctrl.TabIndex = no
            no += 1
        Next

    End Sub

    ''' <summary>指定コントロールの座標計算に利用するための、アプリケーション上における指定コントロールの相対座標を計算し、
    ''' loc引数に戻す(引数locを初期値としてこれに加算される)</summary>
    ''' <param name="top">基準となるコントロール。座標計算の起点となる。</param>
    ''' <param name="current">現在処理対象のコントロール。</param>
    ''' <param name="loc">現在計算されている座標。再帰的に呼び出されるときには相対値になっていることに注意する。</param>
    ''' <remarks>再帰的に処理するため、locには初期値を与えること</remarks>
    Public Sub GetRelativeLocation(ByVal top As Control, ByVal current As Control, ByRef loc As Point)
        ' コントロールの座標を親コントロールからの相対座標値として得る
        loc.Offset(current.Location)

        ' 親がいる場合はそれを含める
        If current.Parent IsNot Nothing And current.Parent IsNot top Then
            ' 再帰的に使用する
            GetRelativeLocation(top, current.Parent, loc)
        End If
    End Sub

    ''' <summary>建築物概要の入力項目内容をロードする</summary>
    ''' <param name="container">建築物概要集計用コントロールが格納されている集分コントロール</param>
    ''' <param name="doc">建築物概要情報が格納されている文書情報オブジェクト</param>
    ''' <remarks>
    ''' 該当するオブジェクトが文書情報オブジェクトにない場合、
    ''' 文字列の場合は""、boolの場合はfalseが設定される
    ''' containerのTagには建築物概要集計用の項目集計用コントロールへ内容を依頼するため、
    ''' FieldGroupKeysに定義されている格納グループキーが格納されていなければならない
    ''' </remarks>
    Public Overridable Sub LoadDescription(ByVal container As Control, _
                                           ByVal doc As DocumentObjects.SimpleDocumentBase)
        ' 集計内容取得
        Dim fieldGroupKey As DocumentObjects.DescriptionGroupKeys = DirectCast(container.Tag, DocumentObjects.DescriptionGroupKeys)
        ' container.Tag must hold a DescriptionGroupKeys value, and that value selects the group
        ' dictionary in the document. Only direct children are examined, and each tagged child's
        ' Tag must be a DescriptionItemKeys value.
        Dim akd_fi As Dictionary(Of DocumentObjects.DescriptionItemKeys, String) = doc.Description(fieldGroupKey)

        ' すべてのコントロールについて
        For Each ctrl As Control In container.Controls
            ' タグが設定されていない場合無視する
            If ctrl.Tag Is Nothing Then
                ' Untagged children, such as labels, are skipped.
                Continue For
            End If

            ' 建築物概要フィールド項目キーを取得する
            Dim fieldItemKey As DocumentObjects.DescriptionItemKeys = _
                DirectCast(ctrl.Tag, DocumentObjects.DescriptionItemKeys)

            ' 建築物概要情報がある場合
            If akd_fi.ContainsKey(fieldItemKey) Then
                ' 値を設定する
                Select Case fieldItemKey
                    ' These three keys are bound to TextBox controls, and any other key is treated
                    ' as a CheckBox. A tagged control of a different type throws
                    ' InvalidCastException.
                    Case DocumentObjects.DescriptionItemKeys.AdditionalText, _
                         DocumentObjects.DescriptionItemKeys.Description1, _
                         DocumentObjects.DescriptionItemKeys.Description2
                        DirectCast(ctrl, TextBox).Text = akd_fi(fieldItemKey)
                    Case Else

                        Dim addtional As Boolean = False
                        ' TryParse accepts "True" and "False" in any case, and it yields False on
                        ' failure. Example: "" or "abc" leaves the box unchecked.
                        Boolean.TryParse(akd_fi(fieldItemKey), addtional)
                        DirectCast(ctrl, CheckBox).Checked = addtional

                End Select
            Else

                ' 該当する建築物概要情報がない場合
                Select Case fieldItemKey
                    Case DocumentObjects.DescriptionItemKeys.AdditionalText, _
                         DocumentObjects.DescriptionItemKeys.Description1, _
                         DocumentObjects.DescriptionItemKeys.Description2
                        ' 文字列の場合""で初期化
                        DirectCast(ctrl, TextBox).Text = ""
                    Case Else
                        ' 論理値の場合falseで初期化
                        DirectCast(ctrl, CheckBox).Checked = False
                End Select
            End If
        Next

        ' This clears only the local variable; the dictionary held by the document is untouched.
        akd_fi = Nothing

    End Sub

    ''' <summary>建築物概要の入力項目内容をセーブする</summary>
    ''' <param name="container">建築物概要集計用コントロールが格納されている集分コントロール</param>
    ''' <param name="doc">建築物概要情報が格納されている文書情報オブジェクト</param>
    ''' <remarks>
    ''' containerのTagには建築物概要集計用の項目集計用コントロールへ内容を依頼するため、
    ''' FieldGroupKeysに定義されている格納グループキーが格納されていなければならない
    ''' </remarks>
    Public Overridable Sub SaveDescription(ByVal container As Control, _
                                           ByVal doc As DocumentObjects.SimpleDocumentBase)


        ' 集計内容取得
        Dim fieldGroupKey As DocumentObjects.DescriptionGroupKeys = DirectCast(container.Tag, DocumentObjects.DescriptionGroupKeys)
        ' The same Tag rules as in LoadDescription apply. Values are written straight into the
        ' document's own dictionary.
        Dim akd_fi As Dictionary(Of DocumentObjects.DescriptionItemKeys, String) = doc.Description(fieldGroupKey)

        ' すべてのコントロールについて
        For Each ctrl As Control In container.Controls
            ' タグが設定されていない場合無視する
            If ctrl.Tag Is Nothing Then
                Continue For
            End If

            ' 建築物概要フィールド項目キーを取得する
            Dim fieldItemKey As DocumentObjects.DescriptionItemKeys = DirectCast(ctrl.Tag, DocumentObjects.DescriptionItemKeys)

            ' 建築物概要情報がない場合、追加する(文字列だからkeyがあれば OK）
            If Not akd_fi.ContainsKey(fieldItemKey) Then
                ' The key is made to exist with "" first, so the assignment below always replaces
                ' an existing entry.
                akd_fi.Add(fieldItemKey, "")
            End If

            ' 建築物概要情報を上書きする
            Select Case fieldItemKey
                Case DocumentObjects.DescriptionItemKeys.AdditionalText, _
                     DocumentObjects.DescriptionItemKeys.Description1, _
                     DocumentObjects.DescriptionItemKeys.Description2
                    akd_fi(fieldItemKey) = DirectCast(ctrl, TextBox).Text
                Case Else
                    ' Boolean.ToString gives "True" or "False", which LoadDescription's TryParse
                    ' reads back. This makes the save and load a round trip.
                    akd_fi(fieldItemKey) = DirectCast(ctrl, CheckBox).Checked.ToString

            End Select

        Next

        akd_fi = Nothing
    End Sub

    ''' <summary>
    ''' On the first showing, focus goes to the same control that PageActivated would choose.
    ''' </summary>
    Protected Overridable Sub WorkPageFormBase_Shown(sender As Object, e As EventArgs) _
        Handles Me.Shown
        Dim cont = GetFirstActiveControl(Me)
        If cont IsNot Nothing Then cont.Focus()
    End Sub
End Class
End Namespace

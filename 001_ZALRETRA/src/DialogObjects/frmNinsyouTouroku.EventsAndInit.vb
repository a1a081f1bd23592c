' Dialog logic that shows registration data on two tabs of grids, loads it through loadNinsyouDB,
' and saves it by calling DataTake and then writeNinsyouDB, either from the update button or on
' close after the user answers Yes. The radio buttons and TabControl2 set m_iMode. On the first
' tab it runs from 1 to 5; on the second tab it is a group base of 1, 6, 11 or 16 plus the
' TabControl2 page index, giving 1 to 20. When the row changes in dgvHyouka or DataGridView4 to 8,
' RegsNinsyou takes the text of the row being left, and the entered row is shown through DataView2
' or DataView9. The handlers that refill grids in code set bNoChk to True around the refill, so
' DataGridView_CellValueChanged raises bCngFlg only for other edits. The two select buttons pass
' data to the parent work page between StorePage and RefreshPage.
Imports ZALRETRA

Namespace DialogObjects
Partial Public Class frmNinsyouTouroku
    Inherits DialogObjects.DialogBase

    '-----------------------------
    '   指定項目変更処理 ADD 2018/8/20
    '-----------------------------
    Private m_iBtn As Integer = 0

    '-----------------------------
    '   認証コード用配列 2015.03.06
    '-----------------------------
    '＊認証コード保存変数 
    Private m_strNinsyou(4) As String

    '-----------------------------
    '   モードキー
    '-----------------------------
    Private m_iMode As Integer = 0

    '-----------------------------
    '   初期表示シートキー 2016/04/13 長期
    '-----------------------------
    Private m_nSheetTab As Integer = 0

    '-----------------------------
    '   iniファイル名
    '-----------------------------

    '-----------------------------
    '   仮配列
    '-----------------------------
    Private g_pHNinsyou(5)() As pHNinsyou
    ''' <summary>
    ''' The upper bounds of 5 and 20 equal the highest m_iMode values on the first and the second
    ''' tab.
    ''' </summary>
    Private g_pTNinsyou(20)() As pTNinsyou

    '-----------------------------
    '   ＤＢ変更フラグ 2017/08/21
    '-----------------------------
    Private bCngFlg As Boolean = False

    '-----------------------------
    '   テキストボックスチェック条件フラグブール
    '      (コード追加を行う為 2018/8/29)
    '-----------------------------
    Private bNoChk As Boolean = True

    '------------------------------
    '   コピー・貼り付け・行削除変数 ADD 2020/3/24
    '------------------------------
    Private giRow As Integer = 0                'コピー行

    ' 最後に離れた行 (Mono は RowEnter を現在行の移動後に発生させるため、RowLeave で記録)
    Private m_iLeftRow As Integer = -1


    ''' <summary>コンストラクタ</summary>
    ''' <remarks>引数に渡されたオブジェクトはこのクラス内でnewしてはいけない</remarks>
    Public Sub New(ByVal root As Root, ByVal parentWorkPage As ZALRETRA.WorkPage)

        ' Setup order: GetIniFileName sets g_strIniFile before loadNinsyouDB runs, and the grids
        ' are rebuilt before initView calls DataView1 and DataView4. bNoChk keeps its starting
        ' value of True until the last line, so no value change during loading sets bCngFlg.
        MyBase.New(root)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitializeForm()
        _root = root
        _parentPage = parentWorkPage

        ' ここでの初期化は、デザイナによって作成されたコードの後に行うことに注意してください。
        GetIniFileName()
        initDataGridView()
        loadNinsyouDB()
        initView()
        ' initEvent comes after initView, so the radio buttons initView checks do not yet reach
        ' RadioButton_CheckedChanged.
        initEvent()

        '-----------------------------
        '   テキストボックスチェック条件フラグブール
        '      (コード追加を行う為 2018/8/29)
        '-----------------------------
        'ADD 2018/8/29：(配布用アプリは初期起動時チェックあり)
        bNoChk = False


    End Sub

#Region "イベント処理"
    ''' <summary>
    ''' Switching the top tab rederives m_iMode from the new tab's radio buttons. On the second tab
    ''' it takes only the group base, without the TabControl2 page index that
    ''' TabControl2_SelectedIndexChanged adds. If no radio is checked, the tab's first radio is
    ''' checked instead.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        If TabControl1.SelectedIndex = 0 Then   ' 表示タブ

            ' 表示タブの変更
            Select Case True
                'add 2015/03/05
                ' 表示タブの変更
                Case RadioButton1.Checked
                    m_iMode = 1
                Case RadioButton2.Checked
                    m_iMode = 2
                Case RadioButton3.Checked
                    m_iMode = 3
                Case RadioButton4.Checked
                    m_iMode = 4
                    ' 表示タブの変更 2016/04/13 長期
                Case RadioButton5.Checked
                    m_iMode = 5
                    'add 2015/03/05
                Case Else
                    RadioButton1.Checked = True
            End Select

            'IF ADD 2017/08/21 長期
            If btnSelect2.Visible = True Then
                ' The select buttons are enabled only on the tab that matches the operating mode:
                ' the first tab under 設計評価 and the second tab otherwise. When btnSelect2 is
                ' hidden, their state is left alone.
                If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
                    btnSelect1.Enabled = True
                    btnSelect2.Enabled = True
                Else
                    btnSelect1.Enabled = False
                    btnSelect2.Enabled = False
                End If
            End If
        Else

            ' 表示タブの変更
            Select Case True
                    ' 表示タブの変更
                Case RadioButton6.Checked
                    m_iMode = 1
                Case RadioButton7.Checked
                    m_iMode = 6
                Case RadioButton8.Checked
                    m_iMode = 11
                Case RadioButton9.Checked
                    m_iMode = 16
                Case Else
                    RadioButton6.Checked = True
            End Select

            'IF ADD 2017/08/21 長期
            If btnSelect2.Visible = True Then
                If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
                    btnSelect1.Enabled = False
                    btnSelect2.Enabled = False
                Else
                    btnSelect1.Enabled = True
                    btnSelect2.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Changing the category page first stores the current texts through RegsNinsyou and calls
    ''' DataView9(-1), with bNoChk True so neither sets bCngFlg. Example: RadioButton7 with page
    ''' index 3 gives 3 + 6 = 9. With no radio checked, m_iMode keeps its old value.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

        bNoChk = True

        'add 2015/05/01
        'テキスト取得
        RegsNinsyou()

        'add 2017/02/22
        DataView9(-1)

        ' 表示タブの変更でモード値を変更
        Select Case True
            Case RadioButton6.Checked
                m_iMode = TabControl2.SelectedIndex + 1
            Case RadioButton7.Checked
                m_iMode = TabControl2.SelectedIndex + 6
            Case RadioButton8.Checked
                m_iMode = TabControl2.SelectedIndex + 11
            Case RadioButton9.Checked
                m_iMode = TabControl2.SelectedIndex + 16
        End Select
        bNoChk = False
    End Sub

    ''' <summary>
    ''' Same DataTake, then writeNinsyouDB order that FormClosing uses. Clearing bCngFlg afterwards
    ''' stops the close prompt from asking again for data already written.
    ''' </summary>
    Private Sub btnDBUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBUpdate.Click

        'DBデータ更新
        DataTake()
        writeNinsyouDB()

        'DB変更フラグOFF
        bCngFlg = False

        MessageBox.Show("更新しました", "更新", MessageBoxButtons.OK)

    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Any answer but Cancel clears. The emptied cells raise CellValueChanged while bNoChk is
        ' False, so bCngFlg is set and closing offers to save. Row 1 is the row below the light
        ' blue row 0.
        If MessageBox.Show("情報の削除を行いますか？", "クリア", MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.Cancel Then

            Dim i As Integer

            'add 2017/02/22
            If TabControl1.SelectedIndex = 0 Then
                '仮
                Me.DataGridView2.Rows(1).SetValues("", "", "", "", "")

                ' DataGridView3 always has exactly four rows from initDataGridView. Columns 1 and
                ' 2 are emptied, and column 0 keeps its text.
                For i = 0 To 3
                    Me.DataGridView3.Rows(i).Cells(1).Value = ""
                    Me.DataGridView3.Rows(i).Cells(2).Value = ""
                Next
            Else
                '仮
                Me.DataGridView9.Rows(1).SetValues("", "", "", "", "")

                i = 0

                ' On the second tab only column 2 of the current row is emptied, in the grid for
                ' the selected page: pages 0 to 4 match DataGridView4 to DataGridView8.
                Select Case TabControl2.SelectedIndex
                    Case 0
                        i = Me.DataGridView4.CurrentRow.Index
                        Me.DataGridView4.Rows(i).Cells(2).Value = ""
                    Case 1
                        i = Me.DataGridView5.CurrentRow.Index
                        Me.DataGridView5.Rows(i).Cells(2).Value = ""
                    Case 2
                        i = Me.DataGridView6.CurrentRow.Index
                        Me.DataGridView6.Rows(i).Cells(2).Value = ""
                    Case 3
                        i = Me.DataGridView7.CurrentRow.Index
                        Me.DataGridView7.Rows(i).Cells(2).Value = ""
                    Case 4
                        i = Me.DataGridView8.CurrentRow.Index
                        Me.DataGridView8.Rows(i).Cells(2).Value = ""
                End Select
            End If

        End If

    End Sub

    ''' <summary>
    ''' StorePage before and RefreshPage after bracket the transfer to the parent page. SetData
    ''' receives the button's name as a string.
    ''' </summary>
    Private Sub btnSelect1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect1.Click

        ' チェンジページの呼び出し
        _parentPage.StorePage()                     'ADD 2017/08/29 長期
        GetSelectData()
        SetData("btnSelect1")
        _parentPage.RefreshPage()                   'ADD 2017/08/29 長期

    End Sub

    ''' <summary>
    ''' Same sequence as btnSelect1_Click, with "btnSelect2" passed to SetData.
    ''' </summary>
    Private Sub btnSelect2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect2.Click

        ' チェンジページの呼び出し
        _parentPage.StorePage()                     'ADD 2017/08/29 長期
        GetSelectData()
        SetData("btnSelect2")
        _parentPage.RefreshPage()                   'ADD 2017/08/29 長期

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The close is never cancelled here. With unsaved edits the user may save first, and either
    ''' answer lets the form close.
    ''' </summary>
    Private Sub frmNinsyouTouroku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'add 2017/08/21
        If Me.bCngFlg Then
            If MsgBox("データの更新を行いますか？", vbYesNo, "認証・認定番号等の登録確認") = MsgBoxResult.Yes Then

                'ADD 2018/8/28 ｃｉｆ変更(MODE, BTN)
                'DBデータ更新
                DataTake()
                writeNinsyouDB()
                MessageBox.Show("更新しました", "更新", MessageBoxButtons.OK)
            End If

        End If

        ' With m_iMode at 0, RadioButton_CheckedChanged skips all of its work for any later radio
        ' change, since it acts only on a nonzero mode.
        m_iMode = 0
        m_iBtn = 0


    End Sub
#End Region

#Region "初期処理"

#Region "Iniファイル名取得処理 2015/04/23"
    ''' <summary>
    ''' iniファイルパス取得
    ''' </summary>
    Private Sub GetIniFileName()

        'IF ADD 2017/08/04
        If _root.AppConfig.AuthorizedNumberFilePath.Length > 0 Then
            ' A folder path already held in AppConfig takes priority. Otherwise the folder comes
            ' from GetIniString with "iniFilePath" and "path_nin" read from m_strIniFile, with an
            ' empty default, and AppConfig is then given m_strIniPath.
            g_strIniFile = _root.AppConfig.AuthorizedNumberFilePath
        Else
            g_strIniFile = GetIniString("iniFilePath", "path_nin", "", m_strIniFile)
            _root.AppConfig.AuthorizedNumberFilePath = m_strIniPath
        End If
        ' The fixed file name is appended in both branches: a folder value X becomes
        ' X\ZALRETRA_Ninsyou.ini, so a trailing backslash in the setting would be doubled.
        g_strIniFile = g_strIniFile & "\ZALRETRA_Ninsyou.ini"

    End Sub

#End Region

#Region "DataGridView初期化処理"
    ''' <summary>
    ''' グリッド初期化処理
    ''' </summary>
    Private Sub initDataGridView()

        ' dgvHyouka and DataGridView4 to 8 keep their designer columns and only lose their rows.
        ' Freezing column 1 keeps columns 0 and 1 in view when scrolling sideways.
        With Me.dgvHyouka

            .Rows.Clear()
            .Columns(1).Frozen = True

        End With

        ' 認定内容グリッドの設定値 ADD 2017/02/22
        With Me.DataGridView2
            ' Rebuilt as five 90-pixel columns with exactly two rows. Row 0 gets the same light
            ' blue for normal and selected state, so selecting it does not change its look.
            ' Disabling sorting keeps the rows at the fixed indices the code uses.
            .Rows.Clear()
            .Columns.Clear()
            .ColumnCount = 5

            .Columns(0).Width = 90
            .Columns(1).Width = 90
            .Columns(2).Width = 90
            .Columns(3).Width = 90
            .Columns(4).Width = 90

            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Rows.Add("", "", "", "", "")
            .Rows.Add("", "", "", "", "")

            .Rows(0).DefaultCellStyle.BackColor = Color.LightBlue
            .Rows(0).DefaultCellStyle.SelectionBackColor = Color.LightBlue

            For Each clm As DataGridViewColumn In .Columns
                clm.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

        End With

        ' 性能評価グリッドの設定値
        With Me.DataGridView3

            ' Rebuilt with three columns (label, grade, number) and four fixed rows.
            .Rows.Clear()
            .Columns.Clear()

            .ColumnHeadersDefaultCellStyle.Alignment _
                = DataGridViewContentAlignment.MiddleCenter

            .ColumnCount = 3

            .Columns(0).HeaderText = "性能表示事項"
            .Columns(0).Width = 185
            .Columns(1).HeaderText = "等級"
            .Columns(1).Width = 40
            .Columns(1).DefaultCellStyle.Alignment = _
                DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderText = "認定番号等　※この項目の内容が評価方法に反映します"
            .Columns(2).Width = 285
            .Columns(2).DefaultCellStyle.Alignment = _
                DataGridViewContentAlignment.MiddleLeft

            .Rows.Add("", "", "")
            .Rows.Add("", "", "")
            .Rows.Add("", "", "")
            .Rows.Add("", "", "")

            For Each clm As DataGridViewColumn In .Columns
                clm.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' Freezing row 3 freezes rows 0 to 3, and freezing column 2 freezes all three columns,
            ' so every cell stays in place when scrolling. RadioButton_CheckedChanged later
            ' changes the grid height per mode.
            .Rows(3).Frozen = True      'CHG 2015/03/03
            .Columns(2).Frozen = True

        End With

        'add 2015/5/22
        With Me.DataGridView4
            .Rows.Clear()
            .Columns(1).Frozen = True
        End With
        With Me.DataGridView5
            .Rows.Clear()
            .Columns(1).Frozen = True
        End With
        With Me.DataGridView6
            .Rows.Clear()
            .Columns(1).Frozen = True
        End With
        With Me.DataGridView7
            .Rows.Clear()
            .Columns(1).Frozen = True
        End With
        With Me.DataGridView8
            .Rows.Clear()
            .Columns(1).Frozen = True
        End With

        ' 認定内容グリッドの設定値 ADD 2017/02/22
        With Me.DataGridView9
            ' Same layout as DataGridView2, for the second tab.
            .Rows.Clear()
            .Columns.Clear()
            .ColumnCount = 5

            .Columns(0).Width = 90
            .Columns(1).Width = 90
            .Columns(2).Width = 90
            .Columns(3).Width = 90
            .Columns(4).Width = 90

            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Rows.Add("", "", "", "", "")
            .Rows.Add("", "", "", "", "")

            .Rows(0).DefaultCellStyle.BackColor = Color.LightBlue
            .Rows(0).DefaultCellStyle.SelectionBackColor = Color.LightBlue

            For Each clm As DataGridViewColumn In .Columns
                clm.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

        End With

    End Sub

#End Region

#Region "形式データ、イベント初期処理"
    ''' <summary>
    ''' ビュー初期表示
    ''' </summary>
    Private Sub initView()

        ' オープンモード選択による画面の初期化
        Select Case _root.MainWindow.OperationMode
            Case MainWindow.OperationModeKeys.設計評価
                ' On the 等級評価方法 page the buttons follow m_iMode: mode 5 shows btnSelect2 alone as
                ' 選択, and other modes show both. Setting m_iBtn to 1 makes
                ' RadioButton_CheckedChanged repeat this layout on each mode change.
                If Me._parentPage.Key = WorkPageKeys.等級評価方法 Then
                    ' '===登録計画（等級評価方法）ADD===2015/11/9
                    If m_iMode = 5 Then
                        btnSelect1.Visible = False
                        btnSelect2.Visible = True
                        btnSelect2.Text = "選択"
                    Else
                        btnSelect1.Visible = True
                        btnSelect1.Text = "選択1"
                        btnSelect2.Visible = True
                        btnSelect2.Text = "選択2"
                    End If
                    m_iBtn = 1
                End If
                ' The first tab opens on RadioButton5 if m_iMode is already 5, otherwise on
                ' RadioButton1 with mode 1.
                TabControl1.SelectedIndex = 0
                'IF CHG 2017/02/22
                If m_iMode = 5 Then
                    RadioButton5.Checked = True
                Else
                    m_iMode = 1
                    RadioButton1.Checked = True
                End If

            Case MainWindow.OperationModeKeys.長期優良
                ' On either 長期_活用状況 page key both buttons show, as 選択 and 追加. Because m_iBtn is 2
                ' rather than 1, RadioButton_CheckedChanged never relabels them.
                If Me._parentPage.Key = WorkPageKeys.長期_活用状況 Or Me._parentPage.Key = WorkPageKeys.長期_活用状況_ERI用 Then

                    btnSelect1.Visible = True
                    btnSelect1.Text = "選択"
                    btnSelect2.Visible = True
                    btnSelect2.Text = "追加"

                    m_iBtn = 2
                End If

                ' This mode always opens on the second tab, first page, with RadioButton6, which
                ' is mode 1.
                TabControl1.SelectedIndex = 1
                TabControl2.SelectedIndex = 0
                RadioButton6.Checked = True
                m_iMode = 1
        End Select

        ' Both views are filled whichever tab is shown. Under any other operating mode the tab,
        ' radio and button settings above are left unchanged.
        DataView1()

        DataView4()

    End Sub

    ''' <summary>
    ''' イベント初期表示
    ''' </summary>
    Private Sub initEvent()

        '認証ボタンのイベント追加　'Add 2014/10/29
        AddHandler RadioButton1.CheckedChanged, AddressOf RadioButton_CheckedChanged
        ' All nine radio buttons share one handler. It checks only the sender's Checked state and
        ' then reads which radio is checked itself.
        AddHandler RadioButton2.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton3.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton4.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton5.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton6.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton7.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton8.CheckedChanged, AddressOf RadioButton_CheckedChanged
        AddHandler RadioButton9.CheckedChanged, AddressOf RadioButton_CheckedChanged

        ' CellClick goes to DataGridView2, 3 and 9 only, and all nine grids report value changes.
        ' RowEnter, RowLeave and RowsAdded go to dgvHyouka and DataGridView4 to 8.
        AddHandler Me.DataGridView2.CellClick, AddressOf Me.DataGridView_CellClick
        AddHandler Me.DataGridView3.CellClick, AddressOf Me.DataGridView_CellClick
        AddHandler Me.DataGridView9.CellClick, AddressOf Me.DataGridView_CellClick
        AddHandler Me.dgvHyouka.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView2.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView3.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView4.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView5.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView6.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView7.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView8.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.DataGridView9.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
        AddHandler Me.dgvHyouka.RowEnter, AddressOf Me.DataGridView_RowEnter
        AddHandler Me.DataGridView4.RowEnter, AddressOf Me.DataGridView_RowEnter
        AddHandler Me.DataGridView5.RowEnter, AddressOf Me.DataGridView_RowEnter
        AddHandler Me.DataGridView6.RowEnter, AddressOf Me.DataGridView_RowEnter
        AddHandler Me.DataGridView7.RowEnter, AddressOf Me.DataGridView_RowEnter
        AddHandler Me.DataGridView8.RowEnter, AddressOf Me.DataGridView_RowEnter
        AddHandler Me.dgvHyouka.RowLeave, AddressOf Me.DataGridView_RowLeave
        AddHandler Me.DataGridView4.RowLeave, AddressOf Me.DataGridView_RowLeave
        AddHandler Me.DataGridView5.RowLeave, AddressOf Me.DataGridView_RowLeave
        AddHandler Me.DataGridView6.RowLeave, AddressOf Me.DataGridView_RowLeave
        AddHandler Me.DataGridView7.RowLeave, AddressOf Me.DataGridView_RowLeave
        AddHandler Me.DataGridView8.RowLeave, AddressOf Me.DataGridView_RowLeave
        AddHandler Me.dgvHyouka.RowsAdded, AddressOf Me.DataGridView_RowsAdded
        AddHandler Me.DataGridView4.RowsAdded, AddressOf Me.DataGridView_RowsAdded
        AddHandler Me.DataGridView5.RowsAdded, AddressOf Me.DataGridView_RowsAdded
        AddHandler Me.DataGridView6.RowsAdded, AddressOf Me.DataGridView_RowsAdded
        AddHandler Me.DataGridView7.RowsAdded, AddressOf Me.DataGridView_RowsAdded
        AddHandler Me.DataGridView8.RowsAdded, AddressOf Me.DataGridView_RowsAdded

    End Sub

#End Region

#End Region

#Region "テーブル選択内容による処理"

    ''' <summary>
    ''' ラジオボタンのチェックに応じたテキストボックス選択
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' チェック開始
        If sender.Checked Then

            ' CheckedChanged also fires for the radio losing its check, which the test above
            ' filters out. Nothing happens while m_iMode is 0, its value before initView sets it
            ' and after FormClosing. DataTake saves the old mode's contents before m_iMode
            ' changes.
            If m_iMode <> 0 Then

                ' Stays True until the refill below ends, so DataView1 or DataView4 cannot set
                ' bCngFlg.
                bNoChk = True

                ' チェックがされているときは内容の退避している
                DataTake()

                If TabControl1.SelectedIndex = 0 Then   ' 表示タブ

                    ' Reset so that m_iMode > 0 below holds only when one of RadioButton1 to 5 is
                    ' checked.
                    m_iMode = 0

                    ' 表示タブの変更
                    Select Case True
                            ' ADDEND 2014/10/28

                            ' 表示タブの変更
                        Case RadioButton1.Checked
                            m_iMode = 1
                        Case RadioButton2.Checked
                            m_iMode = 2
                        Case RadioButton3.Checked
                            m_iMode = 3
                        Case RadioButton4.Checked
                            m_iMode = 4
                        Case RadioButton5.Checked
                            m_iMode = 5
                            ' ADDEND 2014/10/28
                    End Select

                    If m_iMode > 0 Then

                        ' 画面の状態をＯＰＥモードにより変更
                        ' ADD 2016/04/12 長期
                        If m_iBtn = 1 Then
                            ' 選択ボタンの表示非表示
                            If m_iMode = 5 Then
                                btnSelect1.Visible = False
                                btnSelect2.Visible = True
                                btnSelect2.Text = "選択"
                            Else
                                btnSelect1.Visible = True
                                btnSelect1.Text = "選択1"
                                btnSelect2.Visible = True
                                btnSelect2.Text = "選択2"
                            End If

                        End If

                        ' モードにより選択タブの高さを設定
                        If m_iMode = 1 Then
                            ' Grid height per mode: 103 for mode 1, 64 for mode 4, and 43 for the
                            ' rest, so different modes show different amounts of DataGridView3's
                            ' four rows.
                            DataGridView3.Height = 103
                        ElseIf m_iMode = 4 Then             'CHG 2017/02/22
                            DataGridView3.Height = 64
                        Else
                            DataGridView3.Height = 43
                        End If

                        ' 選択している内容を表示
                        DataView1()

                    End If

                Else

                    ' 表示タブの変更
                    Select Case True

                            ' 表示タブの変更
                        Case RadioButton6.Checked
                            ' Only the group base is set here. For RadioButton8 the mode is 11 on
                            ' any page until TabControl2 changes page and adds its index.
                            m_iMode = 1
                        Case RadioButton7.Checked
                            m_iMode = 6
                        Case RadioButton8.Checked
                            m_iMode = 11
                        Case RadioButton9.Checked
                            m_iMode = 16
                    End Select

                    ' グリッドを表示
                    If m_iMode > 0 Then
                        DataView4()
                    End If

                End If

                bNoChk = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' イベント処理（各グリッド）
    ''' </summary>
    ''' <remarks>※マウスをクリックした時点でテキストボックスを編集可にする</remarks>
    Private Sub DataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' BeginEdit(True) starts editing on a single click and selects the whole cell text.
        sender.BeginEdit(True)

    End Sub

    ''' <summary>
    ''' イベント処理（各グリッド）
    ''' </summary>
    ''' <remarks>値に変更があった場合、変更フラグを立てる</remarks>
    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        ' Only edits made while bNoChk is False mark the data as changed.
        If bNoChk = False Then
            'add 2017/08/21
            Me.bCngFlg = True
        End If

    End Sub

    ''' <summary>
    ''' グリッド行選択処理
    ''' </summary>
    Private Sub DataGridView_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        If IsNothing(sender.CurrentRow) = False Then

            ' RowLeave records the row it left in m_iLeftRow. Entering that same index again, for
            ' example leaving row 2 and coming back to row 2, keeps the details already shown.
            If m_iLeftRow = e.RowIndex Then
                Return
            End If

            bNoChk = True

            'add 2015/05/01
            'テキスト取得 (離れた行へは DataGridView_RowLeave で取得済み)

            If TabControl1.SelectedIndex = 0 Then

                ' DataView2 serves the first tab and DataView9 the second, both given the entered
                ' row index. bNoChk keeps this refill from setting bCngFlg.
                DataView2(e.RowIndex)
            Else
                DataView9(e.RowIndex)
            End If

            bNoChk = False

        End If

    End Sub

    ''' <summary>
    ''' Keeps the shown details for the row being left while it is still the current row (Mono
    ''' moves CurrentRow before RowEnter). Programmatic refills (bNoChk) and a grid of the other
    ''' tab store nothing.
    ''' </summary>
    Private Sub DataGridView_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' The last test compares two Booleans. It holds for dgvHyouka while the first tab is
        ' selected, and for any other grid while it is not.
        If bNoChk = False AndAlso IsNothing(sender.CurrentRow) = False AndAlso (sender Is dgvHyouka) = (TabControl1.SelectedIndex = 0) Then
            bNoChk = True
            RegsNinsyou()
            bNoChk = False
        End If
        ' Recorded whether or not text was stored, for the check in DataGridView_RowEnter.
        m_iLeftRow = e.RowIndex
    End Sub

    Private Sub DataGridView_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs)

        ' This numbers the current row, not the e.RowIndex of the added row. If a cell is current
        ' and column 0 of its row is empty, it gets the index plus 1: current row 4 shows 5.
        If sender.CurrentCellAddress.Y > -1 Then

            Dim iRow As Integer = sender.CurrentCell.RowIndex

            If IsNothing(sender(0, iRow).Value) = True Then
                sender(0, iRow).Value = iRow + 1
            End If

        End If

    End Sub

    ' ################################## ADD 2020/3/24 ########################################
#Region "dgv共通キー制御"
    ' ###############################################################################################
    ' EVENT1(dgv用)：キー制御処理
    '   KeyDown・・・キーを押した時にキー毎に処理を行うイベント
    ' ###############################################################################################
    Private Sub dgv_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgvHyouka.KeyDown, DataGridView4.KeyDown, DataGridView5.KeyDown, DataGridView6.KeyDown, DataGridView7.KeyDown, DataGridView8.KeyDown

        ' The keys act only when the first selected cell is in column 0, the row number column.
        ' Any exception, such as one from an empty selection, ends the handler without a message.
        Try
            'キーイベントの発生したdgvを取得
            Dim dgv As DataGridView = CType(sender, DataGridView)
            If dgv.SelectedCells(0).ColumnIndex > 0 Then
                Return
            End If
            Dim i As Integer = dgv.SelectedCells(0).RowIndex

            '＜＜コピー＞＞
            If e.KeyCode = Keys.C AndAlso e.Control Then
                ' Copy stores the row index and its grid. Paste reads that row's values at paste
                ' time, and before any copy it reads row 0.
                giRow = i
                m_dgvCopy = dgv
            End If

            '＜＜貼り付け＞＞
            If e.KeyCode = Keys.V AndAlso e.Control AndAlso CopySource(dgv) IsNot Nothing Then
                Dim src As DataGridView = CopySource(dgv)
                ' Copies columns 1 up to the smaller of the two column counts minus 1 from row
                ' giRow of the source grid, leaving column 0's number alone. For example, 3 and 4
                ' columns copy columns 1 and 2. bNoChk is not raised, so the pasted values set
                ' bCngFlg.
                For j As Integer = 1 To Math.Min(dgv.ColumnCount, src.ColumnCount) - 1
                    dgv(j, i).Value = src(j, giRow).Value
                Next
                ' The pasted row is then shown again, the same way DataGridView_RowEnter shows an
                ' entered row.
                If TabControl1.SelectedIndex = 0 Then
                    DataView2(i)
                Else
                    DataView9(i)
                End If
            End If
            '＜＜行削除＞＞
            If e.KeyCode = Keys.X AndAlso e.Control Then
                ' Removing a row and appending an empty one keeps the row count unchanged. Column
                ' 0 is then renumbered from 1 for every row but the last: with 10 rows, deleting
                ' row 3 leaves rows 0 to 8 numbered 1 to 9. Row i now holds what was the next row,
                ' and that row is shown.
                dgv.Rows.RemoveAt(i)
                dgv.Rows.Add()
                For j As Integer = 0 To dgv.RowCount - 2
                    dgv(0, j).Value = j + 1
                Next
                If TabControl1.SelectedIndex = 0 Then
                    DataView2(i)
                Else
                    DataView9(i)
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region
    ' ##############################################################################################
#End Region
End Class
End Namespace

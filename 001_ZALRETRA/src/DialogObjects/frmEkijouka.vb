' Provides a dialog for picking, editing and deleting the list of text entries that the shared
' liquefaction data holds for the item key currently selected in the main window
' (MasterReferenceKey). Three radio buttons choose the mode, kept in _mode as 1 for select, 2 for
' update and 3 for delete, and each mode relabels the buttons and reloads the grid. DataView
' copies the matching shared entries into the grid and into the _originalData snapshot. UpdateData
' and DeleteData rebuild that snapshot from the grid, and WriteEkijoukaDocument copies it back
' into the shared data and saves. Select mode instead writes the chosen text into the active
' document's design or construction template and closes. Option Compare Text makes the string
' comparisons below case-insensitive, including the comparisons of radio button names.
Option Compare Text
Imports ZALRETRA
Imports CommonDataObjects.AboutLiquefaction

Namespace DialogObjects
Public Class frmEkijouka

    '/* ==================================================================== */
    '/*                              定数定義                                */
    '/* -------------------------------------------------------------------- */

    Private Const ButtonSelectText As String = "選択"
    ''' <summary>
    ''' Along with the select caption above, these captions are swapped onto _btnExec and _btnClose
    ''' by initView and the radio handler, so each button's text matches the current mode.
    ''' </summary>
    Private Const ButtonCommitText As String = "確定"
    Private Const ButtonDeleteText As String = "削除"
    Private Const ButtonCloseText As String = "閉じる"
    Private Const ButtonCancelText As String = "キャンセル"

    '/* ==================================================================== */
    '/*                              列挙体定義                              */
    '/* -------------------------------------------------------------------- */

    '/* ==================================================================== */
    '/*                              変数定義                                */
    '/* -------------------------------------------------------------------- */
    Public _mode As Integer = 1
    ''' <summary>
    ''' Holds the text of the row chosen in select mode; btnExec_Click reads it from the grid's
    ''' Value column just before copying it into the template.
    ''' </summary>
    Public _selectText As String = ""

    ''' <summary>
    ''' Snapshot of the entries as they stood after the last load, commit or delete. tempDataView
    ''' and CancelData redraw from it, and WriteEkijoukaDocument copies its values into the shared
    ''' data.
    ''' </summary>
    Private _originalData As New List(Of DataStructClass)
    ''' <summary>
    ''' Working list rebuilt alongside _originalData in every load, update and delete step; it ends
    ''' each step holding the same entries as the snapshot.
    ''' </summary>
    Private _editData As New List(Of DataStructClass)

    ''' <summary>
    ''' Group of the entries being edited. DataView takes it from the last non-empty matching entry
    ''' and leaves it at 0 when there is none; WriteEkijoukaDocument clears only entries of this
    ''' group before writing.
    ''' </summary>
    Private _groupKey As Integer = 0
    ''' <summary>
    ''' Also caps what can be typed into the Value column. The column width is this length times 12
    ''' pixels, so a limit of 40 characters gives 480.
    ''' </summary>
    Private _MaxStrlength As Integer = 0    '最大文字数(セル幅計算用)
    ''' <summary>
    ''' Marks unsaved grid edits. It is set by CellValueChanged and cleared after commit, cancel,
    ''' delete, or a confirmed discard on closing or on a mode switch.
    ''' </summary>
    Private _cngFlg As Boolean = False
    ''' <summary>
    ''' Stays True while the constructor fills the grid, so the initial load is not counted as an
    ''' edit.
    ''' </summary>
    Private _noChk As Boolean = True
    ''' <summary>
    ''' True only while RadioButton_CheckedChanged_Ekijouka reloads the grid, so the cell values
    ''' DataView writes do not set _cngFlg.
    ''' </summary>
    Private _isRadioChanged As Boolean = False

    ''' <summary>
    ''' Used by btnExec_Click to reach the main window's operation mode and the active document's
    ''' templates.
    ''' </summary>
    Private _root As Root = Nothing
    Private _parentPage As WorkPage = Nothing   '呼び出し元のシート

    ''' <summary>
    ''' Member order matches the four grid columns that initDataGridView creates, so each member
    ''' doubles as a column index in the Item calls.
    ''' </summary>
    Public Enum LiquieFactionColumns
        GroupKey
        DataKey
        No
        Value
    End Enum

    ''' <summary>
    ''' _mode holds 1 for select, 2 for update and 3 for delete, and btnExec_Click, DataView,
    ''' tempDataView and SetExecBtnenabled branch on it. The setter writes _mode directly and does
    ''' not touch the radio buttons or the grid.
    ''' </summary>
    Public Property Mode() As Integer
        Get
            Return -1
        End Get
        Set(ByVal value As Integer)
            Me._mode = value
        End Set
    End Property

    ''' <summary>
    ''' The setter only stores into _selectText. In select mode btnExec_Click overwrites that field
    ''' from the current row before using it.
    ''' </summary>
    Public Property SelectText() As String
        Get
            Return True
        End Get
        Set(ByVal value As String)
            Me._selectText = value
        End Set
    End Property

    '/* ==================================================================== */
    '/*                              初期化                                  */
    '/* -------------------------------------------------------------------- */
    Public Sub New(ByVal root As Root, ByVal parentWorkPage As WorkPage)
        ' The base form receives root as well; the rest of the setup depends on
        ' InitializeComponent having created the grid and buttons first.
        MyBase.New(root)

        Me.InitializeComponent()

        Me.InitializeForm()

        Me._root = root
        Me._parentPage = parentWorkPage

        '/* -------------------------------------------------------------------- */
        '/*  コントロール初期化                                                  */
        '/* -------------------------------------------------------------------- */
        Me.initDataGridView()   'データグリッド初期化
        ' initView fills rows through DataView, so the columns from initDataGridView must already
        ' exist. initEvent attaches the handlers only after that, so neither the initial fill nor
        ' the initial Checked = True reaches the change tracker or the radio handler.
        Me.initView()           '各種の初期値セット
        Me.initEvent()          'データグリッドイベント用
        ' From this point on, any cell value change outside a radio-driven reload marks the form
        ' as edited.
        Me._noChk = False

    End Sub
#Region "呼出し元のイベント"
    '/* ==================================================================== */
    '/*                              キャンセルボタン処理                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub _btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnCancel.Click
        ' Nothing happens unless there are unsaved edits, and SetCancelBtnenabled keeps the button
        ' disabled until then.
        If Me._cngFlg Then
            If MsgBox("キャンセルしてよろしいですか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
                ' CancelData redraws the grid from _originalData. The redraw raises
                ' CellValueChanged, which sets _cngFlg again, so the flag must be cleared after
                ' this call and not before.
                Me.CancelData()
                MessageBox.Show("キャンセルしました", "確認", MessageBoxButtons.OK)
                Me._cngFlg = False
                Me.SetCancelBtnenabled(Me._cngFlg)
            End If
        End If
    End Sub


    '/* ==================================================================== */
    '/*                              決定ボタン処理                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub btnExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnExec.Click
        ' The action depends on the mode: select copies the chosen text out and closes, update
        ' commits the grid, and delete removes the selected rows.
        Select Case Me._mode
            Case 1
                ' The parent page is stored before the template changes and refreshed afterwards,
                ' so its tab shows the newly written value.
                Me._parentPage.StorePage()
                ' Column 3 is the Value column. CurrentRow exists here because SetExecBtnenabled
                ' disables this button in select mode whenever the grid has no rows.
                Me._selectText = CType(Me.dgvEkijouka.Item(3, Me.dgvEkijouka.CurrentRow.Index).Value, String)
                If Me._mode = 1 Then
                    ' The operation mode picks which template receives the text, and
                    ' MasterReferenceKey is cast to that template's key enum. In any other
                    ' operation mode nothing is written, but the page is still refreshed and the
                    ' form closed.
                    Select Case Me._root.MainWindow.OperationMode
                        Case ZALRETRA.MainWindow.OperationModeKeys.設計評価
                            Me._root.ActiveDocument.TemplateDesign.SetValue(CType(Me._root.MainWindow.MasterReferenceKey, DocumentObjects.DocumentDesignKeys), Me._selectText)
                        Case ZALRETRA.MainWindow.OperationModeKeys.建設評価
                            Me._root.ActiveDocument.TemplateConstruction.SetValue(CType(Me._root.MainWindow.MasterReferenceKey, DocumentObjects.DocumentConstructionKeys), Me._selectText)
                    End Select
                End If
                Me._parentPage.RefreshSelectedTabPage()
                ' Closing runs frmEkijouka_FormClosing, which asks for confirmation only if
                ' _cngFlg is set.
                Me.Close()
            Case 2
                ' A commit without recorded edits only shows a message and writes nothing.
                If Me._cngFlg Then
                    If MsgBox("入力内容を確定してよろしいですか？", MsgBoxStyle.YesNo, "液状化項目の更新確認") = MsgBoxResult.Yes Then
                        ' UpdateData must run first, because it rebuilds _originalData as the
                        ' compacted list that WriteEkijoukaDocument copies into the shared data.
                        ' Its redraw re-raises the change flag, which the next lines clear.
                        Me.UpdateData()
                        Me.WriteEkijoukaDocument()
                        Me._cngFlg = False
                        Me.SetCancelBtnenabled(Me._cngFlg)
                    End If
                Else
                    MsgBox("更新項目がありません", MsgBoxStyle.OkOnly, "液状化項目の更新確認")
                End If

            Case 3
                ' ExecDelete asks for confirmation before removing the selected rows, writing the
                ' result back and saving.
                Me.ExecDelete()
        End Select

    End Sub
    '/* ==================================================================== */
    '/*                              閉じるボタン処理                                */
    '/* -------------------------------------------------------------------- */
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmEkijouka_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With unsaved edits the user chooses between discarding them and closing, or keeping the
        ' form open by cancelling the close.
        If Me._cngFlg Then
            If MsgBox("更新内容は保存されません。よろしいですか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
                Me._cngFlg = False
            Else
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

#Region "初期化処理"
    '/* -------------------------------------------------------------------- */
    '/*  DataGridView:初期化処理                                               */
    '/* -------------------------------------------------------------------- */
    Private Sub initDataGridView()
        ' Clears everything so the column layout can be built from scratch.
        Me.dgvEkijouka.Rows.Clear()
        Me.dgvEkijouka.Columns.Clear()
        ' The length is computed before the Value column is built, because that column's input cap
        ' and width both use it.
        Me._MaxStrlength = GetMaxStrLength()


        Dim col0 As New DataGridViewTextBoxColumn
        col0.Name = "GroupKey"
        col0.HeaderText = ""
        Me.dgvEkijouka.Columns.Add(col0)

        Dim col1 As New DataGridViewTextBoxColumn
        col0.Name = "DataKey"
        col1.HeaderText = ""
        Me.dgvEkijouka.Columns.Add(col1)

        Dim col2 As New DataGridViewTextBoxColumn
        col0.Name = "No"
        col2.HeaderText = "No"
        Me.dgvEkijouka.Columns.Add(col2)

        Dim col3 As New DataGridViewTextBoxColumn
        col0.Name = "Value"
        col3.HeaderText = "項目内容"
        col3.MaxInputLength = Me._MaxStrlength
        Me.dgvEkijouka.Columns.Add(col3)

        ' The hidden GroupKey and DataKey columns carry each row's keys, so UpdateData and
        ' DeleteData can read them back from the grid.
        Me.dgvEkijouka.Columns(0).Visible = False
        Me.dgvEkijouka.Columns(0).Width = 100

        Me.dgvEkijouka.Columns(1).Visible = False
        Me.dgvEkijouka.Columns(1).Width = 100

        Me.dgvEkijouka.Columns(2).Visible = True
        Me.dgvEkijouka.Columns(2).Width = 30


        Me.dgvEkijouka.Columns(3).Visible = True
        ' The width grows with the allowed length at 12 pixels per character; a key with no listed
        ' limit gets 0 from GetMaxStrLength.
        Me.dgvEkijouka.Columns(3).Width = Me._MaxStrlength * 12
        ' The header height is set while resizing is enabled and then locked, so the user cannot
        ' drag it afterwards.
        Me.dgvEkijouka.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvEkijouka.ColumnHeadersHeight = 25
        Me.dgvEkijouka.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvEkijouka.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.dgvEkijouka.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        Me.dgvEkijouka.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.dgvEkijouka.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' These placeholder rows, including the light blue first row, are removed when DataView
        ' clears the grid during initView.
        Me.dgvEkijouka.Rows.Add(New Object() {"", "", "", ""})
        Me.dgvEkijouka.Rows.Add(New Object() {"", "", "", ""})

        Me.dgvEkijouka.Rows(0).DefaultCellStyle.BackColor = Color.LightBlue
        Me.dgvEkijouka.Rows(0).DefaultCellStyle.SelectionBackColor = Color.LightBlue

        ' Sorting is switched off so the grid keeps ascending DataIndex order. UpdateData and
        ' DeleteData rely on row position when they renumber entries.
        For Each column As DataGridViewColumn In dgvEkijouka.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Me.dgvEkijouka.Columns(0).Frozen = True

        ' Without the new-row placeholder, RowCount counts only real entries, which the loops in
        ' UpdateData, DeleteData and SetExecBtnenabled depend on.
        Me.dgvEkijouka.AllowUserToAddRows = False
    End Sub
    '/* -------------------------------------------------------------------- */
    '/*  各種初期値セット処理                                                */
    '/* -------------------------------------------------------------------- */
    Private Sub initView()
        ' This is set before any handler is attached, so no CheckedChanged work runs, and _mode
        ' already defaults to 1 to match select mode.
        Me._readRadioButton.Checked = True
        Select Case Root.MainWindow.MasterReferenceKey
            Case LiquefactionDataKey.液状化マップ_液状化に関する表記
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化マップ_液状化に関する表記.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化マップ_備考n出典
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化マップ_備考n出典.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化履歴に関する情報_備考n出典
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化履歴に関する情報_備考n出典.ToString(), "_", "　")
            Case LiquefactionDataKey.地形分類_該当する地形n名称
                Me._titleLabel.Text = Replace(LiquefactionDataKey.地形分類_該当する地形n名称.ToString(), "_", "　")
            Case LiquefactionDataKey.地形分類_備考n出典
                Me._titleLabel.Text = Replace(LiquefactionDataKey.地形分類_備考n出典.ToString(), "_", "　")
            Case LiquefactionDataKey.その他土地利用履歴に関する資料_旧土地利用その他
                Me._titleLabel.Text = Replace(LiquefactionDataKey.その他土地利用履歴に関する資料_旧土地利用その他.ToString(), "_", "　")
            Case LiquefactionDataKey.その他土地利用履歴に関する資料_備考n出典
                Me._titleLabel.Text = Replace(LiquefactionDataKey.その他土地利用履歴に関する資料_備考n出典.ToString(), "_", "　")
            Case LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_方法
                Me._titleLabel.Text = Replace(LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_方法.ToString(), "_", "　")
            Case LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_仕様
                Me._titleLabel.Text = Replace(LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_仕様.ToString(), "_", "　")
            Case LiquefactionDataKey.敷地の地盤調査の記録_備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.敷地の地盤調査の記録_備考.ToString(), "_", "　")
            Case LiquefactionDataKey.地下水位の情報_地下水位
                Me._titleLabel.Text = Replace(LiquefactionDataKey.地下水位の情報_地下水位.ToString(), "_", "　")
            Case LiquefactionDataKey.地下水位の情報_測定方法
                Me._titleLabel.Text = Replace(LiquefactionDataKey.地下水位の情報_測定方法.ToString(), "_", "　")
            Case LiquefactionDataKey.地下水位の情報_備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.地下水位の情報_備考.ToString(), "_", "　")
            Case LiquefactionDataKey.地盤調査から得た液状化に関する指標_指標n備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.地盤調査から得た液状化に関する指標_指標n備考.ToString(), "_", "　")
            Case LiquefactionDataKey.宅地造成工事の記録_備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.宅地造成工事の記録_備考.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法分類
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法分類.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法名称
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法名称.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工事内容
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工事内容.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_備考.ToString(), "_", "　")
            Case LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法分類
                Me._titleLabel.Text = Replace(LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法分類.ToString(), "_", "　")
            Case LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法名称
                Me._titleLabel.Text = Replace(LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法名称.ToString(), "_", "　")
            Case LiquefactionDataKey.その他地盤に関する工事の記録n計画_工事内容
                Me._titleLabel.Text = Replace(LiquefactionDataKey.その他地盤に関する工事の記録n計画_工事内容.ToString(), "_", "　")
            Case LiquefactionDataKey.その他地盤に関する工事の記録n計画_備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.その他地盤に関する工事の記録n計画_備考.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法分類
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法分類.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法名称
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法名称.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工事内容
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工事内容.ToString(), "_", "　")
            Case LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_備考.ToString(), "_", "　")
            Case LiquefactionDataKey.備考
                Me._titleLabel.Text = Replace(LiquefactionDataKey.備考.ToString(), "_", "　")

        End Select

        ' Because the select button was just checked, only the first branch runs during
        ' construction; the other branches set the same layouts the radio handler uses for update
        ' and delete.
        Select Case True
            Case Me._readRadioButton.Checked
                Me.dgvEkijouka.ReadOnly = True
                Me._btnExec.Text = frmEkijouka.ButtonSelectText
                Me._btnClose.Text = frmEkijouka.ButtonCloseText
                Me._btnCancel.Visible = False
                Me.dgvEkijouka.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Case Me._updateRadioButton.Checked
                Me.dgvEkijouka.ReadOnly = False
                Me._btnExec.Text = frmEkijouka.ButtonCommitText
                Me._btnClose.Text = frmEkijouka.ButtonCancelText
                Me._btnCancel.Visible = True
                Me._btnCancel.Enabled = False
                Me.dgvEkijouka.SelectionMode = DataGridViewSelectionMode.CellSelect

            Case Me._deleteRadioButton.Checked
                Me.dgvEkijouka.ReadOnly = True
                Me._btnExec.Text = frmEkijouka.ButtonDeleteText
                Me._btnClose.Text = frmEkijouka.ButtonCloseText
                Me._btnCancel.Visible = False
                Me.dgvEkijouka.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        End Select

        ' With AutoCheck off, a click no longer toggles a button by itself. _RedioButton_Click
        ' decides whether and which button becomes checked, which allows it to ask about unsaved
        ' edits first.
        Me._readRadioButton.AutoCheck = False
        Me._updateRadioButton.AutoCheck = False
        Me._deleteRadioButton.AutoCheck = False

        ' DataView must fill the grid before SetExecBtnenabled, which checks RowCount, and before
        ' the current cell is placed on the first row.
        Me.DataView()
        Me.SetExecBtnenabled()
        Me.SetDefaultCurrentcell()
    End Sub
    '/* -------------------------------------------------------------------- */
    '/*  イベントの関連付け                                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub initEvent()
        ' All three buttons share one handler, which runs both for the button being checked and
        ' for the one being unchecked.
        AddHandler Me._readRadioButton.CheckedChanged, AddressOf Me.RadioButton_CheckedChanged_Ekijouka
        AddHandler Me._updateRadioButton.CheckedChanged, AddressOf Me.RadioButton_CheckedChanged_Ekijouka
        AddHandler Me._deleteRadioButton.CheckedChanged, AddressOf Me.RadioButton_CheckedChanged_Ekijouka

        ' A click on a cell starts editing at once, and any value change feeds the unsaved-edit
        ' flag.
        AddHandler Me.dgvEkijouka.CellClick, AddressOf Me.DataGridView_CellClick
        AddHandler Me.dgvEkijouka.CellValueChanged, AddressOf Me.DataGridView_CellValueChanged
    End Sub

#End Region

#Region "ラジオボタン・DataGridView関連イベント"
    '/* ==================================================================== */
    '/*                              Radioボタン処理(m_RadioButtonのCheckedChanged)   */
    '/* -------------------------------------------------------------------- */
    Private Sub RadioButton_CheckedChanged_Ekijouka(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Raised for the duration of the reload so that DataView's writes to grid cells do not
        ' count as user edits.
        Me._isRadioChanged = True
        Select Case True
            Case Me._readRadioButton.Checked
                Me.dgvEkijouka.ReadOnly = True
                Me._btnExec.Text = frmEkijouka.ButtonSelectText

                Me._btnClose.Text = frmEkijouka.ButtonCloseText

                Me._btnCancel.Visible = False
                Me._warningLabel.Visible = False
                Me._InformationLabel.Visible = False

                Me.dgvEkijouka.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                ' _mode is set before DataView because DataView pads to 20 rows only when both
                ' _mode is 2 and the update radio button is checked.
                Me._mode = 1
                Me.DataView()
                Me.SetExecBtnenabled()

            Case Me._updateRadioButton.Checked
                Me.dgvEkijouka.ReadOnly = False

                ' The No column stays read-only in update mode, so only the Value text can be
                ' edited.
                Me.dgvEkijouka.Columns(2).ReadOnly = True
                Me._btnExec.Text = frmEkijouka.ButtonCommitText
                Me._btnClose.Text = frmEkijouka.ButtonCloseText
                Me._btnCancel.Visible = True
                Me._btnCancel.Enabled = False
                ' The warning and information labels are shown only in update mode.
                Me._warningLabel.Visible = True
                Me._InformationLabel.Visible = True


                Me._mode = 2
                Me.dgvEkijouka.SelectionMode = DataGridViewSelectionMode.CellSelect
                Me.DataView()
                Me.SetExecBtnenabled()

            Case Me._deleteRadioButton.Checked
                Me.dgvEkijouka.ReadOnly = True
                Me._btnExec.Text = frmEkijouka.ButtonDeleteText
                Me._btnClose.Text = frmEkijouka.ButtonCloseText
                Me._btnCancel.Visible = False
                Me._warningLabel.Visible = False
                Me._InformationLabel.Visible = False
                Me.dgvEkijouka.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Me._mode = 3
                Me.DataView()
                Me.SetExecBtnenabled()

                ' Focus moves to the grid so the Delete key reaches it and triggers
                ' dgvEkijouka_UserDeletingRow.
                Me.dgvEkijouka.Focus()
        End Select
        '/* -------------------------------------------------------------------- */
        '/*  値変更処理 終了                                                      */
        '/* -------------------------------------------------------------------- */
        Me._isRadioChanged = False
    End Sub
    ''' <summary>
    ''' sender is used late-bound. BeginEdit(True) opens the cell with its text selected; on a
    ''' read-only grid no edit starts.
    ''' </summary>
    Private Sub DataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If sender.rowcount > 0 Then
            sender.BeginEdit(True)
        End If

    End Sub
    ''' <summary>
    ''' An edit counts only after construction has finished and outside a radio-driven reload; it
    ''' also enables the cancel button when that button is visible.
    ''' </summary>
    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If _noChk = False Then
            If Me._isRadioChanged = False Then
                Me._cngFlg = True
                Me.SetCancelBtnenabled(Me._cngFlg)
            End If

        End If

    End Sub
    '/* ==================================================================== */
    '/*                              DataGridView押下処理                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub dgv_MouseDown(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvEkijouka.MouseDown
        ' Any exception while handling the mouse press is swallowed, so a right-click never stops
        ' the dialog.
        Try

            ' On a right-click an empty context menu is attached to the grid and mouse capture is
            ' released.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim dgv As DataGridView = DirectCast(sender, DataGridView)

                'DataGridViewはクリックしたセルの値を変更しない
                dgv.ContextMenuStrip = New ContextMenuStrip
                dgv.Capture = False
            End If

        Catch ex As Exception
            Return
        End Try

    End Sub

    '/* ==================================================================== */
    '/*                              DataGridView行削除処理                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub dgvEkijouka_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgvEkijouka.UserDeletingRow
        ' The grid's own row removal is always cancelled. In delete mode the request goes through
        ' ExecDelete, so removal gets confirmation, renumbering and a save; in the other modes the
        ' key does nothing.
        e.Cancel = True             '削除しない
        If Me._mode = 3 Then
            Me.ExecDelete()
        End If
    End Sub

#End Region

#Region "データグリッド表示用処理"
    '/* -------------------------------------------------------------------- */
    '/*  Excel用データ取得                                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub DataView()
        ' Loads the shared entries for the current key into the grid and the snapshot lists; it is
        ' called at start-up and on every mode switch.
        Dim dataCount As Integer = 0            'データ件数取得用
        ' The group key is reset so that a key with no non-empty entries leaves it at 0.
        Me._groupKey = 0

        ' The first pass only counts non-empty entries for the current key, so the right number of
        ' rows can be added before any cell is written.
        For Each data As CommonDataObjects.AboutLiquefaction In Root.CommonData.AboutLiquefaction
            If data.Data.DataKey = Root.MainWindow.MasterReferenceKey Then
                If data.Data.Value <> "" Then
                    ' When matching entries belong to different groups, the last one seen decides
                    ' the group.
                    Me._groupKey = data.Data.GroupKey
                    dataCount += 1
                End If
            End If
        Next
        ' Update mode always offers at least 20 rows, for example 3 entries plus 17 blank rows.
        If Me._updateRadioButton.Checked = True Then
            If dataCount < 20 Then
                dataCount = 20
            End If
        End If
        'データグリッドの初期化
        Me.dgvEkijouka.Rows.Clear()
        'rowが無い場合に追加
        If dataCount > 0 Then
            ' Adds that many empty rows at once; an empty result in select or delete mode leaves
            ' the grid with no rows.
            Me.dgvEkijouka.Rows.Add(dataCount)
        End If

        '/* -------------------------------------------------------------------- */
        '/*  元エクセルの表示用データ取得                                         */
        '/* -------------------------------------------------------------------- */
        Dim i_index As Integer = 0              'データグリッド行用
        ' Keyed by DataIndex, so rows come out in ascending index order; two entries with the same
        ' DataIndex would make Add throw.
        Dim i_Sort As New SortedList(Of Integer, String)

        For Each data As CommonDataObjects.AboutLiquefaction In Root.CommonData.AboutLiquefaction
            If data.Data.DataKey = Root.MainWindow.MasterReferenceKey Then
                If data.Data.Value <> "" Then
                    ' Line breaks are normalized to CR LF and written back into the shared entry;
                    ' a lone CR or a lone LF both become CR LF, and an existing CR LF stays as it
                    ' is.
                    data.Data.Value = data.Data.Value.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, vbCrLf)
                    i_Sort.Add(data.Data.DataIndex, data.Data.Value)
                    i_index = i_index + 1
                End If
            End If
        Next
        '/* -------------------------------------------------------------------- */
        '/*  ソートよる上からの表示                                              */
        '/* -------------------------------------------------------------------- */
        i_index = 0
        ' The No column shows each entry's DataIndex, not its row position, so gaps such as 1, 2,
        ' 5 stay visible.
        For Each item As KeyValuePair(Of Integer, String) In i_Sort
            Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i_index).Value = Me._groupKey
            Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i_index).Value = Root.MainWindow.MasterReferenceKey
            Me.dgvEkijouka.Item(LiquieFactionColumns.No, i_index).Value = item.Key
            Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i_index).Value = item.Value

            i_index = i_index + 1
        Next
        '/* -------------------------------------------------------------------- */
        '/*  更新処理の場合は空行追加                                            */
        '/* -------------------------------------------------------------------- */
        If Me._mode = 2 Then
            ' The blank rows are numbered by position; with 3 entries, j runs from 3 to 19 and
            ' fills rows 4 to 20 with No 4 to 20.
            For j As Integer = i_Sort.Count To 19
                Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i_index).Value = Me._groupKey
                Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i_index).Value = Root.MainWindow.MasterReferenceKey
                Me.dgvEkijouka.Item(LiquieFactionColumns.No, i_index).Value = i_index + 1
                Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i_index).Value = ""
                i_index += 1
            Next
        End If
        '/* -------------------------------------------------------------------- */
        '/*  キャンセル処理用のデータセット取得                                 */
        '/* -------------------------------------------------------------------- */
        i_index = 0
        ' The snapshot holds the loaded entries in display order and, in update mode, the blank
        ' slots that follow them.
        Me._originalData.Clear()
        For Each item As KeyValuePair(Of Integer, String) In i_Sort
            Dim _dataSet As New DataStructClass
            _dataSet.GroupKey = Me._groupKey
            _dataSet.DataKey = Root.MainWindow.MasterReferenceKey
            _dataSet.DataIndex = item.Key
            _dataSet.Value = item.Value

            Me._originalData.Add(_dataSet)
            i_index += 1
        Next
        If Me._mode = 2 Then
            Dim blankIndex As Integer = i_index
            ' Blank slots are numbered after the larger of the entry count and the highest
            ' DataIndex. Entries 1, 2 and 5 give blankIndex 5, so the 17 blanks get DataIndex 6 to
            ' 22.
            If i_Sort.Count > 0 Then blankIndex = Math.Max(i_index, i_Sort.Keys(i_Sort.Count - 1))
            For j As Integer = i_Sort.Count To 19
                Dim _dataSet As New DataStructClass
                _dataSet.GroupKey = Me._groupKey
                _dataSet.DataKey = Root.MainWindow.MasterReferenceKey
                _dataSet.DataIndex = blankIndex + (j - i_Sort.Count) + 1
                _dataSet.Value = ""

                Me._originalData.Add(_dataSet)
                i_index += 1
            Next
        End If

        ' _editData starts out holding the same entries as the snapshot.
        Me._editData.Clear()
        For Each dst As DataStructClass In Me._originalData
            Me._editData.Add(dst)
        Next
        Me.dgvEkijouka.Refresh()
        ' Puts the current cell on the first row so select mode has a CurrentRow ready.
        Me.SetDefaultCurrentcell()
    End Sub
    ''' <summary>
    ''' This redraws the grid from _originalData rather than the shared data, so it shows the state
    ''' after the last load, commit or delete. In update mode the grid has at least 20 rows.
    ''' </summary>
    Private Sub tempDataView()
        Dim i_index As Integer = 0

        'データグリッドの初期化
        Me.dgvEkijouka.Rows.Clear()
        'rowが無い場合に追加
        If Me._mode <> 2 Then
            If Me._originalData.Count > 0 Then
                Me.dgvEkijouka.Rows.Add(Me._originalData.Count)
            End If
        Else
            ' In update mode the grid has at least 20 rows but grows for larger snapshots; 5
            ' entries give 20 rows and 23 give 23.
            Me.dgvEkijouka.Rows.Add(Math.Max(20, Me._originalData.Count))
        End If

        Dim i_Sort As New SortedList(Of Integer, String)
        For Each item As DataStructClass In Me._originalData
            ' DataIndex must be unique within _originalData, or Add throws.
            i_Sort.Add(item.DataIndex, item.Value)
        Next

        '/* -------------------------------------------------------------------- */
        '/*  ソートよる上からの表示                                              */
        '/* -------------------------------------------------------------------- */
        i_index = 0
        For Each item As KeyValuePair(Of Integer, String) In i_Sort

            Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i_index).Value = Me._groupKey
            Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i_index).Value = Root.MainWindow.MasterReferenceKey
            ' As in DataView, No shows the stored DataIndex.
            Me.dgvEkijouka.Item(LiquieFactionColumns.No, i_index).Value = item.Key
            Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i_index).Value = item.Value
            i_index = i_index + 1
        Next

        If Me._mode = 2 Then
            ' Adds blank rows only while the snapshot has fewer than 20 entries, numbered by row
            ' position as in DataView.
            For j As Integer = i_Sort.Count To 19
                Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i_index).Value = Me._groupKey
                Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i_index).Value = Root.MainWindow.MasterReferenceKey
                Me.dgvEkijouka.Item(LiquieFactionColumns.No, i_index).Value = i_index + 1
                Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i_index).Value = ""
                i_index += 1
            Next
        End If
        Me.SetDefaultCurrentcell()

    End Sub
    ''' <summary>
    ''' Throws away grid edits by redrawing from _originalData, which still holds the state after
    ''' the last load, commit or delete.
    ''' </summary>
    Private Sub CancelData()
        Me._editData.Clear()
        '/* -------------------------------------------------------------------- */
        '/*  キャンセル処理用のデータセット取得                                 */
        '/* -------------------------------------------------------------------- */
        Me.tempDataView()
        Me.dgvEkijouka.Refresh()
    End Sub

#End Region

#Region "データ更新処理（主にEditDataの操作）"

    '/* -------------------------------------------------------------------- */
    '/*  Update（modify)データの操作                                         */
    '/* -------------------------------------------------------------------- */
    Private Sub UpdateData()
        ' Commits the grid into _originalData as a compacted list: empty rows are dropped and the
        ' remaining rows are renumbered from 1 in display order, then the grid is redrawn.
        Dim i_index As Integer = 0              'データグリッド行用
        Me._originalData.Clear()

        'ファイル更新用データ更新

        For i As Integer = 0 To Me.dgvEkijouka.RowCount - 1
            ' The first pass copies every row, blanks included, reading the keys back from the
            ' hidden columns.
            Dim _dataSet As New DataStructClass
            _dataSet.GroupKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i).Value, Integer)
            _dataSet.DataKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i).Value, Integer)
            _dataSet.DataIndex = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.No, i).Value, Integer)
            _dataSet.Value = Convert.ToString(Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i).Value)

            Me._originalData.Add(_dataSet)
        Next

        '/* -------------------------------------------------------------------- */
        '/*  ファイル更新用データ下準備                                          */
        '/* -------------------------------------------------------------------- */
        Me._editData.Clear()
        For Each dst As DataStructClass In Me._originalData
            Me._editData.Add(dst)
        Next

        '/* -------------------------------------------------------------------- */
        '/*  ファイル更新用データ                                                */
        '/* -------------------------------------------------------------------- */
        Me._editData.Clear()

        ' The second pass numbers kept rows consecutively from 1, regardless of the No they
        ' showed.
        i_index = 1
        For i As Integer = 0 To Me.dgvEkijouka.RowCount - 1
            ' Only rows with text survive. Rows A, empty, B become entries 1 A and 2 B.
            If Convert.ToString(Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i).Value) <> "" Then
                Dim _dataSet As New DataStructClass
                _dataSet.GroupKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i).Value, Integer)
                _dataSet.DataKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i).Value, Integer)
                _dataSet.DataIndex = i_index    'No列
                _dataSet.Value = Convert.ToString(Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i).Value)
                Me._editData.Add(_dataSet)
                i_index += 1
            End If
        Next

        '/* -------------------------------------------------------------------- */
        '/*  無条件で更新用データ全体をセットする                                */
        '/* -------------------------------------------------------------------- */
        Me._originalData.Clear()
        ' The compacted list becomes the new snapshot that WriteEkijoukaDocument reads.
        For Each dst As DataStructClass In Me._editData
            Me._originalData.Add(dst)
        Next

        '/* -------------------------------------------------------------------- */
        '/*  Dataグリッド再描画                                                  */
        '/* -------------------------------------------------------------------- */
        Me.tempDataView()
        ' The redraw that tempDataView just did raises CellValueChanged, so callers clear _cngFlg
        ' afterwards.
        Me.dgvEkijouka.Refresh()
    End Sub


    '/* -------------------------------------------------------------------- */
    '/*  Delete（DataGrid行データ削除）                                         */
    '/* -------------------------------------------------------------------- */
    Private Sub DeleteData()
        '/* -------------------------------------------------------------------- */
        '/*  キャンセル処理用のデータセット取得                                 */
        '/* -------------------------------------------------------------------- */
        Dim i_index As Integer = 0
        '/* -------------------------------------------------------------------- */
        '/*  初期化                                     */
        '/* -------------------------------------------------------------------- */
        Me._originalData.Clear()
        ' Copies the grid as shown before removal, reading the keys from the hidden columns.
        For i As Integer = 0 To Me.dgvEkijouka.RowCount - 1
            Dim _dataSet As New DataStructClass
            _dataSet.GroupKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i).Value, Integer)
            _dataSet.DataKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i).Value, Integer)
            _dataSet.DataIndex = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.No, i).Value, Integer)
            _dataSet.Value = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i).Value, String)

            Me._originalData.Add(_dataSet)
        Next

        Me._editData.Clear()
        For Each dst As DataStructClass In Me._originalData
            Me._editData.Add(dst)
        Next
        '/* -------------------------------------------------------------------- */
        '/*  対象行を削除　後処理ExecDeleteにて再描画                               */
        '/* -------------------------------------------------------------------- */

        For Each item As DataGridViewRow In Me.dgvEkijouka.SelectedRows
            ' In delete mode the grid uses full-row selection, so SelectedRows holds the rows the
            ' user marked.
            Me.dgvEkijouka.Rows.Remove(item)
        Next

        ' The working list is rebuilt from the rows that remain.
        Me._editData.Clear()
        '/* -------------------------------------------------------------------- */
        '/*  ファイル更新用データ                                                */
        '/* -------------------------------------------------------------------- */
        If Me.dgvEkijouka.RowCount > 0 Then
            ' When every row was removed, the list stays empty and the shared entries for this
            ' group end up cleared on write.
            For i As Integer = 0 To Me.dgvEkijouka.RowCount - 1
                Dim _dataSet As New DataStructClass
                _dataSet.GroupKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.GroupKey, i).Value, Integer)
                _dataSet.DataKey = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.DataKey, i).Value, Integer)
                ' Remaining rows are renumbered by position, so deleting row 2 of rows 1, 2, 3
                ' leaves entries numbered 1 and 2.
                _dataSet.DataIndex = i + 1   'No列変わる
                _dataSet.Value = DirectCast(Me.dgvEkijouka.Item(LiquieFactionColumns.Value, i).Value, String)

                Me._editData.Add(_dataSet)
            Next
        End If
        '/* -------------------------------------------------------------------- */
        '/*  初期化                                                           */
        '/* -------------------------------------------------------------------- */
        Me._originalData.Clear()
        ' The renumbered list becomes the snapshot that WriteEkijoukaDocument copies and that
        ' tempDataView redraws.
        For Each dst As DataStructClass In Me._editData
            Me._originalData.Add(dst)
        Next
        ' The grid is redrawn from the new snapshot, so its No column shows the new numbering.
        Me.tempDataView()
        Me.dgvEkijouka.Refresh()
    End Sub
#End Region
#Region "書き込み処理"
    '/* -------------------------------------------------------------------- */
    '/*  ドキュメント書き込みメソッド                                       */
    '/* -------------------------------------------------------------------- */
    Private Sub WriteEkijoukaDocument()
        'DataGridのDataを更新
        '/* -------------------------------------------------------------------- */
        '/*  既にシステムにあったカルテから削除 　　　　　　　　　                */
        '/* -------------------------------------------------------------------- */
        For Each item As CommonDataObjects.AboutLiquefaction In Root.CommonData.AboutLiquefaction
            '/* -------------------------------------------------------------------- */
            '/*  既にシステムにあったカルテから削除 　　　　　　　　　                */
            '/* -------------------------------------------------------------------- */
            If item.Data.GroupKey = Me._groupKey Then
                ' Every entry of this group and key is blanked first, so slots beyond the new list
                ' stay empty after the copy below.
                If item.Data.DataKey = Root.MainWindow.MasterReferenceKey Then
                    item.Data.Value = ""
                End If
            End If
        Next
        '/* -------------------------------------------------------------------- */
        '/*  システムカルテにデータグリッドの値を反映                            */
        '/* -------------------------------------------------------------------- */
        For Each item As CommonDataObjects.AboutLiquefaction In Root.CommonData.AboutLiquefaction
            ' The copy matches on key and DataIndex only. Values land only in slots that already
            ' exist in the shared data; no new entries are created.
            If item.Data.DataKey = Root.MainWindow.MasterReferenceKey Then
                ' Slots numbered above the snapshot size are skipped; with two committed entries
                ' only slots 1 and 2 receive text.
                If item.Data.DataIndex <= Me._originalData.Count Then
                    For Each _items As DataStructClass In Me._originalData
                        If item.Data.DataIndex = _items.DataIndex Then
                            ' The first snapshot entry with the same DataIndex wins.
                            item.Data.Value = _items.Value
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
        ' Cleared before saving, so the closing prompt no longer fires for data that has just been
        ' written.
        Me._cngFlg = False
        '/* -------------------------------------------------------------------- */
        '/*  ドキュメントオブジェクト書き込み                                    */
        '/* -------------------------------------------------------------------- */
        Root.CommonData.Save()
    End Sub
#End Region

#Region "フォームのRadioボタン制御処理"
    '/* ==================================================================== */
    '/*                              Radioボタン処理                                  */
    '/* -------------------------------------------------------------------- */
    Private Sub _RedioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _readRadioButton.Click, _updateRadioButton.Click, _deleteRadioButton.Click
        ' The case is chosen by the button that is checked before the click, and sender is the
        ' button clicked. Leaving select mode never asks; leaving update or delete mode with
        ' unsaved edits asks first, and answering No keeps the current mode.
        Select Case True
            Case Me._readRadioButton.Checked
                ' Only radio buttons in the clicked button's container are changed.
                For Each ctl As Windows.Forms.Control In CType(sender, Control).Parent.Controls
                    If TypeOf ctl Is RadioButton Then
                        If sender.name <> Me._readRadioButton.Name Then
                            Select Case sender.name
                                Case Me._updateRadioButton.Name
                                    Me._mode = 2
                                Case Me._deleteRadioButton.Name
                                    Me._mode = 3
                            End Select
                        End If
                        ' Only the clicked button ends up checked. The resulting CheckedChanged
                        ' events run RadioButton_CheckedChanged_Ekijouka, which reloads the grid
                        ' for the new mode.
                        CType(ctl, RadioButton).Checked = (sender Is ctl)
                    End If
                Next

            Case Me._updateRadioButton.Checked
                ' Switching away with unsaved edits needs confirmation, because the reload that
                ' follows would discard them.
                If Me._cngFlg Then
                    If MsgBox("更新内容は保存されません。よろしいですか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
                        For Each ctl As Windows.Forms.Control In CType(sender, Control).Parent.Controls
                            If TypeOf ctl Is RadioButton Then
                                If sender.name <> Me._updateRadioButton.Name Then
                                    Select Case sender.name
                                        Case Me._readRadioButton.Name
                                            Me._mode = 1
                                        Case Me._deleteRadioButton.Name
                                            Me._mode = 3
                                    End Select
                                End If
                                CType(ctl, RadioButton).Checked = (sender Is ctl)
                            End If
                        Next
                        ' The flag is cleared only after the switch, since the reload does not
                        ' mark edits on its own.
                        Me._cngFlg = False
                        Me.SetCancelBtnenabled(Me._cngFlg)
                    End If
                Else
                    For Each ctl As Windows.Forms.Control In CType(sender, Control).Parent.Controls
                        If TypeOf ctl Is RadioButton Then
                            If sender.name <> Me._updateRadioButton.Name Then
                                Select Case sender.name
                                    Case Me._readRadioButton.Name
                                        Me._mode = 1
                                    Case Me._deleteRadioButton.Name
                                        Me._mode = 3
                                End Select
                            End If

                            CType(ctl, RadioButton).Checked = (sender Is ctl)
                        End If
                    Next
                End If

            ' Delete mode uses the same rule as update mode: confirm when edits are pending,
            ' otherwise switch at once.
            Case Me._deleteRadioButton.Checked
                If Me._cngFlg Then
                    If MsgBox("更新内容は保存されません。よろしいですか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
                        For Each ctl As Windows.Forms.Control In CType(sender, Control).Parent.Controls
                            If TypeOf ctl Is RadioButton Then
                                If sender.name <> Me._deleteRadioButton.Name Then
                                    Select Case sender.name
                                        Case Me._readRadioButton.Name
                                            Me._mode = 1
                                        Case Me._updateRadioButton.Name
                                            Me._mode = 2
                                    End Select
                                End If
                                CType(ctl, RadioButton).Checked = (sender Is ctl)
                            End If
                        Next
                        Me._cngFlg = False
                    End If
                Else
                    For Each ctl As Windows.Forms.Control In CType(sender, Control).Parent.Controls
                        If TypeOf ctl Is RadioButton Then
                            If sender.name <> Me._deleteRadioButton.Name Then
                                Select Case sender.name
                                    Case Me._readRadioButton.Name
                                        Me._mode = 1
                                    Case Me._updateRadioButton.Name
                                        Me._mode = 2
                                End Select
                            End If
                            CType(ctl, RadioButton).Checked = (sender Is ctl)
                        End If
                    Next
                End If
        End Select
    End Sub

#End Region


#Region "共通処理"
    ''' <summary>
    ''' Maps the current key to its input limit. Keys not listed return 0.
    ''' </summary>
    Private Function GetMaxStrLength() As Integer
        Dim MaxStrLen As Integer = 0

        Select Case Root.MainWindow.MasterReferenceKey
            Case LiquefactionDataKey.液状化マップ_液状化に関する表記, _
                 LiquefactionDataKey.地形分類_該当する地形n名称
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr094
            Case LiquefactionDataKey.液状化マップ_備考n出典, _
                 LiquefactionDataKey.液状化履歴に関する情報_備考n出典, _
                 LiquefactionDataKey.地形分類_備考n出典, _
                 LiquefactionDataKey.その他土地利用履歴に関する資料_備考n出典, _
                 LiquefactionDataKey.敷地の地盤調査の記録_備考, _
                 LiquefactionDataKey.地下水位の情報_備考, _
                 LiquefactionDataKey.宅地造成工事の記録_備考, _
                 LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_備考, _
                 LiquefactionDataKey.その他地盤に関する工事の記録n計画_備考, _
                 LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_備考

                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr150
            Case LiquefactionDataKey.その他土地利用履歴に関する資料_旧土地利用その他
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr030
            Case LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_方法, _
                 LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_仕様
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr088
            Case LiquefactionDataKey.地下水位の情報_地下水位, _
                 LiquefactionDataKey.地下水位の情報_測定方法, _
                 LiquefactionDataKey.その他地盤に関する工事の記録n計画_工事内容, _
                 LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工事内容
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr094
            Case LiquefactionDataKey.地盤調査から得た液状化に関する指標_指標n備考
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr300
            Case LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法分類, _
                 LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法名称, _
                 LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工事内容, _
                 LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法分類, _
                 LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法名称, _
                 LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法分類, _
                 LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法名称
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr084
            Case LiquefactionDataKey.備考
                MaxStrLen = ZALRETRAConstants.LiquefactionMaxStr200
        End Select
        ' The result sets both the input cap and the width of the Value column in
        ' initDataGridView.
        Return MaxStrLen

    End Function
    ''' <summary>
    ''' The No column is used because it is the first visible column, and a hidden column cannot
    ''' hold the current cell. An empty grid is left without a current cell.
    ''' </summary>
    Private Sub SetDefaultCurrentcell()
        If Me.dgvEkijouka.RowCount > 0 Then
            Me.dgvEkijouka.CurrentCell = dgvEkijouka.Item(LiquieFactionColumns.No, 0)

        End If
    End Sub
    ''' <summary>
    ''' Affects only the visible cancel button, which exists only in update mode, so other modes are
    ''' unaffected.
    ''' </summary>
    Private Sub SetCancelBtnenabled(ByVal isEnabled As Boolean)
        If Me._btnCancel.Visible Then
            Me._btnCancel.Enabled = isEnabled
        End If
    End Sub

    ''' <summary>
    ''' Select and delete need at least one row to act on. Update is always allowed, since its grid
    ''' holds at least 20 rows.
    ''' </summary>
    Private Sub SetExecBtnenabled()
        Select Case Me._mode
            Case 1, 3
                If Me.dgvEkijouka.RowCount > 0 Then
                    Me._btnExec.Enabled = True
                Else
                    Me._btnExec.Enabled = False
                End If
            Case 2
                Me._btnExec.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Runs only after the user confirms; DeleteData redraws the grid before WriteEkijoukaDocument
    ''' saves.
    ''' </summary>
    Private Sub ExecDelete()
        If MsgBox("選択行を削除してよろしいですか？", MsgBoxStyle.YesNo, "液状化項目の削除確認") = MsgBoxResult.Yes Then
            Me.DeleteData()
            Me.WriteEkijoukaDocument()
            ' The redraw inside DeleteData raises the change flag, so it is cleared here, and the
            ' execute button is then rechecked because the grid may now be empty.
            Me._cngFlg = False
            Me.SetExecBtnenabled()
        End If
    End Sub
#End Region



End Class
End Namespace

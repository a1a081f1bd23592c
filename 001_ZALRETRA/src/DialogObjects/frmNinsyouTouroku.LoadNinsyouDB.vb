' Loads record sets from ini-style sections into the shared arrays g_pHNinsyou and g_pTNinsyou,
' and lets the user browse and edit them on two tabs: one evaluation grid (dgvHyouka) and five
' grids (DataGridView4 to 8) whose rows also carry a number column. DataGet fills the arrays,
' DataView1 and DataView4 copy the array slot chosen by m_iMode into the list grids, and DataView2
' and DataView9 copy one list row into the detail grids below. RegsNinsyou writes detail edits
' back into the current list row, and GetSelectData gathers the chosen values into m_strNinsyou.
' On the second tab RegsNinsyou picks its grid from m_iMode, so it depends on DataView4 having
' moved m_iMode to the visible grid's slot. A right-click menu on the serial-number column copies,
' pastes or deletes rows, and Option Compare Text makes every string comparison here
' case-insensitive, including menu captions and empty-cell tests.
Option Compare Text

Namespace DialogObjects
Partial Public Class frmNinsyouTouroku
    Inherits DialogBase

    ''' <summary>
    ''' Grid of the last Copy, paired with giRow. It stays Nothing until the first Copy, and
    ''' CopySource then treats the paste target as its own source.
    ''' </summary>
    Private m_dgvCopy As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' The grid the row was copied from (the target itself before any copy), or Nothing when it
    ''' was copied on the other tab, whose grids have other columns.
    ''' </summary>
    Private Function CopySource(dgv As System.Windows.Forms.DataGridView) As System.Windows.Forms.DataGridView
        If m_dgvCopy Is Nothing Then Return dgv
        ' dgvHyouka is the only grid on the first tab, so the two grids share a tab exactly when
        ' both or neither are dgvHyouka. A copy between two of DataGridView4 to 8 passes, since
        ' DataView4 fills them all with the same column layout.
        If (m_dgvCopy Is dgvHyouka) <> (dgv Is dgvHyouka) Then Return Nothing
        Return m_dgvCopy
    End Function

    ''' <summary>
    ''' Right-clicking the serial column (0) attaches the shared Copy/Paste/Delete menu. Any other
    ''' spot, including outside the cells where HitTest gives column -1, gets a fresh empty strip,
    ''' so no menu appears. Any exception is swallowed.
    ''' </summary>
    Private Sub dgv_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles dgvHyouka.MouseDown, DataGridView4.MouseDown, DataGridView5.MouseDown, DataGridView6.MouseDown, DataGridView7.MouseDown, DataGridView8.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Dim dgv As System.Windows.Forms.DataGridView
                dgv = sender

                ' The empty strip made on the previous right-click is disposed before it is
                ' replaced. The shared menu is kept, because all six grids reuse it.
                If dgv.ContextMenuStrip IsNot Nothing AndAlso dgv.ContextMenuStrip IsNot ContextMenuStrip1 Then
                    dgv.ContextMenuStrip.Dispose()
                End If
                If dgv.HitTest(e.X, e.Y).ColumnIndex = 0 Then
                    dgv.ContextMenuStrip = ContextMenuStrip1
                Else
                    dgv.ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip
                    ' Releasing mouse capture after swapping in the empty strip.
                    dgv.Capture = False

                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 削除ToolStripMenuItem.Click, 貼り付けToolStripMenuItem.Click, コピーToolStripMenuItem.Click
        Try
            ' SourceControl is the grid the shared menu was opened on. All six handled grids are
            ' DataGridViews, so the cast holds.
            Dim ctrl As System.Windows.Forms.Control = ContextMenuStrip1.SourceControl
            If ctrl IsNot Nothing Then
                Dim dgv As System.Windows.Forms.DataGridView
                dgv = DirectCast(ctrl, System.Windows.Forms.DataGridView)
                ' The row comes from the first selected cell, not from the clicked cell. With no
                ' selection this throws, and the Catch below ends the action silently.
                Dim iRow As Integer = dgv.SelectedCells(0).RowIndex

                ' ToolStripMenuItem.ToString returns the item's Text, so each case matches a menu
                ' caption.
                Select Case sender.ToString()
                    Case "コピー"
                        ' The row index and its grid are kept. Paste reads that row from the grid
                        ' it was copied from, as it is at paste time, and giRow is 0 until
                        ' something is copied.
                        giRow = iRow
                        m_dgvCopy = dgv

                    Case "貼り付け"
                        Dim src As System.Windows.Forms.DataGridView = CopySource(dgv)
                        If src Is Nothing Then Exit Select
                        ' Column 0 holds the serial number and is never overwritten. Math.Min
                        ' keeps both grids in range, for example dgvHyouka with 24 columns copies
                        ' columns 1 to 23.
                        For ii As Integer = 1 To Math.Min(dgv.ColumnCount, src.ColumnCount) - 1
                            dgv.Item(ii, iRow).Value() = src.Item(ii, giRow).Value
                        Next
                        ' Refreshes the detail panel so that it shows the pasted row.
                        If TabControl1.SelectedIndex = 0 Then
                            '評価毎評価基準表示
                            DataView2(iRow)
                        Else
                            DataView9(iRow)
                        End If

                    Case "削除"
                        dgv.Rows.RemoveAt(iRow)
                        ' Adding a blank row at the end keeps the row count the same as before the
                        ' delete.
                        dgv.Rows.Add()

                        ' Renumbers every row but the last. For example, with 30 rows and row 4
                        ' deleted, rows 0 to 28 get 1 to 29.
                        For ii As Integer = 0 To dgv.RowCount - 2
                            dgv(0, ii).Value() = ii + 1
                        Next
                        If TabControl1.SelectedIndex = 0 Then
                            '評価毎評価基準表示
                            DataView2(iRow)
                        Else
                            DataView9(iRow)
                        End If

                End Select
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Slots 1 to 5 of g_pHNinsyou and slots 1 to 20 of g_pTNinsyou are filled, and slot 0 is left
    ''' alone. DataView4 shows the twenty T_ slots five at a time, one per grid, starting at
    ''' m_iMode.
    ''' </summary>
    Private Sub loadNinsyouDB()
        Call DataGet(1, "Kouzou")
        Call DataGet(2, "Kasai")
        Call DataGet(3, "Rekka")
        Call DataGet(4, "Syouene")
        Call DataGet(5, "Oto")

        Call DataGet(1, "T_ReToku")
        Call DataGet(2, "T_ReKata")
        Call DataGet(3, "T_ReNin")
        Call DataGet(4, "T_ReKaku")
        Call DataGet(5, "T_ReSyou")
        Call DataGet(6, "T_ShinToku")
        Call DataGet(7, "T_ShinKata")
        Call DataGet(8, "T_ShinNin")
        Call DataGet(9, "T_ShinKaku")
        Call DataGet(10, "T_ShinSyou")
        Call DataGet(11, "T_IjiToku")
        Call DataGet(12, "T_IjiKata")
        Call DataGet(13, "T_IjiNin")
        Call DataGet(14, "T_IjiKaku")
        Call DataGet(15, "T_IjiSyou")
        Call DataGet(16, "T_SyouToku")
        Call DataGet(17, "T_SyouKata")
        Call DataGet(18, "T_SyouNin")
        Call DataGet(19, "T_SyouKaku")
        Call DataGet(20, "T_SyouSyou")

    End Sub

    ''' <summary>
    ''' Fills one slot, iData, of an array from the section named sData. Its "count" key gives the
    ''' entry count, and each entry is read from the section sData followed by its index.
    ''' </summary>
    Private Sub DataGet(ByVal iData As Integer, ByVal sData As String)
        Dim iNum As Integer = 0
        Dim sNum As String

        sNum = GetIniString(sData, "count", "", g_strIniFile)
        If sNum <> "" Then

            ' For example, count=3 gives iNum=2, so entries 0 to 2 are read from sections Kouzou0,
            ' Kouzou1 and Kouzou2. A missing count leaves iNum at 0, so one entry (index 0) is
            ' still read. Count 0 gives iNum -1, an empty array, and no reads. A non-numeric count
            ' makes Integer.Parse throw.
            iNum = Integer.Parse(sNum) - 1
        End If

        ' The "T_" prefix, matched case-insensitively under Option Compare Text, sends the data to
        ' g_pTNinsyou, whose records add bangou. Every other name goes to g_pHNinsyou, whose
        ' records add jikou, toukyu and bangou triples. The Substring call needs a name of at
        ' least two characters.
        If sData.Substring(0, 2) = "T_" Then
            ' ReDim without Preserve replaces the slot's previous contents entirely.
            ReDim g_pTNinsyou(iData)(iNum)
            For iii As Integer = 0 To iNum
                With g_pTNinsyou(iData)(iii)
                    .info = GetIniString(sData & iii.ToString, "info", "", g_strIniFile)
                    .bangou = GetIniString(sData & iii.ToString, "bangou", "", g_strIniFile)
                    .title1 = GetIniString(sData & iii.ToString, "title1", "", g_strIniFile)
                    .naiyou1 = GetIniString(sData & iii.ToString, "naiyou1", "", g_strIniFile)
                    .title2 = GetIniString(sData & iii.ToString, "title2", "", g_strIniFile)
                    .naiyou2 = GetIniString(sData & iii.ToString, "naiyou2", "", g_strIniFile)
                    .title3 = GetIniString(sData & iii.ToString, "title3", "", g_strIniFile)
                    .naiyou3 = GetIniString(sData & iii.ToString, "naiyou3", "", g_strIniFile)
                    .title4 = GetIniString(sData & iii.ToString, "title4", "", g_strIniFile)
                    .naiyou4 = GetIniString(sData & iii.ToString, "naiyou4", "", g_strIniFile)
                    .title5 = GetIniString(sData & iii.ToString, "title5", "", g_strIniFile)
                    .naiyou5 = GetIniString(sData & iii.ToString, "naiyou5", "", g_strIniFile)
                End With
            Next
        Else
            'textファイル読込み
            ReDim g_pHNinsyou(iData)(iNum)
            For iii As Integer = 0 To iNum
                'ファイルリード
                With g_pHNinsyou(iData)(iii)
                    .info = GetIniString(sData & iii.ToString, "info", "", g_strIniFile)
                    .title1 = GetIniString(sData & iii.ToString, "title1", "", g_strIniFile)
                    .naiyou1 = GetIniString(sData & iii.ToString, "naiyou1", "", g_strIniFile)
                    .title2 = GetIniString(sData & iii.ToString, "title2", "", g_strIniFile)
                    .naiyou2 = GetIniString(sData & iii.ToString, "naiyou2", "", g_strIniFile)
                    .title3 = GetIniString(sData & iii.ToString, "title3", "", g_strIniFile)
                    .naiyou3 = GetIniString(sData & iii.ToString, "naiyou3", "", g_strIniFile)
                    .title4 = GetIniString(sData & iii.ToString, "title4", "", g_strIniFile)
                    .naiyou4 = GetIniString(sData & iii.ToString, "naiyou4", "", g_strIniFile)
                    .title5 = GetIniString(sData & iii.ToString, "title5", "", g_strIniFile)
                    .naiyou5 = GetIniString(sData & iii.ToString, "naiyou5", "", g_strIniFile)
                    .jikou1 = GetIniString(sData & iii.ToString, "jikou1", "", g_strIniFile)
                    .toukyu1 = GetIniString(sData & iii.ToString, "toukyu1", "", g_strIniFile)
                    .bangou1 = GetIniString(sData & iii.ToString, "bangou1", "", g_strIniFile)
                    .jikou2 = GetIniString(sData & iii.ToString, "jikou2", "", g_strIniFile)
                    .toukyu2 = GetIniString(sData & iii.ToString, "toukyu2", "", g_strIniFile)
                    .bangou2 = GetIniString(sData & iii.ToString, "bangou2", "", g_strIniFile)
                    .jikou3 = GetIniString(sData & iii.ToString, "jikou3", "", g_strIniFile)
                    .toukyu3 = GetIniString(sData & iii.ToString, "toukyu3", "", g_strIniFile)
                    .bangou3 = GetIniString(sData & iii.ToString, "bangou3", "", g_strIniFile)
                    .jikou4 = GetIniString(sData & iii.ToString, "jikou4", "", g_strIniFile)
                    .toukyu4 = GetIniString(sData & iii.ToString, "toukyu4", "", g_strIniFile)
                    .bangou4 = GetIniString(sData & iii.ToString, "bangou4", "", g_strIniFile)

                End With
            Next

        End If


    End Sub


    '評価認証情報表示
    Private Sub DataView1()
        ' Shows slot m_iMode of g_pHNinsyou in dgvHyouka. The grid always gets at least REG_ARRNUM
        ' rows. For example, 5 entries with REG_ARRNUM 30 give 30 rows numbered 1 to 30, with only
        ' the first 5 filled.
        Dim iRowNum As Integer = g_pHNinsyou(m_iMode).Length

        '配列件数が30件より少ない場合、30件の行数を設定する
        If iRowNum < REG_ARRNUM Then
            iRowNum = REG_ARRNUM
        End If

        '一覧クリア
        dgvHyouka.Rows.Clear()

        dgvHyouka.Rows.Add(iRowNum)

        '連番
        For ii As Integer = 0 To iRowNum - 1
            dgvHyouka(0, ii).Value = ii + 1
        Next

        ' Only rows that have a real entry are filled, and the padding rows keep just their serial
        ' number.
        iRowNum = g_pHNinsyou(m_iMode).Length - 1

        For iii As Integer = 0 To iRowNum
            With g_pHNinsyou(m_iMode)(iii)
                ' Column map: 1 is info, 2 to 11 are alternating title/naiyou pairs 1 to 5, and 12
                ' to 23 are four jikou/toukyu/bangou triples.
                dgvHyouka(1, iii).Value = .info
                dgvHyouka(2, iii).Value = .title1
                dgvHyouka(3, iii).Value = .naiyou1

                dgvHyouka(4, iii).Value = .title2
                dgvHyouka(5, iii).Value = .naiyou2
                dgvHyouka(6, iii).Value = .title3
                dgvHyouka(7, iii).Value = .naiyou3
                dgvHyouka(8, iii).Value = .title4
                dgvHyouka(9, iii).Value = .naiyou4
                dgvHyouka(10, iii).Value = .title5
                dgvHyouka(11, iii).Value = .naiyou5

                dgvHyouka(12, iii).Value = .jikou1
                dgvHyouka(13, iii).Value = .toukyu1
                dgvHyouka(14, iii).Value = .bangou1

                dgvHyouka(15, iii).Value = .jikou2
                dgvHyouka(16, iii).Value = .toukyu2
                dgvHyouka(17, iii).Value = .bangou2

                dgvHyouka(18, iii).Value = .jikou3
                dgvHyouka(19, iii).Value = .toukyu3
                dgvHyouka(20, iii).Value = .bangou3

                dgvHyouka(21, iii).Value = .jikou4
                dgvHyouka(22, iii).Value = .toukyu4
                dgvHyouka(23, iii).Value = .bangou4

            End With
        Next

        ' Clearing the detail titles first matters, because DataView2 keeps old titles for any
        ' empty ones when column 12 is empty.
        DataGridView2(0, 0).Value = ""  '名称
        DataGridView2(1, 0).Value = ""  '名称
        DataGridView2(2, 0).Value = ""  '名称
        DataGridView2(3, 0).Value = ""  '名称
        DataGridView2(4, 0).Value = ""  '名称

        DataGridView3(0, 0).Value = ""  '次巻き戻し
        DataGridView3(0, 1).Value = ""  '尾検査
        DataGridView3(0, 2).Value = ""  '再度申し送り
        DataGridView3(0, 3).Value = ""  '写真添付

        '最初の行表示
        DataView2(0)

        ' Selects the first data cell, just past the serial column.
        dgvHyouka.CurrentCell = dgvHyouka.Rows(0).Cells(1)
    End Sub

    '評価毎評価基準表示
    Private Sub DataView2(ByVal iData As Integer)
        '認証・検査・結果情報設定

        '確認すべきは項目
        If dgvHyouka(12, iData).Value = "" Then

            ' When jikou1 (column 12) is empty, only non-empty titles overwrite the detail grids,
            ' and blank ones keep whatever was shown before. In this late-bound comparison a
            ' Nothing cell counts as an empty string.
            If dgvHyouka(2, iData).Value <> "" Then
                DataGridView2(0, 0).Value = dgvHyouka(2, iData).Value   '項目１タイトル
            End If
            If dgvHyouka(4, iData).Value <> "" Then
                DataGridView2(1, 0).Value = dgvHyouka(4, iData).Value   '項目２タイトル
            End If

            If dgvHyouka(6, iData).Value <> "" Then
                DataGridView2(2, 0).Value = dgvHyouka(6, iData).Value   '項目３タイトル
            End If

            If dgvHyouka(8, iData).Value <> "" Then
                DataGridView2(3, 0).Value = dgvHyouka(8, iData).Value   '項目４タイトル
            End If

            If dgvHyouka(10, iData).Value <> "" Then
                DataGridView2(4, 0).Value = dgvHyouka(10, iData).Value   '項目５タイトル
            End If


            If dgvHyouka(12, iData).Value <> "" Then
                DataGridView3(0, 0).Value = dgvHyouka(12, iData).Value   '次巻き戻し項目１タイトル
            End If

            If dgvHyouka(15, iData).Value <> "" Then
                DataGridView3(0, 1).Value = dgvHyouka(15, iData).Value   '尾検査タイトル
            End If

            If dgvHyouka(18, iData).Value <> "" Then
                DataGridView3(0, 2).Value = dgvHyouka(18, iData).Value   '再度申しタイトル
            End If

            If dgvHyouka(21, iData).Value <> "" Then
                DataGridView3(0, 3).Value = dgvHyouka(21, iData).Value   '写真貼付タイトル
            End If
        Else
            ' When column 12 has a value, every title is copied as is, blanks included.
            DataGridView2(0, 0).Value = dgvHyouka(2, iData).Value   '項目１タイトル
            DataGridView2(1, 0).Value = dgvHyouka(4, iData).Value   '項目２タイトル
            DataGridView2(2, 0).Value = dgvHyouka(6, iData).Value   '項目３タイトル
            DataGridView2(3, 0).Value = dgvHyouka(8, iData).Value   '項目４タイトル
            DataGridView2(4, 0).Value = dgvHyouka(10, iData).Value   '項目５タイトル

            DataGridView3(0, 0).Value = dgvHyouka(12, iData).Value   '次巻き戻し項目１タイトル
            DataGridView3(0, 1).Value = dgvHyouka(15, iData).Value   '尾検査タイトル
            DataGridView3(0, 2).Value = dgvHyouka(18, iData).Value   '再度申しタイトル
            DataGridView3(0, 3).Value = dgvHyouka(21, iData).Value   '写真貼付タイトル
        End If
        ' Contents (odd columns 3 to 11) go to row 1 of DataGridView2. The last two fields of each
        ' triple fill DataGridView3 columns 1 and 2, so the triple starting at 12, 15, 18 or 21
        ' maps to DataGridView3 row 0, 1, 2 or 3.
        DataGridView2(0, 1).Value = dgvHyouka(3, iData).Value    '内容１
        DataGridView2(1, 1).Value = dgvHyouka(5, iData).Value    '内容２
        DataGridView2(2, 1).Value = dgvHyouka(7, iData).Value    '内容３
        DataGridView2(3, 1).Value = dgvHyouka(9, iData).Value    '内容４
        DataGridView2(4, 1).Value = dgvHyouka(11, iData).Value   '内容５
        DataGridView3(1, 0).Value = dgvHyouka(13, iData).Value   '次巻き戻し項目１有無値
        DataGridView3(2, 0).Value = dgvHyouka(14, iData).Value   '次巻き戻し項目１処置
        DataGridView3(1, 1).Value = dgvHyouka(16, iData).Value   '尾検査有無値
        DataGridView3(2, 1).Value = dgvHyouka(17, iData).Value   '尾検査処置
        DataGridView3(1, 2).Value = dgvHyouka(19, iData).Value   '再度申し有無値
        DataGridView3(2, 2).Value = dgvHyouka(20, iData).Value   '再度申し処置
        DataGridView3(1, 3).Value = dgvHyouka(22, iData).Value   '写真添付有無値
        DataGridView3(2, 3).Value = dgvHyouka(23, iData).Value   '写真添付処置
    End Sub


    ''' <summary>
    ''' Fills DataGridView4 to 8 from consecutive g_pTNinsyou slots starting at m_iMode. For
    ''' example, m_iMode 6 puts slot 6 in DataGridView4 and slot 10 in DataGridView8.
    ''' </summary>
    Private Sub DataView4()

        Dim iRowNum As Integer = 0
        Dim iMode As Integer = m_iMode
        Dim dgv As System.Windows.Forms.DataGridView
        dgv = DataGridView4

        For jjj As Integer = 0 To 4
            Select Case jjj
                Case 1
                    dgv = DataGridView5
                Case 2
                    dgv = DataGridView6
                Case 3
                    dgv = DataGridView7
                Case 4
                    dgv = DataGridView8
            End Select

            ' Row count is taken per slot and padded to REG_ARRNUM, the same as DataView1.
            iRowNum = g_pTNinsyou(iMode).Length
            '配列件数が30件より少ない場合、30件の行数を設定する
            If iRowNum < REG_ARRNUM Then
                iRowNum = REG_ARRNUM
            End If
            '一覧クリア
            dgv.Rows.Clear()
            dgv.Rows.Add(iRowNum)

            '連番
            For ii As Integer = 0 To iRowNum - 1
                dgv(0, ii).Value = ii + 1
            Next

            iRowNum = g_pTNinsyou(iMode).Length - 1


            For iii As Integer = 0 To iRowNum
                With g_pTNinsyou(iMode)(iii)
                    ' Column map here: 1 is info, 2 is bangou, and 3 to 12 are title/naiyou pairs.
                    ' This is one column to the right of dgvHyouka's layout.
                    dgv(1, iii).Value = .info

                    dgv(2, iii).Value = .bangou
                    dgv(3, iii).Value = .title1
                    dgv(4, iii).Value = .naiyou1
                    dgv(5, iii).Value = .title2
                    dgv(6, iii).Value = .naiyou2
                    dgv(7, iii).Value = .title3
                    dgv(8, iii).Value = .naiyou3
                    dgv(9, iii).Value = .title4
                    dgv(10, iii).Value = .naiyou4
                    dgv(11, iii).Value = .title5
                    dgv(12, iii).Value = .naiyou5

                End With
            Next
            dgv.CurrentCell = dgv.Rows(0).Cells(1)
            ' Advances to the next slot for the next grid.
            iMode += 1
        Next

        ' Shows row 0 of the grid selected in TabControl2 before m_iMode moves.
        DataView9(0)
        ' Leaves m_iMode on the visible grid's slot. For example, base 6 with the third tab (index
        ' 2) gives 8. RegsNinsyou relies on this to find the grid.
        m_iMode += TabControl2.SelectedIndex
    End Sub
    ''' <summary>
    ''' Copies one row of the grid selected in TabControl2 into DataGridView9. An index other than 1
    ''' to 4 falls back to DataGridView4.
    ''' </summary>
    Private Sub DataView9(ByVal iData As Integer)

        Dim dgv As System.Windows.Forms.DataGridView

        dgv = DataGridView4

        Select Case TabControl2.SelectedIndex
            Case 1
                dgv = DataGridView5
            Case 2
                dgv = DataGridView6
            Case 3
                dgv = DataGridView7
            Case 4
                dgv = DataGridView8
        End Select

        ' -1 means use the grid's current row.
        If iData = -1 Then
            iData = dgv.CurrentCell.RowIndex
        End If

        ' Titles are in odd columns 3 to 11 and contents in even columns 4 to 12, going to rows 0
        ' and 1 of DataGridView9.
        DataGridView9(0, 0).Value = dgv(3, iData).Value   '項目１タイトル
        DataGridView9(1, 0).Value = dgv(5, iData).Value   '項目２タイトル
        DataGridView9(2, 0).Value = dgv(7, iData).Value   '項目３タイトル
        DataGridView9(3, 0).Value = dgv(9, iData).Value    '項目４タイトル
        DataGridView9(4, 0).Value = dgv(11, iData).Value    '項目５タイトル

        DataGridView9(0, 1).Value = dgv(4, iData).Value    '内容１
        DataGridView9(1, 1).Value = dgv(6, iData).Value    '内容２
        DataGridView9(2, 1).Value = dgv(8, iData).Value    '内容３
        DataGridView9(3, 1).Value = dgv(10, iData).Value    '内容４
        DataGridView9(4, 1).Value = dgv(12, iData).Value    '内容５

    End Sub

    ''' <summary>
    ''' Fills m_strNinsyou from the active tab.
    ''' </summary>
    Private Sub GetSelectData()
        Dim ii As Integer

        If TabControl1.SelectedIndex = 0 Then
            For ii = 0 To 3


                ' First tab: entries 0 to 3 take the third column of DataGridView3's four rows.
                ' Entry 4 is not touched.
                m_strNinsyou(ii) = DataGridView3(2, ii).Value
            Next
        Else
            ' Second tab: all five entries are reset to "未設定", then only the entry whose index
            ' matches TabControl2 gets the bangou (column 2) of that grid's current row.
            For ii = 0 To 4
                m_strNinsyou(ii) = "未設定"
            Next

            Select Case TabControl2.SelectedIndex
                Case 0
                    m_strNinsyou(0) = DataGridView4(2, DataGridView4.CurrentRow.Index).Value
                Case 1
                    m_strNinsyou(1) = DataGridView5(2, DataGridView5.CurrentRow.Index).Value
                Case 2
                    m_strNinsyou(2) = DataGridView6(2, DataGridView6.CurrentRow.Index).Value
                Case 3
                    m_strNinsyou(3) = DataGridView7(2, DataGridView7.CurrentRow.Index).Value
                Case 4
                    m_strNinsyou(4) = DataGridView8(2, DataGridView8.CurrentRow.Index).Value

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Writes the detail panel back into the current row of the active list grid, the reverse of
    ''' DataView2 or DataView9. Info and, on the second tab, bangou are not written.
    ''' </summary>
    Private Sub RegsNinsyou()

        Dim iRow As Integer = 0
        Dim dgv As System.Windows.Forms.DataGridView

        If TabControl1.SelectedIndex = 0 Then
            ' Every column 2 to 23 is overwritten, including blank titles, unlike DataView2's
            ' conditional copy.
            iRow = dgvHyouka.CurrentRow.Index
            dgvHyouka(2, iRow).Value = DataGridView2(0, 0).Value    '項目１タイトル
            dgvHyouka(3, iRow).Value = DataGridView2(0, 1).Value    '内容１
            dgvHyouka(4, iRow).Value = DataGridView2(1, 0).Value    '項目２タイトル
            dgvHyouka(5, iRow).Value = DataGridView2(1, 1).Value    '内容２
            dgvHyouka(6, iRow).Value = DataGridView2(2, 0).Value    '項目３タイトル
            dgvHyouka(7, iRow).Value = DataGridView2(2, 1).Value    '内容３
            dgvHyouka(8, iRow).Value = DataGridView2(3, 0).Value    '項目４タイトル
            dgvHyouka(9, iRow).Value = DataGridView2(3, 1).Value    '内容４
            dgvHyouka(10, iRow).Value = DataGridView2(4, 0).Value   '項目５タイトル
            dgvHyouka(11, iRow).Value = DataGridView2(4, 1).Value   '内容５

            dgvHyouka(12, iRow).Value = DataGridView3(0, 0).Value   '次巻き戻し項目１タイトル
            dgvHyouka(13, iRow).Value = DataGridView3(1, 0).Value   '次巻き戻し項目１有無値
            dgvHyouka(14, iRow).Value = DataGridView3(2, 0).Value   '次巻き戻し項目１処置

            dgvHyouka(15, iRow).Value = DataGridView3(0, 1).Value   '尾検査タイトル
            dgvHyouka(16, iRow).Value = DataGridView3(1, 1).Value   '尾検査有無値
            dgvHyouka(17, iRow).Value = DataGridView3(2, 1).Value   '尾検査処置

            dgvHyouka(18, iRow).Value = DataGridView3(0, 2).Value   '再度申しタイトル
            dgvHyouka(19, iRow).Value = DataGridView3(1, 2).Value   '再度申し有無値
            dgvHyouka(20, iRow).Value = DataGridView3(2, 2).Value   '再度申し処置

            dgvHyouka(21, iRow).Value = DataGridView3(0, 3).Value   '写真貼付タイトル
            dgvHyouka(22, iRow).Value = DataGridView3(1, 3).Value   '写真添付有無値
            dgvHyouka(23, iRow).Value = DataGridView3(2, 3).Value   '写真添付処置
        Else
            dgv = DataGridView4
            ' The grid is chosen from m_iMode rather than TabControl2. Slots 2, 7, 12 and 17 map
            ' to the second grid and so on through 5, 10, 15 and 20. Any other value, such as 1,
            ' 6, 11 or 16, keeps DataGridView4.
            Select Case m_iMode
                Case 2, 7, 12, 17
                    dgv = DataGridView5
                Case 3, 8, 13, 18
                    dgv = DataGridView6
                Case 4, 9, 14, 19
                    dgv = DataGridView7
                Case 5, 10, 15, 20
                    dgv = DataGridView8

            End Select
            ' The detail columns go back to the same odd/even columns 3 to 12 that DataView9 read
            ' them from.
            iRow = dgv.CurrentRow.Index
            dgv(3, iRow).Value = DataGridView9(0, 0).Value   '項目１タイトル
            dgv(4, iRow).Value = DataGridView9(0, 1).Value    '内容１
            dgv(5, iRow).Value = DataGridView9(1, 0).Value   '項目２タイトル
            dgv(6, iRow).Value = DataGridView9(1, 1).Value    '内容２
            dgv(7, iRow).Value = DataGridView9(2, 0).Value   '項目３タイトル
            dgv(8, iRow).Value = DataGridView9(2, 1).Value    '内容３

            dgv(9, iRow).Value = DataGridView9(3, 0).Value    '項目４タイトル
            dgv(10, iRow).Value = DataGridView9(3, 1).Value    '内容４
            dgv(11, iRow).Value = DataGridView9(4, 0).Value    '項目５タイトル
            dgv(12, iRow).Value = DataGridView9(4, 1).Value    '内容５
        End If

    End Sub


End Class

End Namespace

' Moves certification entries between the dialog's grids, per-mode arrays, an INI file and the
' active document. DataTake copies the visible grid rows into g_pHNinsyou (first tab) or
' g_pTNinsyou (other tab), after RegsNinsyou has stored the row being edited. writeNinsyouDB then
' walks both arrays through DataSet, which writes one INI section per row plus a count, so
' DataTake must run first for the current mode's rows to be saved. SetData separately pushes the
' chosen strings in m_strNinsyou into the document's measurement values, keyed by operation mode,
' mode number, building type and the select button pressed. Option Compare Text makes every string
' comparison here ignore case, including the button names, the 未設定 marker and the T_ prefix.
Option Compare Text

Imports DocumentObjects
Imports ZALRETRA

Namespace DialogObjects
Partial Public Class frmNinsyouTouroku
    Inherits DialogBase

    ''' <summary>
    ''' One row of dgvHyouka: DataTake fills it from grid columns 1 to 23, and the non-"T_" branch
    ''' of DataSet writes each field under a key of the same name.
    ''' </summary>
    Public Structure pHNinsyou
        Dim info As String
        Dim title1 As String
        Dim naiyou1 As String
        Dim title2 As String
        Dim naiyou2 As String
        Dim title3 As String
        Dim naiyou3 As String
        Dim title4 As String
        Dim naiyou4 As String
        Dim title5 As String
        Dim naiyou5 As String
        Dim jikou1 As String
        Dim toukyu1 As String
        Dim bangou1 As String
        Dim jikou2 As String
        Dim toukyu2 As String
        Dim bangou2 As String
        Dim jikou3 As String
        Dim toukyu3 As String
        Dim bangou3 As String
        Dim jikou4 As String
        Dim toukyu4 As String
        Dim bangou4 As String

        ''' <summary>
        ''' Sets every field to an empty string. An instance that never had init called keeps
        ''' Nothing in its fields, and VB string equality treats Nothing as equal to "", so
        ''' DataSet's blank-info checks see both cases alike.
        ''' </summary>
        Sub init()
            info = ""
            title1 = "" : naiyou1 = ""
            title2 = "" : naiyou2 = ""
            title3 = "" : naiyou3 = ""
            title4 = "" : naiyou4 = ""
            title5 = "" : naiyou5 = ""
            jikou1 = "" : toukyu1 = "" : bangou1 = ""
            jikou2 = "" : toukyu2 = "" : bangou2 = ""
            jikou3 = "" : toukyu3 = "" : bangou3 = ""
            jikou4 = "" : toukyu4 = "" : bangou4 = ""
        End Sub
    End Structure

    ''' <summary>
    ''' One row of DataGridView4 to 8: DataTake fills it from columns 1 to 12, and the "T_" branch
    ''' of DataSet writes it out.
    ''' </summary>
    Public Structure pTNinsyou
        Dim info As String
        Dim bangou As String
        Dim title1 As String
        Dim naiyou1 As String
        Dim title2 As String
        Dim naiyou2 As String
        Dim title3 As String
        Dim naiyou3 As String
        Dim title4 As String
        Dim naiyou4 As String
        Dim title5 As String
        Dim naiyou5 As String

        Sub init()
            info = ""
            bangou = ""
            title1 = "" : naiyou1 = ""
            title2 = "" : naiyou2 = ""
            title3 = "" : naiyou3 = ""
            title4 = "" : naiyou4 = ""
            title5 = "" : naiyou5 = ""
        End Sub
    End Structure

    ''' <summary>
    ''' sFlg names the select button. In the 設計評価 branch, "btnSelect1" writes the keys ending _1 and
    ''' any other value writes the _2 keys. In the other branch, "btnSelect1" overwrites,
    ''' "btnSelect2" appends, and any other value writes nothing. m_strNinsyou needs at least four
    ''' entries for mode 1 and five for the loop further down.
    ''' </summary>
    Private Sub SetData(ByVal sFlg As String)

        If _root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
            ' 戸建
            If Me.m_iMode <> 5 Then
                Select Case Root.ActiveDocument.Properties.ConstructionMethod
                    Case ConstructionMethodKeys.戸建て住宅
                        If sFlg = "btnSelect1" Then
                            Select Case Me.m_iMode
                                Case 1
                                    ' m_strNinsyou entries 0 to 3 line up with items 1_1, 1_2, 1_4
                                    ' and 1_5. 1_1 is always written; the other three only when
                                    ' the document's indication flag for that item is set.
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_1, Me.m_strNinsyou(0))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_1, Me.m_strNinsyou(1))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_4) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_1, Me.m_strNinsyou(2))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_5) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_1, Me.m_strNinsyou(3))
                                Case 2
                                    ' 戸建て住宅 uses item 2_6 here, while the 併用住宅 branch uses 2_2 for
                                    ' the same mode.
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目2_6) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_6_1, Me.m_strNinsyou(0))
                                Case 3
                                    ' Mode 3 writes item 3_1 without checking any indication flag.
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_1, Me.m_strNinsyou(0))
                                Case 4
                                    ' Mode 4 sends entries 0 and 1 to items 5_1 and 5_2, each
                                    ' gated by its own flag.
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目5_1) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, Me.m_strNinsyou(0))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目5_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_1, Me.m_strNinsyou(1))
                            End Select
                        Else
                            ' Same mapping as the btnSelect1 case, but written to the keys ending
                            ' _2.
                            Select Case Me.m_iMode
                                Case 1
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_2, Me.m_strNinsyou(0))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_2, Me.m_strNinsyou(1))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_4) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_2, Me.m_strNinsyou(2))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_5) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_2, Me.m_strNinsyou(3))
                                Case 2
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目2_6) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_6_2, Me.m_strNinsyou(0))
                                Case 3
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_2, Me.m_strNinsyou(0))
                                Case 4
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目5_1) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, Me.m_strNinsyou(0))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目5_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_2_2, Me.m_strNinsyou(1))
                            End Select
                        End If
                    ' Differs from 戸建て住宅 only in mode 2, where item 2_2 replaces 2_6, and in mode
                    ' 4, where only 5_1 is written so m_strNinsyou(1) is not used.
                    Case ConstructionMethodKeys.併用住宅
                        If sFlg = "btnSelect1" Then
                            Select Case Me.m_iMode
                                Case 1
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_1, Me.m_strNinsyou(0))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_1, Me.m_strNinsyou(1))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_4) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_1, Me.m_strNinsyou(2))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_5) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_1, Me.m_strNinsyou(3))
                                Case 2
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目2_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_2_1, Me.m_strNinsyou(0))
                                Case 3
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_1, Me.m_strNinsyou(0))
                                Case 4
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目5_1) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_1, Me.m_strNinsyou(0))
                            End Select
                        Else
                            Select Case Me.m_iMode
                                Case 1
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_1_2, Me.m_strNinsyou(0))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_2_2, Me.m_strNinsyou(1))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_4) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_4_2, Me.m_strNinsyou(2))
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目1_5) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号1_5_2, Me.m_strNinsyou(3))
                                Case 2
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目2_2) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号2_2_2, Me.m_strNinsyou(0))
                                Case 3
                                    _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号3_1_2, Me.m_strNinsyou(0))
                                Case 4
                                    If _root.ActiveDocument.Properties(DocumentIndicationKeys.性能表示項目5_1) Then _root.ActiveDocument.Mearsurement.SetValue(DocumentMeasurementKeys.認定書番号5_1_2, Me.m_strNinsyou(0))
                            End Select
                        End If
                End Select
            End If
        Else

            ' Each of the five entries maps to a key family in fixed order: 0 特任, 1 型式, 2 認証書, 3
            ' 確認書, 4 証明書. Entries equal to 未設定 are skipped, so they neither overwrite nor get
            ' appended.
            For ii As Integer = 0 To 4
                If Me.m_strNinsyou(ii) = "未設定" Then Continue For
                Dim valueKey As DocumentMeasurementKeys = DocumentMeasurementKeys.None
                ' Select Case True takes the first checked radio button in the listed order.
                ' RadioButton6, 7, 8 and 9 select key suffixes 1, 2, 4 and 6, with 型式 using 6_1.
                Select Case True
                    Case Me.RadioButton6.Checked
                        Select Case ii
                            Case 0
                                valueKey = DocumentMeasurementKeys.特任1
                            Case 1
                                valueKey = DocumentMeasurementKeys.型式1
                            Case 2
                                valueKey = DocumentMeasurementKeys.認証書1
                            Case 3
                                valueKey = DocumentMeasurementKeys.確認書1
                            Case 4
                                valueKey = DocumentMeasurementKeys.証明書1
                        End Select
                    Case Me.RadioButton7.Checked
                        Select Case ii
                            Case 0
                                valueKey = DocumentMeasurementKeys.特任2
                            Case 1
                                valueKey = DocumentMeasurementKeys.型式2
                            Case 2
                                valueKey = DocumentMeasurementKeys.認証書2
                            Case 3
                                valueKey = DocumentMeasurementKeys.確認書2
                            Case 4
                                valueKey = DocumentMeasurementKeys.証明書2
                        End Select
                    Case Me.RadioButton8.Checked
                        Select Case ii
                            Case 0
                                valueKey = DocumentMeasurementKeys.特任4
                            Case 1
                                valueKey = DocumentMeasurementKeys.型式4
                            Case 2
                                valueKey = DocumentMeasurementKeys.認証書4
                            Case 3
                                valueKey = DocumentMeasurementKeys.確認書4
                            Case 4
                                valueKey = DocumentMeasurementKeys.証明書4
                        End Select
                    Case Me.RadioButton9.Checked
                        Select Case ii
                            Case 0
                                valueKey = DocumentMeasurementKeys.特任6
                            Case 1
                                valueKey = DocumentMeasurementKeys.型式6_1
                            Case 2
                                valueKey = DocumentMeasurementKeys.認証書6
                            Case 3
                                valueKey = DocumentMeasurementKeys.確認書6
                            Case 4
                                valueKey = DocumentMeasurementKeys.証明書6
                        End Select
                End Select

                Select Case sFlg
                    Case "btnSelect1"
                        ' btnSelect1 replaces the stored value with this entry outright.
                        _root.ActiveDocument.Mearsurement.SetValue(valueKey, Me.m_strNinsyou(ii))
                    Case "btnSelect2"
                        ' Appends to whatever the document already holds, separated by commas. An
                        ' existing "A" plus entry "B" gives "A,B", and an empty existing value
                        ' gives just "B". Pressing again appends the same string a second time.
                        Dim value As String = _root.ActiveDocument.Mearsurement.GetValue(valueKey)
                        If value <> "" Then
                            value &= "," & Me.m_strNinsyou(ii)
                        Else
                            value = Me.m_strNinsyou(ii)
                        End If
                        _root.ActiveDocument.Mearsurement.SetValue(valueKey, value)
                End Select

            Next
        End If
    End Sub

    '指定されたデータシートにもう一度データを設定
    Private Sub DataCng(ByVal DGV As DataGridView, ByVal iData As Integer)
        ' Nothing to do when no row is selected, or when the selected row already is iData.
        If IsNothing(DGV.CurrentRow) = True Then Return
        If DGV.CurrentRow.Index = iData Then Return

        ' bNoChk is held True across RegsNinsyou and the redisplay and reset afterwards, so code
        ' that reads it during these calls sees the flag set.
        Me.bNoChk = True
        RegsNinsyou()

        ' Tab 0 redisplays through DataView2 and any other tab through DataView9, both with row
        ' index iData.
        If TabControl1.SelectedIndex = 0 Then
            DataView2(iData)
        Else
            DataView9(iData)
        End If
        Me.bNoChk = False

    End Sub


    'データシートに表示されているデータを変数に設定する（変数からIniファイルへの書き込みは 外 で行う）
    Private Sub DataTake()
        Dim iCnt As Integer = 0
        Dim iLoop As Integer

        ' Mode 0 returns before RegsNinsyou, so nothing is stored or copied.
        If Me.m_iMode = 0 Then Exit Sub

        '現在表示している新規データを代入
        Call RegsNinsyou()

        If TabControl1.SelectedIndex = 0 Then
            ' RowCount - 2 is the last index copied, which leaves out the grid's final row. With
            ' RowCount 5, iCnt is 3 and rows 0 to 3 fill a four-element array. ReDim without
            ' Preserve discards whatever the slot held before.
            iCnt = Me.dgvHyouka.RowCount - 2
            ReDim Me.g_pHNinsyou(Me.m_iMode)(iCnt)

            For iLoop = 0 To iCnt
                With Me.g_pHNinsyou(Me.m_iMode)(iLoop)
                    ' Grid columns 1 to 23 map in order onto info through bangou4; column 0 is not
                    ' read.
                    .info = Me.dgvHyouka.Item(1, iLoop).Value : .title1 = Me.dgvHyouka.Item(2, iLoop).Value : .naiyou1 = Me.dgvHyouka.Item(3, iLoop).Value
                    .title2 = Me.dgvHyouka.Item(4, iLoop).Value : .naiyou2 = Me.dgvHyouka.Item(5, iLoop).Value : .title3 = Me.dgvHyouka.Item(6, iLoop).Value
                    .naiyou3 = Me.dgvHyouka.Item(7, iLoop).Value : .title4 = Me.dgvHyouka.Item(8, iLoop).Value : .naiyou4 = Me.dgvHyouka.Item(9, iLoop).Value
                    .title5 = Me.dgvHyouka.Item(10, iLoop).Value : .naiyou5 = Me.dgvHyouka.Item(11, iLoop).Value : .jikou1 = Me.dgvHyouka.Item(12, iLoop).Value
                    .toukyu1 = Me.dgvHyouka.Item(13, iLoop).Value : .bangou1 = Me.dgvHyouka.Item(14, iLoop).Value : .jikou2 = Me.dgvHyouka.Item(15, iLoop).Value
                    .toukyu2 = Me.dgvHyouka.Item(16, iLoop).Value : .bangou2 = Me.dgvHyouka.Item(17, iLoop).Value : .jikou3 = Me.dgvHyouka.Item(18, iLoop).Value
                    .toukyu3 = Me.dgvHyouka.Item(19, iLoop).Value : .bangou3 = Me.dgvHyouka.Item(20, iLoop).Value : .jikou4 = Me.dgvHyouka.Item(21, iLoop).Value
                    .toukyu4 = Me.dgvHyouka.Item(22, iLoop).Value : .bangou4 = Me.dgvHyouka.Item(23, iLoop).Value
                End With
            Next

        Else
            ' Picks the first of five consecutive g_pTNinsyou slots: modes 6–10 start at 6, 11–15
            ' at 11, 16–20 at 16, and any other mode, including 1–5, starts at 1. With m_iMode 13,
            ' the five grids fill slots 11 to 15.
            Dim iMode As Integer = 1
            Dim dgv As DataGridView
            Select Case Me.m_iMode
                Case 6 To 10 : iMode = 6
                Case 11 To 15 : iMode = 11
                Case 16 To 20 : iMode = 16
            End Select

            dgv = Me.DataGridView4
            ' DataGridView4 to 8 are taken in that order, matching the Toku, Kata, Nin, Kaku, Syou
            ' order of the section names writeNinsyouDB uses for each group of five slots.
            For iLoop2 As Integer = 0 To 4
                Select Case iLoop2
                    Case 1 : dgv = Me.DataGridView5
                    Case 2 : dgv = Me.DataGridView6
                    Case 3 : dgv = Me.DataGridView7
                    Case 4 : dgv = Me.DataGridView8
                End Select

                ' The array gets RowCount elements but only indexes 0 to RowCount - 2 are filled,
                ' so the last element keeps default fields. Its Nothing info compares equal to "",
                ' and that is where DataSet stops writing the slot.
                iCnt = dgv.RowCount - 1
                ReDim Me.g_pTNinsyou(iMode)(iCnt)

                For iLoop = 0 To dgv.RowCount - 2
                    With Me.g_pTNinsyou(iMode)(iLoop)
                        ' Columns 1 to 12 map onto info, bangou and the five title/naiyou pairs;
                        ' column 0 is not read.
                        .info = dgv.Item(1, iLoop).Value : .bangou = dgv.Item(2, iLoop).Value : .title1 = dgv.Item(3, iLoop).Value
                        .naiyou1 = dgv.Item(4, iLoop).Value : .title2 = dgv.Item(5, iLoop).Value : .naiyou2 = dgv.Item(6, iLoop).Value
                        .title3 = dgv.Item(7, iLoop).Value : .naiyou3 = dgv.Item(8, iLoop).Value : .title4 = dgv.Item(9, iLoop).Value
                        .naiyou4 = dgv.Item(10, iLoop).Value : .title5 = dgv.Item(11, iLoop).Value : .naiyou5 = dgv.Item(12, iLoop).Value

                    End With
                Next
                ' Advances to the next slot so each grid lands in its own array entry.
                iMode = iMode + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Indexes 1–5 are written twice under different section names: once from g_pHNinsyou as Kouzou
    ''' through Oto, and once from g_pTNinsyou as the T_Re sections. The T_ prefix in the name alone
    ''' decides which array DataSet reads. Every slot named here must already be allocated, because
    ''' DataSet reads its Length.
    ''' </summary>
    Private Sub writeNinsyouDB()
        Call checkIniFolder(Me._root)
        '木造
        DataSet(1, "Kouzou")
        '火災
        DataSet(2, "Kasai")
        '劣化
        DataSet(3, "Rekka")
        '省エネ
        DataSet(4, "Syouene")
        '騒音
        DataSet(5, "Oto")
        '特任
        DataSet(1, "T_ReToku")
        '型式
        DataSet(2, "T_ReKata")
        '認証
        DataSet(3, "T_ReNin")
        '確認
        DataSet(4, "T_ReKaku")
        '証明
        DataSet(5, "T_ReSyou")

        '特任
        DataSet(6, "T_ShinToku")
        '型式
        DataSet(7, "T_ShinKata")
        '認証
        DataSet(8, "T_ShinNin")
        '確認
        DataSet(9, "T_ShinKaku")
        '証明
        DataSet(10, "T_ShinSyou")

        ' Slots 11–15 and 16–20 follow the same Toku, Kata, Nin, Kaku, Syou order as slots 6–10.
        DataSet(11, "T_IjiToku")
        '型式
        DataSet(12, "T_IjiKata")
        '認証
        DataSet(13, "T_IjiNin")
        '確認
        DataSet(14, "T_IjiKaku")
        '証明
        DataSet(15, "T_IjiSyou")

        DataSet(16, "T_SyouToku")
        '型式
        DataSet(17, "T_SyouKata")
        '認証
        DataSet(18, "T_SyouNin")
        '確認
        DataSet(19, "T_SyouKaku")
        '証明
        DataSet(20, "T_SyouSyou")

    End Sub

    ''' <summary>
    ''' Writes one section per entry of slot iData, named sData plus the row index, then a count key
    ''' in section sData. The count is the number of row sections that received fields.
    ''' </summary>
    Private Sub DataSet(ByVal iData As Integer, ByVal sData As String)
        Dim iCnt As Integer = 0
        Dim iLoop As Integer
        If sData.Substring(0, 2) = "T_" Then
            iCnt = Me.g_pTNinsyou(iData).Length
            For iLoop = 0 To iCnt - 1
                ' In this branch the Nothing-key call comes before the blank-info check, so the
                ' section at the stopping index also receives it even though no fields follow.
                ' Example: a four-element slot whose last info is blank writes fields to T_ReToku0
                ' to 2, makes the call for T_ReToku3, and stores count 3.
                Call WriteIniString(sData & iLoop.ToString, Nothing, Nothing, Me.g_strIniFile)
                If Me.g_pTNinsyou(iData)(iLoop).info = "" Then
                    iCnt = iLoop
                    Exit For
                End If
                With Me.g_pTNinsyou(iData)(iLoop)
                    Call WriteIniString(sData & iLoop.ToString, "info", .info, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "bangou", .bangou, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title1", .title1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou1", .naiyou1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title2", .title2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou2", .naiyou2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title3", .title3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou3", .naiyou3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title4", .title4, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou4", .naiyou4, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title5", .title5, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou5", .naiyou5, Me.g_strIniFile)
                End With
            Next
            ' The count is the index where the loop stopped, or the array length when no blank
            ' info was met.
            Call WriteIniString(sData, "count", CStr(iCnt), Me.g_strIniFile)
        Else
            ' Element 0 is always written here, even when its info is blank. Any blank info from
            ' index 1 on ends the loop and drops every later row, and the stop test comes before
            ' the Nothing-key call, so the stopping index gets no call.
            iCnt = Me.g_pHNinsyou(iData).Length
            For iLoop = 0 To iCnt - 1
                ' And evaluates both sides, so info is read at index 0 too, but it cannot end the
                ' loop there.
                If iLoop > 0 And Me.g_pHNinsyou(iData)(iLoop).info = "" Then
                    iCnt = iLoop
                    Exit For
                End If
                Call WriteIniString(sData & iLoop.ToString, Nothing, Nothing, Me.g_strIniFile)
                With Me.g_pHNinsyou(iData)(iLoop)
                    Call WriteIniString(sData & iLoop.ToString, "info", .info, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title1", .title1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou1", .naiyou1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title2", .title2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou2", .naiyou2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title3", .title3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou3", .naiyou3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title4", .title4, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou4", .naiyou4, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "title5", .title5, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "naiyou5", .naiyou5, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "jikou1", .jikou1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "toukyu1", .toukyu1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "bangou1", .bangou1, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "jikou2", .jikou2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "toukyu2", .toukyu2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "bangou2", .bangou2, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "jikou3", .jikou3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "toukyu3", .toukyu3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "bangou3", .bangou3, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "jikou4", .jikou4, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "toukyu4", .toukyu4, Me.g_strIniFile)
                    Call WriteIniString(sData & iLoop.ToString, "bangou4", .bangou4, Me.g_strIniFile)
                End With
            Next
            ' An empty slot array still gets the Nothing-key call for section sData0 and a count
            ' of 1, so the count written in this branch is never 0.
            If iCnt = 0 Then
                Call WriteIniString(sData & "0", Nothing, Nothing, Me.g_strIniFile)
                iCnt = 1
            End If
            Call WriteIniString(sData, "count", CStr(iCnt), Me.g_strIniFile)
        End If
    End Sub
End Class
End Namespace

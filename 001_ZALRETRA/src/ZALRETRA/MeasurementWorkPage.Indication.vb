' Lays out the performance-indication part of the measurement work page, colours its header
' labels, and provides small helpers for text fields and option combinations. RefreshIndicate
' rebuilds two lookup tables of group and detail panels and has ResetIndication hide every panel.
' It then shows each detail whose document flag (and, for a modified design, whose alteration
' flags) is set, stacking visible details and groups from top to bottom. PageActivated runs that
' refresh before adjusting the 2_4 rank controls, because their Visible state depends on it.
' LoadData starts a recursive walk that colours header labels, and Option Compare Text makes the
' string comparisons below ignore case.
Option Compare Text

Imports ZALRETRA

Namespace ZALRETRA
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

    ''----------------------------------------------------------------------
    ''性能 説明

    ''表示位置

    Private Sub RefreshIndicate()
        ' Clearing first lets the same keys be added again each time the page is refreshed. The
        ' integer keys are group numbers, so adding 9 and 10 before 8 changes no lookup.
        _groupTable.Clear()
        _groupTable.Add(1, _container1)
        _groupTable.Add(2, _container2)
        _groupTable.Add(3, _container3)
        _groupTable.Add(4, _container4)
        _groupTable.Add(5, _container5)
        _groupTable.Add(6, _container6)
        _groupTable.Add(7, _container7)
        _groupTable.Add(9, _container9)
        _groupTable.Add(10, _container10)
        _groupTable.Add(8, _container8)

        ' Maps each indication key that the loops below step through to its detail panel. Every
        ' enum value inside each loop range must be present here, because the loops index this
        ' table directly.
        _detailTable.Clear()
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_1, _container1_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_2, _container1_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_3, _container1_3)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_4, _container1_4)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_5, _container1_5)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_6, _container1_6)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目1_7, _container1_7)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_1, _container2_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_2, _container2_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_3, _container2_3)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_4, _container2_4)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_5, _container2_5)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_6, _container2_6)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目2_7, _container2_7)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目3_1, _container3_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目4_1, _container4_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目4_2, _container4_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目4_3, _container4_3)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目5_1, _container5_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目5_2, _container5_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目6_1, _container6_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目6_2, _container6_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目7_1, _container7_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目7_2, _container7_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目8_1, _container8_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目8_2, _container8_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目8_3, _container8_3)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目8_4, _container8_4)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目9_1, _container9_1)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目9_2, _container9_2)
        _detailTable.Add(DocumentObjects.DocumentIndicationKeys.性能表示項目10_1, _container10_1)


        ' Everything is hidden first because the blocks below only ever set panels to Visible =
        ' True. A group whose details all stay hidden therefore remains hidden and takes no space.
        ResetIndication()

        ' currentPos is the running Y offset for the next visible group, starting 12 pixels down.
        ' The scroll position is reset so that the locations set below are not shifted by an
        ' earlier scroll offset.
        Dim currentPos As Integer = 12
        Me.Panel1.AutoScrollPosition = New Drawing.Point(0, 0)

        '外皮性能
        With _container1
            With _container1_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' The For loop steps through the enum values from 1_1 to 1_7 in numeric order, so
                ' the detail panels are stacked in key order.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目1_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目1_7
                    Dim detailView As Boolean = _document.Properties(key)

                    ' For a modified design the property alone is not enough. The general
                    ' alteration flag and the alteration flag mapped from this indication key must
                    ' both be true as well, otherwise the detail is hidden.
                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    ' Showing the group from inside the loop is enough, since nothing in this
                    ' method hides it again; ResetIndication has already done that.
                    If detailView Then
                        containerView = True
                        _container1.Visible = True
                    End If

                    ' Hidden details get Visible = False and keep their old location; only shown
                    ' details are moved.
                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        ' Visible details are packed from the top of the details panel with a
                        ' 2-pixel gap. For heights 40 and 30, the panels land at Y 0 and 42, and
                        ' detailY ends at 74.
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                ' The group is sized and placed only when at least one detail is shown. A hidden
                ' group does not advance currentPos, so the next visible group moves up into its
                ' place.
                If containerView Then
                    '詳細の高さ変更
                    _container1_details.Height = detailY
                    ' Group height is the header plus the packed details. With a header of 20 and
                    ' detailY of 74 the group is 94 tall; placed at currentPos 12, the next group
                    ' then starts at 108.
                    _container1.Height = _header1.Height + _container1_details.Height
                    '(TOP)のY座標をずらす
                    _container1.Location = New Drawing.Point(_container1.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container1.Height + 2
                End If
            End With
        End With

        '開口部性能
        With _container2
            With _container2_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 2_1 to 2_7 go through the same selection, packing and placement as the
                ' first group.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目2_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目2_7
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container2.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container2_details.Height = detailY
                    _container2.Height = _header2.Height + _container2_details.Height
                    '(TOP)のY座標をずらす
                    _container2.Location = New Drawing.Point(_container2.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container2.Height + 2
                End If
            End With
        End With

        '漏気が建物の外皮性能に与える影響
        With _container3
            With _container3_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' This group has a single key, so no loop is used. The detail panel is made
                ' visible and positioned only when the detail is shown, and the group is then
                ' sized from that one panel.
                Dim key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目3_1
                Dim detailView As Boolean = _document.Properties(key)

                ' The same modified-design rule applies: the general alteration flag and the
                ' mapped alteration flag must both be true.
                If detailView AndAlso _document.Properties.IsModifiedDesign Then
                    Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                    detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                End If

                If detailView Then
                    _container3.Visible = True
                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                    detailY += detailPanel.Size.Height + 2
                    '詳細の高さ変更
                    _container3_details.Height = detailY
                    _container3.Height = _header3.Height + _container3_details.Height
                    '(TOP)のY座標をずらす
                    _container3.Location = New Drawing.Point(_container3.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container3.Height + 2
                End If
            End With
        End With

        '漏気の自邸への影響
        With _container4
            With _container4_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 4_1 to 4_3 use the same selection and stacking as the first group,
                ' continuing from the currentPos left by the groups above.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目4_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目4_3
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container4.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container4_details.Height = detailY
                    _container4.Height = _header4.Height + _container4_details.Height
                    '(TOP)のY座標をずらす
                    _container4.Location = New Drawing.Point(_container4.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container4.Height + 2
                End If
            End With
        End With

        '躯体性能
        With _container5
            With _container5_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 5_1 and 5_2 follow the same pattern, and are placed at whatever offset the
                ' earlier visible groups left.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目5_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目5_2
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container5.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container5_details.Height = detailY
                    _container5.Height = _header5.Height + _container5_details.Height
                    '(TOP)のY座標をずらす
                    _container5.Location = New Drawing.Point(_container5.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container5.Height + 2
                End If
                '温熱環境が8地域以外でない場合は日射熱遮蔽の表示項目チェック無効
                Dim value As String = _document.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.温熱環境地域区分)
                ' This runs whether or not the group is shown. The control is disabled when the
                ' overview's region value equals "8地域" (compared without regard to case under
                ' Option Compare Text). It is also unchecked then, so a disabled control cannot
                ' stay selected. A Nothing value compares unequal, which leaves the control
                ' enabled.
                _rank5_1_7.Enabled = (value <> "8地域")
                If _rank5_1_7.Enabled = False Then
                    _rank5_1_7.Checked = False
                End If
            End With
        End With

        '躯体性能
        With _container6
            With _container6_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 6_1 and 6_2 use the same per-detail rule and stacking as the groups above.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目6_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目6_2
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container6.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container6_details.Height = detailY
                    _container6.Height = _header6.Height + _container6_details.Height
                    '(TOP)のY座標をずらす
                    _container6.Location = New Drawing.Point(_container6.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container6.Height + 2
                End If
            End With
        End With

        '躯体性能
        With _container7
            With _container7_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 7_1 and 7_2 use the same per-detail rule and stacking as the groups above.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目7_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目7_2
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container7.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container7_details.Height = detailY
                    _container7.Height = _header7.Height + _container7_details.Height
                    '(TOP)のY座標をずらす
                    _container7.Location = New Drawing.Point(_container7.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container7.Height + 2
                End If
            End With
        End With

        '躯体性能
        With _container8
            With _container8_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 8_1 to 8_4 use the same per-detail rule and stacking. Group 8 is laid out
                ' before groups 9 and 10, matching its place in the code rather than its Add order
                ' in _groupTable.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目8_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目8_4
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container8.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container8_details.Height = detailY
                    _container8.Height = _header8.Height + _container8_details.Height
                    '(TOP)のY座標をずらす
                    _container8.Location = New Drawing.Point(_container8.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container8.Height + 2
                End If
            End With

        End With


        '表彰制度
        With _container9
            With _container9_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Keys 9_1 and 9_2 use the same per-detail rule and stacking as the groups above.
                For key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目9_1 To DocumentObjects.DocumentIndicationKeys.性能表示項目9_2
                    Dim detailView As Boolean = _document.Properties(key)

                    If detailView AndAlso _document.Properties.IsModifiedDesign Then
                        Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                        detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                    End If

                    If detailView Then
                        containerView = True
                        _container9.Visible = True
                    End If

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView

                    If detailView Then
                        detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                        detailY += detailPanel.Size.Height + 2
                    End If
                Next
                If containerView Then
                    '詳細の高さ変更
                    _container9_details.Height = detailY
                    _container9.Height = _header9.Height + _container9_details.Height
                    '(TOP)のY座標をずらす
                    _container9.Location = New Drawing.Point(_container9.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container9.Height + 2
                End If
            End With
        End With


        '今後の方針について
        With _container10
            With _container10_details
                Dim containerView As Boolean = False
                Dim detailY As Integer = 0
                ' Like the third group, this has a single key and no loop; the group is sized and
                ' placed only when that one detail is shown.
                Dim key As DocumentObjects.DocumentIndicationKeys = DocumentObjects.DocumentIndicationKeys.性能表示項目10_1
                Dim detailView As Boolean = _document.Properties(key)
                If detailView AndAlso _document.Properties.IsModifiedDesign Then
                    Dim alterationKey As DocumentObjects.DocumentAlterationKeys = _document.Alteration.ConvertFromIndicationDesign(key)
                    detailView = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_等級評価方法の変更) AndAlso _document.Alteration.GetBoolValue(alterationKey)
                End If

                If detailView Then
                    _container10.Visible = True

                    Dim detailPanel As Panel = _detailTable(key)
                    detailPanel.Visible = detailView
                    detailPanel.Location = New Drawing.Point(detailPanel.Location.X, detailY)
                    detailY += detailPanel.Size.Height + 2
                    '詳細の高さ変更
                    _container10_details.Height = detailY
                    _container10.Height = _header10.Height + _container10_details.Height
                    '(TOP)のY座標をずらす
                    _container10.Location = New Drawing.Point(_container10.Location.X, currentPos)
                    '()内に入らない要素の高さ分ずらす
                    currentPos += _container10.Height + 2
                End If
            End With
        End With

        ' _tail is moved to the final running offset, just below the last visible group, or to 12
        ' when no group is shown.
        _tail.Location = New Point(_tail.Location.X, currentPos)
        _tail.Text = " "
    End Sub

    ''' <summary>
    ''' Runs the full layout first, because the Visible test on _rank2_4_4 below depends on the
    ''' panel visibility that RefreshIndicate sets. Control.Visible reads False whenever the control
    ''' or any of its parents is hidden, and in that case the rank controls are left exactly as they
    ''' were.
    ''' </summary>
    Public Overrides Sub PageActivated()
        Call RefreshIndicate()

        ' For 戸建て住宅, the overview's 地上 value decides the lock. A value of 2 or less forces the
        ' fourth option on and disables all four; a larger value disables and clears the fourth
        ' and enables the first three. For any other construction method all four are enabled and
        ' their checked state is kept.
        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
            ' For example, a value of 2 takes the locked branch, while 3 takes the else branch.
            If _document.Overview.GetIntValue(DocumentObjects.DocumentOverviewKeys.地上) <= 2 Then
                If _rank2_4_4.Visible = True Then
                    _rank2_4_1.Enabled = False
                    _rank2_4_2.Enabled = False
                    _rank2_4_3.Enabled = False
                    _rank2_4_4.Enabled = False
                    _rank2_4_4.Checked = True
                End If
            Else
                If _rank2_4_4.Visible = True Then
                    _rank2_4_1.Enabled = True
                    _rank2_4_2.Enabled = True
                    _rank2_4_3.Enabled = True
                    _rank2_4_4.Enabled = False
                    _rank2_4_4.Checked = False
                End If
            End If
        Else
            If _rank2_4_4.Visible = True Then
                _rank2_4_1.Enabled = True
                _rank2_4_2.Enabled = True
                _rank2_4_3.Enabled = True
                _rank2_4_4.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entry point for header colouring; it starts the recursive walk at the page itself.
    ''' </summary>
    Protected Sub LoadData()
        SetHeaderColor(Me)
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, recolouring labels named like headers. It descends only
    ''' into Panels that have children, so labels inside other kinds of container are not reached.
    ''' </summary>
    Private Sub SetHeaderColor(ByVal _control As Control)
        '-----------------------------
        '*****************************
        ' - 色付けラベル設定
        '-----------------------------
        For Each rControl In _control.Controls
            If TypeOf rControl Is Label Then
                ' Mid is 1-based, so this takes the first seven characters. Under Option Compare
                ' Text a name such as "_Header1" also matches.
                If CStr(Mid(CType(rControl, Label).Name, 1, 7)) = "_header" Then
                    ' After the leading underscore is dropped, any further underscore marks a
                    ' sub-header. So "_header1_2" gets the Headline2 colours, while "_header1"
                    ' gets the Headline1 colours.
                    If InStr(CStr(Mid(rControl.Name, 2)), "_") <> 0 Then
                        '通常ヘッダー
                        rControl.BackColor = ZALRETRAConstants.Headline2BackColor
                        rControl.ForeColor = ZALRETRAConstants.Headline2ForeColor
                    Else
                        '大枠ヘッダー
                        rControl.BackColor = ZALRETRAConstants.Headline1BackColor
                        rControl.ForeColor = ZALRETRAConstants.Headline1ForeColor
                    End If
                End If
            ElseIf TypeOf rControl Is Panel Then
                ' Empty panels are skipped; otherwise the recursion reaches nested panels at any
                ' depth.
                If CType(rControl, Panel).Controls.Count > 0 Then
                    SetHeaderColor(rControl)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Hides every detail and group panel and sets _indicatePosition back to 0. _redrawMode is held
    ''' at True during the hiding and then restored to the caller's value rather than forced to
    ''' False, so a caller already in that mode stays in it. RefreshPage1 is called after the
    ''' restore.
    ''' </summary>
    Private Sub ResetIndication()
        Dim preMode As Boolean = _redrawMode
        _redrawMode = True

        _indicatePosition = 0
        ' Both tables must already be filled; RefreshIndicate rebuilds them just before calling
        ' this.
        For Each detailPanel As Panel In _detailTable.Values()
            detailPanel.Visible = False
        Next
        For Each groupPanel As Panel In _groupTable.Values()
            groupPanel.Visible = False
        Next

        _redrawMode = preMode

        RefreshPage1()
    End Sub

    '******************************************************************************************
    '*****************************************
    '* TextEnableの設定ルーチン
    '*****************************************
    '******************************************************************************************
    Private Sub TextControlEnabler(ByVal textBoxControl As System.Windows.Forms.TextBox, ByVal disable As Boolean)
        ' Disabling also clears the text, so the field holds no stale value; enabling keeps
        ' whatever text is present.
        If disable = True Then
            textBoxControl.Text = ""
        End If
        textBoxControl.Enabled = Not disable
    End Sub

    '******************************************************************************************
    '*****************************************
    '* Methodの評価ルーチン
    '*****************************************
    '******************************************************************************************
    Private Function DecideMethod( _
            ByVal methodA As Boolean, _
            ByVal methodB As Boolean, _
            ByVal methodC As Boolean, _
            ByVal methodD As Boolean _
            ) As Boolean

        ' Returns True for exactly two combinations: all four False, or only methodA True. For
        ' example, (True, False, False, False) gives True, while (True, True, False, False) gives
        ' False, because any of B, C or D being set rules it out.
        Dim retValue As Boolean = False

        If methodA = False AndAlso _
           methodB = False AndAlso _
           methodC = False AndAlso _
           methodD = False Then
            retValue = True
        End If

        If methodA = True AndAlso _
           methodB = False AndAlso _
           methodC = False AndAlso _
           methodD = False Then
            retValue = True
        End If

        DecideMethod = retValue
    End Function

    '******************************************************************************************
    '*****************************************
    '* TextConnの連結ルーチン
    '*****************************************
    '******************************************************************************************
    Private Function TextConn( _
            ByVal text1 As String, _
            ByVal text2 As String _
                                ) As String

        ' A comma is inserted only when both parts are non-empty: ("a", "b") gives "a,b", ("a",
        ' "") gives "a", and ("", "b") gives "b". text1.Length is always read, and text2.Length
        ' whenever text1 is non-empty, so those arguments must not be Nothing.
        Return text1 + If((text1.Length > 0 AndAlso text2.Length > 0), ",", "") + text2
    End Function


    '******************************************************************************************
    '*****************************************
    '* 数値入力の要否判定ルーチン
    '*****************************************
    '******************************************************************************************
    Private Function NeedNumber( _
            ByVal methodA As Boolean, _
            ByVal methodB As Boolean, _
            ByVal methodC As Boolean, _
            ByVal methodD As Boolean _
            ) As Boolean

        ' retValue starts at 0 and is replaced by ErrorTypes.None only when methodA is False and
        ' methodB, methodC and methodD are all True. The function returns True only when that
        ' assignment leaves a non-zero value, so every other combination gives False.
        Dim retValue As MeasurementWorkPage.ErrorTypes
        retValue = 0

        If methodA = False Then
            If methodB = True Then
                If methodC = True Then
                    If methodD = True Then
                        retValue = MeasurementWorkPage.ErrorTypes.None
                    End If
                End If
            End If
        End If

        Return retValue <> 0
    End Function

End Class
End Namespace

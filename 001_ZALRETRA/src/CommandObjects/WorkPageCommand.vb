' Represents a menu command that switches the main window to one work page of the active document,
' chosen by a WorkPageKeys value. Enabled and Checked are worked out again from
' Root.ActiveDocument on every read, so the command follows whichever document and page are
' current. Click first asks the page now shown whether it can be left. If it can, Click stores and
' closes that page, syncs the templates that feed the destination page, activates that page, and
' refreshes the main window's state, mode, cursor and status label. Click reads its destination
' through the overridable GetActiveKey, so a subclass can open a different page than the one Key
' reports.
Option Compare Text
Option Explicit On

Imports ZALRETRA
Imports Belsara.FixedDataObjects


Namespace CommandObjects

    Public Class WorkPageCommand
        Inherits Command

        ''' <summary>
        ''' Key of the page this command opens and the key Checked compares against; it is None
        ''' until a constructor sets it.
        ''' </summary>
        Protected key1 As WorkPageKeys = WorkPageKeys.None
        ''' <summary>
        ''' Caption returned by Text; it comes either from the caller or from the fixed display-item
        ''' table.
        ''' </summary>
        Protected _text As String = ""

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image, ByVal key1 As WorkPageKeys, ByVal text As String)
            MyBase.New(ownerCollection, image)
            Me.key1 = key1
            _text = text
        End Sub

        Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image, ByVal key1 As WorkPageKeys)
            MyBase.New(ownerCollection, image)
            Me.key1 = key1
            ' The caption is looked up in FixedDatas.DisplayItemTypes by the same key, so this
            ' overload needs that table to have an entry for key1.
            _text = FixedDatas.DisplayItemTypes.Item(key1).Text
        End Sub

        Public ReadOnly Property Key() As WorkPageKeys
            Get
                Return key1
            End Get
        End Property

        Public Overrides ReadOnly Property Text() As String
            Get
                Return _text
            End Get
        End Property

        Public Overrides ReadOnly Property Visible() As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property Enabled() As Boolean
            Get
                ' Starts as false, so the command stays disabled while no document is open.
                Enabled = False
                If Not Root.ActiveDocument Is Nothing Then
                    ' Only the three keys below depend on document flags, and each is enabled only
                    ' once its matching Is...CreatedXML property is true; every other key is
                    ' enabled whenever a document exists.
                    Select Case key1
                        Case WorkPageKeys.変更設計の開始
                            Enabled = Root.ActiveDocument.Properties.IsDesignCreatedXML

                        Case WorkPageKeys.変更建設の開始
                            Enabled = Root.ActiveDocument.Properties.IsConstructionCreatedXML

                        Case WorkPageKeys.変更長期の開始
                            Enabled = Root.ActiveDocument.Properties.IsLongTermCreatedXML

                        Case Else
                            Enabled = True
                    End Select
                End If
            End Get
        End Property

        Public Overrides ReadOnly Property Checked() As Boolean
            Get
                Checked = False
                If Not Root.ActiveDocument Is Nothing Then
                    Dim activeWorkPage As WorkPage = Root.ActiveDocument.ActiveWorkPage
                    ' Checked is true only when the page now shown has this command's key; a
                    ' missing active page counts as unchecked.
                    If Not activeWorkPage Is Nothing AndAlso activeWorkPage.Key = key1 Then
                        Checked = True
                    End If
                End If
            End Get
        End Property

        ''' <summary>
        ''' Click reads the destination from here rather than from key1, so an override can send the
        ''' command to another page while Key and Checked still use key1.
        ''' </summary>
        Public Overridable ReadOnly Property GetActiveKey() As WorkPageKeys
            Get
                Return key1
            End Get
        End Property

        Public Overrides Sub Click()
            ' Defaults to true, so a document with no active page can always be switched.
            Dim isCanLeave As Boolean = True
            If Not IsNothing(Root.ActiveDocument.ActiveWorkPage) Then
                isCanLeave = Root.ActiveDocument.ActiveWorkPage.CanLeave()
            End If
            ' Clicking the command of the page already shown skips the whole switch and falls
            ' through to the handling at the end.
            If Not Me.Checked Then
                '前の帳票を最新にする
                If isCanLeave Then
                    '前の帳票を最新にする
                    '位置情報など（あれば）を保持する
                    Root.MainWindow.Cursor = Cursors.WaitCursor

                    ' At the end the label is cleared only if it still holds this text, so a
                    ' message set during the switch stays visible.
                    Dim message As String = "画面読み込み中..."
                    With Root.MainWindow.StatusLabel
                        .ForeColor = SystemColors.ControlText
                        .Text = message
                        ' Refresh forces the label to repaint now, before the steps below run.
                        .Refresh()
                    End With

                    If Not Root.ActiveDocument.WorkPages.ActiveItem Is Nothing Then
                        ' The outgoing page saves its state first; the long-term store and
                        ' WorkPageClosing follow, and the destination's templates are synced only
                        ' after all of this.
                        Root.ActiveDocument.WorkPages.ActiveItem.StorePage()
                        '呼ばれる順番が必ず一定とは限らない（List内容による）
                        '継承した先（C#作成部分）
                        Select Case Root.ActiveDocument.WorkPages.ActiveItem.Key
                            ' For these long-term keys, data from the outgoing page is also stored
                            ' into TemplateLongTerm under that page's key. The document's
                            ' IsOnAndAfterH28_0401 flag picks which of the two store methods runs.
                            Case WorkPageKeys.長期_技術的審査依頼書, _
                                WorkPageKeys.長期_認定申請書, _
                                WorkPageKeys.長期_設計内容説明書, _
                                WorkPageKeys.長期_設計内容説明書_ERI用, _
                                WorkPageKeys.長期_設計内容説明書_行政用, _
                                WorkPageKeys.長期_認定申請書_行政用, _
                                WorkPageKeys.長期_確認申請書
                                'この部分は、前画面にてデータを長期申請書系に保存
                                If Root.ActiveDocument.Properties.IsOnAndAfterH28_0401 Then
                                    Root.ActiveDocument.TemplateLongTerm.StoreLongTermAfterH280401(Root.ActiveDocument.WorkPages.ActiveItem.Key)
                                Else
                                    Root.ActiveDocument.TemplateLongTerm.StoreLongTerm(Root.ActiveDocument.WorkPages.ActiveItem.Key)
                                End If
                        End Select
                        Root.ActiveDocument.WorkPages.ActiveItem.WorkPageClosing()
                        ' Clearing ActiveControl takes focus off the outgoing form before the new
                        ' page is activated.
                        Root.ActiveDocument.WorkPages.ActiveItem.WorkPageForm.ActiveControl = Nothing
                    End If

                    '後ろの帳票を更新する
                    Dim wPageKey As WorkPageKeys = Me.GetActiveKey
                    ' Design keys sync TemplateDesign, construction keys sync TemplateConstruction
                    ' and long-term keys sync TemplateLongTerm; unlisted keys sync nothing.
                    Select Case wPageKey
                        Case WorkPageKeys.設計_申請書, WorkPageKeys.設計_委任状, WorkPageKeys.設計_評価方法, WorkPageKeys.設計_設計内容説明書, WorkPageKeys.設計_設計内容説明書_混構造
                            Root.ActiveDocument.TemplateDesign.SyncDesign(Me.GetActiveKey)
                        Case WorkPageKeys.建設_申請書, WorkPageKeys.建設_委任状
                            Root.ActiveDocument.TemplateConstruction.SyncConstruction(Me.GetActiveKey)

                        Case WorkPageKeys.長期_技術的審査依頼書, WorkPageKeys.長期_技術的審査委任状, WorkPageKeys.長期_認定申請書, WorkPageKeys.長期_認定申請委任状, _
                            WorkPageKeys.長期_活用状況, WorkPageKeys.長期_設計内容説明書, WorkPageKeys.長期_設計内容説明書_混構造, WorkPageKeys.長期_設計内容説明書_ERI用, _
                            WorkPageKeys.長期_設計内容説明書_行政用, WorkPageKeys.長期_設計内容説明書_混構造_ERI用, WorkPageKeys.長期_活用状況_ERI用, WorkPageKeys.長期_認定申請書_行政用, _
                            WorkPageKeys.長期_認定申請委任状_行政用, WorkPageKeys.長期_確認申請書, WorkPageKeys.長期_確認申請委任状
                            Root.ActiveDocument.TemplateLongTerm.SyncLongTerm(Me.GetActiveKey)

                        ' PDF output syncs the design template only in 設計評価 operation mode, and
                        ' then with key 設計_設計内容説明書 rather than the PDF key.
                        Case WorkPageKeys.PDF出力 '設計・建設 PDF出力
                            Select Case Root.MainWindow.OperationMode
                                Case MainWindow.OperationModeKeys.設計評価
                                    Root.ActiveDocument.TemplateDesign.SyncDesign(WorkPageKeys.設計_設計内容説明書)
                            End Select

                        ' These three 機関用 keys are matched here only so that they do no sync,
                        ' unlike the similar long-term keys above.
                        Case WorkPageKeys.長期_設計内容説明書_機関用

                        Case WorkPageKeys.長期_活用状況_機関用

                        Case WorkPageKeys.長期_設計内容説明書_混構造_機関用
                    End Select

                    Root.ActiveDocument.WorkPages.SelectedWorkPageKey = Me.GetActiveKey

                    ' Assigning MenuMode its own value runs the property setter again without
                    ' changing the mode.
                    Root.MainWindow.MenuMode = Root.MainWindow.MenuMode

                    ' Item is looked up by GetActiveKey, so the collection must hold a page for
                    ' that key.
                    Root.ActiveDocument.WorkPages.Item(Me.GetActiveKey).Activate(False) '必ず呼ばれる

                    Root.MainWindow.MainWindowState = MainWindow.MainWindowStateKeys.ワークページコンテナ

                    '特殊操作のための特殊対応
                    Select Case Me.GetActiveKey
                        ' Every case in this Select is empty, so the listed keys lead to no extra
                        ' step.
                        Case WorkPageKeys.免振部材指標, WorkPageKeys.制振部材指標

                        Case WorkPageKeys.短期積載荷重計算書, WorkPageKeys.地震力_用途係数, WorkPageKeys.短期荷重, WorkPageKeys.長期荷重, WorkPageKeys.積載荷重_床面積, WorkPageKeys.積載荷重_割増率_垂直, WorkPageKeys.積載荷重_割増率_地震, _
                            WorkPageKeys.基礎伏図_１, WorkPageKeys.基礎伏図_１_逆, WorkPageKeys.地震力, _
                            WorkPageKeys.風圧力, _
                            WorkPageKeys.積載荷重, WorkPageKeys.等級評価方法

                        Case WorkPageKeys.設計_敷地条件表, WorkPageKeys.設計_地盤_基礎構造, WorkPageKeys.設計_地盤_表層地盤, WorkPageKeys.設計_地盤_表層地盤調査, WorkPageKeys.設計_資料_参考文献, _
                            WorkPageKeys.建設_エクセル出力, _
                            WorkPageKeys.長期_自動用

                    End Select
                    ' Operation mode is refreshed from the page just activated, after the window
                    ' state has been set.
                    Root.MainWindow.RefreshOperationMode(Root.ActiveDocument.WorkPages.Item(Me.GetActiveKey))

                    If Root.MainWindow.StatusLabel.Text = message Then Root.MainWindow.StatusLabel.Text = ""
                    Root.MainWindow.Cursor = Cursors.Default
                    ' Return keeps a finished switch from reaching the refusal handling below.
                    Return
                End If
            End If

            If isCanLeave = False Then
                If Not Root.ActiveWorkPage Is Nothing Then
                    ' Puts the menu back into the mode of the page still shown, writing MenuMode
                    ' only when it differs, then refreshes the buttons' checked state.
                    Dim menuMode As MainWindow.MenuModeKeys = Root.MainWindow.GetMenuMode(Root.ActiveWorkPage.Key)
                    If Not menuMode = Root.MainWindow.MenuMode Then
                        Root.MainWindow.MenuMode = menuMode
                    End If
                    Root.MainWindow.RefreshButtonChecked(Nothing)
                End If
            End If
        End Sub

    End Class

End Namespace

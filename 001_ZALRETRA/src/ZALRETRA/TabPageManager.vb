' Shows a different subset of a TabControl's pages depending on a NavigationKeys value, without
' losing the pages that are hidden. The constructor records every page in its current order, each
' marked visible. ChangeTabPageVisible sets a fixed visibility pattern for slots 0 to 8, clears
' the control, and re-adds only the visible pages in their recorded order. Because the hidden
' pages stay referenced in TabPageInfo, a later call can show them again. Layout is suspended
' during the rebuild.
Imports System.Windows.Forms

Namespace ZALRETRA
    ''' <summary>
    ''' タブコントロールの表示非表示を制御する
    ''' </summary>
    Public Class TabPageManager
        ''' <summary>
        ''' Each slot's position is the page's index at construction time, and the hard-coded
        ''' indexes in ChangeTabPageVisible depend on that order.
        ''' </summary>
        Private _tabPageInfos() As TabPageInfo = Nothing
        Private _tabControl As TabControl = Nothing

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="ctrl">対象のタブコントロール</param>
        Public Sub New(ByVal ctrl As TabControl)

            Me._tabControl = ctrl

            ' The upper bound Count - 1 gives one slot per page. A control with no pages gives
            ' bound -1, which is an empty array.
            Me._tabPageInfos = New TabPageInfo((Me._tabControl.TabPages.Count - 1)) {}

            Dim i As Integer
            For i = 0 To Me._tabControl.TabPages.Count - 1 Step 1
                ' Any page removed before this constructor runs is never recorded, so it cannot be
                ' shown again later.
                Me._tabPageInfos(i) = New TabPageInfo(Me._tabControl.TabPages(i), True)
            Next

        End Sub

        ''' <summary>
        ''' インデックスに応じて表示を切りかえる
        ''' </summary>
        ''' <param name="index">表示の種類</param>
        Public Sub ChangeTabPageVisible(ByVal index As Integer)

            ' Slots 0 to 8 are assigned directly, so the control needs at least nine pages at
            ' construction, or an IndexOutOfRangeException is thrown. A value outside 1 to 3
            ' matches no case and leaves the tabs unchanged. Any pages beyond slot 8 keep their
            ' previous flag (True from the constructor) and are re-added every time.
            Select Case index
                Case Root.NavigationKeys.木造軸組工法_設計
                    Me._tabPageInfos(0).Visible = True '標題
                    Me._tabPageInfos(1).Visible = False ''リスト最終ページ
                    Me._tabPageInfos(2).Visible = False '保存ページ
                    Me._tabPageInfos(3).Visible = True '------共通項目------
                    Me._tabPageInfos(4).Visible = True
                    Me._tabPageInfos(5).Visible = True
                    Me._tabPageInfos(6).Visible = False '------建設------
                    Me._tabPageInfos(7).Visible = False '------建設------
                    Me._tabPageInfos(8).Visible = False '------長期優良------
                    Me._tabControl.SuspendLayout()
                    ' Clear only detaches the pages. The TabPage objects stay alive through
                    ' _tabPageInfos and are added back below.
                    Me._tabControl.TabPages.Clear()
                    Dim arrayLength As Integer = Me._tabPageInfos.Length - 1

                    Dim i As Integer
                    ' Pages are re-added in slot order, so the visible tabs keep their original
                    ' relative order. For example, in the design view slots 0, 3, 4 and 5 end up
                    ' at tab positions 0 to 3.
                    For i = 0 To arrayLength
                        If Me._tabPageInfos(i).Visible Then
                            Me._tabControl.TabPages.Add(Me._tabPageInfos(i).TabPage)
                        End If

                    Next
                    Me._tabControl.ResumeLayout()

                ' The construction view shows slots 1 and 3 to 7, which is six pages, and hides
                ' slots 0, 2 and 8.
                Case Root.NavigationKeys.木造軸組工法_建設
                    Me._tabPageInfos(0).Visible = False '標題
                    Me._tabPageInfos(1).Visible = True ''リスト最終ページ
                    Me._tabPageInfos(2).Visible = False '保存ページ
                    Me._tabPageInfos(3).Visible = True '------共通項目------
                    Me._tabPageInfos(4).Visible = True
                    Me._tabPageInfos(5).Visible = True
                    Me._tabPageInfos(6).Visible = True '------建設------
                    Me._tabPageInfos(7).Visible = True '------建設------
                    Me._tabPageInfos(8).Visible = False '------長期優良------
                    Me._tabControl.SuspendLayout()
                    Me._tabControl.TabPages.Clear()
                    Dim arrayLength As Integer = Me._tabPageInfos.Length - 1

                    Dim i As Integer
                    For i = 0 To arrayLength
                        If Me._tabPageInfos(i).Visible Then
                            Me._tabControl.TabPages.Add(Me._tabPageInfos(i).TabPage)
                        End If

                    Next
                    Me._tabControl.ResumeLayout()

                ' The long-term view shows only slots 2 and 8, plus any slots beyond 8.
                Case Root.NavigationKeys.長期優良
                    Me._tabPageInfos(0).Visible = False '標題
                    Me._tabPageInfos(1).Visible = False ''リスト最終ページ
                    Me._tabPageInfos(2).Visible = True '保存ページ
                    Me._tabPageInfos(3).Visible = False '------共通項目------
                    Me._tabPageInfos(4).Visible = False
                    Me._tabPageInfos(5).Visible = False
                    Me._tabPageInfos(6).Visible = False '------建設------
                    Me._tabPageInfos(7).Visible = False '------建設------
                    Me._tabPageInfos(8).Visible = True '------長期優良------
                    Me._tabControl.SuspendLayout()
                    Me._tabControl.TabPages.Clear()
                    Dim arrayLength As Integer = Me._tabPageInfos.Length - 1

                    Dim i As Integer
                    For i = 0 To arrayLength
                        If Me._tabPageInfos(i).Visible Then
                            Me._tabControl.TabPages.Add(Me._tabPageInfos(i).TabPage)
                        End If

                    Next
                    Me._tabControl.ResumeLayout()


            End Select

        End Sub

        ''' <summary>
        ''' タブコントロールの状況を保持するクラス
        ''' </summary>
        Private Class TabPageInfo

            ''' <summary>
            ''' This reference keeps a detached page available so it can be re-added later.
            ''' </summary>
            Public TabPage As TabPage
            Public Visible As Boolean

            Public Sub New(ByVal page As TabPage, ByVal isVisible As Boolean)
                Me.TabPage = page
                Me.Visible = isVisible

            End Sub

        End Class

    End Class

    Partial Public Class Root
        ''' <summary>
        ''' タブページの表示の種類(TabPageManager.ChangeTabPageVisible の引数)
        ''' </summary>
        Public Enum NavigationKeys As Integer
            木造軸組工法_設計 = 1
            木造軸組工法_建設 = 2
            長期優良 = 3
        End Enum
    End Class
End Namespace

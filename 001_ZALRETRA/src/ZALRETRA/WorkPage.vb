' One keyed page of the main window's work area, which owns the form that shows it. NewForm builds
' the form lazily the first time Activate or Text needs it, chooses its class by the page key,
' embeds it borderless in the collection's owner window and announces it through FormCreated.
' Activate makes this page the collection's ActiveItem: it refreshes, shows and focuses the form,
' picks a first control by tab order, and validates and hides every other page. The other public
' members only forward to the form when one exists, so calls on a page whose form was never built,
' or was deleted, do nothing.
Option Compare Text


Imports Belsara.Windows.Forms
Imports Belsara.BaseCollections
Imports ExcelElements.ExcelUtil

Namespace ZALRETRA

#Region "ワークページ"

    Public Class WorkPage
        Inherits FixedKeyObjectItemBase(Of WorkPages, WorkPageKeys, WorkPage)
#Region "Field"
        ''' <summary>
        ''' True only while Activate runs its body, so a nested call to Activate during that time
        ''' returns without doing anything.
        ''' </summary>
        Protected _activating As Boolean = False
        ''' <summary>
        ''' Built on demand by NewForm and released by DeleteForm or Dispose. Nothing means no form
        ''' exists yet, or the key has no form class.
        ''' </summary>
        Protected _workPageForm As WorkPageFormBase = Nothing
#End Region
#Region "Method"
#Region "New"
        Public Sub New(ByVal ownerCollection As WorkPages, ByVal key As WorkPageKeys)
            MyBase.New(ownerCollection, key)
        End Sub
#End Region
#Region "NewFormDispose"
        ''' <summary>
        ''' The form is disabled before it is disposed. The field and the collection's ActiveItem
        ''' are cleared even when disposing is False, so the collection does not keep this page as
        ''' its active item after disposal.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)

            If _disposed = False Then
                If disposing Then
                    '------ 管理しているリソースの開放 ここから ------
                    If Not (_workPageForm Is Nothing) Then

                        _workPageForm.Enabled = False
                        _workPageForm.Dispose()
                    End If
                    '------ 管理しているリソースの開放 ここまで ------
                End If
                '------ 共有リソースの開放 ここから ------
                _workPageForm = Nothing

                If Me._ownerCollection.ActiveItem Is Me Then
                    Me._ownerCollection.ActiveItem = Nothing
                End If
                '------ 共有リソースの開放 ここまで ------
                MyBase.Dispose(disposing)
            End If
        End Sub
        ''' <summary>
        ''' Returns the existing form if there is one; otherwise builds one from _key. Keys that
        ''' share a form class each get their own instance, constructed with that key. The four keys
        ''' with empty cases, and any key not listed, leave _workPageForm Nothing, so the method
        ''' returns Nothing and tries again on the next call.
        ''' </summary>
        Protected Function NewForm() As Form

            If _workPageForm Is Nothing Then

                Select Case Me._key
                    Case WorkPageKeys.Home : _workPageForm = New HomeWorkPage(_ownerCollection.Root, WorkPageKeys.Home)
                    Case WorkPageKeys.申請物件概要 : _workPageForm = New AboutBuildingWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.申請者等の概要 : _workPageForm = New AboutPersonsWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.申請内容の選択等 : _workPageForm = New SelectionDisplayItemWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.等級評価方法 : _workPageForm = New MeasurementWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.設計_申請書 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.設計_委任状 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.設計_評価方法 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.設計_設計内容説明書 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.設計_設計内容説明書_混構造 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.建設_申請書 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.建設_委任状 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.建設_エクセル出力 : _workPageForm = New ExcelExportWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_技術的審査依頼書 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_技術的審査委任状 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_認定申請書 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_認定申請委任状 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_活用状況 : _workPageForm = New UseSituation(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_設計内容説明書 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_設計内容説明書_ERI用 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_設計内容説明書_行政用 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_認定申請書_行政用 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_認定申請委任状_行政用 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_活用状況_ERI用 : _workPageForm = New UseSituation(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_設計内容説明書_混構造_ERI用 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_設計内容説明書_混構造 : _workPageForm = New DesignContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_確認申請書 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.長期_確認申請委任状 : _workPageForm = New ApplicationContentWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.PDF出力 : _workPageForm = New OutputPDFWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.申請ファイル作成 : _workPageForm = New OutputXMLWorkPage(_ownerCollection.Root, Me._key)
                    Case WorkPageKeys.変更設計の開始, WorkPageKeys.変更建設の開始, WorkPageKeys.変更長期の開始 : _workPageForm = New StartModifyWorkPage(_ownerCollection.Root, Me._key)

                    Case WorkPageKeys.建築確認申請物件読込

                    Case WorkPageKeys.長期_設計内容説明書_機関用

                    Case WorkPageKeys.長期_活用状況_機関用

                    Case WorkPageKeys.長期_設計内容説明書_混構造_機関用

                End Select

                If Not (_workPageForm Is Nothing) Then

                    ' Turning TopLevel off lets the form take a Parent and live as a child
                    ' control, since Windows Forms rejects a top-level form as a child. Dock Fill
                    ' then sizes it to the owner window. FormCreated is raised only here, once for
                    ' each form built.
                    _workPageForm.TopLevel = False
                    _workPageForm.Parent = _ownerCollection.OwnerWindow
                    _workPageForm.FormBorderStyle = FormBorderStyle.None
                    _workPageForm.Dock = DockStyle.Fill

                    RaiseEvent FormCreated(Me, New EventArgs)
                End If
            End If
            Return _workPageForm
        End Function
        ''' <summary>
        ''' ワークページのウインドウを削除するメソッドです。ワークページの削除やサイズを変更する時に使用してください。
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteForm()

            If Not (_workPageForm Is Nothing) Then

                ' After this, the next NewForm builds a fresh form, so anything held only in the
                ' old form's controls is gone.
                Me._workPageForm.Dispose()
                Me._workPageForm = Nothing
            End If
        End Sub
#End Region
#Region "テキスト"
        Public ReadOnly Property Text() As String
            Get
                ' Reading Text builds the form if needed, so asking for the title creates the
                ' window. Keys without a form yield an empty string.
                NewForm()

                If Me._workPageForm Is Nothing Then Return ""
                Return Me._workPageForm.Text
            End Get
        End Property
        Public Sub Hide()
            If Not (Me._workPageForm Is Nothing) Then
                If Me._workPageForm.Visible Then
                    ' Validation runs before hiding and only for a visible form, so a page that is
                    ' already hidden is left untouched.
                    Me.Validate()

                    Me._workPageForm.Hide()
                End If
            End If
        End Sub
#End Region


#Region "アクティブコントロール"
        ''' <summary>
        ''' Picks the focusable control that comes first in tab order across all nesting levels by
        ''' comparing the path strings from GetControlAbsTabIndex. These strings compare as text, so
        ''' 001-005 sorts before 001-010 and before 002-000, which matches nested tab order while
        ''' each TabIndex stays below 1000. On ties the first control found is kept, and Nothing is
        ''' returned when no control qualifies.
        ''' </summary>
        Protected Function GetMinTabIndexControl() As Control
            Dim ctrl As Control = Nothing
            Dim minIndex As String = ""

            '現在の表示タブについてのみ行う
            Dim allCntr As Control() = Me._workPageForm.GetAllControls(Me._workPageForm)
            For Each cntr As Control In allCntr

                If CanActiveControl(cntr) = True Then
                    Dim myIndex As String = GetControlAbsTabIndex(cntr)

                    ' minIndex starts empty and no string sorts below it, so the Nothing check is
                    ' what admits the first candidate.
                    If ctrl Is Nothing OrElse myIndex < minIndex Then
                        ctrl = cntr
                        minIndex = myIndex
                    End If
                End If
            Next

            Return ctrl
        End Function
        Protected Function CanActiveControl(ByVal control As Control) As Boolean
            Dim ret As Boolean = False

            If Not (control Is Nothing) Then

                If control.Visible _
                    AndAlso control.CanFocus _
                    AndAlso control.TabStop Then

                    If Not (TypeOf control Is Form) Then

                        If Not (TypeOf control Is SplitContainer) Then

                            ret = True
                        End If
                    End If
                End If
            End If
            Return ret
        End Function
        ''' <summary>
        ''' Builds the tab path from the outermost ancestor down. A control with TabIndex 5 in a
        ''' panel with TabIndex 2 on a form with TabIndex 0 gives 000-002-005, prefixed by any
        ''' further ancestors. The recursion ends at a Nothing parent, which returns an empty
        ''' string, so no leading hyphen is added.
        ''' </summary>
        Protected Function GetControlAbsTabIndex(ByVal control As Control) As String
            Dim ret As String = ""

            If Not (control Is Nothing) Then

                ' Padding to three digits makes text order agree with numeric order, so 009 sorts
                ' before 010.
                ret = control.TabIndex.ToString("000")

                Dim oyaIndex As String = GetControlAbsTabIndex(control.Parent)

                If oyaIndex.Length > 0 Then

                    ret = oyaIndex & "-" & ret
                End If
            End If
            Return ret
        End Function
#End Region
#Region "ここまで"
        Public Sub Activate(Optional ByVal mustExecute As Boolean = False)
            ' Runs only when forced by mustExecute or when this page is not already active.
            If mustExecute OrElse Not (Me._ownerCollection.ActiveItem Is Me) Then

                If Not _activating Then
                    _activating = True
                    ' Order matters here. The form is refreshed before it is shown, and ActiveItem
                    ' is set even if no form could be built. PageActivated runs last, after
                    ' _activating is cleared, so an Activate call it triggers is not blocked.
                    NewForm()

                    If Not (_workPageForm Is Nothing) Then
                        Me._workPageForm.RefreshPage()
                        Me._workPageForm.Show()
                        Me._workPageForm.Focus()

                        ' A first control is chosen only when the form has none, so a page shown
                        ' again keeps whatever ActiveControl it already had.
                        If _workPageForm.ActiveControl Is Nothing Then
                            _workPageForm.ActiveControl = GetMinTabIndexControl()
                        End If

                        '他のワークページはすべてHideする
                        For Each item As WorkPage In Me.OwnerCollection
                            ' Each other page goes through Hide, which validates it first and does
                            ' nothing for pages whose form is missing or not visible.
                            If item IsNot Me Then
                                If item._workPageForm IsNot _workPageForm Then
                                    item.Hide()
                                End If
                            End If
                        Next
                    End If
                    Me._ownerCollection.ActiveItem = Me

                    _activating = False

                    If Not (_workPageForm Is Nothing) Then Me._workPageForm.PageActivated()
                End If
            End If
        End Sub

        Public Sub Validate()
            If Not (_workPageForm Is Nothing) Then
                If _workPageForm.Visible Then
                    Me._workPageForm.Validate()
                End If
            End If
        End Sub
#Region "RefreshPage"
        ''' <summary>
        ''' These forwarders, together with StorePage and WorkPageClosing below, do nothing while no
        ''' form exists. Unlike Activate, they never create one.
        ''' </summary>
        Public Sub RefreshEnvironmentColors()
            If Not (_workPageForm Is Nothing) Then Me._workPageForm.RefreshEnvironmentColors()
        End Sub
        Public Sub RefreshPage()
            If Not (_workPageForm Is Nothing) Then Me._workPageForm.RefreshPage()
        End Sub
        Public Sub RefreshSelectedTabPage()
            If Not (_workPageForm Is Nothing) Then Me._workPageForm.RefreshSelectedTabPage()
        End Sub
        Public Overloads Sub Refresh()
            If Not (_workPageForm Is Nothing) Then Me._workPageForm.Refresh()
        End Sub
#End Region
        Public Sub StorePage()
            If Not (_workPageForm Is Nothing) Then Me._workPageForm.StorePage()
        End Sub
        Public Sub WorkPageClosing()
            If Not (_workPageForm Is Nothing) Then Me._workPageForm.WorkPageClosing()
        End Sub
#End Region
#End Region
#Region "Property"
        Public ReadOnly Property WorkPageForm() As WorkPageFormBase
            Get
                Return _workPageForm
            End Get
        End Property
        ''' <summary>
        ''' A page without a form has nothing to block leaving, so it answers True.
        ''' </summary>
        Public Function CanLeave() As Boolean

            Dim ret As Boolean = True

            If _workPageForm IsNot Nothing Then

                ret = _workPageForm.CanLeave
            End If

            Return ret
        End Function
#End Region
#Region "Event"

        ''' <summary>
        ''' Raised by NewForm right after a new form is embedded, before that form is refreshed or
        ''' shown.
        ''' </summary>
        Public Event FormCreated As EventHandler

#End Region

    End Class

#End Region


End Namespace

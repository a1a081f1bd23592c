' Groups WPF CheckBoxes so they can act like radio buttons. AddItem hooks each box's Checked and
' Unchecked events to one shared handler. When Exclusive is on, that handler unchecks every other
' checked box and then raises CheckedChanged for the box whose state changed. The _checkCancel
' flag is shared state: while it is set the handler returns at once, which mutes the group and
' stops its own unchecking from cascading. Lookups walk the list in insertion order and return the
' first match or Nothing.
Option Compare Text

Imports System.Windows
Imports System.Windows.Controls

Namespace ExcelToWPF
Public Class CheckGroupManager
    Public Class CheckedChangedEventArgs
        Inherits EventArgs

        Public Sub New(item As CheckBox)
            _item = item
        End Sub

        Private _item As CheckBox = Nothing
        Public ReadOnly Property Item As CheckBox
            Get
                Return _item
            End Get
        End Property
    End Class
    Public Event CheckedChanged(sender As Object, e As CheckedChangedEventArgs)

    Public Sub New()
        _items = New List(Of CheckBox)
    End Sub

    Public ReadOnly Property Items As List(Of CheckBox)
        Get
            Return _items
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As CheckBox
        Get
            Return _items(index)
        End Get
    End Property

    Private _items As List(Of CheckBox) = Nothing
    Private _exclusive As Boolean = True
    Private _checkCancel As Boolean = False
    Private _note As String = ""

    ''' <summary>チェックキャンセルフラグ</summary>
    Public Property CheckCancel As Boolean
        Get
            Return _checkCancel
        End Get
        Set(value As Boolean)
            _checkCancel = value
        End Set
    End Property

    ''' <summary>任意データ1</summary>
    Public Property Note As String
        Get
            Return _note
        End Get
        Set(value As String)
            _note = value
        End Set
    End Property

    ''' <summary>排他制御</summary>
    Public Property Exclusive As Boolean
        Get
            Return _exclusive
        End Get
        Set(value As Boolean)
            _exclusive = value
        End Set
    End Property


    ''' <summary>
    ''' グループ内に含まれるかを返す
    ''' </summary>
    Public Function ContainsValue(item As Controls.CheckBox) As Boolean
        Return _items.Contains(item)
    End Function

    ''' <summary>
    ''' チェックグループに項目追加
    ''' </summary>
    Public Sub AddItem(newItem As CheckBox)
        _items.Add(newItem)
        AddHandler newItem.Checked, AddressOf CheckBox_CheckedChanged
        AddHandler newItem.Unchecked, AddressOf CheckBox_CheckedChanged
    End Sub

    ''' <summary>
    ''' チェックグループから項目を削除
    ''' </summary>
    Public Sub RemoveItem(item As CheckBox)
        RemoveHandler item.Checked, AddressOf CheckBox_CheckedChanged
        RemoveHandler item.Unchecked, AddressOf CheckBox_CheckedChanged
        _items.Remove(item)
    End Sub

    ''' <summary>
    ''' チェックグループをクリア
    ''' </summary>
    Public Sub Clear()
        ' Removes index 0 repeatedly through RemoveItem so every box has its handlers detached,
        ' which a plain list clear would skip.
        While _items.Count > 0
            RemoveItem(_items(0))
        End While
    End Sub

    ''' <summary>
    ''' 選択されているアイテムを設定・取得する
    ''' </summary>
    Public Property CheckedItem As CheckBox
        Get
            ' Returns the first checked box in insertion order; with Exclusive off, later boxes
            ' may also be checked.
            For Each Chk As CheckBox In _items
                If Chk.IsChecked Then Return Chk
            Next
            Return Nothing
        End Get
        Set(value As CheckBox)
            If value IsNot Nothing Then
                ' Setting IsChecked fires Checked, so the handler unchecks the others in exclusive
                ' mode; a box outside the group is ignored.
                If _items.Contains(value) Then value.IsChecked = True
            Else
                ' Each box that was checked fires Unchecked here, so CheckedChanged is raised once
                ' per such box.
                For Each Chk As CheckBox In _items
                    Chk.IsChecked = False
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' テキスト一致検索
    ''' </summary>
    Public Function FindText(target As String) As CheckBox
        For Each Chk As CheckBox In _items
            ' Content is compared as text under Option Compare Text, so case is ignored.
            If Chk.Content = target Then Return Chk
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' タグ一致検索
    ''' </summary>
    Public Function FindTag(target As Object, Optional valueType As Boolean = False) As CheckBox
        For Each Chk As CheckBox In _items
            If valueType Then
                ' Val reads leading digits, so a Tag of "12abc" matches a target of 12, and text
                ' without leading digits yields 0.
                If Val(Chk.Tag) = Val(target) Then
                    Return Chk
                End If
            Else
                ' Reference identity: a Tag of 5 and a separately boxed target of 5 do not match,
                ' so numbers need valueType.
                If Chk.Tag Is target Then
                    Return Chk
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' 個々のCheckBoxのCheckChangedイベントの動作
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As RoutedEventArgs)
        ' Also skips RaiseEvent, so no CheckedChanged is raised while CheckCancel is set.
        If _checkCancel Then Exit Sub
        Dim checkedChk As CheckBox = DirectCast(sender, CheckBox)

        If _exclusive Then
            Try
                ' Set before unchecking the others so their Unchecked events re-enter and return
                ' early; Finally clears it even if a handler throws.
                _checkCancel = True
                ' Only a check clears the others; unchecking leaves the group with none checked.
                If checkedChk.IsChecked = True Then
                    For Each Chk As CheckBox In _items
                        If Chk IsNot checkedChk Then
                            If Chk.IsChecked = True Then
                                Chk.IsChecked = False
                            End If
                        End If
                    Next
                End If
            Finally
                _checkCancel = False
            End Try
        End If
        ' Raised for unchecks as well as checks, with Item being the box that changed.
        RaiseEvent CheckedChanged(Me, New CheckedChangedEventArgs(checkedChk))
    End Sub

    ''' <summary>
    ''' 現在チェックされている要素のCheckBoxイベントを実行する
    ''' </summary>
    Public Sub PerformCheckedChangedEvent()
        ' Replays the handler for the first checked box only, re-applying exclusivity and raising
        ' one event; does nothing if none is checked.
        For Each Chk As CheckBox In Me.Items
            If Chk.IsChecked Then
                CheckBox_CheckedChanged(Chk, New RoutedEventArgs)
                Exit For
            End If
        Next
    End Sub

    Public Sub SetEnabled(value As Boolean)
        For Each Chk As CheckBox In _items
            Chk.IsEnabled = value
        Next
    End Sub
End Class
End Namespace

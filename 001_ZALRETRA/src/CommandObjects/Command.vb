' Base class for the menu and toolbar commands. Each ToolStripItem carries its Command in Tag, and
' the shared refresh methods read the command's overridable Text, ToolTipText, Visible, Checked,
' Enabled and Image, copying any changes onto the item. GetToolStripItems flattens the item tree
' of a window or context menu so that RefreshToolStripItems can walk every item in one pass.
' Subclasses override only what differs from the defaults (enabled, visible, unchecked, no text)
' and put their action in Click. Root is reached through the owning Commands collection, so a
' command needs a non-null owner before any member that uses Root runs.
Option Compare Text

Imports ZALRETRA

Namespace CommandObjects
    Public MustInherit Class Command

        Protected _ownerCollection As Commands = Nothing
        Protected _image As Image = Nothing

        Sub New(ownerCollection As Commands)
            _ownerCollection = ownerCollection
        End Sub

        Sub New(ownerCollection As Commands, image As Image)
            _ownerCollection = ownerCollection
            _image = image
        End Sub

        ''' <summary>
        ''' Resolves through the owner collection on every call, so a command built with a Nothing
        ''' owner throws here.
        ''' </summary>
        Public ReadOnly Property Root() As Root
            Get
                Return _ownerCollection.Root
            End Get
        End Property

        Public Overridable Sub Initialize()
        End Sub

        ''' <summary>
        ''' Nothing means the refresh leaves the item's caption untouched.
        ''' </summary>
        Public Overridable ReadOnly Property Text As String
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Defaults to the caption; a Nothing result leaves the item's tooltip unchanged.
        ''' </summary>
        Public Overridable ReadOnly Property ToolTipText As String
            Get
                Return Text
            End Get
        End Property

        Public Overridable ReadOnly Property Enabled As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overridable ReadOnly Property Visible As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overridable ReadOnly Property Checked As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overridable Sub InitializeComboBox(comboBox As ToolStripComboBox)

        End Sub

        Public Overridable Property Image() As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
            End Set
        End Property

        Public Overridable Sub Click()

        End Sub

        Private _clickStatus As Boolean = True
        Public Property ClickStatus As Boolean
            Get
                Return _clickStatus
            End Get
            Set(ByVal value As Boolean)
                _clickStatus = value
            End Set
        End Property

        Public Overridable Sub SelectedItem(item As Object)

        End Sub

        Public Overridable Sub EnterKeyDown(text As String)

        End Sub


        ''' <summary>
        ''' Refreshes each item on its own; the single-item overload skips items whose Tag is not a
        ''' Command.
        ''' </summary>
        Public Overloads Shared Sub RefreshToolStripItems(items As IEnumerable(Of ToolStripItem))

            For Each item As ToolStripItem In items
                RefreshToolStripItem(item)
            Next

        End Sub

        ''' <summary>
        ''' Only items tagged with a Command change. The command's Initialize runs first, so its
        ''' properties reflect the current state before they are read. A hidden command gets only
        ''' Visible set, and the rest of the item keeps its previous values. Each property is
        ''' written only when it differs from the item's current value.
        ''' </summary>
        Public Overloads Shared Sub RefreshToolStripItem(item As ToolStripItem)

            If item.Tag IsNot Nothing Then

                Dim cmd As Command = TryCast(item.Tag, Command)

                If cmd IsNot Nothing Then

                    cmd.Initialize()      '動的に表示するメニューがあるため

                    item.Visible = cmd.Visible
                    If cmd.Visible = True Then

                        Dim menuItem As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
                        Dim buttonItem As ToolStripButton = TryCast(item, ToolStripButton)
                        Dim comboBoxItem As ToolStripComboBox = TryCast(item, ToolStripComboBox)

                        ' The image is replaced only when the command supplies one; a Nothing
                        ' command image leaves the item's existing image in place.
                        If cmd.Image IsNot Nothing AndAlso item.Image IsNot cmd.Image Then
                            item.Image = cmd.Image
                        End If

                        Dim t As String = cmd.Text
                        If t IsNot Nothing Then
                            Dim newT As String = ""
                            ' Keeps the mnemonic part of the old caption. With new text 'X',
                            ' '(&F)File' becomes '(&F)X', 'Open(&O)' becomes 'X(&O)' and 'Save...'
                            ' becomes 'X...'; any other caption is replaced outright. If a caption
                            ' starts with '(&' but has no ')', IndexOf gives -1 and the kept
                            ' prefix is empty, so only the new text remains.
                            Dim andKeyLocate As Integer = item.Text.IndexOf("(&")
                            If andKeyLocate = 0 Then
                                Dim keyParenLocate As Integer = item.Text.IndexOf(")")
                                newT = item.Text.Substring(0, keyParenLocate + 1) & t
                            ElseIf andKeyLocate > 0 Then
                                newT = t & item.Text.Substring(andKeyLocate)
                            Else
                                Dim locate1 As Integer = item.Text.LastIndexOf("...")
                                If locate1 >= 0 AndAlso locate1 = item.Text.Length - 3 Then
                                    newT = t & "..."
                                Else
                                    newT = t
                                End If
                            End If
                            If newT <> item.Text Then
                                item.Text = newT
                            End If
                        End If

                        Dim tt As String = cmd.ToolTipText
                        If tt IsNot Nothing Then
                            ' Menu items keep their own tooltip; other item types take the
                            ' command's.
                            If menuItem Is Nothing Then
                                If item.ToolTipText <> tt Then
                                    item.ToolTipText = tt
                                End If
                            End If
                        End If

                        ' Only menu items and toolbar buttons have a check state to sync.
                        Dim c As Boolean = cmd.Checked
                        If menuItem IsNot Nothing Then
                            If menuItem.Checked <> c Then
                                menuItem.Checked = c
                            End If
                        ElseIf buttonItem IsNot Nothing Then
                            If buttonItem.Checked <> c Then
                                buttonItem.Checked = c
                            End If
                        End If

                        ' Hands the combo box to the command's InitializeComboBox, which does
                        ' nothing in the base class.
                        If comboBoxItem IsNot Nothing Then
                            cmd.InitializeComboBox(comboBoxItem)
                        End If

                        ' Enabled is read after the combo box has been initialized.
                        Dim enabled As Boolean = cmd.Enabled
                        If item.Enabled <> enabled Then
                            item.Enabled = enabled
                        End If

                    End If
                End If

            End If

        End Sub


        ''' <summary>
        ''' Collects every ToolStripItem under a control, depth-first, with each parent before its
        ''' drop-down children. A ContextMenuStrip contributes its own items. Otherwise each child
        ''' control is examined: menu strips and tool strips add their items, child Forms are
        ''' skipped, and any other control is searched recursively for nested strips.
        ''' </summary>
        Public Overloads Shared Function GetToolStripItems(topControl As Control) As List(Of ToolStripItem)

            Dim r As New List(Of ToolStripItem)

            Dim contextMenuStrip As ContextMenuStrip = TryCast(topControl, ContextMenuStrip)
            If contextMenuStrip Is Nothing Then

                For Each c As Control In topControl.Controls

                    Dim menuStrip As MenuStrip = TryCast(c, MenuStrip)
                    If menuStrip IsNot Nothing Then
                        For Each item As ToolStripItem In menuStrip.Items
                            r.AddRange(GetToolStripItems(item))
                        Next
                    Else
                        Dim toolStrip As ToolStrip = TryCast(c, ToolStrip)
                        If toolStrip IsNot Nothing Then
                            For Each item As ToolStripItem In toolStrip.Items
                                r.AddRange(GetToolStripItems(item))
                            Next
                        Else
                            Dim form As Form = TryCast(c, Form)
                            ' Child forms are excluded so that their items are not collected as
                            ' part of this window.
                            If form Is Nothing Then
                                r.AddRange(GetToolStripItems(c))
                            End If
                        End If
                    End If
                Next

            Else

                For Each item As ToolStripItem In contextMenuStrip.Items
                    r.AddRange(GetToolStripItems(item))
                Next

            End If

            Return r
        End Function

        ''' <summary>
        ''' Returns the item itself followed by all of its drop-down descendants. Only
        ''' ToolStripMenuItem and ToolStripDropDownButton are expanded, so other item types yield a
        ''' one-element list.
        ''' </summary>
        Public Overloads Shared Function GetToolStripItems(topItem As ToolStripItem) As List(Of ToolStripItem)

            Dim r As New List(Of ToolStripItem)

            r.Add(topItem)

            Dim menuItem As ToolStripMenuItem = TryCast(topItem, ToolStripMenuItem)
            If menuItem IsNot Nothing Then

                For Each item As ToolStripItem In menuItem.DropDownItems
                    r.AddRange(GetToolStripItems(item))
                Next

            Else

                Dim buttonItem As ToolStripDropDownButton = TryCast(topItem, ToolStripDropDownButton)
                If buttonItem IsNot Nothing Then

                    For Each item As ToolStripItem In buttonItem.DropDownItems
                        r.AddRange(GetToolStripItems(item))
                    Next

                End If

            End If

            Return r
        End Function

        Sub ReNumberSubmissionCode()

        End Sub


    End Class
End Namespace

' Paints tool strip backgrounds, buttons, drop-down buttons, labels, menu items, item text and
' pressed images with its own gradients and borders, on top of ToolStripProfessionalRenderer. The
' base class still takes its colors from the ProfessionalColorTable given to the constructor. Most
' overrides call the base method first and then paint over its result, or hand the whole job to it
' for cases they do not handle, such as image-only buttons or empty labels. Button backgrounds
' branch on the item's Name, sending some buttons to OnRenderLabelButtonBackground for a dark gray
' scheme. The only state is the color used to fill the strip background.
Imports System.Drawing.Drawing2D

Namespace ZALRETRA
''' <summary>
''' Renderer mit Support für benutzerdefinierter Hintergrundfarbe
''' </summary>
Public Class CustomizedRenderer
    Inherits ToolStripProfessionalRenderer
    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    Protected _backColor As Color = SystemColors.Control

    ''' <summary>
    ''' Both offsets move a pressed item's image one pixel right and one pixel down in
    ''' OnRenderItemImage, which gives it a pushed-in look.
    ''' </summary>
    Const _buttonPressedOffsetX As Integer = 1
    Const _buttonPressedOffsetY As Integer = 1

    '-----------------------------------------------------------------
    Public Sub New(ByVal ct As ProfessionalColorTable)
        MyBase.New(ct)
    End Sub

    Public Sub New(ByVal ct As ProfessionalColorTable, ByVal customBackColor As Color)
        MyBase.New(ct)
        ' The given color replaces the SystemColors.Control default and is used for every later
        ' strip background paint.
        _backColor = customBackColor
    End Sub

    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    Public Property BackColor() As Color
        Get
            Return _backColor
        End Get
        Set(ByVal value As Color)
            ' Setting this only stores the color; it takes effect on the next paint of the strip
            ' background.
            _backColor = value
        End Set
    End Property
    '-----------------------------------------------------------------

    Protected Overrides Sub OnRenderToolStripBackground(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
        ' Draw the background of the ToolStrip based on its
        ' transparent background color.
        MyBase.OnRenderToolStripBackground(e)
        ' Draw the background of the control.
        Using brush As New SolidBrush(Me._backColor)
            ' The base gradient is painted first and then fully covered within AffectedBounds by
            ' this solid fill, so the strip shows the back color instead of the table's
            ' ToolStripGradient colors.
            e.Graphics.FillRectangle(brush, e.AffectedBounds)
        End Using
        ' Draw a border for the overflow button if it is visible.
        Using linePen As New Pen(SystemColors.ControlDark)
            ' The line lies two pixels above the bottom of AffectedBounds and is drawn only on
            ' HorizontalStackWithOverflow strips whose Tag is Nothing, so giving a strip any Tag
            ' value removes it.
            If e.ToolStrip.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow _
                AndAlso e.ToolStrip.Tag Is Nothing Then
                e.Graphics.DrawLine(linePen, e.AffectedBounds.Left, e.AffectedBounds.Bottom - 2, e.AffectedBounds.Right, e.AffectedBounds.Bottom - 2)
            End If
        End Using

    End Sub

    Protected Overrides Sub OnRenderDropDownButtonBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)

        Dim BINARY_MODE As Boolean = False
        Dim r As Rectangle
        Dim g As Graphics

        Dim pathOuter As New List(Of Point)()

        Dim startColor, endColor As Color

        ' The base background is painted first, but the full-size gradient fill below covers it
        ' completely.
        Call MyBase.OnRenderDropDownButtonBackground(e)


        g = e.Graphics
        ' r has an X and Y of 0 and the item's own width and height.
        r = New Rectangle(Point.Empty, e.Item.Size)

        startColor = SystemColors.GradientInactiveCaption
        ' These defaults, GradientInactiveCaption down to a fixed light blue, stay in place for an
        ' enabled button that is neither selected nor pressed.
        endColor = Color.FromArgb(125, 165, 224)


        ' DirectCast throws InvalidCastException for any item that is not a
        ' ToolStripDropDownButton.
        Dim control As ToolStripDropDownButton = DirectCast(e.Item, ToolStripDropDownButton)

        If (control.Enabled) Then
            If (control.Selected And BINARY_MODE) Then
                startColor = Color.LightBlue
            ElseIf (control.Selected) Then
                startColor = Color.WhiteSmoke
                endColor = Color.FromArgb(255, 203, 136)
            ElseIf (control.Pressed) Then
                startColor = SystemColors.Highlight
                endColor = Color.DarkBlue
            End If
        Else
            startColor = Color.White
            endColor = Color.LightGray
        End If

        ' paint the base color first
        Dim brush As New LinearGradientBrush(r, startColor, endColor, LinearGradientMode.Vertical)

        Try
            g.FillRectangle(brush, r)
        Finally
            brush.Dispose()
        End Try
        ' set the border color
        Dim borderColor As Pen = SystemPens.ControlDark

        If (control.Selected) Then
            borderColor = SystemPens.HotTrack
        End If

        ' The top, left and right edges are always drawn, each ending at Width - 1 or Height - 1,
        ' the last pixel inside the item.
        g.DrawLine(borderColor, r.X, r.Y, r.Width - 1, r.Y)
        g.DrawLine(borderColor, r.X, r.Y, r.X, r.Height - 1)
        g.DrawLine(borderColor, (r.X + r.Width) - 1, r.Y, (r.X + r.Width) - 1, r.Height - 1)
        Dim parent As ToolStrip = control.Owner
        ' This looks one pixel below the item's bottom edge in the owner's coordinates, and
        ' anything found there that is not a ToolStripButton counts as no neighbor. The bottom line
        ' is drawn only when no button is there, because a stacked button below draws its own top
        ' line.
        Dim item As ToolStripButton = TryCast(control.Owner.GetItemAt(control.Bounds.X, control.Bounds.Bottom + 1), ToolStripButton)
        ' Draw bottom border for no upper neighbor
        If item Is Nothing Then


            g.DrawLine(borderColor, r.X, r.Height - 1, (r.X + r.Width) - 1, r.Height - 1)
        End If

        ' The inner outline sits one pixel inside the border; for a 23 by 22 item its corners are
        ' (1,1) and (21,20), and the repeated first point closes the figure.
        pathOuter.Add(New Point(r.X + 1, r.Y + 1))
        pathOuter.Add(New Point((r.X + r.Width) - 2, r.Y + 1))
        pathOuter.Add(New Point((r.X + r.Width) - 2, (r.Y + r.Height) - 2))
        pathOuter.Add(New Point(r.X + 1, (r.Y + r.Height) - 2))
        pathOuter.Add(New Point(r.X + 1, r.Y + 1))
        ' A pressed button gets a dark inner line and any other state a WhiteSmoke one, giving a
        ' sunken or a raised edge.
        g.DrawPolygon((If(control.Pressed, SystemPens.ControlDark, Pens.WhiteSmoke)), pathOuter.ToArray())


    End Sub

    '-----------------------------------------------------------------
    ' Hintergrund der ToolStripMenuItems
    '-----------------------------------------------------------------

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        MyBase.OnRenderMenuItemBackground(e)
        ' Fancy paint only a menu item with focus
        If e.Item.Selected = True Then
            ' Draw background
            Dim rect As New Rectangle(e.Item.ContentRectangle.Left, e.Item.ContentRectangle.Top, e.Item.ContentRectangle.Width, e.Item.ContentRectangle.Height)
            ' The fill is a fixed light blue, (200, 225, 255), painted over whatever the base drew
            ' from the table's selected-item colors.
            Using brush As New SolidBrush(System.Drawing.Color.FromArgb(200, 225, 255))
                e.Graphics.FillRectangle(brush, rect)
            End Using

            ' Draw rectangle around
            rect = New Rectangle(e.Item.ContentRectangle.Left, e.Item.ContentRectangle.Top - 1, e.Item.ContentRectangle.Width, e.Item.ContentRectangle.Height + 1)
            Using aPen As New Pen(SystemColors.MenuHighlight)
                ' The outline starts one pixel above the content area and is one pixel taller;
                ' because DrawRectangle covers Width + 1 by Height + 1 pixels, a content area of
                ' (2, 0, 100, 20) is outlined from (2, -1) to (102, 20).
                e.Graphics.DrawRectangle(aPen, rect)
            End Using
        End If
    End Sub

    '-----------------------------------------------------------------
    ' Hintergrund des Labels
    '-----------------------------------------------------------------
    Protected Overrides Sub OnRenderLabelBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        ' A label whose Text is Nothing or empty is left entirely to the base renderer.
        If e.Item.Text IsNot Nothing AndAlso e.Item.Text.Length > 0 Then
            Dim r As New Rectangle(Point.Empty, e.Item.Size)

            Dim startColor As Color = Color.DarkGray
            Dim endColor As Color = Color.FromArgb(255, 64, 64, 64)

            Dim lab As ToolStripLabel = DirectCast(e.Item, ToolStripLabel)
            Dim tsp = e.Item.GetCurrentParent()
            ' The screen mouse position is mapped into strip client coordinates, then shifted by
            ' the item's Bounds into the item coordinates that ContentRectangle uses; for example,
            ' an item at X 40 with the mouse at client X 45 gives 5.
            Dim cp As Point = e.ToolStrip.PointToClient(Control.MousePosition)
            cp.Offset(-e.Item.Bounds.X, -e.Item.Bounds.Y)
            If e.Item.ContentRectangle.Contains(cp) = True Then
                startColor = Color.LightGray
            End If

            ' The brush spans the whole item, but only ContentRectangle is filled, so the gradient
            ' is spread over the item's full height.
            Using brush As New LinearGradientBrush(r, startColor, endColor, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(brush, e.Item.ContentRectangle)
            End Using

        Else
            Call MyBase.OnRenderLabelBackground(e)
        End If
    End Sub

    Protected Overrides Sub OnRenderItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        Call MyBase.OnRenderItemBackground(e)
    End Sub

    '-----------------------------------------------------------------
    ' Text
    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    Protected Overrides Sub OnRenderItemText(ByVal e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)
        ' ToolStripButton, ToolStripLabel, ToolStripDropDownButton and ToolStripMenuItem do not
        ' inherit from one another, so the order of these branches does not change which one an
        ' item takes; any other item goes to the base method.
        If TypeOf (e.Item) Is ToolStripButton Then
            Dim xPlusPressedOffset As Integer = 4
            Dim yPlusPressedOffset As Integer = 0

            If e.ToolStrip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow Then
                ' Example: a pressed button on a VerticalStackWithOverflow strip is drawn at
                ' TextRectangle X + 11 and Y + 1, while on other strips the same pressed button is
                ' drawn at X + 5 and Y + 1.
                xPlusPressedOffset = 10
            End If

            Dim button As ToolStripButton = DirectCast(e.Item, ToolStripButton)
            If button.Pressed Then
                xPlusPressedOffset += 1
                yPlusPressedOffset += 1
            End If
            If button.Enabled Then
                ' A checked, enabled button always gets white text, even when hovered;
                ' OnRenderButtonBackground gives checked buttons that are not hovered the
                ' Highlight-to-DarkBlue gradient.
                If button.Checked Then

                    e.Graphics.DrawString(button.Text, button.Font, Brushes.White, e.TextRectangle.X + xPlusPressedOffset, e.TextRectangle.Y + yPlusPressedOffset)
                Else
                    Using brush As New SolidBrush(e.Item.ForeColor)
                        e.Graphics.DrawString(button.Text, button.Font, brush, e.TextRectangle.X + xPlusPressedOffset, e.TextRectangle.Y + yPlusPressedOffset)
                    End Using

                End If
            Else
                Using brush As New SolidBrush(Color.DarkGray)
                    e.Graphics.DrawString(button.Text, button.Font, brush, e.TextRectangle.X + xPlusPressedOffset, e.TextRectangle.Y + yPlusPressedOffset)
                End Using
            End If
        ElseIf TypeOf (e.Item) Is ToolStripLabel Then
            Using brush As New SolidBrush(SystemColors.HighlightText)
                ' Label text is drawn in HighlightText, six pixels right of TextRectangle,
                ' whatever the item's ForeColor.
                e.Graphics.DrawString(e.Item.Text, e.Item.Font, brush, e.TextRectangle.X + 6, e.TextRectangle.Y)
            End Using

        ElseIf TypeOf (e.Item) Is ToolStripDropDownButton Then
            Dim textColor As Color = SystemColors.ControlText
            ' HighlightText is used only for a button that is pressed but not selected, which is
            ' the one state OnRenderDropDownButtonBackground paints Highlight to DarkBlue.
            If (Not e.Item.Selected AndAlso e.Item.Pressed) Then
                textColor = SystemColors.HighlightText
            End If
            Using brush As New SolidBrush(textColor)
                e.Graphics.DrawString(e.Item.Text, e.Item.Font, brush, e.TextRectangle.X + 6, e.TextRectangle.Y)
            End Using
        ElseIf TypeOf (e.Item) Is ToolStripMenuItem Then
            Dim textColor As Color = SystemColors.ControlText
            ' Enabled is checked first, so a disabled item stays gray even while it is selected.
            If Not e.Item.Enabled Then
                textColor = SystemColors.GrayText
            ElseIf e.Item.Selected Then
                textColor = SystemColors.MenuText
            End If
            Using brush As New SolidBrush(textColor)
                Dim size As SizeF = e.Graphics.MeasureString(e.Item.Text, e.Item.Font)
                ' The text is centered vertically with integer division and then moved down one
                ' pixel; for example, a height of 22 and a measured height of 15 give Top + 7 \ 2
                ' + 1, which is Top + 4.
                e.Graphics.DrawString(e.Item.Text, e.Item.Font, brush, e.TextRectangle.Left, e.TextRectangle.Top + (e.TextRectangle.Height - CInt(size.Height)) \ 2 + 1)
            End Using
        Else
            Call MyBase.OnRenderItemText(e)
        End If
    End Sub

    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    Public Sub OnRenderLabelButtonBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)

        ' Do not render background in image mode

        Dim startColor, endColor As Color


        If e.Item.DisplayStyle = ToolStripItemDisplayStyle.Image Then

            ' This calls the base OnRenderButtonBackground, not the override in this class, so it
            ' does not pass through the Label name check again.
            Call MyBase.OnRenderButtonBackground(e)


            Return

        End If

        Dim g As Graphics = e.Graphics
        Dim r As New Rectangle(Point.Empty, e.Item.Size)
        ' get colors
        startColor = SystemColors.GradientInactiveCaption
        endColor = Color.FromArgb(125, 165, 224)
        Dim control As ToolStripButton = DirectCast(e.Item, ToolStripButton)
        startColor = Color.DarkGray
        endColor = Color.FromArgb(255, 64, 64, 64)
        ' In this scheme an enabled button defaults to DarkGray down to a near-black (64, 64, 64);
        ' hovering lightens the top to LightGray, and hovering while unchecked also lightens the
        ' bottom to DarkGray.
        If control.Enabled Then
            If control.Selected And control.Checked Then
                startColor = Color.LightGray
            ElseIf control.Selected Then
                startColor = Color.LightGray
                endColor = Color.DarkGray
            ElseIf control.Pressed OrElse control.Checked Then
                startColor = SystemColors.Highlight
                endColor = Color.DarkBlue
            End If
        Else
            startColor = Color.White
            endColor = Color.LightGray
        End If

        ' paint the base color first
        Dim brush As New LinearGradientBrush(r, startColor, endColor, LinearGradientMode.Vertical)
        Try


            g.FillRectangle(brush, r)
        Finally
            brush.Dispose()
        End Try

        ' set the border color
        Dim borderColor As Pen = SystemPens.ControlDark
        If control.Selected Then
            borderColor = SystemPens.HotTrack
        End If
        g.DrawLine(borderColor, r.X, r.Y, r.Width - 1, r.Y)
        g.DrawLine(borderColor, r.X, r.Y, r.X, r.Height - 1)

        g.DrawLine(borderColor, r.X + r.Width - 1, r.Y, r.X + r.Width - 1, r.Height - 1)
        Dim parent As ToolStrip = control.Owner
        ' As in the other button painters, the bottom edge is left out when a ToolStripButton sits
        ' one pixel below this item in the owner.
        Dim item As ToolStripButton = TryCast(control.Owner.GetItemAt(control.Bounds.X, control.Bounds.Bottom + 1), ToolStripButton)
        ' Draw bottom border for no upper neighbor
        If item Is Nothing Then
            g.DrawLine(borderColor, r.X, r.Height - 1, r.X + r.Width - 1, r.Height - 1)
        End If

        Dim path As New List(Of Point)()
        path.Add(New Point(r.X + 1, r.Y + 1))
        path.Add(New Point(r.X + r.Width - 2, r.Y + 1))
        path.Add(New Point(r.X + r.Width - 2, r.Y + r.Height - 2))
        path.Add(New Point(r.X + 1, r.Y + r.Height - 2))
        path.Add(New Point(r.X + 1, r.Y + 1))
        g.DrawPolygon(If(control.Pressed, SystemPens.ControlDark, Pens.WhiteSmoke), path.ToArray())

    End Sub
    Protected Overrides Sub OnRenderButtonBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        ' Do not render background in image mode

        Dim startColor, endColor As Color


        ' Image-only buttons go to the base renderer before the name check, so they never reach
        ' OnRenderLabelButtonBackground from here.
        If e.Item.DisplayStyle = ToolStripItemDisplayStyle.Image Then

            Call MyBase.OnRenderButtonBackground(e)


            Return

        End If

        Dim g As Graphics = e.Graphics
        Dim r As New Rectangle(Point.Empty, e.Item.Size)
        ' get colors
        startColor = SystemColors.GradientInactiveCaption
        endColor = Color.FromArgb(125, 165, 224)
        Dim control As ToolStripButton = DirectCast(e.Item, ToolStripButton)
        ' IndexOf returns 0 for a name that starts with "Label", which fails this test; only a
        ' name that contains "Label" further in, such as "btnLabel", gets the label scheme.
        If control.Name.IndexOf("Label") > 0 Then
            Call OnRenderLabelButtonBackground(e)
            Exit Sub
        End If
        If control.Enabled Then
            ' Hovered and checked changes only the top, to LightBlue, and keeps the default
            ' bottom; hovered alone uses WhiteSmoke to orange; pressed or checked without hover
            ' uses Highlight to DarkBlue; a disabled button uses White to LightGray.
            If control.Selected And control.Checked Then
                startColor = Color.LightBlue
            ElseIf control.Selected Then
                startColor = Color.WhiteSmoke
                endColor = Color.FromArgb(255, 203, 136)
            ElseIf control.Pressed OrElse control.Checked Then
                startColor = SystemColors.Highlight
                endColor = Color.DarkBlue
            End If
        Else
            startColor = Color.White
            endColor = Color.LightGray
        End If

        ' paint the base color first
        Dim brush As New LinearGradientBrush(r, startColor, endColor, LinearGradientMode.Vertical)
        Try


            g.FillRectangle(brush, r)
        Finally
            brush.Dispose()
        End Try

        ' set the border color
        Dim borderColor As Pen = SystemPens.ControlDark
        If control.Selected Then
            borderColor = SystemPens.HotTrack
        End If
        g.DrawLine(borderColor, r.X, r.Y, r.Width - 1, r.Y)
        g.DrawLine(borderColor, r.X, r.Y, r.X, r.Height - 1)

        g.DrawLine(borderColor, r.X + r.Width - 1, r.Y, r.X + r.Width - 1, r.Height - 1)
        Dim parent As ToolStrip = control.Owner
        ' The same neighbor rule applies as in
        ' OnRenderDropDownButtonBackground.
        Dim item As ToolStripButton = TryCast(control.Owner.GetItemAt(control.Bounds.X, control.Bounds.Bottom + 1), ToolStripButton)
        ' Draw bottom border for no upper neighbor
        If item Is Nothing Then
            g.DrawLine(borderColor, r.X, r.Height - 1, r.X + r.Width - 1, r.Height - 1)
        End If

        Dim path As New List(Of Point)()
        path.Add(New Point(r.X + 1, r.Y + 1))
        path.Add(New Point(r.X + r.Width - 2, r.Y + 1))
        path.Add(New Point(r.X + r.Width - 2, r.Y + r.Height - 2))
        path.Add(New Point(r.X + 1, r.Y + r.Height - 2))
        path.Add(New Point(r.X + 1, r.Y + 1))
        g.DrawPolygon(If(control.Pressed, SystemPens.ControlDark, Pens.WhiteSmoke), path.ToArray())

    End Sub
    Protected Overrides Sub OnRenderItemImage(ByVal e As ToolStripItemImageRenderEventArgs)
        ' Shifts image if pressed
        If e.Image IsNot Nothing AndAlso e.Item.Pressed Then
            ' Only a pressed item with an image is drawn here, and the base method is skipped for
            ' it; every other item, including one without an image, uses the base drawing.
            Dim rect As System.Drawing.Rectangle = e.ImageRectangle
            ' Example: an image rectangle of (3, 3, 16, 16) is drawn at (4, 4, 16, 16), with its
            ' size unchanged.
            rect.Offset(_buttonPressedOffsetX, _buttonPressedOffsetY)
            e.Graphics.DrawImage(e.Image, rect)
        Else
            Call MyBase.OnRenderItemImage(e)
        End If

    End Sub


End Class
'-----------------------------------------------------------------

End Namespace

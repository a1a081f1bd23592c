' Supplies the colors that a ToolStripProfessionalRenderer reads when it paints tool strips,
' menus, buttons, grips and separators, by overriding the read-only properties of
' ProfessionalColorTable. Most properties return a system color directly. Each property reads
' SystemColors again whenever it is read, so the colors follow the current Windows color settings.
' Three-stop gradients are usually built from one system color as a lighter, an unchanged and a
' darker variant, using the two shared helpers at the end. Those helpers add 16 to, or subtract 32
' from, every RGB channel with clamping. The selected button and selected menu item properties
' instead return the base table's own tool strip gradient, read through MyBase.
Namespace ZALRETRA

    ''' <summary>
    ''' The class is NotInheritable and holds no fields, so every color is computed on each read and
    ''' nothing is cached between paints.
    ''' </summary>
    Public NotInheritable Class CustomizedColorTable
        Inherits ProfessionalColorTable

        '-----------------------------------------------------------------
        ' ToolStrip gradient background colors
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
            Get
                ' The begin stop is ButtonFace raised by 16 per channel, the middle is unchanged
                ' and the end is lowered by 32, so the strip shades from slightly lighter to
                ' clearly darker; for example, a channel of 240 gives 255 (256 capped) at the
                ' begin stop and 208 at the end.
                Return brightColor(SystemColors.ButtonFace)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.ButtonFace
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
            Get
                Return darkColor(SystemColors.ButtonFace)
            End Get
        End Property

        '-----------------------------------------------------------------
        ' ToolStrip border color
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ToolStripBorder() As System.Drawing.Color
            Get
                ' The border uses the same ButtonFace as the middle gradient stop, so it does not
                ' stand out as a separate outline color against the strip.
                Return SystemColors.ButtonFace
            End Get
        End Property

        '-----------------------------------------------------------------
        ' Gradients of overflow button
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property OverflowButtonGradientBegin() As System.Drawing.Color
            Get
                ' The overflow button runs from Control through ControlDark to ControlDarkDark, a
                ' darker ramp than the one used for the strip itself.
                Return SystemColors.Control
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        Public Overrides ReadOnly Property OverflowButtonGradientEnd() As System.Drawing.Color
            Get
                Return SystemColors.ControlDarkDark
            End Get
        End Property

        '-----------------------------------------------------------------
        ' Gradients for checked ToolStripButton
        ' Source ToolStripButton.Checked=True
        ' Destination ToolStrip.Renderer.OnRenderButton()
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As System.Drawing.Color
            Get
                ' Checked and pressed buttons share the same ControlLight, Control, ControlDark
                ' stops, so only their border and highlight properties can tell the two states
                ' apart.
                Return SystemColors.ControlLight
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.Control
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As System.Drawing.Color
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlight() As System.Drawing.Color
            Get
                ' The highlight is Highlight raised by 16 per channel, while its border is plain
                ' Highlight, so each border channel is at most the matching fill channel and the
                ' border is never lighter than the fill.
                Return brightColor(SystemColors.Highlight)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As System.Drawing.Color
            Get
                Return SystemColors.Highlight
            End Get
        End Property

        '-----------------------------------------------------------------
        ' CheckBackground, CheckPressedBackground, CheckSelectedBackground
        ' Source ToolStripButton.Selected=True / ToolStripButton.Pressed=True
        ' Destination ToolStrip.Renderer.DrawImageMargin()
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property CheckBackground() As System.Drawing.Color
            Get
                Return SystemColors.MenuBar
            End Get
        End Property

        Public Overrides ReadOnly Property CheckPressedBackground() As System.Drawing.Color
            Get
                ' The pressed check background reuses the raised Highlight that the checked,
                ' pressed and selected button highlights also return, so all of them share one
                ' accent tone.
                Return brightColor(SystemColors.Highlight)
            End Get
        End Property

        Public Overrides ReadOnly Property CheckSelectedBackground() As System.Drawing.Color
            Get
                Return SystemColors.MenuHighlight
            End Get
        End Property

        '-----------------------------------------------------------------
        ' Gradients for pressed ToolStripButton
        ' Source ToolStripButton.Pressed=True
        ' Destination ToolStrip.Renderer.OnRenderButton()
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ButtonPressedGradientBegin() As System.Drawing.Color
            Get
                Return SystemColors.ControlLight
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.Control
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedGradientEnd() As System.Drawing.Color
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedBorder() As System.Drawing.Color
            Get
                ' Pressed buttons get a MenuHighlight border, the same as selected buttons, while
                ' both highlight borders stay on plain Highlight.
                Return SystemColors.MenuHighlight
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlight() As System.Drawing.Color
            Get
                Return brightColor(SystemColors.Highlight)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As System.Drawing.Color
            Get
                Return SystemColors.Highlight
            End Get
        End Property

        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        ' Gradients for selected ToolStripButton
        ' Source ToolStripButton.Selected=True
        ' Destination ToolStrip.Renderer.OnRenderButton()
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As System.Drawing.Color
            Get
                ' MyBase reads ProfessionalColorTable's own ToolStripGradientBegin, not the
                ' override above, so a hovered button gets the base table's strip gradient instead
                ' of the ButtonFace-based one defined in this class.
                Return MyBase.ToolStripGradientBegin()
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As System.Drawing.Color
            Get
                Return MyBase.ToolStripGradientMiddle()
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As System.Drawing.Color
            Get
                Return MyBase.ToolStripGradientEnd()
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedBorder() As System.Drawing.Color
            Get
                Return SystemColors.MenuHighlight
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedHighlight() As System.Drawing.Color
            Get
                Return brightColor(SystemColors.Highlight)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As System.Drawing.Color
            Get
                Return SystemColors.Highlight
            End Get
        End Property
        '-----------------------------------------------------------------


        '-----------------------------------------------------------------
        ' Gradient of ToolStripBorder
        ' Source ToolStrip.DropDownMenu.Renderer.OnRenderToolStripBorder()
        ' which is used to draw the border of this ToolStrip
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
            Get
                ' The menu strip fades from MenuBar to MenuBar lowered by 32 per channel; any
                ' channel at or below 32 ends at 0.
                Return SystemColors.MenuBar
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
            Get
                Return darkColor(SystemColors.MenuBar)
            End Get
        End Property

        '-----------------------------------------------------------------
        ' ImageMargin Gradient
        ' Source ToolStrip.ToolStripDropDownMenu
        ' Destination ToolStrip.Renderer.OnRenderImageMargin()
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ImageMarginGradientBegin() As System.Drawing.Color
            Get
                ' The image margin reuses the ControlLight, Control, ControlDark ramp of checked
                ' and pressed buttons.
                Return SystemColors.ControlLight
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.Control
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd() As System.Drawing.Color
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        '-----------------------------------------------------------------
        ' ImageMarginRevealed Gradient
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As System.Drawing.Color
            Get
                ' The revealed margin follows the same pattern as the strip, but on Menu instead
                ' of ButtonFace: plus 16, unchanged, then minus 32 per channel.
                Return brightColor(SystemColors.Menu)
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.Menu
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As System.Drawing.Color
            Get
                Return darkColor(SystemColors.Menu)
            End Get
        End Property

        '-----------------------------------------------------------------
        'MenuItemPressedGradient
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
            Get
                ' Pressed menu items follow the same raised, unchanged, lowered pattern on
                ' MenuBar, so their end stop equals MenuStripGradientEnd.
                Return brightColor(SystemColors.MenuBar)
            End Get
        End Property


        Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
            Get
                Return SystemColors.MenuBar
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
            Get
                Return darkColor(SystemColors.MenuBar)
            End Get
        End Property

        '-----------------------------------------------------------------
        'MenuItemSelectedGradient
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
            Get
                ' As with selected buttons, these properties read the base table through MyBase;
                ' MenuItemSelected takes the base middle stop, which lies between the base begin
                ' and end colors used here.
                Return MyBase.ToolStripGradientBegin()
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
            Get

                Return MyBase.ToolStripGradientEnd()
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
            Get
                Return MyBase.ToolStripGradientMiddle()
            End Get
        End Property

        '-----------------------------------------------------------------
        'SeparatorGradient
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property SeparatorLight() As System.Drawing.Color
            Get
                ' The separator and grip pairs each set a light and a dark line color; the grip's
                ' light side uses ControlLightLight, one step lighter than the separator's
                ' ControlLight.
                Return SystemColors.ControlLight
            End Get
        End Property

        Public Overrides ReadOnly Property SeparatorDark() As System.Drawing.Color
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        '-----------------------------------------------------------------
        'ToolStripGripGradient
        '-----------------------------------------------------------------
        Public Overrides ReadOnly Property GripLight() As System.Drawing.Color
            Get
                Return SystemColors.ControlLightLight
            End Get
        End Property

        Public Overrides ReadOnly Property GripDark() As System.Drawing.Color
            Get
                Return SystemColors.ControlDark
            End Get
        End Property

        '-----------------------------------------------
        'hilfsfunktionen
        Private Shared Function brightColor(srcColor As System.Drawing.Color) As System.Drawing.Color
            ' Each channel is raised by 16 and capped at 255; the source alpha is not carried
            ' over, because FromArgb with three arguments always yields an opaque color.
            Dim r As Integer, g As Integer, b As Integer
            ' Adding the Integer literal 16 to a Byte channel widens the sum to Integer, so a
            ' channel of 250 gives 266 instead of overflowing; the cap on the next line then
            ' brings it back to 255.
            r = srcColor.R + 16 : g = srcColor.G + 16 : b = srcColor.B + 16

            ' Example: (100, 200, 245) becomes (116, 216, 255); only the last channel reaches the
            ' cap.
            Return System.Drawing.Color.FromArgb(If(r > 255, 255, r), If(g > 255, 255, g), If(b > 255, 255, b))
        End Function

        ''' <summary>
        ''' Each channel is lowered by 32 and floored at 0, and, as in brightColor, the result is
        ''' opaque whatever the source alpha.
        ''' </summary>
        Private Shared Function darkColor(srcColor As System.Drawing.Color) As System.Drawing.Color
            Dim r As Integer, g As Integer, b As Integer
            ' The guard keeps the subtraction from going negative, which FromArgb would reject
            ' with an ArgumentException: 20 gives 0, 32 takes the else branch and gives 0, and 200
            ' gives 168.
            r = If(srcColor.R > 32, srcColor.R - 32, 0)
            g = If(srcColor.G > 32, srcColor.G - 32, 0)
            b = If(srcColor.B > 32, srcColor.B - 32, 0)
            Return System.Drawing.Color.FromArgb(r, g, b)
        End Function

    End Class

End Namespace

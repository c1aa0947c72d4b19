''' <summary>
''' Color table of the tan style: warm tan and beige shades in place of the default professional
''' colors. Every control of the library hands a new instance to its ToolStripProfessionalRenderer.
''' </summary>
Public Class TanColorTable
    Inherits ProfessionalColorTable

#Region "Tool bar"

    ''' <summary>
    ''' The tests collect the values of this class by reflection over its public instance properties
    ''' declared here, and they cast each value to Color, so any property added here must return a
    ''' Color. A painted pixel passes only if it equals one of these values and keeps red at least
    ''' green and green above blue. Each value in this class keeps that order, e.g. 250 ≥ 248 &gt;
    ''' 240.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            ' Color.FromArgb with three arguments gives an opaque color. The tool bar gradient
            ' darkens from this shade through the middle to the end: red falls 250, 238, 222.
            Return Color.FromArgb(250, 248, 240)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            ' Begin, middle and end match MenuItemPressedGradient, so a pressed menu item is
            ' shaded like the tool bar.
            Return Color.FromArgb(238, 232, 212)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromArgb(222, 213, 186)
        End Get
    End Property
    ''' <summary>
    ''' Same value as SeparatorDark, so separators match the bar's border line; the tests sample the
    ''' bottom row of a 25-pixel-high tool bar as this border.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromArgb(197, 186, 156)
        End Get
    End Property

#End Region

#Region "Menu bar"

    ''' <summary>
    ''' Same two shades as ToolStripPanelGradient, so the menu bar and the panel that holds it share
    ''' their colors.
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(242, 238, 226)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(226, 218, 196)
        End Get
    End Property

#End Region

#Region "Status bar"

    ''' <summary>
    ''' Darkens from begin to end like the other bars: green falls from 235 to 214.
    ''' </summary>
    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromArgb(240, 235, 220)
        End Get
    End Property
    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromArgb(224, 214, 188)
        End Get
    End Property

#End Region

#Region "Tool strip panels"

    ''' <summary>
    ''' The container test checks that the renderers of all four panels use this table.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return Color.FromArgb(242, 238, 226)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(226, 218, 196)
        End Get
    End Property

#End Region

#Region "Drop-down and context menus"

    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            ' The lightest fill in the menu group, kept lighter than the image margin beside it.
            Return Color.FromArgb(252, 250, 244)
        End Get
    End Property
    ''' <summary>
    ''' Begin and end copy the tool bar gradient, but the middle (236, 230, 210) is a step darker
    ''' than the tool bar's (238, 232, 212).
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(250, 248, 240)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(236, 230, 210)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(222, 213, 186)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            ' The darkest shade in the menu group; the context menu test reads its pixel at (0, 0)
            ' as this border.
            Return Color.FromArgb(160, 142, 108)
        End Get
    End Property
    Public Overrides ReadOnly Property SeparatorDark() As Color
        Get
            Return Color.FromArgb(197, 186, 156)
        End Get
    End Property
    ''' <summary>
    ''' Same near-white as GripLight; with 255 ≥ 255 &gt; 250 it still counts as warm in the tests.
    ''' </summary>
    Public Overrides ReadOnly Property SeparatorLight() As Color
        Get
            Return Color.FromArgb(255, 255, 250)
        End Get
    End Property

#End Region

#Region "Selected items"

    ''' <summary>
    ''' Equals ButtonSelectedGradientMiddle and MenuItemSelected, so a hovered button and a hovered
    ''' menu item share one fill.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
        Get
            Return Color.FromArgb(250, 228, 176)
        End Get
    End Property
    ''' <summary>
    ''' Same as MenuItemBorder, so hovered buttons and menu items get the same outline.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
        Get
            Return Color.FromArgb(176, 144, 88)
        End Get
    End Property
    ''' <summary>
    ''' Begin and end equal MenuItemSelectedGradient; green runs 242, 228, 214 across the three
    ''' stops.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 242, 208)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.FromArgb(250, 228, 176)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(244, 214, 150)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(250, 228, 176)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(176, 144, 88)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 242, 208)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(244, 214, 150)
        End Get
    End Property
    ''' <summary>
    ''' Equals the selected gradient's end shade.
    ''' </summary>
    Public Overrides ReadOnly Property CheckSelectedBackground() As Color
        Get
            Return Color.FromArgb(244, 214, 150)
        End Get
    End Property

#End Region

#Region "Pressed items"

    ''' <summary>
    ''' The pressed set is darker than the selected set: its middle (228, 190, 120) lies below the
    ''' selected middle (250, 228, 176) in each channel.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
        Get
            Return Color.FromArgb(228, 190, 120)
        End Get
    End Property
    ''' <summary>
    ''' The darkest value in the class, so a pressed button's outline stands out most.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedBorder() As Color
        Get
            Return Color.FromArgb(160, 124, 64)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(236, 204, 140)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(228, 190, 120)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(220, 176, 100)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(250, 248, 240)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(238, 232, 212)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(222, 213, 186)
        End Get
    End Property
    ''' <summary>
    ''' Equals ButtonPressedHighlight and ButtonPressedGradientMiddle.
    ''' </summary>
    Public Overrides ReadOnly Property CheckPressedBackground() As Color
        Get
            Return Color.FromArgb(228, 190, 120)
        End Get
    End Property

#End Region

#Region "Checked items"

    ''' <summary>
    ''' The checked shades fall between the selected and pressed ones: green 222 lies between 228
    ''' and 190.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
        Get
            Return Color.FromArgb(242, 222, 180)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            Return Color.FromArgb(248, 232, 196)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
        Get
            Return Color.FromArgb(242, 222, 180)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.FromArgb(236, 210, 160)
        End Get
    End Property
    ''' <summary>
    ''' Equals ButtonCheckedHighlight and ButtonCheckedGradientMiddle.
    ''' </summary>
    Public Overrides ReadOnly Property CheckBackground() As Color
        Get
            Return Color.FromArgb(242, 222, 180)
        End Get
    End Property

#End Region

#Region "Grip"

    ''' <summary>
    ''' The dark half of the grip's dot pair; GripLight gives the light half.
    ''' </summary>
    Public Overrides ReadOnly Property GripDark() As Color
        Get
            Return Color.FromArgb(170, 156, 124)
        End Get
    End Property
    Public Overrides ReadOnly Property GripLight() As Color
        Get
            Return Color.FromArgb(255, 255, 250)
        End Get
    End Property

#End Region

End Class

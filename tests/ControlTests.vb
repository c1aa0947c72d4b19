Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The five controls as a program creates them: each paints in the tan style, and RenderMode
''' switches between that style and the framework's own renderers.
''' </summary>
Public Class ControlTests

    Private Shared ReadOnly BaseModes As New Dictionary(Of VSToolStripRenderMode, ToolStripRenderMode) From {
        {VSToolStripRenderMode.System, ToolStripRenderMode.System},
        {VSToolStripRenderMode.Professional, ToolStripRenderMode.Professional},
        {VSToolStripRenderMode.ManagerRenderMode, ToolStripRenderMode.ManagerRenderMode}}

    ''' <summary>
    ''' Paints the control at the given size and returns the color at (x, y).
    ''' </summary>
    Private Shared Function PixelAt(ByVal c As Control, ByVal size As Size, ByVal x As Integer, ByVal y As Integer) As Color
        c.Size = size
        Using bmp As New Bitmap(size.Width, size.Height)
            c.DrawToBitmap(bmp, New Rectangle(Point.Empty, size))
            Return bmp.GetPixel(x, y)
        End Using
    End Function

    ''' <summary>
    ''' A painted color is tan when TanColorTable gives it and it is warm: red over green over blue.
    ''' </summary>
    Private Shared Sub AssertTan(ByVal painted As Color)
        Dim table As New TanColorTable()
        Dim tan = GetType(TanColorTable).GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) _
            .Select(Function(p) CType(p.GetValue(table), Color).ToArgb())
        Assert.Contains(painted.ToArgb(), tan)
        Assert.True(painted.R >= painted.G AndAlso painted.G > painted.B, painted.ToString())
    End Sub

    Private Shared Sub AssertTanRenderer(ByVal renderer As ToolStripRenderer)
        Assert.IsType(Of TanColorTable)(Assert.IsType(Of ToolStripProfessionalRenderer)(renderer).ColorTable)
    End Sub

    <Fact>
    Public Sub ToolBarHoldsItsItemsAndPaintsTan()
        Dim open As New ToolStripButton("Open")
        Dim bar As New VSToolStrip(New ToolStripItem() {open})
        Assert.Same(open, bar.Items(0))
        ' The bottom row is the tool bar's border.
        AssertTan(PixelAt(bar, New Size(200, 25), 100, 24))
        AssertTan(PixelAt(New VSToolStrip(), New Size(200, 25), 100, 24))
    End Sub

    <Fact>
    Public Sub MenuBarPaintsTan()
        AssertTan(PixelAt(New VSMenuStrip(), New Size(200, 24), 0, 12))
    End Sub

    <Fact>
    Public Sub ContextMenuPaintsTan()
        For Each menu In {New VSContextMenuStrip(), New VSContextMenuStrip(New Container())}
            menu.Items.Add("Copy")
            ' The menu's border, then its background.
            AssertTan(PixelAt(menu, New Size(100, 30), 0, 0))
            AssertTan(PixelAt(menu, New Size(100, 30), 50, 15))
        Next
    End Sub

    <Fact>
    Public Sub StatusBarPaintsTan()
        AssertTan(PixelAt(New VSStatusStrip(), New Size(200, 22), 0, 10))
    End Sub

    <Fact>
    Public Sub ContainerGivesAllFourPanelsTheTanStyle()
        Dim c As New VSToolStripContainer()
        For Each panel In {c.TopToolStripPanel, c.BottomToolStripPanel, c.LeftToolStripPanel, c.RightToolStripPanel}
            AssertTanRenderer(panel.Renderer)
        Next
        ' An empty panel sizes itself to nothing. Mono's renderer fills a panel's Bounds in its
        ' parent, so only the panels at the container's corner paint where they are drawn.
        For Each panel In {c.TopToolStripPanel, c.LeftToolStripPanel}
            panel.AutoSize = False
            AssertTan(PixelAt(panel, New Size(30, 30), 0, 0))
        Next
    End Sub

    <Theory>
    <InlineData(GetType(VSToolStrip))>
    <InlineData(GetType(VSMenuStrip))>
    <InlineData(GetType(VSContextMenuStrip))>
    <InlineData(GetType(VSStatusStrip))>
    Public Sub StripRenderModeSwitchesBetweenTanAndTheBaseRenderers(ByVal kind As Type)
        ' Late bound, as RenderMode is a new property on each control.
        Dim strip As Object = Activator.CreateInstance(kind)
        strip.RenderMode = VSToolStripRenderMode.VSStyle
        Assert.Equal(VSToolStripRenderMode.VSStyle, strip.RenderMode)
        AssertTanRenderer(strip.Renderer)
        For Each mode In BaseModes
            strip.RenderMode = mode.Key
            Assert.Equal(mode.Value, DirectCast(strip, ToolStrip).RenderMode)
            Assert.Equal(mode.Key, strip.RenderMode)
        Next
        strip.RenderMode = VSToolStripRenderMode.VSStyle
        AssertTanRenderer(strip.Renderer)
    End Sub

    <Fact>
    Public Sub ContainerHandsRenderModeToAllFourPanels()
        Dim c As New VSToolStripContainer()
        Dim panels = {c.TopToolStripPanel, c.BottomToolStripPanel, c.LeftToolStripPanel, c.RightToolStripPanel}
        Dim serialized = TypeDescriptor.GetProperties(c)("RenderMode")
        Assert.Equal(VSToolStripRenderMode.VSStyle, c.RenderMode)
        Assert.False(serialized.ShouldSerializeValue(c))
        For Each mode In BaseModes
            c.RenderMode = mode.Key
            Assert.Equal(mode.Key, c.RenderMode)
            Assert.All(panels, Sub(p) Assert.Equal(mode.Value, p.RenderMode))
            Assert.True(serialized.ShouldSerializeValue(c))
        Next
        c.RenderMode = VSToolStripRenderMode.VSStyle
        Assert.All(panels, Sub(p) AssertTanRenderer(p.Renderer))
        Assert.False(serialized.ShouldSerializeValue(c))
    End Sub

End Class

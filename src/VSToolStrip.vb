' Tool strip, built empty or from an item array, that draws with a ToolStripProfessionalRenderer
' over a TanColorTable once InitializeComponent has run. It exposes RenderMode as
' VSToolStripRenderMode, with VSStyle standing for that renderer.
Imports System.ComponentModel

<ToolboxBitmap(GetType(System.Windows.Forms.ToolStrip))> _
Public Class VSToolStrip
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
    End Sub
    Public Sub New(ByVal items() As ToolStripItem)
        MyBase.New(items)
        InitializeComponent()
        Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
    End Sub
    ''' <summary>
    ''' After VSStyle this reads back VSStyle: a set renderer switches the base mode to Custom, also 0.
    ''' </summary>
    <Category("Appearance"), _
    Description("Die auf das Steuerelement angewendeten Zugriffsstile.")> _
    Overloads Property RenderMode() As VSToolStripRenderMode
        Get
            Return CType(MyBase.RenderMode, VSToolStripRenderMode)
        End Get
        Set(ByVal Value As VSToolStripRenderMode)
            If Value = VSToolStripRenderMode.VSStyle Then
                Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
            Else
                ' Any other mode goes to the base by its number, and the base then picks its own
                ' renderer in place of the tan one.
                MyBase.RenderMode = Value
            End If
        End Set
    End Property
End Class

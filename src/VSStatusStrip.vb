' Status strip that runs InitializeComponent and then draws with a ToolStripProfessionalRenderer
' over a TanColorTable, exposing RenderMode as VSToolStripRenderMode with VSStyle standing for
' that renderer.
Imports System.ComponentModel

<ToolboxBitmap(GetType(System.Windows.Forms.StatusStrip))> _
Public Class VSStatusStrip
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Set after InitializeComponent so it replaces any renderer assigned during that setup.
        Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
    End Sub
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
                MyBase.RenderMode = Value
            End If
        End Set
    End Property
End Class

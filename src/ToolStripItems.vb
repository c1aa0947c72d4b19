' Menu and context-menu strips that start out drawn by a ToolStripProfessionalRenderer over a
' TanColorTable and expose RenderMode as VSToolStripRenderMode. Setting VSStyle builds that
' renderer again, any other value goes to the base RenderMode, and the getter casts the base value
' back.
Imports System.ComponentModel

<ToolboxBitmap(GetType(System.Windows.Forms.MenuStrip))> _
Public Class VSMenuStrip
    Inherits System.Windows.Forms.MenuStrip
    Public Sub New()
        MyBase.New()
        Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
    End Sub
    ''' <summary>
    ''' Hides the base RenderMode rather than overriding it, so code holding this strip as a
    ''' MenuStrip or ToolStrip reads and writes the base ToolStripRenderMode instead.
    ''' </summary>
    <Category("Appearance"), _
Description("Die auf das Steuerelement angewendeten Zugriffsstile.")> _
Overloads Property RenderMode() As VSToolStripRenderMode
        Get
            Return CType(MyBase.RenderMode, VSToolStripRenderMode)
        End Get
        Set(ByVal Value As VSToolStripRenderMode)
            ' Assigning a renderer turns the base mode to Custom, which is 0 as VSStyle is, so
            ' after VSStyle the getter reads VSStyle.
            If Value = VSToolStripRenderMode.VSStyle Then
                Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
            Else
                ' Passed on by its number, so each VSToolStripRenderMode value other than VSStyle
                ' must match the ToolStripRenderMode value with the same number.
                MyBase.RenderMode = Value
            End If
        End Set
    End Property
End Class
<ToolboxBitmap(GetType(System.Windows.Forms.ContextMenuStrip))> _
Public Class VSContextMenuStrip
    Inherits System.Windows.Forms.ContextMenuStrip

    Public Sub New()
        MyBase.New()
        Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
    End Sub
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
    End Sub
    <Category("Appearance"), _
    Description("Die auf das Steuerelement angewendeten Zugriffsstile.")> _
    Shadows Property RenderMode() As VSToolStripRenderMode
        Get
            Return CType(MyBase.RenderMode, VSToolStripRenderMode)
        End Get
        Set(ByVal Value As VSToolStripRenderMode)
            ' A new renderer and color table are built on every VSStyle set, even when the strip
            ' already draws in that style.
            If Value = VSToolStripRenderMode.VSStyle Then
                Me.Renderer = New ToolStripProfessionalRenderer(New TanColorTable())
            Else
                MyBase.RenderMode = Value
            End If
        End Set
    End Property
End Class

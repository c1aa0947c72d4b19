' Gives the four edge panels of a standard tool strip container one shared drawing style. The
' constructor gives each panel its own professional renderer built on TanColorTable, which matches
' the field's VSStyle default. The RenderMode setter either repeats that assignment or passes the
' chosen mode to every panel.
Imports System.ComponentModel

<ToolboxBitmap(GetType(ToolStripContainer))> _
Public Class VSToolStripContainer : Inherits ToolStripContainer

#Region "Konstruktor"

    Public Sub New()
        InitializeComponent()
        TopToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
        BottomToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
        LeftToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
        RightToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
    End Sub

#End Region

#Region "Declaration"

    ''' <summary>
    ''' Starts as VSStyle so the getter agrees with the renderers the constructor installs.
    ''' </summary>
    Private m_RenderMode As VSToolStripRenderMode = VSToolStripRenderMode.VSStyle


#End Region

#Region "Properties"

    <Category("Appearance"), _
     Description("Die auf das Steuerelement angewendeten Zugriffsstile."), _
     DefaultValue(GetType(VSToolStripRenderMode), "VSStyle")> _
     Public Property RenderMode() As VSToolStripRenderMode
        Get
            Return m_RenderMode
        End Get
        Set(ByVal Value As VSToolStripRenderMode)
            'Render Mode weitergeben
            m_RenderMode = Value
            ' VSStyle has no matching panel render mode, so it is applied by installing a new
            ' renderer on each panel.
            If Value = VSToolStripRenderMode.VSStyle Then
                TopToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
                BottomToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
                LeftToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
                RightToolStripPanel.Renderer = New ToolStripProfessionalRenderer(New TanColorTable)
            Else
                ' The value passes through by number: System 1, Professional 2 and
                ' ManagerRenderMode 3 match the panel render modes with the same names.
                TopToolStripPanel.RenderMode = Value
                BottomToolStripPanel.RenderMode = Value
                LeftToolStripPanel.RenderMode = Value
                RightToolStripPanel.RenderMode = Value
            End If
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Chooses how the container's edge panels are drawn; VSStyle is the default.
''' </summary>
Public Enum VSToolStripRenderMode As Integer
    VSStyle = 0
    System = 1
    Professional = 2
    ManagerRenderMode = 3
End Enum

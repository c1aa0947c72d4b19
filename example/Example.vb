''' <summary>
''' One window with all five controls in the tan style: a tool strip container that holds a menu
''' bar and a tool bar in its top panel and a status bar in its bottom panel, and a context menu
''' that a right click on its content panel opens.
''' </summary>
Module Example

    Sub Main()
        Dim form As New Form() With {.Text = "VSStyleToolStrip", .Size = New Size(480, 320)}
        Dim container As New VSToolStripContainer() With {.Dock = DockStyle.Fill}

        Dim fileMenu As New ToolStripMenuItem("&File")
        fileMenu.DropDownItems.Add("&New")
        fileMenu.DropDownItems.Add("&Open")
        fileMenu.DropDownItems.Add(New ToolStripSeparator())
        fileMenu.DropDownItems.Add("E&xit", Nothing, Sub() form.Close())
        Dim menu As New VSMenuStrip()
        menu.Items.AddRange(New ToolStripItem() {fileMenu, New ToolStripMenuItem("&Edit"), New ToolStripMenuItem("&Help")})
        Dim bar As New VSToolStrip()
        bar.Items.AddRange(New ToolStripItem() {New ToolStripButton("New"), New ToolStripButton("Open"), New ToolStripButton("Save")})
        ' Mono sizes an auto-sized panel to one row; a fixed panel takes the height of its rows.
        container.TopToolStripPanel.AutoSize = False
        container.TopToolStripPanel.Join(menu, 0)
        container.TopToolStripPanel.Join(bar, 1)

        Dim status As New VSStatusStrip()
        status.Items.Add(New ToolStripStatusLabel("Ready"))
        container.BottomToolStripPanel.Controls.Add(status)

        Dim contextMenu As New VSContextMenuStrip()
        contextMenu.Items.AddRange(New ToolStripItem() {New ToolStripMenuItem("Cut"), New ToolStripMenuItem("Copy"), New ToolStripMenuItem("Paste")})
        container.ContentPanel.ContextMenuStrip = contextMenu

        form.Controls.Add(container)
        Application.Run(form)
    End Sub

End Module

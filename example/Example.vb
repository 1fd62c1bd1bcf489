' The library calls as a caller makes them: NewsPanelBuilder adds its Home page to a tab
' control as the window loads, and events.TestMe, attached to the tab control's MouseDown,
' says "Hello" on a press.
Module Example
    Sub Main()
        Dim frm As New Form
        Dim tab As New TabControl
        tab.Dock = DockStyle.Fill
        frm.Controls.Add(tab)
        Dim builder As New News.NewsPanelBuilder
        AddHandler frm.Load, Sub() builder.Panel_Init(tab)
        AddHandler tab.MouseDown, AddressOf BasePanels.events.TestMe
        Application.Run(frm)
    End Sub
End Module

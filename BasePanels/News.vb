''' <summary>
''' Adds a Home tab page to the given TabControl holding one multiline box sized to the control and
''' anchored to resize with it.
''' </summary>
Public Class News
    Public Sub Panel_Init(ByRef tab As TabControl)

        Dim page As New TabPage
        Dim tb As New TextBox
        page.Text = "Home"
        page.Name = "Home"

        tb.Name = "tbNews"
        tb.Multiline = True
        tb.Height = tab.Height
        tb.Width = tab.Width
        tb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top

        tab.TabPages.Add(page)
        page.Controls.Add(tb)

        tb = Nothing
    End Sub
End Class

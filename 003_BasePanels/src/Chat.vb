Public Class Chat
    Public Sub Panel_Init(ByRef tab As TabControl)

        Dim page As New TabPage
        Dim tbChat As New TextBox
        Dim tbSend As New TextBox
        page.Text = "Chat"
        page.Name = "Chat"

        tbChat.Name = "tbChat"
        tbChat.Multiline = True
        ' With tab.Height 600, tbChat spans 0 to 200 and tbSend 240 to 290, leaving a 40-pixel
        ' gap.
        tbChat.Height = tab.Height - 400
        tbChat.Width = tab.Width
        tbChat.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top

        tbSend.Name = "tbSend"
        tbSend.Multiline = True
        tbSend.Top = tab.Height - 360
        tbSend.Height = 50
        tbSend.Width = tab.Width
        ' Without a Top anchor, tbSend keeps its height and bottom offset while tbChat stretches.
        tbSend.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        page.Controls.Add(tbChat)
        page.Controls.Add(tbSend)
        tab.TabPages.Add(page)

    End Sub


End Class

''' <summary>
''' Builds a Chat tab page on the given TabControl, sized from the control's current dimensions. A
''' multiline conversation box fills the upper area, and a 50-pixel-high send box sits below it.
''' </summary>
Public Class Chat
    Public Sub Panel_Init(ByRef tab As TabControl)

        Dim page As New TabPage
        Dim tbChat As New TextBox
        Dim tbSend As New TextBox
        page.Text = "Chat"
        page.Name = "Chat"

        tbChat.Name = "tbChat"
        tbChat.Multiline = True
        ' With the designer's tab.Height 360, tbChat spans 0 to 200 and tbSend 240 to 290,
        ' leaving a 40-pixel gap.
        tbChat.Height = tab.Height - 160
        tbChat.Width = tab.Width
        tbChat.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top

        tbSend.Name = "tbSend"
        tbSend.Multiline = True
        tbSend.Top = tab.Height - 120
        tbSend.Height = 50
        tbSend.Width = tab.Width
        ' Without the Top anchor, tbSend keeps its distance from the bottom edge on resize, while
        ' tbChat above it stretches into any added height.
        tbSend.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        tab.TabPages.Add(page)
        page.Controls.Add(tbChat)
        page.Controls.Add(tbSend)

    End Sub


End Class

Public Class BasePanelsTests
    <Fact>
    Public Sub ChatLeavesAGapBetweenTheChatAndSendBoxes()
        ' As frmMain's Load calls it: in a shown window, with the designer's tab height.
        Using frm As New Form
            Dim tab As New TabControl
            tab.Height = 360
            frm.Controls.Add(tab)
            frm.Show()
            Dim chat As New BasePanels.Chat
            chat.Panel_Init(tab)
            Dim page As TabPage = tab.TabPages("Chat")
            Dim tbChat As Control = page.Controls("tbChat")
            Dim tbSend As Control = page.Controls("tbSend")
            Assert.Equal({0, 200, 240, 290}, {tbChat.Top, tbChat.Bottom, tbSend.Top, tbSend.Bottom})
        End Using
    End Sub

    <Fact>
    Public Sub TestMeAttachedToMouseDownShowsAMessageBox()
        Dim tab As New TabControl
        AddHandler tab.MouseDown, AddressOf BasePanels.events.TestMe
        Dim shown As Form = Nothing
        ' The box is modal: a timer, ticking in its message loop, finds it and closes it.
        Using timer As New Timer
            AddHandler timer.Tick, Sub()
                                       shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                       If shown IsNot Nothing Then shown.Close()
                                   End Sub
            timer.Interval = 100
            timer.Start()
            Mouse.Press(tab, New Point(1, 1))
        End Using
        Assert.NotNull(shown)
    End Sub
End Class

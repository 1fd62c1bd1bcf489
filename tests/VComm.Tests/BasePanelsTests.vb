Public Class BasePanelsTests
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

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for each test, so every test gets a freshly loaded window, and the
''' tabs that one test tears or closes never reach another.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ' The main window as Sub Main starts it: Show runs frmMain_Load.
    Private ReadOnly frm As New VComm.frmMain

    Public Sub New()
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    ' A press on tabClient at pt, then a click on the context menu's item.
    Private Sub ClickMenu(ByVal pt As Point, ByVal item As MenuItem)
        ' A left press stores pt as the form's saved point without opening the context menu, so
        ' PerformClick can run Tear or CloseTab straight away against that point.
        Mouse.Press(frm.tabClient, pt)
        item.PerformClick()
    End Sub

    Private Function InHeader(ByVal i As Integer) As Point
        Dim r As Rectangle = frm.tabClient.GetTabRect(i)
        ' Gives the header's centre by integer division; a rect at (2, 2) of size 41×18 yields
        ' (22, 11).
        Return New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
    End Function

    Private Function Names(ByVal items As IEnumerable) As String()
        Return items.Cast(Of Control).Select(Function(c) c.Name).ToArray()
    End Function

    <Fact>
    Public Sub LoadAddsTheHomeAndChatPanels()
        Assert.Equal({"Home", "Chat"}, Names(frm.tabClient.TabPages))
        Assert.Equal({"tbNews"}, Names(frm.tabClient.TabPages("Home").Controls))
        Assert.Equal(frm.tabClient.Size, frm.tabClient.TabPages("Home").Controls("tbNews").Size)
        Dim chat As TabPage = frm.tabClient.TabPages("Chat")
        Assert.Equal({"tbChat", "tbSend"}, Names(chat.Controls))
        ' The designer's tab height of 360 leaves a gap between the chat and send boxes.
        Dim tbChat As Control = chat.Controls("tbChat")
        Dim tbSend As Control = chat.Controls("tbSend")
        Assert.Equal({0, 200, 240, 290}, {tbChat.Top, tbChat.Bottom, tbSend.Top, tbSend.Bottom})
    End Sub

    <Fact>
    Public Sub TearMovesEveryControlOfTheClickedTabToANewWindow()
        Dim chat As TabPage = frm.tabClient.TabPages("Chat")
        Dim tbChat As Control = chat.Controls("tbChat")
        Dim tbSend As Control = chat.Controls("tbSend")
        ClickMenu(InHeader(1), frm.MenuItem1)
        ' FindForm walks up the parent chain, so a control moved onto the new window reports that
        ' window.
        Dim torn As Form = tbChat.FindForm()
        Assert.NotSame(frm, torn)
        Assert.Same(torn, tbSend.FindForm())
        Assert.Empty(chat.Controls)
        ' Tear empties the page but leaves the page itself in tabClient.
        Assert.Equal({"Home", "Chat"}, Names(frm.tabClient.TabPages))
        ' The torn window is shown without an owner, so disposing frm would not close it.
        torn.Close()
    End Sub

    <Fact>
    Public Sub CloseRemovesTheClickedTab()
        ClickMenu(InHeader(0), frm.MenuItem2)
        ' Removing index 0 shifts Chat down to index 0.
        Assert.Equal({"Chat"}, Names(frm.tabClient.TabPages))
    End Sub

    <Fact>
    Public Sub APressOutsideEveryHeaderTearsAndClosesNothing()
        Dim outside As New Point(200, 200)
        ClickMenu(outside, frm.MenuItem1)
        ClickMenu(outside, frm.MenuItem2)
        Assert.Equal({"Home", "Chat"}, Names(frm.tabClient.TabPages))
        Assert.Same(frm, frm.tabClient.TabPages("Chat").Controls("tbChat").FindForm())
    End Sub
End Class

Friend Module Mouse
    ' Raises ctl's MouseDown event as a left-button press at pt would.
    Sub Press(ByVal ctl As Control, ByVal pt As Point)
        ' OnMouseDown is protected, so reflection is used to call it; it raises MouseDown and runs
        ' frmMain's Handles handler.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(ctl, {New MouseEventArgs(MouseButtons.Left, 1, pt.X, pt.Y, 0)})
    End Sub
End Module

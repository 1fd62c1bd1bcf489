''' <summary>
''' Starts the application, adds two panels to the tab control when the form loads, and lets a
''' right-click on a tab header either move that tab's controls into a new window or remove the tab.
''' MouseDown stores the click point in pos, and both menu handlers later look for the tab whose
''' header rectangle contains that stored point.
''' </summary>
Public Class frmMain
    Private panel As Object
    Dim pos As New Point

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    Private Sub tabClient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabClient.SelectedIndexChanged

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' panel is typed Object, so Panel_Init is resolved at run time, and reusing the field
        ' leaves it holding only the last panel.
        panel = New BasePanels.News
        panel.Panel_Init(tabClient)
        panel = New BasePanels.Chat
        panel.Panel_Init(tabClient)

    End Sub

    Private Sub tabClient_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabClient.MouseDown
        ' pos is in tabClient coordinates, the same space GetTabRect uses.
        pos.X = e.X
        pos.Y = e.Y
        If e.Button = MouseButtons.Right Then
            ContextMenu1.Show(tabClient, pos)
        End If


    End Sub
    Private Sub Tear(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim frm As Form
        Dim c As Control
        Dim r As Rectangle
        Dim i As Integer
        For i = 0 To tabClient.TabCount - 1
            r = tabClient.GetTabRect(i)
            If r.Contains(pos) Then
                frm = New Form
                ' The controls are copied to an array first because adding a control to the new
                ' form removes it from the tab page's collection during the loop.
                For Each c In tabClient.TabPages(i).Controls.Cast(Of Control).ToArray()
                    frm.Controls.Add(c)
                Next
                frm.Show()
                Exit For
            End If
        Next

    End Sub

    Private Sub CloseTab(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim i As Integer
        For i = 0 To tabClient.TabCount - 1
            ' When pos lies over no tab header, the loop ends without removing anything.
            If tabClient.GetTabRect(i).Contains(pos) Then
                tabClient.TabPages.RemoveAt(i)
                Exit For
            End If
        Next

    End Sub

    Private Sub FormClose(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        sender = Nothing

    End Sub



End Class

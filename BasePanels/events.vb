''' <summary>
''' Shared event handlers; TestMe fits the mouse event signature and shows a fixed message box.
''' </summary>
Public Module events
    '*************** Events *****************

    '***************** Test Events *****************
    Public Sub TestMe(ByVal sender As Object, ByVal e As MouseEventArgs)
        MessageBox.Show("Hello")
    End Sub

End Module

Public Class WindowList

    ''' <summary>
    ''' Lists the titles of the main window's tabs, in tab order.
    ''' </summary>
    Private Sub WindowList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each page As TabPage In Notepad.DisplayTabControl.TabPages
            ListBox1.Items.Add(page.Text)
        Next
    End Sub

    ''' <summary>
    ''' Choosing a title selects its tab and closes the list.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Notepad.DisplayTabControl.SelectedIndex = ListBox1.SelectedIndex
        Close()
    End Sub

End Class

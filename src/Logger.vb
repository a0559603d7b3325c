Public Class Logger

    ''' <summary>
    ''' Drops every entry from the list; the columns stay.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click
        ListView1.Items.Clear()
    End Sub
End Class

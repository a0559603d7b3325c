''' <summary>
''' Window whose clear button removes every row from its ListView.
''' </summary>
Public Class Logger

    Private Sub btnClearList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearList.Click
        ListView1.Items.Clear()
    End Sub
End Class

''' <summary>
''' The toolbar layout dialog of CustomizeToolStrip: it moves entries between the available and the
''' current list and closes with OK (apply), Cancel (keep) or Ignore (reset to the default layout).
''' </summary>
Public Class CustomizeDialog

    Public SeparatorName As String = "Separator"
    Public ResetWarningText As String = ""
    Public ResetWarningTitle As String = ""

    ''' <summary>
    ''' The separator entry, first in the available list, is copied and stays there.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        If AvailableListView.SelectedItems.Count = 0 Then Return
        Dim Item As ListViewItem = AvailableListView.SelectedItems(0)
        If Item.Index = 0 Then
            Item = New ListViewItem(SeparatorName)
            Item.Name = "separator"
        Else
            AvailableListView.Items.Remove(Item)
        End If
        CurrentListView.Items.Add(Item)
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveButton.Click
        If CurrentListView.SelectedItems.Count = 0 Then Return
        Dim Item As ListViewItem = CurrentListView.SelectedItems(0)
        CurrentListView.Items.Remove(Item)
        If Item.Name <> "separator" Then AvailableListView.Items.Add(Item)
    End Sub

    Private Sub MoveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveUpButton.Click, MoveDownButton.Click
        If CurrentListView.SelectedItems.Count = 0 Then Return
        Dim Item As ListViewItem = CurrentListView.SelectedItems(0)
        Dim Index As Integer = Item.Index + If(sender Is MoveUpButton, -1, 1)
        If Index < 0 Or Index >= CurrentListView.Items.Count Then Return
        CurrentListView.Items.Remove(Item)
        CurrentListView.Items.Insert(Index, Item)
    End Sub

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        If MsgBox(ResetWarningText, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ResetWarningTitle) = MsgBoxResult.Yes Then
            Me.DialogResult = DialogResult.Ignore
        End If
    End Sub

End Class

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
        If AvailableListBox.SelectedItems.Count = 0 Then Return
        Dim Item As ListViewItem = AvailableListBox.SelectedItems(0)
        If Item.Index = 0 Then
            Item = New ListViewItem(SeparatorName)
            Item.Name = "separator"
        Else
            AvailableListBox.Items.Remove(Item)
        End If
        CurrentListBox.Items.Add(Item)
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveButton.Click
        If CurrentListBox.SelectedItems.Count = 0 Then Return
        Dim Item As ListViewItem = CurrentListBox.SelectedItems(0)
        CurrentListBox.Items.Remove(Item)
        If Item.Name <> "separator" Then AvailableListBox.Items.Add(Item)
    End Sub

    Private Sub MoveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveUpButton.Click, MoveDownButton.Click
        If CurrentListBox.SelectedItems.Count = 0 Then Return
        Dim Item As ListViewItem = CurrentListBox.SelectedItems(0)
        Dim Index As Integer = Item.Index + If(sender Is MoveUpButton, -1, 1)
        If Index < 0 Or Index >= CurrentListBox.Items.Count Then Return
        CurrentListBox.Items.Remove(Item)
        CurrentListBox.Items.Insert(Index, Item)
    End Sub

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        If MsgBox(ResetWarningText, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ResetWarningTitle) = MsgBoxResult.Yes Then
            Me.DialogResult = DialogResult.Ignore
        End If
    End Sub

End Class

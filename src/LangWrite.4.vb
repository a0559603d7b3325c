Partial Class LangWrite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each handler treats the first control of the selected tab as its editor; any other control
    ''' there makes the cast throw.
    ''' </summary>
    Private Sub increaseIndentMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).IncreaseIndent()
    End Sub

    Private Sub decreaseIndentMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).DecreaseIndent()
    End Sub

    Private Sub clearBookmarksMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Removes only the bookmark on the line where the selection starts, not every bookmark.
        CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Bookmarks.Remove(CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start.iLine)
    End Sub

    Private Sub autoIndentSelectedTextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).DoAutoIndent()
    End Sub

    Private Sub toggleMacroRecordingMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).MacrosManager.IsRecording = Not CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).MacrosManager.IsRecording
    End Sub

    Private Sub executeMacroMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Each editor has its own macro manager, so this replays what was recorded in the current
        ' tab.
        CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).MacrosManager.ExecuteMacros()
    End Sub

    Private Sub assignMacroToHotkeyMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim fm As New FastColoredTextBoxNS.HotkeysEditorForm(CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).HotkeysMapping)
        If fm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A cancelled dialog keeps the existing mapping.
            CType(TabControl1.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).HotkeysMapping = fm.GetHotkeys()
        End If
    End Sub
End Class

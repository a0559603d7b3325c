' Tools menu handlers that each act on the editor in the selected tab, found as that tab's first
' control and cast to FastColoredTextBox. Each handler looks up the selected tab afresh on every
' click, so it needs a selected tab whose first control is that editor, or the lookup or cast
' throws.
Partial Class LangWrite
    Inherits System.Windows.Forms.Form

    Private Sub increaseIndentMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles increaseIndentMenuItem.Click
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).IncreaseIndent()
    End Sub

    Private Sub decreaseIndentMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles decreaseIndentMenuItem.Click
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).DecreaseIndent()
    End Sub

    Private Sub clearBookmarksMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles clearBookmarksMenuItem.Click
        ' Removes every bookmark of the current tab's editor.
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Bookmarks.Clear()
    End Sub

    Private Sub autoIndentSelectedTextMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles autoIndentSelectedTextMenuItem.Click
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).DoAutoIndent()
    End Sub

    Private Sub toggleMacroRecordingMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles toggleMacroRecordingMenuItem.Click
        ' The same menu item both starts and stops recording, because the flag is negated in
        ' place.
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).MacrosManager.IsRecording = Not CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).MacrosManager.IsRecording
    End Sub

    Private Sub executeMacroMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles executeMacroMenuItem.Click
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).MacrosManager.ExecuteMacros()
    End Sub

    Private Sub assignMacroToHotkeyMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles assignMacroToHotkeyMenuItem.Click
        ' The dialog edits the current editor's mapping, and only on OK is the result written
        ' back, so Cancel leaves the hotkeys unchanged.
        Dim fm As New FastColoredTextBoxNS.HotkeysEditorForm(CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).HotkeysMapping)
        If fm.ShowDialog = Windows.Forms.DialogResult.OK Then
            CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).HotkeysMapping = fm.GetHotkeys()
        End If
        ' Needed because a form shown modally with ShowDialog is not disposed when it closes.
        fm.Dispose()
    End Sub
End Class

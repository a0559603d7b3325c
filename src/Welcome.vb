Public Class Welcome

    ''' <summary>
    ''' The menu item shows the kept choice, so the start can read it before the form is shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        NeverShowThisDialogAgainToolStripMenuItem.Checked = My.Settings.DontShowAgain
    End Sub

    Private Sub NeverShowThisDialogAgainToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NeverShowThisDialogAgainToolStripMenuItem.CheckedChanged
        My.Settings.DontShowAgain = NeverShowThisDialogAgainToolStripMenuItem.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Hides rather than closes: closing the main form would end the program.
    ''' </summary>
    Private Sub OpenEditorButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenEditorButton.Click
        My.Forms.Notepad.Show()
        Me.Hide()
    End Sub

End Class

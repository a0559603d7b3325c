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
    ''' Hands the main form over to the editor, as the start does when this dialog is not shown, so
    ''' that closing the editor ends the program; this dialog then only hides.
    ''' </summary>
    Private Sub OpenEditorButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenEditorButton.Click
        My.Forms.Notepad.Show()
        My.Application.ApplicationContext.MainForm = My.Forms.Notepad
        Me.Hide()
    End Sub

End Class

Namespace My
Partial Friend Class MyApplication
    ''' <summary>
    ''' Opens the Notepad directly if the welcome dialog was set never to show again; otherwise shows the welcome dialog.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MyApplication_StartUp(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' Reading this menu item's checked state creates the Welcome form's default instance, even
        ' when the editor opens directly.
        If My.Forms.Welcome.NeverShowThisDialogAgainToolStripMenuItem.Checked Then
            ' Closing this form ends the application because shutdown follows the main form
            ' closing.
            Me.ApplicationContext.MainForm = My.Forms.Notepad
            Exit Sub
        End If
        Me.ApplicationContext.MainForm = My.Forms.Welcome
    End Sub
End Class
End Namespace

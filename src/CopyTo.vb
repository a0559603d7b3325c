''' <summary>
''' Copies the file chosen in ManageFiles (appDoc) into a folder, under its own name.
''' </summary>
Public Class CopyTo

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        appDoc.FolderDialog = New FolderBrowserDialog
        If appDoc.FolderDialog.ShowDialog = DialogResult.OK Then
            txtFolder.Text = appDoc.FolderDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' A file of the same name in the folder is overwritten, as ManageFiles' move does.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            My.Computer.FileSystem.CopyFile(appDoc.FilePath, txtFolder.Text & "\" & appDoc.FileName, True)
            MsgBox("File was successfully copied.", MsgBoxStyle.Information, "Success!")
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class

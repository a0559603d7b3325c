''' <summary>
''' Copies the file chosen in ManageFiles (appDoc) into a folder, under its own name.
''' </summary>
Public Class CopyTo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        appDoc.FolderDialog = New FolderBrowserDialog
        If appDoc.FolderDialog.ShowDialog = DialogResult.OK Then
            TextBox1.Text = appDoc.FolderDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' A file of the same name in the folder is overwritten, as ManageFiles' move does.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            My.Computer.FileSystem.CopyFile(appDoc.FilePath, TextBox1.Text & "\" & appDoc.FileName, True)
            MsgBox("File was successfully copied.", MsgBoxStyle.Information, "Success!")
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

End Class

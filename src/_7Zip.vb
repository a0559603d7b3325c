''' <summary>
''' Runs the 7zip.exe that stands beside the program on the chosen file.
''' </summary>
Public Class _7Zip

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim ofd As New OpenFileDialog
        If ofd.ShowDialog = DialogResult.OK Then
            txtFile.Text = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' Adds the file to an archive beside it, named after it with .7z added.
    ''' </summary>
    Private Sub btnCompress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompress.Click
        Run("a """ & txtFile.Text & ".7z"" """ & txtFile.Text & """")
    End Sub

    ''' <summary>
    ''' Extracts the archive into the folder that holds it.
    ''' </summary>
    Private Sub btnExtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtract.Click
        Run("x """ & txtFile.Text & """ -o""" & IO.Path.GetDirectoryName(txtFile.Text) & """")
    End Sub

    Private Sub Run(ByVal arguments As String)
        Try
            Process.Start(IO.Path.Combine(Application.StartupPath, "7zip.exe"), arguments)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

''' <summary>
''' Runs the 7zip.exe that stands beside the program on the chosen file.
''' </summary>
Public Class _7Zip

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ofd As New OpenFileDialog
        If ofd.ShowDialog = DialogResult.OK Then
            TextBox1.Text = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' Adds the file to an archive beside it, named after it with .7z added.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Run("a """ & TextBox1.Text & ".7z"" """ & TextBox1.Text & """")
    End Sub

    ''' <summary>
    ''' Extracts the archive into the folder that holds it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Run("x """ & TextBox1.Text & """ -o""" & IO.Path.GetDirectoryName(TextBox1.Text) & """")
    End Sub

    Private Sub Run(ByVal arguments As String)
        Try
            Process.Start(IO.Path.Combine(Application.StartupPath, "7zip.exe"), arguments)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

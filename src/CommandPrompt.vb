Public Class CommandPrompt

    ''' <summary>
    ''' Runs the typed command: its first word is the program, the rest its arguments. What the
    ''' program writes is shown under the command.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim parts() As String = TextBox2.Text.Split(New Char() {" "c}, 2)
        TextBox1.AppendText("> " & TextBox2.Text & vbCrLf)
        Try
            Dim info As New ProcessStartInfo(parts(0), If(parts.Length > 1, parts(1), ""))
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using p As Process = Process.Start(info)
                TextBox1.AppendText(p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd())
                p.WaitForExit()
            End Using
        Catch ex As Exception
            TextBox1.AppendText(ex.Message & vbCrLf)
        End Try
        TextBox2.Clear()
    End Sub

End Class

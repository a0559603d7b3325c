Public Class CommandPrompt

    ''' <summary>
    ''' Runs the typed command: its first word is the program, the rest its arguments. What the
    ''' program writes is shown under the command.
    ''' </summary>
    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        Dim parts() As String = txtCommand.Text.Split(New Char() {" "c}, 2)
        txtOutput.AppendText("> " & txtCommand.Text & vbCrLf)
        Try
            Dim info As New ProcessStartInfo(parts(0), If(parts.Length > 1, parts(1), ""))
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using p As Process = Process.Start(info)
                txtOutput.AppendText(p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd())
                p.WaitForExit()
            End Using
        Catch ex As Exception
            txtOutput.AppendText(ex.Message & vbCrLf)
        End Try
        txtCommand.Clear()
    End Sub

End Class

Public Class AppSetts
    ''' <summary>
    ''' The grid edits these settings; each change is applied to the main window at once.
    ''' </summary>
    Private Settings As New ApplicationSettings

    Private Sub AppSetts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Settings.ReadSettings()
        PropertyGrid1.SelectedObject = Settings
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Settings.WriteSettings()
        Me.Close()
    End Sub
End Class

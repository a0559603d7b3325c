Public Class AppInfo

    ''' <summary>
    ''' Shows the program's name, version and folder as My.Application.Info gives them.
    ''' </summary>
    Private Sub AppInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Name: " & My.Application.Info.ProductName
        Label2.Text = "Version: " & My.Application.Info.Version.ToString
        Label3.Text = "Path: " & My.Application.Info.DirectoryPath
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class

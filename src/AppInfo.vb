Public Class AppInfo

    ''' <summary>
    ''' Shows the program's name, version and folder as My.Application.Info gives them.
    ''' </summary>
    Private Sub AppInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblName.Text = "Name: " & My.Application.Info.ProductName
        lblVersion.Text = "Version: " & My.Application.Info.Version.ToString
        lblPath.Text = "Path: " & My.Application.Info.DirectoryPath
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' The about box: the program's name and version.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString()
    End Sub

End Class

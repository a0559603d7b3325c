''' <summary>
''' Shows temp.pdf, the PDF beside the program.
''' </summary>
Public Class ETPDF

    Private Sub ETPDF_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(Application.StartupPath & "\temp.pdf")
    End Sub

End Class

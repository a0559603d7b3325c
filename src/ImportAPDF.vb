''' <summary>
''' Imports a chosen PDF as temp.pdf beside the program and shows it in the PDF viewer.
''' </summary>
Public Class ImportAPDF

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim FileDialog As New OpenFileDialog
        FileDialog.Filter = "PDF Files (*.pdf)|*.pdf"
        If FileDialog.ShowDialog() = DialogResult.OK Then
            My.Computer.FileSystem.CopyFile(FileDialog.FileName, Application.StartupPath & "\temp.pdf", True)
            ETPDF.Show()
            Me.Close()
        End If
    End Sub

End Class

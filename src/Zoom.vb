''' <summary>
''' Sets the zoom of the editor in the selected tab, in percent.
''' </summary>
Public Class Zoom

    Private Sub Zoom_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ComboBox1.Text = CStr(CType(Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ZoomFactor * 100)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CType(Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ZoomFactor = CSng(ComboBox1.Text) / 100
    End Sub

End Class

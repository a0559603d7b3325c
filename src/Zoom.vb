''' <summary>
''' Sets the zoom of the editor in the selected tab, in percent.
''' </summary>
Public Class Zoom

    Private Sub Zoom_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ComboBox1.Text = CStr(CType(Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ZoomFactor * 100)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A value that is not a number is refused and the window stays open; OK closes it only here.
        If Not IsNumeric(ComboBox1.Text) Then
            MsgBox("Type a number, or choose one from the list.", MsgBoxStyle.Exclamation, Text)
            Return
        End If
        CType(Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ZoomFactor = CSng(ComboBox1.Text) / 100
        DialogResult = DialogResult.OK
    End Sub

End Class

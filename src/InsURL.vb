''' <summary>
''' Inserts the typed web address at the caret of the selected tab's editor.
''' </summary>
Public Class InsURL

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = TextBox1.Text
    End Sub

End Class

Public Class UnicodeChar

    ''' <summary>
    ''' Inserts the character with the typed hexadecimal code (for example 263A) at the caret of
    ''' the selected tab's editor.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = Char.ConvertFromUtf32(Convert.ToInt32(TextBox1.Text, 16))
    End Sub

End Class

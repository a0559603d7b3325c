Public Class Encro

    ''' <summary>
    ''' Encrypts the selected tab's text with the key (its first four characters count).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim box As RichTextBoxPrintCtrl = CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl)
        box.Text = New ClsCrypt().EncryptByPassword(TextBox1.Text, box.Text)
    End Sub

    ''' <summary>
    ''' Decrypts the selected tab's text with the same key.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim box As RichTextBoxPrintCtrl = CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl)
        box.Text = New ClsCrypt().DecryptByPassword(TextBox1.Text, box.Text)
    End Sub

End Class

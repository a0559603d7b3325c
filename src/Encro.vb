Public Class Encro

    ''' <summary>
    ''' Encrypts the selected tab's text with the key (its first four characters count).
    ''' </summary>
    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        Dim box As RichTextBoxPrintCtrl = CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl)
        box.Text = New ClsCrypt().EncryptByPassword(txtKey.Text, box.Text)
    End Sub

    ''' <summary>
    ''' Decrypts the selected tab's text with the same key.
    ''' </summary>
    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        Dim box As RichTextBoxPrintCtrl = CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl)
        box.Text = New ClsCrypt().DecryptByPassword(txtKey.Text, box.Text)
    End Sub

End Class

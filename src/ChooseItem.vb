Public Class ChooseItem

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ShowDialog blocks until the lock dialog closes, so this chooser stays open behind it and
        ' closes only afterwards.
        FolderLock.ShowDialog()
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        FileLock.ShowDialog()
        Close()
    End Sub

    Private Sub ChooseItem_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Notepad.LanguageItem2.Checked = True Then
            Text = "Šta želite zaštititi lozinkom?"
            ' The ampersand marks the following letter as the Alt access key and is not shown.
            Button1.Text = "Fasc&ikla"
            Button2.Text = "&Datoteku"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Text = "¿Qué quieres proteger por contraseña?"
            Button1.Text = "Car&peta"
            Button2.Text = "A&rchivo"
        ElseIf Notepad.LanguageItem1.Checked = True Then
            Text = "What do you want to lock with a password?"
            Button1.Text = "Fol&der"
            Button2.Text = "Fil&e"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Text = "Šta želite zaštititi lozinkom?"
            Button1.Text = "Folder"
            Button2.Text = "Datoteka"
        End If
    End Sub

End Class

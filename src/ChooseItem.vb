''' <summary>
''' Asks whether to lock a folder or a file with a password, opens the FolderLock or FileLock form
''' modally, then closes itself; on load, its caption and labels follow the language item checked on
''' Notepad.
''' </summary>
Public Class ChooseItem

    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        ' ShowDialog blocks until the lock form is dismissed, so this chooser closes only
        ' afterwards.
        FolderLock.ShowDialog()
        Close()
    End Sub

    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFile.Click
        FileLock.ShowDialog()
        Close()
    End Sub

    Private Sub ChooseItem_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Notepad.LanguageItem2.Checked = True Then
            Text = "Šta želite zaštititi lozinkom?"
            ' The ampersand marks the Alt access-key letter; the item 4 labels have none.
            btnFolder.Text = "Fasc&ikla"
            btnFile.Text = "&Datoteku"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Text = "¿Qué quieres proteger por contraseña?"
            btnFolder.Text = "Car&peta"
            btnFile.Text = "A&rchivo"
        ElseIf Notepad.LanguageItem1.Checked = True Then
            Text = "What do you want to lock with a password?"
            btnFolder.Text = "Fol&der"
            btnFile.Text = "Fil&e"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Text = "Šta želite zaštititi lozinkom?"
            btnFolder.Text = "Folder"
            btnFile.Text = "Datoteka"
        End If
    End Sub

End Class

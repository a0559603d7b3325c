' Lets the user pick one file, then delete it, move it into another folder, or open the CopyTo and
' ChooseItem forms. Browse stores the chosen full path and bare file name in the shared appDoc
' object and fills txtFile, whose TextChanged handler turns the action buttons on. Moving takes
' three clicks: MoveTo enlarges the form to reveal the target row, BrowseTarget builds the target
' path, and btnMoveOK runs MoveFile. CancelMove collapses the form again. On load the form starts
' collapsed and takes its captions from the language items checked on Notepad.
Imports System.IO

''' <summary>
''' Delete and move act on the path shown in txtFile, and the move target is built from
''' appDoc.FileName, so both depend on a prior Browse.
''' </summary>
Public Class ManageFiles

    Private Sub Browse(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            ' Each click replaces appDoc.OpenDialog with a new dialog and clears its FileName, so
            ' the dialog opens with no name filled in.
            appDoc.OpenDialog = New OpenFileDialog
            appDoc.OpenDialog.FileName = ""
            appDoc.OpenDialog.Filter = "All Files (*.*)|*.*|" & "Text Files (*.txt)|*.txt"
            ' On Cancel nothing is assigned, so txtFile, appDoc.FilePath and appDoc.FileName keep
            ' the previous selection.
            If appDoc.OpenDialog.ShowDialog = DialogResult.OK Then
                appDoc.FilePath = appDoc.OpenDialog.FileName
                ' FilePath keeps the full path, while SafeFileName keeps only the name part, which
                ' BrowseTarget later appends to a folder; for C:\Docs\a.txt it is a.txt.
                appDoc.FileName = appDoc.OpenDialog.SafeFileName
                ' Assigning txtFile raises TextChanged, which is what enables the copy, delete and
                ' move buttons.
                txtFile.Text = appDoc.FilePath
                ' For C:\Docs\a.txt the label shows "Location: C:\Docs".
                lblLocation.Text = "Location: " & Path.GetDirectoryName(appDoc.OpenDialog.FileName)
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Existence is checked before asking for confirmation, so a missing file never reaches the
    ''' Yes/No prompt.
    ''' </summary>
    Private Sub DeleteFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If My.Computer.FileSystem.FileExists(txtFile.Text) Then
            Dim dr As MsgBoxResult = MsgBox("Are you sure you want to delete this file?", MsgBoxStyle.YesNo, "Warning!")
            If dr = MsgBoxResult.No Then
                Exit Sub
            ElseIf dr = MsgBoxResult.Yes Then
                Try
                    ' Errors such as denied access are caught and shown. txtFile still holds the
                    ' path afterwards, so deleting again reports File not found.
                    File.Delete(txtFile.Text)
                    MsgBox("File was successfully deleted.", MsgBoxStyle.Information, "Success!")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Failure!")
                End Try
            End If
        Else
            MsgBox("File not found.", MsgBoxStyle.Exclamation, "Failure!")
        End If
    End Sub

    Private Sub CopyFileTo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyTo.Click
        ' Copying is left entirely to the CopyTo form, which is shown modally, so this form waits
        ' until it closes.
        CopyTo.ShowDialog()
    End Sub

    ''' <summary>
    ''' txtFile is read-only and only Browse writes it, so copy, delete and move stay disabled
    ''' until a file has been chosen.
    ''' </summary>
    Private Sub FileTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
        ' Only the empty string disables the buttons; any other text enables all three.
        If txtFile.Text = "" Then
            btnCopyTo.Enabled = False
            btnDelete.Enabled = False
            btnMoveTo.Enabled = False
        Else
            btnCopyTo.Enabled = True
            btnDelete.Enabled = True
            btnMoveTo.Enabled = True
        End If
    End Sub

    Private Sub MoveTo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveTo.Click
        ' The form grows from 121 to 175 pixels high to show the target row. btnMoveTo is disabled
        ' so the row cannot be opened twice, and CancelMove reverses each of these steps.
        Me.Size = New Point(465, 175)
        txtMoveTarget.Visible = True
        lblMoveTo.Visible = True
        btnBrowseTarget.Visible = True
        btnMoveTo.Enabled = False
        btnCancelMove.Visible = True
        btnMoveOK.Visible = True
    End Sub

    Private Sub CancelMove(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelMove.Click
        ' Restores the same collapsed height that ManageFiles_Load sets.
        Me.Size = New Point(465, 121)
        txtMoveTarget.Visible = False
        lblMoveTo.Visible = False
        btnBrowseTarget.Visible = False
        btnMoveTo.Enabled = True
        btnCancelMove.Visible = False
        btnMoveOK.Visible = False
    End Sub

    Private Sub BrowseTarget(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseTarget.Click
        Try
            appDoc.FolderDialog = New FolderBrowserDialog
            If appDoc.FolderDialog.ShowDialog = DialogResult.OK Then
                ' The target is the chosen folder, a backslash and the browsed file name, so
                ' C:\Backup with a.txt gives C:\Backup\a.txt and the file keeps its name. MoveFile
                ' reads the text box, not MoveTargetPath.
                txtMoveTarget.Text = appDoc.FolderDialog.SelectedPath & "\" & appDoc.FileName
                appDoc.MoveTargetPath = appDoc.FolderDialog.SelectedPath & "\" & appDoc.FileName
            End If
        Catch ex As Exception
            ' Every exception gets this one generic message, and the exception detail is not
            ' shown.
            MsgBox("Something bad has happened.", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub MoveFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveOK.Click
        Try
            ' The True argument lets an existing file of the same name at the target be replaced.
            ' A failure, such as an empty target box, is caught and its message shown.
            My.Computer.FileSystem.MoveFile(txtFile.Text, txtMoveTarget.Text, True)
            MsgBox("File was successfully moved.", MsgBoxStyle.Information, "Success!")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ManageFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form opens collapsed, so the move row stays hidden until MoveTo is clicked.
        Me.Size = New Point(465, 121)

        ' The first checked language item wins, in the order English, German, French, right-to-left; if
        ' none is checked the designer captions stay.
        If Notepad.LanguageItem1.Checked Then
            Me.Text = "Manage Files"
            lblLocation.Text = "Location:"
            lblFile.Text = "Files"
            lblMoveTo.Text = "To:"
            btnMoveOK.Text = "OK"
            btnCancelMove.Text = "Cancel"
            btnMoveTo.Text = "Move to"
            btnCopyTo.Text = "Copy to"
            btnDelete.Text = "Delete"
            btnBrowseTarget.Text = "Browse"
            btnSelectItem.Text = "Folder/File Seletion Continue"
            btnBrowse.Text = "Browse"
        ElseIf Notepad.LanguageItem2.Checked Then
            Me.Text = "Verwalten Sie Ihre Dateien"
            lblLocation.Text = "Standort:"
            lblFile.Text = "Dateien"
            lblMoveTo.Text = "Zu:"
            btnMoveOK.Text = "Okay"
            btnCancelMove.Text = "Stornieren"
            btnMoveTo.Text = "Verschieben nach"
            btnCopyTo.Text = "Kopieren in"
            btnDelete.Text = "Löschen"
            btnBrowseTarget.Text = "Durchsuchen"
            btnSelectItem.Text = "Ordner / Datei Seletion Weitermachen"
            btnBrowse.Text = "Durchsuchen"
        ElseIf Notepad.LanguageItem3.Checked Then
            Me.Text = "Gérer les fichiers"
            lblLocation.Text = "Emplacement:"
            lblFile.Text = "Fichiers"
            lblMoveTo.Text = "Pour:"
            btnMoveOK.Text = "D'accord"
            btnCancelMove.Text = "Annuler"
            btnMoveTo.Text = "Déplacer à"
            btnCopyTo.Text = "copier à"
            btnDelete.Text = "supprimer"
            btnBrowseTarget.Text = "Sélectionner"
            btnSelectItem.Text = "Dossier / Fichier Seletion Continuer"
            btnBrowse.Text = "Sélectionner"
        ElseIf Notepad.LanguageItem4.Checked Then
            Me.Text = "إدارة الملفات"
            lblLocation.Text = "موقع:"
            lblFile.Text = "ملفات"
            lblMoveTo.Text = ":به"
            btnMoveOK.Text = "شحذ"
            btnCancelMove.Text = "إلغاء"
            btnMoveTo.Text = "نسخ إلى"
            btnCopyTo.Text = "إلى نسخ"
            btnDelete.Text = "حذف"
            btnBrowseTarget.Text = "تصفح"
            btnSelectItem.Text = "دليل/الملف تحديد متابعة كوي"
            btnBrowse.Text = "تصفح"
        End If
    End Sub

    Private Sub SelectItem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectItem.Click
        ' Shown modally, so this form waits until ChooseItem closes.
        ChooseItem.ShowDialog()
    End Sub
End Class

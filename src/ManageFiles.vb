Imports System.IO

''' <summary>
''' Delete and move act on the path shown in TextBox1, and the move target is built from
''' appDoc.FileName, so both depend on a prior Browse.
''' </summary>
Public Class ManageFiles

    Private Sub Browse(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            appDoc.odf = New OpenFileDialog
            appDoc.odf.FileName = ""
            appDoc.odf.Filter = "All Files (*.*)|*.*|" & "Text Files (*.txt)|*.txt"
            If appDoc.odf.ShowDialog = DialogResult.OK Then
                ' FilePath keeps the full path; FileName keeps only the name part, which is reused
                ' later to build the move target.
                appDoc.FilePath = appDoc.odf.FileName.ToString
                appDoc.FileName = appDoc.odf.SafeFileName.ToString
                TextBox1.Text = appDoc.FilePath
                Label1.Text = "Location: " & Path.GetDirectoryName(appDoc.odf.FileName)
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Existence is checked before asking, so a missing path reports failure without a
        ' confirmation prompt.
        If My.Computer.FileSystem.FileExists(TextBox1.Text) Then
            Dim dr As MsgBoxResult = MsgBox("Are you sure you want to delete this file?", MsgBoxStyle.YesNo, "Warning!")
            If dr = MsgBoxResult.No Then
                Exit Sub
            ElseIf dr = MsgBoxResult.Yes Then
                Dim str As String
                str = TextBox1.Text
                Try
                    File.Delete(str)
                    MsgBox("File was successfully deleted.", MsgBoxStyle.Information, "Success!")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Failure!")
                End Try
            End If
        Else
            MsgBox("File not found.", MsgBoxStyle.Exclamation, "Failure!")
        End If
    End Sub

    Private Sub CopyFileTo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CopyTo.ShowDialog()
    End Sub

    ''' <summary>
    ''' TextBox1 is read-only and only Browse writes it, so copy, delete and move stay disabled
    ''' until a file has been chosen.
    ''' </summary>
    Private Sub FileTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Then
            Button1.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
        Else
            Button1.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
        End If
    End Sub

    Private Sub MoveTo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' 175 matches the designer MaximumSize and uncovers the move row; 121 matches MinimumSize
        ' and hides it again.
        Me.Size = New Point(465, 175)
        TextBox2.Visible = True
        Label3.Visible = True
        Button5.Visible = True
        Button4.Enabled = False
        Button6.Visible = True
        Button7.Visible = True
    End Sub

    Private Sub Cancel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Size = New Point(465, 121)
        TextBox2.Visible = False
        Label3.Visible = False
        Button5.Visible = False
        Button4.Enabled = True
        Button6.Visible = False
        Button7.Visible = False
    End Sub

    Private Sub Browse1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            appDoc.odd = New FolderBrowserDialog
            If appDoc.odd.ShowDialog = DialogResult.OK Then
                ' The file keeps its name in the new folder, for example folder C:\Out and file
                ' a.txt give C:\Out\a.txt.
                TextBox2.Text = appDoc.odd.SelectedPath.ToString & "\" & appDoc.FileName
                appDoc.MoveFPath = appDoc.odd.SelectedPath.ToString & "\" & appDoc.FileName
            End If
        Catch ex As Exception
            MsgBox("Something bad has happened.", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub MoveFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            ' The True argument overwrites any file already at the target path.
            My.Computer.FileSystem.MoveFile(TextBox1.Text, TextBox2.Text, True)
            MsgBox("File was successfully moved.", MsgBoxStyle.Information, "Success!")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The window opens at the compact height with the move row hidden.
    ''' </summary>
    Private Sub Form5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Size = New Point(465, 121)

        ' The first checked language item wins, in the order English, German, French, RTLayout; if
        ' none is checked the designer captions stay.
        If Notepad.LanguageItem1.Checked Then
            Me.Text = "Manage Files"
            Label1.Text = "Location:"
            Label2.Text = "Files"
            Label3.Text = "To:"
            Button7.Text = "OK"
            Button6.Text = "Cancel"
            Button4.Text = "Move to"
            Button1.Text = "Copy to"
            Button3.Text = "Delete"
            Button5.Text = "Browse"
            Button8.Text = "Folder/File Seletion Continue"
            Button2.Text = "Browse"
        ElseIf Notepad.LanguageItem2.Checked Then
            Me.Text = "Verwalten Sie Ihre Dateien"
            Label1.Text = "Standort:"
            Label2.Text = "Dateien"
            Label3.Text = "Zu:"
            Button7.Text = "Okay"
            Button6.Text = "Stornieren"
            Button4.Text = "Verschieben nach"
            Button1.Text = "Kopieren in"
            Button3.Text = "Löschen"
            Button5.Text = "Durchsuchen"
            Button8.Text = "Ordner / Datei Seletion Weitermachen"
            Button2.Text = "Durchsuchen"
        ElseIf Notepad.LanguageItem3.Checked Then
            Me.Text = "Gérer les fichiers"
            Label1.Text = "Emplacement:"
            Label2.Text = "Fichiers"
            Label3.Text = "Pour:"
            Button7.Text = "D'accord"
            Button6.Text = "Annuler"
            Button4.Text = "Déplacer à"
            Button1.Text = "copier à"
            Button3.Text = "supprimer"
            Button5.Text = "Sélectionner"
            Button8.Text = "Dossier / Fichier Seletion Continuer"
            Button2.Text = "Sélectionner"
        ElseIf Notepad.LanguageItem4.Checked Then
            Me.Text = "إدارة الملفات"
            Label1.Text = "موقع:"
            Label2.Text = "ملفات"
            Label3.Text = ":به"
            Button7.Text = "شحذ"
            Button6.Text = "إلغاء"
            Button4.Text = "نسخ إلى"
            Button1.Text = "إلى نسخ"
            Button3.Text = "حذف"
            Button5.Text = "تصفح"
            Button8.Text = "دليل/الملف تحديد متابعة كوي"
            Button2.Text = "تصفح"
        End If
    End Sub

    Private Sub SelectItem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ChooseItem.ShowDialog()
    End Sub
End Class

Imports System.Security
Imports System.Security.AccessControl
Imports System.IO
Imports System.Environment
Public Class FileLock
    Private filee As String
    Private filName As String
    ''' <summary>
    ''' Cancelling leaves the previous path and button states untouched. Setting TextBox1 raises
    ''' TextChanged, which enables both access buttons.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim ofd As New OpenFileDialog
            ofd.FileName = ""
            ofd.Filter = "Alle bestanden (*.*)|*.*"
            If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                filee = ofd.FileName.ToString
                filName = ofd.SafeFileName.ToString
                TextBox1.Text = filee
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The file's current access list is read, extended and written back whole, so its
            ' existing entries stay in place.
            Dim FsS As FileSystemSecurity = File.GetAccessControl(TextBox1.Text)
            ' An explicit deny entry for the current user name takes precedence over any allow
            ' entries that user holds.
            fss.AddAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
            File.SetAccessControl(TextBox1.Text, fss)
            MsgBox("Bestanden toegang is nu geweigerd", MsgBoxStyle.Information, "Resultaat")
            Button2.Enabled = False
            Button3.Enabled = True
        Catch ex As Exception
            ' On failure both buttons stay enabled so either action can be retried.
            MessageBox.Show(ex.Message)
            Button2.Enabled = True
            Button3.Enabled = True
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim FsS As FileSystemSecurity = File.GetAccessControl(TextBox1.Text)
            ' Only an entry matching this user, right and deny type is removed, which is the one
            ' Button2 adds.
            fss.RemoveAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
            File.SetAccessControl(TextBox1.Text, fss)
            MsgBox("Bestanden toegang is nu weer toegestaan", MsgBoxStyle.Information, "Resultaat")
            Button3.Enabled = False
            Button2.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Button3.Enabled = True
            Button2.Enabled = True
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' In Visual Basic a string compared to Nothing also matches an empty string, so an empty
        ' path disables both buttons.
        If TextBox1.Text = Nothing Then
            Button2.Enabled = False
            Button3.Enabled = False
        Else
            Button2.Enabled = True
            Button3.Enabled = True
        End If
    End Sub

    Private Sub FileLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first checked language item wins. With none checked, the designer captions stay.
        If Notepad.LanguageItem1.Checked = True Then
            Me.Text = "Vergrendel een bestand"
            Label1.Text = "Pad: "
            Button1.Text = "Bladeren"
            Button2.Text = "Acces Weigeren"
            Button3.Text = "Acces Aloƫt"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.Text = "Verrigele en Datei"
            Label1.Text = "Weg: "
            Button1.Text = "Duersuch"
            Button2.Text = "Zougriff verwehre"
            Button3.Text = "Zougriff erlaube"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.Text = "φ?_ο½¹ Ο»Ķ½ο?£έΊ"
            Label1.Text = "μ·?έΊ£║"
            Button1.Text = "??°"
            Button2.Text = "ľάw?άΊ"
            Button3.Text = "α½³u?ο·±"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.Text = "Vergrendel een bestand"
            Label1.Text = "Pad: "
            Button1.Text = "Bladeren"
            Button2.Text = "Acces Weigeren"
            Button3.Text = "Acces Aloƫt"
        End If
    End Sub
End Class

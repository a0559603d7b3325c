' Lets the user pick a file, then deny or restore full control over it for the current user by
' adding or removing one entry in the file's access control list. Browsing fills txtPath, and its
' TextChanged handler enables or disables the two access buttons. Both access handlers read the
' path from txtPath at click time, so a path typed by hand is used the same way as one picked in
' the dialog. On load, the captions are chosen from the language items of Notepad.
Imports System.Security
Imports System.Security.AccessControl
Imports System.IO
Imports System.Environment
Public Class FileLock
    ''' <summary>
    ''' filePath and fileName are written only by btnBrowse_Click; the access handlers take the path
    ''' from txtPath instead.
    ''' </summary>
    Private filePath As String
    Private fileName As String
    ''' <summary>
    ''' Cancelling leaves the previous path and button states untouched. Setting txtPath raises
    ''' TextChanged, which enables both access buttons.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            Dim ofd As New OpenFileDialog
            ' Clearing FileName opens the dialog with an empty name box rather than a leftover
            ' one.
            ofd.FileName = ""
            ofd.Filter = "Alle bestanden (*.*)|*.*"
            If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                filePath = ofd.FileName
                fileName = ofd.SafeFileName
                txtPath.Text = filePath
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
        Try
            ' Reads the file's current ACL, appends a deny FullControl rule for
            ' Environment.UserName, and writes the ACL back. In Windows ACLs deny entries are
            ' evaluated before allow entries, so this blocks the user even where another rule
            ' grants access.
            Dim security As FileSystemSecurity = File.GetAccessControl(txtPath.Text)
            security.AddAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
            File.SetAccessControl(txtPath.Text, security)
            MsgBox("Bestanden toegang is nu geweigerd", MsgBoxStyle.Information, "Resultaat")
            btnLock.Enabled = False
            btnUnlock.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On any failure both buttons are re-enabled so either action can be retried.
            btnLock.Enabled = True
            btnUnlock.Enabled = True
        End Try
    End Sub

    Private Sub btnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlock.Click
        Try
            Dim security As FileSystemSecurity = File.GetAccessControl(txtPath.Text)
            ' Only an entry matching this user, right and deny type is removed, which is the one
            ' btnLock adds.
            security.RemoveAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
            ' The removal is made on an in-memory security object and takes effect only when it is
            ' written back here.
            File.SetAccessControl(txtPath.Text, security)
            MsgBox("Bestanden toegang is nu weer toegestaan", MsgBoxStyle.Information, "Resultaat")
            btnUnlock.Enabled = False
            btnLock.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            btnUnlock.Enabled = True
            btnLock.Enabled = True
        End Try
    End Sub

    Private Sub txtPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPath.TextChanged
        ' In VB, comparing a String to Nothing with = is also true for an empty string, so
        ' clearing the box disables both buttons.
        If txtPath.Text = Nothing Then
            btnLock.Enabled = False
            btnUnlock.Enabled = False
        Else
            btnLock.Enabled = True
            btnUnlock.Enabled = True
        End If
    End Sub

    Private Sub FileLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first checked item, tested in order 1 to 4, picks the captions. If none is checked,
        ' the designer's captions stay.
        If Notepad.LanguageItem1.Checked = True Then
            Me.Text = "Vergrendel een bestand"
            lblPath.Text = "Pad: "
            btnBrowse.Text = "Bladeren"
            btnLock.Text = "Acces Weigeren"
            btnUnlock.Text = "Acces Aloƫt"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.Text = "Verrigele en Datei"
            lblPath.Text = "Weg: "
            btnBrowse.Text = "Duersuch"
            btnLock.Text = "Zougriff verwehre"
            btnUnlock.Text = "Zougriff erlaube"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.Text = "φ?_ο½¹ Ο»Ķ½ο?£έΊ"
            lblPath.Text = "μ·?έΊ£║"
            btnBrowse.Text = "??°"
            btnLock.Text = "ľάw?άΊ"
            btnUnlock.Text = "α½³u?ο·±"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.Text = "Vergrendel een bestand"
            lblPath.Text = "Pad: "
            btnBrowse.Text = "Bladeren"
            btnLock.Text = "Acces Weigeren"
            btnUnlock.Text = "Acces Aloƫt"
        End If
    End Sub
End Class

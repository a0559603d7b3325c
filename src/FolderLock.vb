' Lets the user choose a folder path and add or remove a Deny FullControl access rule for the
' current Windows user name on it. The path lives only in txtFolder, which browsing fills and both
' lock handlers read. Button enabled states follow the text box content and the outcome of the
' last lock or unlock. On load, captions come from whichever language item on the Notepad form is
' checked.
Option Explicit On
Imports System.IO
Imports System.Security.AccessControl

Public Class FolderLock

  Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
    With FolderBrowserDialog1
      If .ShowDialog() = Windows.Forms.DialogResult.OK Then
        txtFolder.Text = .SelectedPath
      End If
    End With
  End Sub

  Private Sub btnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLock.Click
    Try
      ' Reads the path's current access rules into a local copy; the Deny rule added below takes
      ' effect only once SetAccessControl writes that copy back.
      Dim security As FileSystemSecurity = System.IO.File.GetAccessControl(txtFolder.Text)
      ' btnUnlock removes this exact rule, so the user name, rights and Deny type must stay the same
      ' in both handlers.
      security.AddAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
      System.IO.File.SetAccessControl(txtFolder.Text, security)
      MsgBox("The Folder has been locked", MsgBoxStyle.Information, "Vikon")
      btnLock.Enabled = False
      btnUnlock.Enabled = True
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      ' Any failure leaves both buttons enabled so either action can be retried.
      btnLock.Enabled = True
      btnUnlock.Enabled = True
    End Try
  End Sub

  Private Sub btnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnlock.Click
    Try
      Dim security As FileSystemSecurity = System.IO.File.GetAccessControl(txtFolder.Text)
      security.RemoveAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
      System.IO.File.SetAccessControl(txtFolder.Text, security)
      MsgBox("The Folder has been Unlocked", MsgBoxStyle.Information, "Vikon")
      btnUnlock.Enabled = False
      btnLock.Enabled = True
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      btnUnlock.Enabled = True
      btnLock.Enabled = True
    End Try
  End Sub

  Private Sub txtFolder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFolder.TextChanged
    ' Empty text disables both actions; any other text enables both, even if it is not an existing
    ' folder, so bad paths surface through the handlers' message boxes.
    If txtFolder.Text = vbNullString Then
      btnLock.Enabled = False
      btnUnlock.Enabled = False
    Else
      btnLock.Enabled = True
      btnUnlock.Enabled = True
    End If
  End Sub

  Private Sub FolderLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Items are tested in order and the first checked one wins; if none is checked, the designer
    ' captions stay.
    If Notepad.LanguageItem1.Checked Then
      Me.Text = "folderlockhdr"
      lblFolder.Text = "folderlockfolder"
      btnBrowse.Text = "folderlockbrow"
      btnLock.Text = "folderlocklck"
      btnUnlock.Text = "folderlockunlock"
    ElseIf Notepad.LanguageItem2.Checked Then
      Me.Text = "comonhdr"
      lblFolder.Text = "comonfolder"
      btnBrowse.Text = "comonbrow"
      btnLock.Text = "comonlock"
      btnUnlock.Text = "comonunlock"
    ElseIf Notepad.LanguageItem3.Checked Then
      Me.Text = "asphdr"
      lblFolder.Text = "aspfolder"
      btnBrowse.Text = "aspbrow"
      btnLock.Text = "asplock"
      btnUnlock.Text = "aspunlock"
    ElseIf Notepad.LanguageItem4.Checked Then
      Me.Text = "cpphdr"
      lblFolder.Text = "cppfolder"
      btnBrowse.Text = "cppbrow"
      btnLock.Text = "cpplock"
      btnUnlock.Text = "cppunlock"
    End If
  End Sub

End Class

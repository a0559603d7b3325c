Option Explicit On
Imports System.IO
Imports System.Security.AccessControl

Public Class FolderLock

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    With FolderBrowserDialog1
      ' Cancelling keeps the previous path, and the read-only box is only filled from here.
      If .ShowDialog() = Windows.Forms.DialogResult.OK Then
        TextBox1.Text = .SelectedPath
      End If
    End With
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Try
      Dim DirInfo As FileSystemSecurity = System.IO.File.GetAccessControl(TextBox1.Text)
      ' Button3 removes this exact rule, so the user name, rights and Deny type must stay the same
      ' in both handlers.
      DirInfo.AddAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
      ' The edited rules only take effect once written back to the path.
      System.IO.File.SetAccessControl(TextBox1.Text, DirInfo)
      MsgBox("The Folder has been locked", MsgBoxStyle.Information, "Vikon")
      Button2.Enabled = False
      Button3.Enabled = True
    Catch ex As Exception
      ' After a failure both buttons are enabled so either action can be retried.
      MessageBox.Show(ex.Message)
      Button2.Enabled = True
      Button3.Enabled = True
    End Try
  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    Try
      Dim DirInfo As FileSystemSecurity = System.IO.File.GetAccessControl(TextBox1.Text)
      DirInfo.RemoveAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
      System.IO.File.SetAccessControl(TextBox1.Text, DirInfo)
      MsgBox("The Folder has been Unlocked", MsgBoxStyle.Information, "Vikon")
      Button3.Enabled = False
      Button2.Enabled = True
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      Button3.Enabled = True
      Button2.Enabled = True
    End Try
  End Sub

  Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
    ' Any non-empty path enables both buttons, so the form does not track whether the folder is
    ' locked.
    If TextBox1.Text = vbNullString Then
      Button2.Enabled = False
      Button3.Enabled = False
    Else
      Button2.Enabled = True
      Button3.Enabled = True
    End If
  End Sub

  Private Sub FolderLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The first checked mode wins; with none checked the default captions stay.
    If Notepad.LanguageItem1.Checked Then
      Me.Text = "folderlockhdr"
      Label1.Text = "folderlockfolder"
      Button1.Text = "folderlockbrow"
      Button2.Text = "folderlocklck"
      Button3.Text = "folderlockunlock"
    ElseIf Notepad.LanguageItem2.Checked Then
      Me.Text = "comonhdr"
      Label1.Text = "comonfolder"
      Button1.Text = "comonbrow"
      Button2.Text = "comonlock"
      Button3.Text = "comonunlock"
    ElseIf Notepad.LanguageItem3.Checked Then
      Me.Text = "asphdr"
      Label1.Text = "aspfolder"
      Button1.Text = "aspbrow"
      Button2.Text = "asplock"
      Button3.Text = "aspunlock"
    ElseIf Notepad.LanguageItem4.Checked Then
      Me.Text = "cpphdr"
      Label1.Text = "cppfolder"
      Button1.Text = "cppbrow"
      Button2.Text = "cpplock"
      Button3.Text = "cppunlock"
    End If
  End Sub

End Class

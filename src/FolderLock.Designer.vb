<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FolderLock
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.txtFolder = New System.Windows.Forms.TextBox
    Me.lblFolder = New System.Windows.Forms.Label
    Me.btnBrowse = New System.Windows.Forms.Button
    Me.btnLock = New System.Windows.Forms.Button
    Me.btnUnlock = New System.Windows.Forms.Button
    Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
    Me.SuspendLayout()
    '
    'txtFolder
    '
    Me.txtFolder.BackColor = System.Drawing.Color.White
    Me.txtFolder.Location = New System.Drawing.Point(12, 25)
    Me.txtFolder.Name = "txtFolder"
    Me.txtFolder.ReadOnly = True
    Me.txtFolder.Size = New System.Drawing.Size(291, 20)
    Me.txtFolder.TabIndex = 0
    '
    'lblFolder
    '
    Me.lblFolder.AutoSize = True
    Me.lblFolder.BackColor = System.Drawing.Color.Transparent
    Me.lblFolder.Location = New System.Drawing.Point(9, 9)
    Me.lblFolder.Name = "lblFolder"
    Me.lblFolder.Size = New System.Drawing.Size(33, 13)
    Me.lblFolder.TabIndex = 1
    Me.lblFolder.Text = "Folder"
    '
    'btnBrowse
    '
    Me.btnBrowse.Location = New System.Drawing.Point(228, 51)
    Me.btnBrowse.Name = "btnBrowse"
    Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
    Me.btnBrowse.TabIndex = 2
    Me.btnBrowse.Text = "Browse"
    Me.btnBrowse.UseVisualStyleBackColor = True
    '
    'btnLock
    '
    Me.btnLock.Enabled = False
    Me.btnLock.Location = New System.Drawing.Point(12, 51)
    Me.btnLock.Name = "btnLock"
    Me.btnLock.Size = New System.Drawing.Size(75, 23)
    Me.btnLock.TabIndex = 3
    Me.btnLock.Text = "Lock Folder"
    Me.btnLock.UseVisualStyleBackColor = True
    '
    'btnUnlock
    '
    Me.btnUnlock.Enabled = False
    Me.btnUnlock.Location = New System.Drawing.Point(93, 51)
    Me.btnUnlock.Name = "btnUnlock"
    Me.btnUnlock.Size = New System.Drawing.Size(75, 23)
    Me.btnUnlock.TabIndex = 4
    Me.btnUnlock.Text = "Unlock Folder"
    Me.btnUnlock.UseVisualStyleBackColor = True
    '
    'FolderLock
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(315, 86)
    Me.Controls.Add(Me.btnUnlock)
    Me.Controls.Add(Me.btnLock)
    Me.Controls.Add(Me.btnBrowse)
    Me.Controls.Add(Me.lblFolder)
    Me.Controls.Add(Me.txtFolder)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FolderLock"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Folder Lock"
    Me.TopMost = True
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents txtFolder As System.Windows.Forms.TextBox
  Friend WithEvents lblFolder As System.Windows.Forms.Label
  Friend WithEvents btnBrowse As System.Windows.Forms.Button
  Friend WithEvents btnLock As System.Windows.Forms.Button
  Friend WithEvents btnUnlock As System.Windows.Forms.Button
  Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppendFile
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
        Me.grpFileText = New System.Windows.Forms.GroupBox
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.grpPosition = New System.Windows.Forms.GroupBox
        Me.rdBtnEnd = New System.Windows.Forms.RadioButton
        Me.rdBtnBeginning = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.grpFileText.SuspendLayout()
        Me.grpPosition.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFileText
        '
        Me.grpFileText.Controls.Add(Me.txtFile)
        Me.grpFileText.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFileText.Location = New System.Drawing.Point(8, 11)
        Me.grpFileText.Name = "grpFileText"
        Me.grpFileText.Size = New System.Drawing.Size(320, 162)
        Me.grpFileText.TabIndex = 1
        Me.grpFileText.TabStop = False
        Me.grpFileText.Text = "Destination"
        '
        'txtFile
        '
        Me.txtFile.BackColor = System.Drawing.SystemColors.Control
        Me.txtFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFile.Location = New System.Drawing.Point(8, 19)
        Me.txtFile.Multiline = True
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFile.Size = New System.Drawing.Size(305, 129)
        Me.txtFile.TabIndex = 3
        '
        'grpPosition
        '
        Me.grpPosition.Controls.Add(Me.rdBtnEnd)
        Me.grpPosition.Controls.Add(Me.rdBtnBeginning)
        Me.grpPosition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPosition.Location = New System.Drawing.Point(8, 179)
        Me.grpPosition.Name = "grpPosition"
        Me.grpPosition.Size = New System.Drawing.Size(320, 72)
        Me.grpPosition.TabIndex = 2
        Me.grpPosition.TabStop = False
        Me.grpPosition.Text = "Content Position"
        '
        'rdBtnEnd
        '
        Me.rdBtnEnd.AutoSize = True
        Me.rdBtnEnd.Checked = True
        Me.rdBtnEnd.Location = New System.Drawing.Point(9, 42)
        Me.rdBtnEnd.Name = "rdBtnEnd"
        Me.rdBtnEnd.Size = New System.Drawing.Size(177, 17)
        Me.rdBtnEnd.TabIndex = 8
        Me.rdBtnEnd.TabStop = True
        Me.rdBtnEnd.Text = "Add &to end of the current content"
        Me.rdBtnEnd.UseVisualStyleBackColor = True
        '
        'rdBtnBeginning
        '
        Me.rdBtnBeginning.AutoSize = True
        Me.rdBtnBeginning.Location = New System.Drawing.Point(9, 19)
        Me.rdBtnBeginning.Name = "rdBtnBeginning"
        Me.rdBtnBeginning.Size = New System.Drawing.Size(205, 17)
        Me.rdBtnBeginning.TabIndex = 6
        Me.rdBtnBeginning.Text = "Add &before the current content"
        Me.rdBtnBeginning.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(253, 257)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cance&l"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Enabled = False
        Me.btnAdd.Location = New System.Drawing.Point(8, 257)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(158, 23)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "&Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(172, 257)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 10
        Me.btnOpen.Text = "&Open File"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'AppendFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 293)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grpPosition)
        Me.Controls.Add(Me.grpFileText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppendFile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add File"
        Me.TopMost = True
        Me.grpFileText.ResumeLayout(False)
        Me.grpFileText.PerformLayout()
        Me.grpPosition.ResumeLayout(False)
        Me.grpPosition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFileText As System.Windows.Forms.GroupBox
    Friend WithEvents grpPosition As System.Windows.Forms.GroupBox
    Friend WithEvents rdBtnEnd As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnBeginning As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
End Class

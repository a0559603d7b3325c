<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManageFiles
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
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnCopyTo = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnMoveTo = New System.Windows.Forms.Button()
        Me.txtMoveTarget = New System.Windows.Forms.TextBox()
        Me.lblMoveTo = New System.Windows.Forms.Label()
        Me.btnBrowseTarget = New System.Windows.Forms.Button()
        Me.btnCancelMove = New System.Windows.Forms.Button()
        Me.btnMoveOK = New System.Windows.Forms.Button()
        Me.btnSelectItem = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(12, 9)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(52, 13)
        Me.lblLocation.TabIndex = 0
        Me.lblLocation.Text = "Location:"
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(12, 36)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(27, 13)
        Me.lblFile.TabIndex = 1
        Me.lblFile.Text = "Files"
        '
        'txtFile
        '
        Me.txtFile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.txtFile.BackColor = System.Drawing.Color.White
        Me.txtFile.Location = New System.Drawing.Point(49, 33)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(397, 20)
        Me.txtFile.TabIndex = 2
        '
        'btnCopyTo
        '
        Me.btnCopyTo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCopyTo.Enabled = False
        Me.btnCopyTo.Location = New System.Drawing.Point(49, 115)
        Me.btnCopyTo.Name = "btnCopyTo"
        Me.btnCopyTo.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyTo.TabIndex = 3
        Me.btnCopyTo.Text = "Copy To"
        Me.btnCopyTo.UseVisualStyleBackColor = True
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnBrowse.Location = New System.Drawing.Point(371, 115)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDelete.Enabled = False
        Me.btnDelete.Location = New System.Drawing.Point(130, 115)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnMoveTo
        '
        Me.btnMoveTo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnMoveTo.Enabled = False
        Me.btnMoveTo.Location = New System.Drawing.Point(211, 115)
        Me.btnMoveTo.Name = "btnMoveTo"
        Me.btnMoveTo.Size = New System.Drawing.Size(75, 23)
        Me.btnMoveTo.TabIndex = 6
        Me.btnMoveTo.Text = "Move To"
        Me.btnMoveTo.UseVisualStyleBackColor = True
        '
        'txtMoveTarget
        '
        Me.txtMoveTarget.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.txtMoveTarget.BackColor = System.Drawing.Color.White
        Me.txtMoveTarget.Location = New System.Drawing.Point(49, 59)
        Me.txtMoveTarget.Name = "txtMoveTarget"
        Me.txtMoveTarget.ReadOnly = True
        Me.txtMoveTarget.Size = New System.Drawing.Size(397, 20)
        Me.txtMoveTarget.TabIndex = 7
        Me.txtMoveTarget.Visible = False
        '
        'lblMoveTo
        '
        Me.lblMoveTo.AutoSize = True
        Me.lblMoveTo.Location = New System.Drawing.Point(12, 62)
        Me.lblMoveTo.Name = "lblMoveTo"
        Me.lblMoveTo.Size = New System.Drawing.Size(23, 13)
        Me.lblMoveTo.TabIndex = 8
        Me.lblMoveTo.Text = "To:"
        Me.lblMoveTo.Visible = False
        '
        'btnBrowseTarget
        '
        Me.btnBrowseTarget.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnBrowseTarget.Location = New System.Drawing.Point(371, 85)
        Me.btnBrowseTarget.Name = "btnBrowseTarget"
        Me.btnBrowseTarget.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseTarget.TabIndex = 9
        Me.btnBrowseTarget.Text = "Browse"
        Me.btnBrowseTarget.UseVisualStyleBackColor = True
        Me.btnBrowseTarget.Visible = False
        '
        'btnCancelMove
        '
        Me.btnCancelMove.Location = New System.Drawing.Point(130, 85)
        Me.btnCancelMove.Name = "btnCancelMove"
        Me.btnCancelMove.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelMove.TabIndex = 10
        Me.btnCancelMove.Text = "Cancel"
        Me.btnCancelMove.UseVisualStyleBackColor = True
        Me.btnCancelMove.Visible = False
        '
        'btnMoveOK
        '
        Me.btnMoveOK.Location = New System.Drawing.Point(49, 85)
        Me.btnMoveOK.Name = "btnMoveOK"
        Me.btnMoveOK.Size = New System.Drawing.Size(75, 23)
        Me.btnMoveOK.TabIndex = 11
        Me.btnMoveOK.Text = "OK"
        Me.btnMoveOK.UseVisualStyleBackColor = True
        Me.btnMoveOK.Visible = False
        '
        'btnSelectItem
        '
        Me.btnSelectItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSelectItem.Location = New System.Drawing.Point(290, 115)
        Me.btnSelectItem.Name = "btnSelectItem"
        Me.btnSelectItem.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectItem.TabIndex = 12
        Me.btnSelectItem.Text = "F/D Select"
        Me.btnSelectItem.UseVisualStyleBackColor = True
        '
        'ManageFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 145)
        Me.Controls.Add(Me.btnMoveOK)
        Me.Controls.Add(Me.btnCancelMove)
        Me.Controls.Add(Me.btnBrowseTarget)
        Me.Controls.Add(Me.lblMoveTo)
        Me.Controls.Add(Me.txtMoveTarget)
        Me.Controls.Add(Me.btnMoveTo)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.btnCopyTo)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.btnSelectItem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(465, 175)
        Me.MinimumSize = New System.Drawing.Size(465, 121)
        Me.Name = "ManageFiles"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Files"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents btnCopyTo As System.Windows.Forms.Button
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnMoveTo As System.Windows.Forms.Button
    Friend WithEvents txtMoveTarget As System.Windows.Forms.TextBox
    Friend WithEvents lblMoveTo As System.Windows.Forms.Label
    Friend WithEvents btnBrowseTarget As System.Windows.Forms.Button
    Friend WithEvents btnCancelMove As System.Windows.Forms.Button
    Friend WithEvents btnMoveOK As System.Windows.Forms.Button
    Friend WithEvents btnSelectItem As System.Windows.Forms.Button
End Class

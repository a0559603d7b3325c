<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeDate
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
        Me.chkCloseSelect = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.lstFormats = New System.Windows.Forms.ListBox
        Me.lblFormats = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkCloseSelect
        '
        Me.chkCloseSelect.AutoSize = True
        Me.chkCloseSelect.Checked = My.MySettings.Default.ChkCAS
        Me.chkCloseSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCloseSelect.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ChkCAS", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkCloseSelect.Location = New System.Drawing.Point(178, 195)
        Me.chkCloseSelect.Name = "chkCloseSelect"
        Me.chkCloseSelect.Size = New System.Drawing.Size(125, 17)
        Me.chkCloseSelect.TabIndex = 7
        Me.chkCloseSelect.Text = "Close after selection"
        Me.chkCloseSelect.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(93, 191)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Enabled = False
        Me.btnSelect.Location = New System.Drawing.Point(12, 191)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'lstFormats
        '
        Me.lstFormats.FormattingEnabled = True
        Me.lstFormats.Location = New System.Drawing.Point(12, 25)
        Me.lstFormats.Name = "lstFormats"
        Me.lstFormats.Size = New System.Drawing.Size(326, 160)
        Me.lstFormats.TabIndex = 4
        '
        'lblFormats
        '
        Me.lblFormats.AutoSize = True
        Me.lblFormats.Location = New System.Drawing.Point(9, 9)
        Me.lblFormats.Name = "lblFormats"
        Me.lblFormats.Size = New System.Drawing.Size(94, 13)
        Me.lblFormats.TabIndex = 8
        Me.lblFormats.Text = "Available formats:"
        '
        'TimeDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 227)
        Me.Controls.Add(Me.lblFormats)
        Me.Controls.Add(Me.chkCloseSelect)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.lstFormats)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimeDate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time and Date"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkCloseSelect As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents lstFormats As System.Windows.Forms.ListBox
    Friend WithEvents lblFormats As System.Windows.Forms.Label
End Class

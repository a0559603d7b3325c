<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RulerPreferences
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
        Me.lblScale = New System.Windows.Forms.Label()
        Me.cboScale = New System.Windows.Forms.ComboBox()
        Me.lblMarks = New System.Windows.Forms.Label()
        Me.cboMarks = New System.Windows.Forms.ComboBox()
        Me.chkMouseTracking = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblScale
        '
        Me.lblScale.AutoSize = True
        Me.lblScale.Location = New System.Drawing.Point(9, 15)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.Text = "Scale"
        '
        'cboScale
        '
        Me.cboScale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScale.Location = New System.Drawing.Point(83, 12)
        Me.cboScale.Name = "cboScale"
        Me.cboScale.Size = New System.Drawing.Size(156, 21)
        Me.cboScale.TabIndex = 0
        '
        'lblMarks
        '
        Me.lblMarks.AutoSize = True
        Me.lblMarks.Location = New System.Drawing.Point(9, 42)
        Me.lblMarks.Name = "lblMarks"
        Me.lblMarks.Text = "Marks"
        '
        'cboMarks
        '
        Me.cboMarks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMarks.Location = New System.Drawing.Point(83, 39)
        Me.cboMarks.Name = "cboMarks"
        Me.cboMarks.Size = New System.Drawing.Size(156, 21)
        Me.cboMarks.TabIndex = 1
        '
        'chkMouseTracking
        '
        Me.chkMouseTracking.AutoSize = True
        Me.chkMouseTracking.Location = New System.Drawing.Point(12, 68)
        Me.chkMouseTracking.Name = "chkMouseTracking"
        Me.chkMouseTracking.TabIndex = 2
        Me.chkMouseTracking.Text = "Mouse tracking"
        Me.chkMouseTracking.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(83, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(164, 96)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'RulerPreferences
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(248, 128)
        Me.Controls.Add(Me.lblScale)
        Me.Controls.Add(Me.cboScale)
        Me.Controls.Add(Me.lblMarks)
        Me.Controls.Add(Me.cboMarks)
        Me.Controls.Add(Me.chkMouseTracking)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "RulerPreferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ruler preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblScale As System.Windows.Forms.Label
    Friend WithEvents cboScale As System.Windows.Forms.ComboBox
    Friend WithEvents lblMarks As System.Windows.Forms.Label
    Friend WithEvents cboMarks As System.Windows.Forms.ComboBox
    Friend WithEvents chkMouseTracking As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

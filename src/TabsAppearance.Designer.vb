<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabsAppearance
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
        Me.grpTabs = New System.Windows.Forms.GroupBox()
        Me.rdBtnFlatButtons = New System.Windows.Forms.RadioButton()
        Me.rdBtnButtons = New System.Windows.Forms.RadioButton()
        Me.rdBtnNormal = New System.Windows.Forms.RadioButton()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnDone = New System.Windows.Forms.Button()
        Me.grpToolbar = New System.Windows.Forms.GroupBox()
        Me.rdBtnText = New System.Windows.Forms.RadioButton()
        Me.rdBtnImage = New System.Windows.Forms.RadioButton()
        Me.grpTabs.SuspendLayout()
        Me.grpToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTabs
        '
        Me.grpTabs.Controls.Add(Me.rdBtnFlatButtons)
        Me.grpTabs.Controls.Add(Me.rdBtnButtons)
        Me.grpTabs.Controls.Add(Me.rdBtnNormal)
        Me.grpTabs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpTabs.Location = New System.Drawing.Point(9, 11)
        Me.grpTabs.Name = "grpTabs"
        Me.grpTabs.Size = New System.Drawing.Size(230, 53)
        Me.grpTabs.TabIndex = 0
        Me.grpTabs.TabStop = False
        Me.grpTabs.Text = "Αvancement"
        '
        'rdBtnFlatButtons
        '
        Me.rdBtnFlatButtons.AutoSize = True
        Me.rdBtnFlatButtons.Location = New System.Drawing.Point(140, 21)
        Me.rdBtnFlatButtons.Name = "rdBtnFlatButtons"
        Me.rdBtnFlatButtons.Size = New System.Drawing.Size(83, 17)
        Me.rdBtnFlatButtons.TabIndex = 3
        Me.rdBtnFlatButtons.Text = "Flat buttons"
        Me.rdBtnFlatButtons.UseVisualStyleBackColor = True
        '
        'rdBtnButtons
        '
        Me.rdBtnButtons.AutoSize = True
        Me.rdBtnButtons.Location = New System.Drawing.Point(72, 21)
        Me.rdBtnButtons.Name = "rdBtnButtons"
        Me.rdBtnButtons.Size = New System.Drawing.Size(62, 17)
        Me.rdBtnButtons.TabIndex = 1
        Me.rdBtnButtons.Text = "Buttons"
        Me.rdBtnButtons.UseVisualStyleBackColor = True
        '
        'rdBtnNormal
        '
        Me.rdBtnNormal.AutoSize = True
        Me.rdBtnNormal.Checked = True
        Me.rdBtnNormal.Location = New System.Drawing.Point(8, 21)
        Me.rdBtnNormal.Name = "rdBtnNormal"
        Me.rdBtnNormal.Size = New System.Drawing.Size(58, 17)
        Me.rdBtnNormal.TabIndex = 0
        Me.rdBtnNormal.TabStop = True
        Me.rdBtnNormal.Text = "Normal"
        Me.rdBtnNormal.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(164, 130)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 1
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(83, 130)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 2
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'grpToolbar
        '
        Me.grpToolbar.Controls.Add(Me.rdBtnText)
        Me.grpToolbar.Controls.Add(Me.rdBtnImage)
        Me.grpToolbar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpToolbar.Location = New System.Drawing.Point(9, 70)
        Me.grpToolbar.Name = "grpToolbar"
        Me.grpToolbar.Size = New System.Drawing.Size(230, 53)
        Me.grpToolbar.TabIndex = 3
        Me.grpToolbar.TabStop = False
        Me.grpToolbar.Text = "Toolbox options"
        '
        'rdBtnText
        '
        Me.rdBtnText.AutoSize = True
        Me.rdBtnText.Location = New System.Drawing.Point(72, 21)
        Me.rdBtnText.Name = "rdBtnText"
        Me.rdBtnText.Size = New System.Drawing.Size(47, 17)
        Me.rdBtnText.TabIndex = 1
        Me.rdBtnText.Text = "Text"
        Me.rdBtnText.UseVisualStyleBackColor = True
        '
        'rdBtnImage
        '
        Me.rdBtnImage.AutoSize = True
        Me.rdBtnImage.Checked = True
        Me.rdBtnImage.Location = New System.Drawing.Point(8, 21)
        Me.rdBtnImage.Name = "rdBtnImage"
        Me.rdBtnImage.Size = New System.Drawing.Size(60, 17)
        Me.rdBtnImage.TabIndex = 0
        Me.rdBtnImage.TabStop = True
        Me.rdBtnImage.Text = "Image"
        Me.rdBtnImage.UseVisualStyleBackColor = True
        '
        'TabsAppearance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(248, 165)
        Me.Controls.Add(Me.grpToolbar)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.grpTabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TabsAppearance"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "File tab appearance"
        Me.TopMost = True
        Me.grpTabs.ResumeLayout(False)
        Me.grpTabs.PerformLayout()
        Me.grpToolbar.ResumeLayout(False)
        Me.grpToolbar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTabs As System.Windows.Forms.GroupBox
    Friend WithEvents rdBtnNormal As System.Windows.Forms.RadioButton
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents rdBtnFlatButtons As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnButtons As System.Windows.Forms.RadioButton
    Friend WithEvents grpToolbar As System.Windows.Forms.GroupBox
    Friend WithEvents rdBtnText As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnImage As System.Windows.Forms.RadioButton
End Class

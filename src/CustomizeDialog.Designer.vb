<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomizeDialog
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Separator")
        Me.AvailableButtonsLabel = New System.Windows.Forms.Label
        Me.CurrentButtonsLabel = New System.Windows.Forms.Label
        Me.AvailableListView = New System.Windows.Forms.ListView
        Me.CurrentListView = New System.Windows.Forms.ListView
        Me.CurrentImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.AddButton = New System.Windows.Forms.Button
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.MoveUpButton = New System.Windows.Forms.Button
        Me.MoveDownButton = New System.Windows.Forms.Button
        Me.ResetButton = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'AvailableButtonsLabel
        '
        Me.AvailableButtonsLabel.Location = New System.Drawing.Point(12, 9)
        Me.AvailableButtonsLabel.Name = "AvailableButtonsLabel"
        Me.AvailableButtonsLabel.Size = New System.Drawing.Size(160, 16)
        Me.AvailableButtonsLabel.TabIndex = 0
        Me.AvailableButtonsLabel.Text = "Available toolbar buttons:"
        '
        'CurrentButtonsLabel
        '
        Me.CurrentButtonsLabel.Location = New System.Drawing.Point(264, 9)
        Me.CurrentButtonsLabel.Name = "CurrentButtonsLabel"
        Me.CurrentButtonsLabel.Size = New System.Drawing.Size(160, 16)
        Me.CurrentButtonsLabel.TabIndex = 4
        Me.CurrentButtonsLabel.Text = "Current toolbar buttons:"
        '
        'AvailableListView
        '
        Me.AvailableListView.HideSelection = False
        Me.AvailableListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.AvailableListView.Location = New System.Drawing.Point(12, 28)
        Me.AvailableListView.MultiSelect = False
        Me.AvailableListView.Name = "AvailableListView"
        Me.AvailableListView.Size = New System.Drawing.Size(160, 220)
        Me.AvailableListView.SmallImageList = Me.CurrentImageList
        Me.AvailableListView.TabIndex = 1
        Me.AvailableListView.View = System.Windows.Forms.View.List
        '
        'CurrentListView
        '
        Me.CurrentListView.HideSelection = False
        Me.CurrentListView.Location = New System.Drawing.Point(264, 28)
        Me.CurrentListView.MultiSelect = False
        Me.CurrentListView.Name = "CurrentListView"
        Me.CurrentListView.Size = New System.Drawing.Size(160, 220)
        Me.CurrentListView.SmallImageList = Me.CurrentImageList
        Me.CurrentListView.TabIndex = 5
        Me.CurrentListView.View = System.Windows.Forms.View.List
        '
        'CurrentImageList
        '
        Me.CurrentImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.CurrentImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.CurrentImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(180, 100)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(76, 23)
        Me.AddButton.TabIndex = 2
        Me.AddButton.Text = "Add"
        '
        'RemoveButton
        '
        Me.RemoveButton.Location = New System.Drawing.Point(180, 129)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(76, 23)
        Me.RemoveButton.TabIndex = 3
        Me.RemoveButton.Text = "Remove"
        '
        'MoveUpButton
        '
        Me.MoveUpButton.Location = New System.Drawing.Point(432, 100)
        Me.MoveUpButton.Name = "MoveUpButton"
        Me.MoveUpButton.Size = New System.Drawing.Size(76, 23)
        Me.MoveUpButton.TabIndex = 6
        Me.MoveUpButton.Text = "Move up"
        '
        'MoveDownButton
        '
        Me.MoveDownButton.Location = New System.Drawing.Point(432, 129)
        Me.MoveDownButton.Name = "MoveDownButton"
        Me.MoveDownButton.Size = New System.Drawing.Size(76, 23)
        Me.MoveDownButton.TabIndex = 7
        Me.MoveDownButton.Text = "Move down"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(12, 260)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(76, 23)
        Me.ResetButton.TabIndex = 8
        Me.ResetButton.Text = "Reset"
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(350, 260)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(76, 23)
        Me.OKButton.TabIndex = 9
        Me.OKButton.Text = "OK"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(432, 260)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(76, 23)
        Me.CancelButton.TabIndex = 10
        Me.CancelButton.Text = "Cancel"
        '
        'CustomizeDialog
        '
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(520, 295)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.MoveDownButton)
        Me.Controls.Add(Me.MoveUpButton)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.CurrentListView)
        Me.Controls.Add(Me.AvailableListView)
        Me.Controls.Add(Me.CurrentButtonsLabel)
        Me.Controls.Add(Me.AvailableButtonsLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomizeDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Toolbar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AvailableButtonsLabel As System.Windows.Forms.Label
    Friend WithEvents CurrentButtonsLabel As System.Windows.Forms.Label
    Friend WithEvents AvailableListView As System.Windows.Forms.ListView
    Friend WithEvents CurrentListView As System.Windows.Forms.ListView
    Friend WithEvents CurrentImageList As System.Windows.Forms.ImageList
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
End Class

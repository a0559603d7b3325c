Public Class Contents

    ''' <summary>
    ''' The contents are the main window's menus: each menu item is a node under its menu.
    ''' </summary>
    Private Sub Contents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TreeView1.Nodes.Clear()
        AddItems(TreeView1.Nodes, Notepad.frmNotepadMenu.Items)
    End Sub

    Private Sub AddItems(ByVal nodes As TreeNodeCollection, ByVal items As ToolStripItemCollection)
        For Each item As ToolStripItem In items
            If TypeOf item Is ToolStripMenuItem Then
                AddItems(nodes.Add(item.Text.Replace("&", "")).Nodes, CType(item, ToolStripMenuItem).DropDownItems)
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class

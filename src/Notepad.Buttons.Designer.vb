Partial Class Notepad
    Inherits System.Windows.Forms.Form

    Friend WithEvents White4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Fullscreen3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorPicker1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorPicker2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents zoomin As System.Windows.Forms.ToolStripButton
    Friend WithEvents zoomout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComboSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ZoomButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComboZoom As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents FindButtonPanel As System.Windows.Forms.ToolStripButton
    Friend WithEvents copyHtml As System.Windows.Forms.ToolStripButton
    Friend WithEvents Spell24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Plain As System.Windows.Forms.ToolStripButton
    Friend WithEvents TranslateButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Draw As System.Windows.Forms.ToolStripButton
    Friend WithEvents BookmarkList As System.Windows.Forms.ToolStripButton
    Friend WithEvents GoLinePanel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportHTML As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrevNavButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolbarMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearHighlighting As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocPositionLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DocPageLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DocMemoLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents QuickAccessButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseTab As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CodeBlockCreation As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EncodeDecode As System.Windows.Forms.ContextMenuStrip
End Class

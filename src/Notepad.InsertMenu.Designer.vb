Partial Class Notepad
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsHyperLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFilesInWZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFilesInWP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFoldersInWE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InsSoftBreak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LineInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SelInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OrfoThes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BoldB As System.Windows.Forms.ToolStripButton
    Friend WithEvents ItalicB As System.Windows.Forms.ToolStripButton
    Friend WithEvents UnderlineB As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Otstup1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Notes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileImportA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsLinkOnFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenUrl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InsPars As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsFileAsText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PushHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopHistory As System.Windows.Forms.ToolStripMenuItem
End Class

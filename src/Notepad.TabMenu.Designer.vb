Partial Class Notepad
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuShowVBot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCloseTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLookupTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteAsUrl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteSimple As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteAddQuotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteQuoteUnquote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteAddBrackets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPastePara As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteUnindent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteIndent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuStartPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUseWizard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExplorer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblPosition As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsTabsClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabsCloseOthers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrMain As System.Windows.Forms.Timer
    Friend WithEvents cmsTabsSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabsSaveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmsTabsCopyPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabsOpenFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabsProperties As System.Windows.Forms.ToolStripMenuItem
End Class

Partial Class LangWrite
    Inherits System.Windows.Forms.Form

#Region "Windows-Formularmodul-Designercode "

    Friend WithEvents _24_FarbfeldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KontextToolStripMenuItem As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AllesMarkierenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeGrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDFExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WasserzeichenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents KontextToolStripMenuItem1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DirektDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchrifthervorebenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchnellDrehenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UnifyFontSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator54 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FilterApplyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator55 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HilightWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RunOcrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextSelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookMarksEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator56 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextRedirectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoPaintFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShrinkSpaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonochromeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackgroundMakerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDFDokumentimporterenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditZurückToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator57 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class

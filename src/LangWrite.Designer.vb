<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LangWrite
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DiscardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllButThisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.NotepadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ReadOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WordWrapToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PlainTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CSharpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LuaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.DoublespaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewHtmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebugOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpaceOTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeedHtmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OtherModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.increaseIndentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.decreaseIndentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.autoIndentSelectedTextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.clearBookmarksMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.toggleMacroRecordingMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.executeMacroMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.assignMacroToHotkeyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ShortcutsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.NewTabToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveAsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DiscardToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolBarSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.UndoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RedoToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolBarSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DeleteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.selectAllToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.EditDropDownButton = New System.Windows.Forms.ToolStripDropDownButton
        Me.UndoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadOnlyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ReadOnlyToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.RefreshToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ClearClipboardToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.CutToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.PasteToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.CutToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolBarSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.DuplicateLineToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.BookmarkToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolBarSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.PhpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.TableToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PreviewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveAndPreviewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.EditorContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CommentLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DuplicateLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ReadOnlyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TabsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewTabToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllButThisToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditorTabs = New System.Windows.Forms.TabControl
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.EditorContextMenu.SuspendLayout()
        Me.TabsContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.LanguageMenu, Me.ModeMenu, Me.ToolsMenu, Me.WindowMenu, Me.HelpMenu})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTabToolStripButton, Me.SaveAsToolStripButton, Me.DiscardToolStripButton, Me.PrintToolStripButton, Me.ToolBarSeparator1, Me.UndoToolStripButton, Me.RedoToolStripButton, Me.ToolBarSeparator2, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.DeleteToolStripButton, Me.selectAllToolStripButton, Me.EditDropDownButton, Me.ToolBarSeparator3, Me.ReadOnlyToolStripButton, Me.RefreshToolStripButton, Me.ClearClipboardToolStripButton})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripButton1, Me.CopyToolStripButton1, Me.PasteToolStripButton1, Me.CutToolStripButton2, Me.CopyToolStripButton2, Me.ToolBarSeparator4, Me.DuplicateLineToolStripButton, Me.BookmarkToolStripButton, Me.ToolBarSeparator5, Me.PhpToolStripButton, Me.TableToolStripButton, Me.PreviewToolStripButton, Me.SaveAndPreviewToolStripButton})
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'EditorContextMenu
        '
        Me.EditorContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1, Me.ContextSeparator1, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ContextSeparator2, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.DeleteToolStripMenuItem1, Me.SelectAllToolStripMenuItem, Me.ContextSeparator3, Me.CommentLinesToolStripMenuItem, Me.DuplicateLinesToolStripMenuItem, Me.ContextSeparator4, Me.ReadOnlyToolStripMenuItem1, Me.PreviewToolStripMenuItem1})
        Me.EditorContextMenu.Name = "EditorContextMenu"
        '
        'TabsContextMenu
        '
        Me.TabsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTabToolStripMenuItem1, Me.CloseAllButThisToolStripMenuItem1, Me.PasteToolStripMenuItem3})
        Me.TabsContextMenu.Name = "TabsContextMenu"
        '
        'NewTabToolStripMenuItem
        '
        Me.NewTabToolStripMenuItem.Name = "NewTabToolStripMenuItem"
        Me.NewTabToolStripMenuItem.Text = "New &tab"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "&Open..."
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Text = "Save &as..."
        '
        'DiscardToolStripMenuItem
        '
        Me.DiscardToolStripMenuItem.Name = "DiscardToolStripMenuItem"
        Me.DiscardToolStripMenuItem.Text = "&Discard..."
        '
        'FileSeparator1
        '
        Me.FileSeparator1.Name = "FileSeparator1"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "&Print..."
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Text = "Page set&up..."
        '
        'FileSeparator2
        '
        Me.FileSeparator2.Name = "FileSeparator2"
        '
        'CloseTabToolStripMenuItem
        '
        Me.CloseTabToolStripMenuItem.Name = "CloseTabToolStripMenuItem"
        Me.CloseTabToolStripMenuItem.Text = "&Close tab"
        '
        'CloseAllButThisToolStripMenuItem
        '
        Me.CloseAllButThisToolStripMenuItem.Name = "CloseAllButThisToolStripMenuItem"
        Me.CloseAllButThisToolStripMenuItem.Text = "Close all &but this"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Text = "Close a&ll"
        '
        'FileSeparator3
        '
        Me.FileSeparator3.Name = "FileSeparator3"
        '
        'NotepadToolStripMenuItem
        '
        Me.NotepadToolStripMenuItem.Name = "NotepadToolStripMenuItem"
        Me.NotepadToolStripMenuItem.Text = "&Notepad"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTabToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.DiscardToolStripMenuItem, Me.FileSeparator1, Me.PrintToolStripMenuItem, Me.PageSetupToolStripMenuItem, Me.FileSeparator2, Me.CloseTabToolStripMenuItem, Me.CloseAllButThisToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.FileSeparator3, Me.NotepadToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "&File"
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Text = "&Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Text = "&Redo"
        '
        'EditSeparator1
        '
        Me.EditSeparator1.Name = "EditSeparator1"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Text = "&Delete"
        '
        'EditSeparator2
        '
        Me.EditSeparator2.Name = "EditSeparator2"
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Text = "Select &all"
        '
        'EditSeparator3
        '
        Me.EditSeparator3.Name = "EditSeparator3"
        '
        'ReadOnlyToolStripMenuItem
        '
        Me.ReadOnlyToolStripMenuItem.CheckOnClick = True
        Me.ReadOnlyToolStripMenuItem.Name = "ReadOnlyToolStripMenuItem"
        Me.ReadOnlyToolStripMenuItem.Text = "Read &only"
        '
        'WordWrapToolStripMenuItem1
        '
        Me.WordWrapToolStripMenuItem1.CheckOnClick = True
        Me.WordWrapToolStripMenuItem1.Name = "WordWrapToolStripMenuItem1"
        Me.WordWrapToolStripMenuItem1.Text = "&Word wrap"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.EditSeparator1, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.EditSeparator2, Me.SelectAllToolStripMenuItem1, Me.EditSeparator3, Me.ReadOnlyToolStripMenuItem, Me.WordWrapToolStripMenuItem1})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Text = "&Edit"
        '
        'PlainTextToolStripMenuItem
        '
        Me.PlainTextToolStripMenuItem.Checked = True
        Me.PlainTextToolStripMenuItem.Name = "PlainTextToolStripMenuItem"
        Me.PlainTextToolStripMenuItem.Text = "&Plain text"
        '
        'CSharpToolStripMenuItem
        '
        Me.CSharpToolStripMenuItem.Name = "CSharpToolStripMenuItem"
        Me.CSharpToolStripMenuItem.Text = "&C#"
        '
        'VBToolStripMenuItem
        '
        Me.VBToolStripMenuItem.Name = "VBToolStripMenuItem"
        Me.VBToolStripMenuItem.Text = "&VB"
        '
        'HTMLToolStripMenuItem
        '
        Me.HTMLToolStripMenuItem.Name = "HTMLToolStripMenuItem"
        Me.HTMLToolStripMenuItem.Text = "&HTML"
        '
        'PhpToolStripMenuItem
        '
        Me.PhpToolStripMenuItem.Name = "PhpToolStripMenuItem"
        Me.PhpToolStripMenuItem.Text = "PH&P"
        '
        'XMLToolStripMenuItem
        '
        Me.XMLToolStripMenuItem.Name = "XMLToolStripMenuItem"
        Me.XMLToolStripMenuItem.Text = "&XML"
        '
        'LuaToolStripMenuItem
        '
        Me.LuaToolStripMenuItem.Name = "LuaToolStripMenuItem"
        Me.LuaToolStripMenuItem.Text = "&Lua"
        '
        'LanguageMenu
        '
        Me.LanguageMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlainTextToolStripMenuItem, Me.CSharpToolStripMenuItem, Me.VBToolStripMenuItem, Me.HTMLToolStripMenuItem, Me.PhpToolStripMenuItem, Me.XMLToolStripMenuItem, Me.LuaToolStripMenuItem})
        Me.LanguageMenu.Name = "LanguageMenu"
        Me.LanguageMenu.Text = "&Language"
        '
        'DoublespaceToolStripMenuItem
        '
        Me.DoublespaceToolStripMenuItem.CheckOnClick = True
        Me.DoublespaceToolStripMenuItem.Name = "DoublespaceToolStripMenuItem"
        Me.DoublespaceToolStripMenuItem.Text = "Double space"
        '
        'NewHtmlToolStripMenuItem
        '
        Me.NewHtmlToolStripMenuItem.CheckOnClick = True
        Me.NewHtmlToolStripMenuItem.Name = "NewHtmlToolStripMenuItem"
        Me.NewHtmlToolStripMenuItem.Text = "New html"
        '
        'DebugOutToolStripMenuItem
        '
        Me.DebugOutToolStripMenuItem.CheckOnClick = True
        Me.DebugOutToolStripMenuItem.Name = "DebugOutToolStripMenuItem"
        Me.DebugOutToolStripMenuItem.Text = "Debug out"
        '
        'SpaceOTToolStripMenuItem
        '
        Me.SpaceOTToolStripMenuItem.CheckOnClick = True
        Me.SpaceOTToolStripMenuItem.Name = "SpaceOTToolStripMenuItem"
        Me.SpaceOTToolStripMenuItem.Text = "Space OT"
        '
        'SpeedHtmToolStripMenuItem
        '
        Me.SpeedHtmToolStripMenuItem.CheckOnClick = True
        Me.SpeedHtmToolStripMenuItem.Name = "SpeedHtmToolStripMenuItem"
        Me.SpeedHtmToolStripMenuItem.Text = "Speed htm"
        '
        'OtherModeToolStripMenuItem
        '
        Me.OtherModeToolStripMenuItem.CheckOnClick = True
        Me.OtherModeToolStripMenuItem.Name = "OtherModeToolStripMenuItem"
        Me.OtherModeToolStripMenuItem.Text = "Other mode"
        '
        'FiveToolStripMenuItem
        '
        Me.FiveToolStripMenuItem.CheckOnClick = True
        Me.FiveToolStripMenuItem.Name = "FiveToolStripMenuItem"
        Me.FiveToolStripMenuItem.Text = "Five"
        '
        'ModeMenu
        '
        Me.ModeMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DoublespaceToolStripMenuItem, Me.NewHtmlToolStripMenuItem, Me.DebugOutToolStripMenuItem, Me.SpaceOTToolStripMenuItem, Me.SpeedHtmToolStripMenuItem, Me.OtherModeToolStripMenuItem, Me.FiveToolStripMenuItem})
        Me.ModeMenu.Name = "ModeMenu"
        Me.ModeMenu.Text = "&Mode"
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Text = "Pre&view"
        '
        'ToolsSeparator1
        '
        Me.ToolsSeparator1.Name = "ToolsSeparator1"
        '
        'increaseIndentMenuItem
        '
        Me.increaseIndentMenuItem.Name = "increaseIndentMenuItem"
        Me.increaseIndentMenuItem.Text = "&Increase indent"
        '
        'decreaseIndentMenuItem
        '
        Me.decreaseIndentMenuItem.Name = "decreaseIndentMenuItem"
        Me.decreaseIndentMenuItem.Text = "&Decrease indent"
        '
        'autoIndentSelectedTextMenuItem
        '
        Me.autoIndentSelectedTextMenuItem.Name = "autoIndentSelectedTextMenuItem"
        Me.autoIndentSelectedTextMenuItem.Text = "&Auto-indent selected text"
        '
        'ToolsSeparator2
        '
        Me.ToolsSeparator2.Name = "ToolsSeparator2"
        '
        'clearBookmarksMenuItem
        '
        Me.clearBookmarksMenuItem.Name = "clearBookmarksMenuItem"
        Me.clearBookmarksMenuItem.Text = "&Clear bookmarks"
        '
        'ToolsSeparator3
        '
        Me.ToolsSeparator3.Name = "ToolsSeparator3"
        '
        'toggleMacroRecordingMenuItem
        '
        Me.toggleMacroRecordingMenuItem.Name = "toggleMacroRecordingMenuItem"
        Me.toggleMacroRecordingMenuItem.Text = "Start/stop &macro recording"
        '
        'executeMacroMenuItem
        '
        Me.executeMacroMenuItem.Name = "executeMacroMenuItem"
        Me.executeMacroMenuItem.Text = "E&xecute macro"
        '
        'assignMacroToHotkeyMenuItem
        '
        Me.assignMacroToHotkeyMenuItem.Name = "assignMacroToHotkeyMenuItem"
        Me.assignMacroToHotkeyMenuItem.Text = "Assign macro to &hotkey..."
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewToolStripMenuItem, Me.ToolsSeparator1, Me.increaseIndentMenuItem, Me.decreaseIndentMenuItem, Me.autoIndentSelectedTextMenuItem, Me.ToolsSeparator2, Me.clearBookmarksMenuItem, Me.ToolsSeparator3, Me.toggleMacroRecordingMenuItem, Me.executeMacroMenuItem, Me.assignMacroToHotkeyMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Text = "&Tools"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Text = "&New window"
        '
        'WindowSeparator1
        '
        Me.WindowSeparator1.Name = "WindowSeparator1"
        '
        'WindowMenu
        '
        Me.WindowMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.WindowSeparator1})
        Me.WindowMenu.Name = "WindowMenu"
        Me.WindowMenu.Text = "&Window"
        '
        'ShortcutsToolStripMenuItem
        '
        Me.ShortcutsToolStripMenuItem.Name = "ShortcutsToolStripMenuItem"
        Me.ShortcutsToolStripMenuItem.Text = "&Shortcuts"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortcutsToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "&Help"
        '
        'NewTabToolStripButton
        '
        Me.NewTabToolStripButton.Name = "NewTabToolStripButton"
        Me.NewTabToolStripButton.Text = "New tab"
        '
        'SaveAsToolStripButton
        '
        Me.SaveAsToolStripButton.Name = "SaveAsToolStripButton"
        Me.SaveAsToolStripButton.Text = "Save as"
        '
        'DiscardToolStripButton
        '
        Me.DiscardToolStripButton.Name = "DiscardToolStripButton"
        Me.DiscardToolStripButton.Text = "Discard"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Text = "Print"
        '
        'ToolBarSeparator1
        '
        Me.ToolBarSeparator1.Name = "ToolBarSeparator1"
        '
        'UndoToolStripButton
        '
        Me.UndoToolStripButton.Name = "UndoToolStripButton"
        Me.UndoToolStripButton.Text = "Undo"
        '
        'RedoToolStripButton
        '
        Me.RedoToolStripButton.Name = "RedoToolStripButton"
        Me.RedoToolStripButton.Text = "Redo"
        '
        'ToolBarSeparator2
        '
        Me.ToolBarSeparator2.Name = "ToolBarSeparator2"
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Text = "Cut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Text = "Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Text = "Paste"
        '
        'DeleteToolStripButton
        '
        Me.DeleteToolStripButton.Name = "DeleteToolStripButton"
        Me.DeleteToolStripButton.Text = "Delete"
        '
        'selectAllToolStripButton
        '
        Me.selectAllToolStripButton.Name = "selectAllToolStripButton"
        Me.selectAllToolStripButton.Text = "Select all"
        '
        'UndoToolStripMenuItem2
        '
        Me.UndoToolStripMenuItem2.Name = "UndoToolStripMenuItem2"
        Me.UndoToolStripMenuItem2.Text = "Undo"
        '
        'RedoToolStripMenuItem2
        '
        Me.RedoToolStripMenuItem2.Name = "RedoToolStripMenuItem2"
        Me.RedoToolStripMenuItem2.Text = "Redo"
        '
        'CutToolStripMenuItem2
        '
        Me.CutToolStripMenuItem2.Name = "CutToolStripMenuItem2"
        Me.CutToolStripMenuItem2.Text = "Cut"
        '
        'CopyToolStripMenuItem2
        '
        Me.CopyToolStripMenuItem2.Name = "CopyToolStripMenuItem2"
        Me.CopyToolStripMenuItem2.Text = "Copy"
        '
        'PasteToolStripMenuItem2
        '
        Me.PasteToolStripMenuItem2.Name = "PasteToolStripMenuItem2"
        Me.PasteToolStripMenuItem2.Text = "Paste"
        '
        'ReadOnlyToolStripMenuItem2
        '
        Me.ReadOnlyToolStripMenuItem2.Name = "ReadOnlyToolStripMenuItem2"
        Me.ReadOnlyToolStripMenuItem2.Text = "Read only"
        '
        'EditDropDownButton
        '
        Me.EditDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem2, Me.RedoToolStripMenuItem2, Me.CutToolStripMenuItem2, Me.CopyToolStripMenuItem2, Me.PasteToolStripMenuItem2, Me.ReadOnlyToolStripMenuItem2})
        Me.EditDropDownButton.Name = "EditDropDownButton"
        Me.EditDropDownButton.Text = "Edit"
        '
        'ToolBarSeparator3
        '
        Me.ToolBarSeparator3.Name = "ToolBarSeparator3"
        '
        'ReadOnlyToolStripButton
        '
        Me.ReadOnlyToolStripButton.CheckOnClick = True
        Me.ReadOnlyToolStripButton.Name = "ReadOnlyToolStripButton"
        Me.ReadOnlyToolStripButton.Text = "Read only"
        '
        'RefreshToolStripButton
        '
        Me.RefreshToolStripButton.Name = "RefreshToolStripButton"
        Me.RefreshToolStripButton.Text = "Refresh"
        '
        'ClearClipboardToolStripButton
        '
        Me.ClearClipboardToolStripButton.Name = "ClearClipboardToolStripButton"
        Me.ClearClipboardToolStripButton.Text = "Clear clipboard"
        '
        'CutToolStripButton1
        '
        Me.CutToolStripButton1.Name = "CutToolStripButton1"
        Me.CutToolStripButton1.Text = "Cut"
        '
        'CopyToolStripButton1
        '
        Me.CopyToolStripButton1.Name = "CopyToolStripButton1"
        Me.CopyToolStripButton1.Text = "Copy"
        '
        'PasteToolStripButton1
        '
        Me.PasteToolStripButton1.Name = "PasteToolStripButton1"
        Me.PasteToolStripButton1.Text = "Paste"
        '
        'CutToolStripButton2
        '
        Me.CutToolStripButton2.Name = "CutToolStripButton2"
        Me.CutToolStripButton2.Text = "Cut"
        '
        'CopyToolStripButton2
        '
        Me.CopyToolStripButton2.Name = "CopyToolStripButton2"
        Me.CopyToolStripButton2.Text = "Copy"
        '
        'ToolBarSeparator4
        '
        Me.ToolBarSeparator4.Name = "ToolBarSeparator4"
        '
        'DuplicateLineToolStripButton
        '
        Me.DuplicateLineToolStripButton.Name = "DuplicateLineToolStripButton"
        Me.DuplicateLineToolStripButton.Text = "Duplicate lines"
        '
        'BookmarkToolStripButton
        '
        Me.BookmarkToolStripButton.Name = "BookmarkToolStripButton"
        Me.BookmarkToolStripButton.Text = "Bookmark"
        '
        'ToolBarSeparator5
        '
        Me.ToolBarSeparator5.Name = "ToolBarSeparator5"
        '
        'PhpToolStripButton
        '
        Me.PhpToolStripButton.Name = "PhpToolStripButton"
        Me.PhpToolStripButton.Text = "PHP"
        '
        'TableToolStripButton
        '
        Me.TableToolStripButton.Name = "TableToolStripButton"
        Me.TableToolStripButton.Text = "Table"
        '
        'PreviewToolStripButton
        '
        Me.PreviewToolStripButton.Name = "PreviewToolStripButton"
        Me.PreviewToolStripButton.Text = "Preview"
        '
        'SaveAndPreviewToolStripButton
        '
        Me.SaveAndPreviewToolStripButton.Name = "SaveAndPreviewToolStripButton"
        Me.SaveAndPreviewToolStripButton.Text = "Save and preview"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.Text = "Open..."
        '
        'ContextSeparator1
        '
        Me.ContextSeparator1.Name = "ContextSeparator1"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'ContextSeparator2
        '
        Me.ContextSeparator2.Name = "ContextSeparator2"
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        '
        'ContextSeparator3
        '
        Me.ContextSeparator3.Name = "ContextSeparator3"
        '
        'CommentLinesToolStripMenuItem
        '
        Me.CommentLinesToolStripMenuItem.Name = "CommentLinesToolStripMenuItem"
        Me.CommentLinesToolStripMenuItem.Text = "Comment lines"
        '
        'DuplicateLinesToolStripMenuItem
        '
        Me.DuplicateLinesToolStripMenuItem.Name = "DuplicateLinesToolStripMenuItem"
        Me.DuplicateLinesToolStripMenuItem.Text = "Duplicate lines"
        '
        'ContextSeparator4
        '
        Me.ContextSeparator4.Name = "ContextSeparator4"
        '
        'ReadOnlyToolStripMenuItem1
        '
        Me.ReadOnlyToolStripMenuItem1.Name = "ReadOnlyToolStripMenuItem1"
        Me.ReadOnlyToolStripMenuItem1.Text = "Read only"
        '
        'PreviewToolStripMenuItem1
        '
        Me.PreviewToolStripMenuItem1.Name = "PreviewToolStripMenuItem1"
        Me.PreviewToolStripMenuItem1.Text = "Preview"
        '
        'NewTabToolStripMenuItem1
        '
        Me.NewTabToolStripMenuItem1.Name = "NewTabToolStripMenuItem1"
        Me.NewTabToolStripMenuItem1.Text = "New tab"
        '
        'CloseAllButThisToolStripMenuItem1
        '
        Me.CloseAllButThisToolStripMenuItem1.Name = "CloseAllButThisToolStripMenuItem1"
        Me.CloseAllButThisToolStripMenuItem1.Text = "Close all but this"
        '
        'PasteToolStripMenuItem3
        '
        Me.PasteToolStripMenuItem3.Name = "PasteToolStripMenuItem3"
        Me.PasteToolStripMenuItem3.Text = "Paste"
        '
        'EditorTabs
        '
        Me.EditorTabs.ContextMenuStrip = Me.TabsContextMenu
        Me.EditorTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditorTabs.Name = "EditorTabs"
        Me.EditorTabs.SelectedIndex = 0
        Me.EditorTabs.TabIndex = 3
        '
        'LangWrite
        '
        Me.ClientSize = New System.Drawing.Size(990, 560)
        Me.Controls.Add(Me.EditorTabs)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "LangWrite"
        Me.Text = "LangWrite"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.EditorContextMenu.ResumeLayout(False)
        Me.TabsContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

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

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiscardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllButThisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NotepadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReadOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordWrapToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlainTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSharpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LuaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoublespaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewHtmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebugOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpaceOTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeedHtmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents increaseIndentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents decreaseIndentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents autoIndentSelectedTextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents clearBookmarksMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toggleMacroRecordingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents executeMacroMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents assignMacroToHotkeyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents NewTabToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveAsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DiscardToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UndoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents selectAllToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents UndoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadOnlyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReadOnlyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearClipboardToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents CutToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DuplicateLineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BookmarkToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolBarSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PhpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveAndPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditorContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommentLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicateLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReadOnlyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabsContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewTabToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllButThisToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditorTabs As System.Windows.Forms.TabControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

' Declares the Notepad form's menu items, toolbar buttons, editor context-menu items and printing
' components as WithEvents fields, so handlers elsewhere in the partial class can bind to them
' with Handles clauses. Each field is Nothing until assigned, and assigning a new object moves
' those bindings to it.
Imports System
Imports System.IO.IsolatedStorage
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.Windows.Forms.ToolStripButton
Imports System.Resources
Imports System.Speech
Imports NetSpell.SpellChecker

Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

#Region "Variables"
    Friend WithEvents MenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuItem2 As ToolStripMenuItem
    Friend WithEvents MenuItem3 As ToolStripMenuItem
    Friend WithEvents MenuItem4 As ToolStripMenuItem
    Friend WithEvents MenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolButton1 As ToolStripButton
    Friend WithEvents ToolButton2 As ToolStripButton
    Friend WithEvents ToolButton3 As ToolStripButton
    Friend WithEvents MenuItem6 As ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a dividing line between its neighbouring items.
    ''' </summary>
    Friend WithEvents MenuSeparator1 As ToolStripSeparator
    Friend WithEvents MenuItem7 As ToolStripMenuItem
    Friend WithEvents MenuItem8 As ToolStripMenuItem
    Friend WithEvents MenuItem9 As ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip shows only the items added to its Items collection.
    ''' </summary>
    Friend WithEvents EditorContextMenu As ContextMenuStrip
    Friend WithEvents CutContextItem As ToolStripMenuItem
    Friend WithEvents CopyContextItem As ToolStripMenuItem
    Friend WithEvents PasteContextItem As ToolStripMenuItem
    Friend WithEvents DeleteContextItem As ToolStripMenuItem
    Friend WithEvents ContextSeparator1 As ToolStripSeparator
    Friend WithEvents SelectAllContextItem As ToolStripMenuItem
    Friend WithEvents MenuSeparator2 As ToolStripSeparator
    Friend WithEvents MenuItem10 As ToolStripMenuItem
    Friend WithEvents MenuItem11 As ToolStripMenuItem
    Friend WithEvents MenuItem12 As ToolStripMenuItem
    Friend WithEvents MenuSeparator3 As ToolStripSeparator
    Friend WithEvents MenuItem13 As ToolStripMenuItem
    Friend WithEvents ContextItem6 As ToolStripMenuItem
    Friend WithEvents MenuItem14 As ToolStripMenuItem
    Friend WithEvents MenuSeparator4 As ToolStripSeparator
    Friend WithEvents MenuItem15 As ToolStripMenuItem
    Friend WithEvents MenuItem16 As ToolStripMenuItem
    Friend WithEvents MenuItem17 As ToolStripMenuItem
    Friend WithEvents MenuItem18 As ToolStripMenuItem
    Friend WithEvents MenuItem19 As ToolStripMenuItem
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page until HasMorePages is left False. The
    ''' page-setup, print and preview dialogs act on a document only after their Document property
    ''' is set, for example to PrintDoc.
    ''' </summary>
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetup As PageSetupDialog
    Friend WithEvents PrintDlg As PrintDialog
    Friend WithEvents PrintPreview As PrintPreviewDialog
#End Region

End Class

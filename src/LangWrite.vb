' A partial Windows Forms class that handles the editor's language menu, with five Click handlers
' of the same shape for plain text, C#, VB, HTML and XML. Each handler works on the
' FastColoredTextBox that is the first control of the selected tab in EditorTabs. If that editor
' is empty, the handler switches at once. Otherwise it asks for confirmation before wiping the
' text. On a switch it moves the check mark to the chosen item, sets the editor's Language and
' replaces the text with a short starter snippet. State shared between the handlers is limited to
' the check marks of the seven language items and the current tab's editor.
Imports NetSpell.SpellChecker
Imports System
Imports System.Xml
Imports FastColoredTextBoxNS

Partial Public Class LangWrite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that methods in this class can attach to the items' events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents EditarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CortarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeshacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RehacerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SubrayadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItalicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TamañoTextoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TipoDeLetraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorTextoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorFondoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HuerfanasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineasViudasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Every CType in this handler assumes a tab is selected and that its first control is a
    ''' FastColoredTextBox. A missing tab raises a null reference error, and another control type
    ''' raises an InvalidCastException.
    ''' </summary>
    Private Sub PlainTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlainTextToolStripMenuItem.Click

        ' VB string equality treats Nothing as an empty string, so this is true for both a Nothing
        ' and a "" Text. In that case the switch happens with no prompt.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            ' The seven language items act as one choice. The clicked one is checked and the other
            ' six are cleared, PHP and Lua included.
            PlainTextToolStripMenuItem.Checked = True
            CSharpToolStripMenuItem.Checked = False
            VBToolStripMenuItem.Checked = False
            HTMLToolStripMenuItem.Checked = False
            PhpToolStripMenuItem.Checked = False
            XMLToolStripMenuItem.Checked = False
            LuaToolStripMenuItem.Checked = False
            If PlainTextToolStripMenuItem.Checked = True Then
                ' Plain text maps to Language.Custom, and the text is set to an empty string, so
                ' the editor starts blank rather than with a snippet.
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.Custom
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = ""
            End If
        Else
            ' The prompt appears only when the editor already has text, even if plain text is
            ' already the checked item. Choosing OK then still wipes the editor.
            Dim dialresult As DialogResult = MessageBox.Show("Text in the 'sheet' below will be erased. Continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If dialresult = Windows.Forms.DialogResult.Cancel Then
                ' Cancel clears only this item's mark and leaves the other six untouched, along
                ' with the editor's language and text. For example, with VB checked, choosing
                ' plain text and then Cancel leaves VB checked and plain text unchecked.
                PlainTextToolStripMenuItem.Checked = False
            ElseIf dialresult = Windows.Forms.DialogResult.OK Then
                ' The OK branch repeats the empty-editor steps exactly, so the existing text is
                ' replaced in the same way as blank text.
                PlainTextToolStripMenuItem.Checked = True
                CSharpToolStripMenuItem.Checked = False
                VBToolStripMenuItem.Checked = False
                HTMLToolStripMenuItem.Checked = False
                PhpToolStripMenuItem.Checked = False
                XMLToolStripMenuItem.Checked = False
                LuaToolStripMenuItem.Checked = False
                If PlainTextToolStripMenuItem.Checked = True Then
                    ' The language is set before the text, so the replacement text is entered
                    ' while the new language is already in effect.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.Custom
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = ""
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the plain text handler, with Language.CSharp and a one-line starter text.
    ''' </summary>
    Private Sub CSharpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSharpToolStripMenuItem.Click

        ' True for both Nothing and "" under VB string equality, so an empty C# switch never
        ' prompts.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            PlainTextToolStripMenuItem.Checked = False
            CSharpToolStripMenuItem.Checked = True
            VBToolStripMenuItem.Checked = False
            HTMLToolStripMenuItem.Checked = False
            PhpToolStripMenuItem.Checked = False
            XMLToolStripMenuItem.Checked = False
            LuaToolStripMenuItem.Checked = False
            If CSharpToolStripMenuItem.Checked = True Then
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.CSharp
                ' The starter is a single using directive, which replaces whatever the editor
                ' held.
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "using System;"
            End If
        Else
            Dim dialresult As DialogResult = MessageBox.Show("Text in the 'sheet' below will be erased. Continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If dialresult = Windows.Forms.DialogResult.Cancel Then
                ' Only the C# mark is cleared here. Whichever item was checked before stays
                ' checked, and the editor's content is kept.
                CSharpToolStripMenuItem.Checked = False
            ElseIf dialresult = Windows.Forms.DialogResult.OK Then
                PlainTextToolStripMenuItem.Checked = False
                CSharpToolStripMenuItem.Checked = True
                VBToolStripMenuItem.Checked = False
                HTMLToolStripMenuItem.Checked = False
                PhpToolStripMenuItem.Checked = False
                XMLToolStripMenuItem.Checked = False
                LuaToolStripMenuItem.Checked = False
                If CSharpToolStripMenuItem.Checked = True Then
                    ' Reached only after OK, so the user has agreed to lose the current text
                    ' before it is overwritten.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.CSharp
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "using System;"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the plain text handler, with Language.VB and an Imports line as the starter
    ''' text.
    ''' </summary>
    Private Sub VBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBToolStripMenuItem.Click

        ' An empty or Nothing Text skips the confirmation dialog entirely.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            PlainTextToolStripMenuItem.Checked = False
            CSharpToolStripMenuItem.Checked = False
            VBToolStripMenuItem.Checked = True
            HTMLToolStripMenuItem.Checked = False
            PhpToolStripMenuItem.Checked = False
            XMLToolStripMenuItem.Checked = False
            LuaToolStripMenuItem.Checked = False
            If VBToolStripMenuItem.Checked = True Then
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.VB
                ' The starter is a single Imports statement with no trailing line break.
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "Imports System"
            End If
        Else
            Dim dialresult As DialogResult = MessageBox.Show("Text in the 'sheet' below will be erased. Continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If dialresult = Windows.Forms.DialogResult.Cancel Then
                ' Cancel leaves the previous language item checked and clears only VB's mark.
                VBToolStripMenuItem.Checked = False
            ElseIf dialresult = Windows.Forms.DialogResult.OK Then
                PlainTextToolStripMenuItem.Checked = False
                CSharpToolStripMenuItem.Checked = False
                VBToolStripMenuItem.Checked = True
                HTMLToolStripMenuItem.Checked = False
                PhpToolStripMenuItem.Checked = False
                XMLToolStripMenuItem.Checked = False
                LuaToolStripMenuItem.Checked = False
                If VBToolStripMenuItem.Checked = True Then
                    ' Language and text change only on OK. Any other dialog result falls through
                    ' both branches and changes nothing, though with OKCancel buttons only these
                    ' two results are expected.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.VB
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "Imports System"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the plain text handler, with Language.HTML and a two-line starter.
    ''' </summary>
    Private Sub HTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLToolStripMenuItem.Click

        ' An empty editor switches to HTML immediately, without asking.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            PlainTextToolStripMenuItem.Checked = False
            CSharpToolStripMenuItem.Checked = False
            VBToolStripMenuItem.Checked = False
            HTMLToolStripMenuItem.Checked = True
            PhpToolStripMenuItem.Checked = False
            XMLToolStripMenuItem.Checked = False
            LuaToolStripMenuItem.Checked = False
            If HTMLToolStripMenuItem.Checked = True Then
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.HTML
                ' vbNewLine joins the opening and closing tags, so the editor gets two lines: the
                ' opening tag on the first and the closing tag on the second.
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "<html>" & vbNewLine & "</html>"
            End If
        Else
            Dim dialresult As DialogResult = MessageBox.Show("Text in the 'sheet' below will be erased. Continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If dialresult = Windows.Forms.DialogResult.Cancel Then
                ' Cancel clears only the HTML mark. The earlier selection's mark and the editor's
                ' text stay as they were.
                HTMLToolStripMenuItem.Checked = False
            ElseIf dialresult = Windows.Forms.DialogResult.OK Then
                PlainTextToolStripMenuItem.Checked = False
                CSharpToolStripMenuItem.Checked = False
                VBToolStripMenuItem.Checked = False
                HTMLToolStripMenuItem.Checked = True
                PhpToolStripMenuItem.Checked = False
                XMLToolStripMenuItem.Checked = False
                LuaToolStripMenuItem.Checked = False
                If HTMLToolStripMenuItem.Checked = True Then
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.HTML
                    ' The starter matches the empty-editor branch, so both paths leave the same
                    ' two-line text.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "<html>" & vbNewLine & "</html>"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the plain text handler, with Language.XML and a one-element starter.
    ''' </summary>
    Private Sub XMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XMLToolStripMenuItem.Click

        ' Nothing and "" both count as empty here, so either one switches without a prompt.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            PlainTextToolStripMenuItem.Checked = False
            CSharpToolStripMenuItem.Checked = False
            VBToolStripMenuItem.Checked = False
            HTMLToolStripMenuItem.Checked = False
            PhpToolStripMenuItem.Checked = False
            XMLToolStripMenuItem.Checked = True
            LuaToolStripMenuItem.Checked = False
            If XMLToolStripMenuItem.Checked = True Then
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.XML
                ' Each doubled quote in a VB string literal yields one quote character, so the
                ' text becomes an option tag whose value attribute is an empty pair of quotes.
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "<option value="""">"
            End If
        Else
            Dim dialresult As DialogResult = MessageBox.Show("Text in the 'sheet' below will be erased. Continue?", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If dialresult = Windows.Forms.DialogResult.Cancel Then
                ' Cancel clears only the XML mark, leaving the previous item checked and the
                ' editor unchanged.
                XMLToolStripMenuItem.Checked = False
            ElseIf dialresult = Windows.Forms.DialogResult.OK Then
                PlainTextToolStripMenuItem.Checked = False
                CSharpToolStripMenuItem.Checked = False
                VBToolStripMenuItem.Checked = False
                HTMLToolStripMenuItem.Checked = False
                PhpToolStripMenuItem.Checked = False
                XMLToolStripMenuItem.Checked = True
                LuaToolStripMenuItem.Checked = False
                If XMLToolStripMenuItem.Checked = True Then
                    ' After OK, the existing text is discarded and replaced by the same single
                    ' option tag used for an empty editor.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = Language.XML
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "<option value="""">"
                End If
            End If
        End If

    End Sub

End Class

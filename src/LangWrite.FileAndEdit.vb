' Menu, toolbar and dialog handlers for a tabbed editor form, where each tab page holds one
' FastColoredTextBox as its first control and every handler reaches the active editor through
' EditorTabs.SelectedTab.Controls(0). NewTab builds and selects a page, and LangWrite_Load calls
' it once. Opening a file picks a highlighter from the file's ending and sets the language check
' marks, which are a single form-level set shared by all tabs. Saving and printing each happen in
' two steps: a dialog or Print call starts the job, and the SaveFileDialog1.FileOk or
' PrintDocument1.PrintPage handler does the work. UpdateMenuState runs whenever one of five menus
' opens and copies the editor's selection, undo, read-only and wrap state, plus the clipboard
' state, into the items' Enabled and Checked flags.
Imports System.CodeDom.Compiler
Imports System.IO
Imports FastColoredTextBoxNS
Imports System.Drawing.Drawing2D
Imports System.Media
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Partial Public Class LangWrite
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every handler in this class works on EditorTabs.SelectedTab. With no tab selected,
    ''' SelectedTab is Nothing and the Controls(0) access throws. TABS holds each editor NewTab
    ''' creates, in creation order.
    ''' </summary>
    Dim TABS As New ArrayList
    ''' <summary>
    ''' Puts the selected tab into Lua mode. Among the language items only LuaToolStripMenuItem ends up checked, and
    ''' the editor gets a one-line template. An empty editor switches at once; otherwise the user
    ''' must accept losing the current text.
    ''' </summary>
    Private Sub LuaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LuaToolStripMenuItem.Click
        ' VB string comparison treats Nothing as an empty string, so this test is True for an
        ' editor with no text at all. That is the only case that switches without asking.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            PlainTextToolStripMenuItem.Checked = False
            PlainTextToolStripMenuItem.Checked = False
            CSharpToolStripMenuItem.Checked = False
            VBToolStripMenuItem.Checked = False
            HTMLToolStripMenuItem.Checked = False
            LuaToolStripMenuItem.Checked = True
            XMLToolStripMenuItem.Checked = False
            PhpToolStripMenuItem.Checked = False
            If LuaToolStripMenuItem.Checked = True Then
                ' Lua gets the SQL highlighter. The template line starts with "--", which SQL
                ' highlighting shows as a comment. Setting Language before Text means the new text
                ' is colored with the new language.
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.SQL
                CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "-- LUA PROGRAM HERE"
            End If
        Else

            ' The warning appears only when the editor holds text. Answering OK replaces that text
            ' without saving it anywhere.
            Dim dr As DialogResult = MessageBox.Show("Warning : If you don't save Current File, it will be deleted", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
            If dr = Windows.Forms.DialogResult.Cancel Then
                ' Cancel unchecks only the Lua item and returns, so the editor's text, its
                ' language and the other check marks stay as they were.
                LuaToolStripMenuItem.Checked = False
                Return
            ElseIf dr = Windows.Forms.DialogResult.OK Then
                ' The OK path repeats the empty-editor path step by step. A change to one of them
                ' has to be made in the other as well.
                PlainTextToolStripMenuItem.Checked = False
                PlainTextToolStripMenuItem.Checked = False
                CSharpToolStripMenuItem.Checked = False
                VBToolStripMenuItem.Checked = False
                HTMLToolStripMenuItem.Checked = False
                LuaToolStripMenuItem.Checked = True
                XMLToolStripMenuItem.Checked = False
                PhpToolStripMenuItem.Checked = False
                If LuaToolStripMenuItem.Checked = True Then
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.SQL
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "-- LUA PROGRAM HERE"
                End If

            End If
        End If
    End Sub

    Private Sub DiscardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscardToolStripMenuItem.Click
        ' Only Yes changes anything. No and Cancel both leave the handler with the text untouched,
        ' and no answer saves a file.
        Dim reslt As MsgBoxResult = MsgBox("Are You want save current file or discard it ?", Microsoft.VisualBasic.MsgBoxStyle.YesNoCancel, "Discard or Save")
        If reslt = MsgBoxResult.No Then
            Exit Sub
        ElseIf reslt = MsgBoxResult.Cancel Then
            Return
        ElseIf reslt = MsgBoxResult.Yes Then
            ' Clear empties the editor. The tab title, the editor's language and the language
            ' check marks are left as they were.
            CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Clear()
        End If
    End Sub

    ''' <summary>
    ''' Opens a file into the selected tab. An empty editor goes straight to the file dialog; a
    ''' non-empty one shows the overwrite warning first. Both paths then run the same dispatch on
    ''' the file ending, which sets the highlighter, loads the text and moves the language check
    ''' mark.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            ' The filter is a list of description|pattern pairs. The first pair's patterns are
            ' separated by semicolons, so its entry shows .xml, .html, .htm and .php files
            ' together. Then come .lua, .psc, .py, .js, and All Files.
            OpenFileDialog1.Filter = "(*.html,*.htm,*.php)|*.xml;*.html;*.htm;*.php|(*.lua)|*.lua|(*.psc)|*.psc|(*.py)|*.py|(*.js)|*.js|All Files|*.*"
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim file As String = OpenFileDialog1.FileName
                ' The tab shows only the file name, for example "index.html", while the full path
                ' in file is what gets read.
                EditorTabs.SelectedTab.Text = OpenFileDialog1.SafeFileName
                ' Matching uses EndsWith, which is case-sensitive, so "PAGE.HTML" matches no
                ' branch. The .py and .js files the filter offers match none either. Such a file's
                ' text is loaded as it is, and the editor keeps its language.
                If file.EndsWith(".cpp") Then
                    ' A .cpp file is not offered by any named filter entry and opens only through
                    ' All Files. It gets the CSharp highlighter and a check on
                    ' CSharpToolStripMenuItem.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.CSharp
                    ' The language is set before the read, and the tab title was set earlier. If
                    ' ReadAllText throws, for example on a missing or locked file, both have
                    ' already changed while the old text stays.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = True
                    VBToolStripMenuItem.Checked = False
                    HTMLToolStripMenuItem.Checked = False
                    LuaToolStripMenuItem.Checked = False
                    XMLToolStripMenuItem.Checked = False
                    PhpToolStripMenuItem.Checked = False
                ElseIf file.EndsWith(".psc") Then
                    ' A .psc file gets the VB highlighter and a check on VBToolStripMenuItem.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.VB
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = False
                    VBToolStripMenuItem.Checked = True
                    HTMLToolStripMenuItem.Checked = False
                    LuaToolStripMenuItem.Checked = False
                    XMLToolStripMenuItem.Checked = False
                    PhpToolStripMenuItem.Checked = False
                ElseIf file.EndsWith(".html") Then
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.HTML
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = False
                    VBToolStripMenuItem.Checked = False
                    HTMLToolStripMenuItem.Checked = True
                    LuaToolStripMenuItem.Checked = False
                    XMLToolStripMenuItem.Checked = False
                    PhpToolStripMenuItem.Checked = False
                ElseIf file.EndsWith(".htm") Then
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.HTML
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = False
                    VBToolStripMenuItem.Checked = False
                    HTMLToolStripMenuItem.Checked = True
                    LuaToolStripMenuItem.Checked = False
                    XMLToolStripMenuItem.Checked = False
                    PhpToolStripMenuItem.Checked = False
                ElseIf file.EndsWith(".xml") Then
                    ' XML files get the XML highlighter, the same one used for .php below, but the
                    ' check goes to XMLToolStripMenuItem.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.XML
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = False
                    VBToolStripMenuItem.Checked = False
                    HTMLToolStripMenuItem.Checked = False
                    LuaToolStripMenuItem.Checked = False
                    XMLToolStripMenuItem.Checked = True
                    PhpToolStripMenuItem.Checked = False
                ElseIf file.EndsWith(".php") Then
                    ' PHP gets the XML highlighter. Its menu check goes to PhpToolStripMenuItem,
                    ' a different item from HTMLToolStripMenuItem.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.XML
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = False
                    VBToolStripMenuItem.Checked = False
                    HTMLToolStripMenuItem.Checked = False
                    LuaToolStripMenuItem.Checked = False
                    PhpToolStripMenuItem.Checked = True
                    XMLToolStripMenuItem.Checked = False
                ElseIf file.EndsWith(".lua") Then
                    ' A .lua file gets the SQL highlighter, the same choice
                    ' LuaToolStripMenuItem_Click makes, so opening a Lua file and switching to Lua
                    ' mode color the text alike.
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.SQL
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    PlainTextToolStripMenuItem.Checked = False
                    CSharpToolStripMenuItem.Checked = False
                    VBToolStripMenuItem.Checked = False
                    HTMLToolStripMenuItem.Checked = False
                    LuaToolStripMenuItem.Checked = True
                    XMLToolStripMenuItem.Checked = False
                    PhpToolStripMenuItem.Checked = False
                    LuaToolStripMenuItem.Checked = True
                Else
                    CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                End If

            End If
        Else
            ' This branch runs only when the editor already holds text. OK discards that text as
            ' soon as a file is chosen below, without saving it.
            Dim dr As DialogResult = MessageBox.Show("Warning : If you don't save Current File, it will be deleted", "Warning", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
            If dr = Windows.Forms.DialogResult.Cancel Then
                ' Cancel returns before the file dialog opens, so the tab title, the text and the
                ' check marks all stay as they were.
                Return
            ElseIf dr = Windows.Forms.DialogResult.OK Then
                OpenFileDialog1.Filter = "(*.html,*.htm,*.php)|*.xml;*.html;*.htm;*.php|(*.lua)|*.lua|(*.psc)|*.psc|(*.py)|*.py|(*.js)|*.js|All Files|*.*"
                ' If the file dialog itself is cancelled, nothing changes either. The warning was
                ' accepted, but the old text is replaced only when a file is chosen.
                If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim file As String = OpenFileDialog1.FileName
                    EditorTabs.SelectedTab.Text = OpenFileDialog1.SafeFileName
                    ' This dispatch repeats the one in the empty-editor branch. Its .php branch
                    ' sets the same check marks in a different order, with the same result. A new
                    ' file type has to be added in both places.
                    If file.EndsWith(".cpp") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.CSharp
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = True
                        VBToolStripMenuItem.Checked = False
                        HTMLToolStripMenuItem.Checked = False
                        LuaToolStripMenuItem.Checked = False
                        XMLToolStripMenuItem.Checked = False
                        PhpToolStripMenuItem.Checked = False
                    ElseIf file.EndsWith(".psc") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.VB
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = False
                        VBToolStripMenuItem.Checked = True
                        HTMLToolStripMenuItem.Checked = False
                        LuaToolStripMenuItem.Checked = False
                        XMLToolStripMenuItem.Checked = False
                        PhpToolStripMenuItem.Checked = False
                    ElseIf file.EndsWith(".html") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.HTML
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = False
                        VBToolStripMenuItem.Checked = False
                        HTMLToolStripMenuItem.Checked = True
                        LuaToolStripMenuItem.Checked = False
                        XMLToolStripMenuItem.Checked = False
                        PhpToolStripMenuItem.Checked = False
                    ElseIf file.EndsWith(".htm") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.HTML
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = False
                        VBToolStripMenuItem.Checked = False
                        HTMLToolStripMenuItem.Checked = True
                        LuaToolStripMenuItem.Checked = False
                        XMLToolStripMenuItem.Checked = False
                        PhpToolStripMenuItem.Checked = False
                    ElseIf file.EndsWith(".xml") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.XML
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = False
                        VBToolStripMenuItem.Checked = False
                        HTMLToolStripMenuItem.Checked = False
                        LuaToolStripMenuItem.Checked = False
                        XMLToolStripMenuItem.Checked = True
                        PhpToolStripMenuItem.Checked = False
                    ElseIf file.EndsWith(".php") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.XML
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = False
                        VBToolStripMenuItem.Checked = False
                        HTMLToolStripMenuItem.Checked = False
                        LuaToolStripMenuItem.Checked = False
                        XMLToolStripMenuItem.Checked = False
                        PhpToolStripMenuItem.Checked = True
                    ElseIf file.EndsWith(".lua") Then
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Language = FastColoredTextBoxNS.Language.SQL
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                        PlainTextToolStripMenuItem.Checked = False
                        CSharpToolStripMenuItem.Checked = False
                        VBToolStripMenuItem.Checked = False
                        HTMLToolStripMenuItem.Checked = False
                        LuaToolStripMenuItem.Checked = True
                        XMLToolStripMenuItem.Checked = False
                        PhpToolStripMenuItem.Checked = False
                    Else
                        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = IO.File.ReadAllText(file)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' While the pointer is over OpenToolStripMenuItem, these seven items turn black. The
    ''' MouseLeave handler below turns the same seven gray again, so the two lists have to name the
    ''' same items or one would keep the wrong color.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.MouseEnter
        Me.OpenToolStripMenuItem1.ForeColor = Color.Black
        Me.UndoToolStripMenuItem.ForeColor = Color.Black
        Me.SelectAllToolStripMenuItem.ForeColor = Color.Black
        Me.RedoToolStripMenuItem.ForeColor = Color.Black
        Me.ReadOnlyToolStripMenuItem.ForeColor = Color.Black
        Me.PrintToolStripMenuItem.ForeColor = Color.Black
        Me.WordWrapToolStripMenuItem1.ForeColor = Color.Black
    End Sub
    Private Sub OpenToolStripMenuItem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.MouseLeave
        Me.OpenToolStripMenuItem1.ForeColor = Color.Gray
        Me.UndoToolStripMenuItem.ForeColor = Color.Gray
        Me.SelectAllToolStripMenuItem.ForeColor = Color.Gray
        Me.RedoToolStripMenuItem.ForeColor = Color.Gray
        Me.ReadOnlyToolStripMenuItem.ForeColor = Color.Gray
        Me.PrintToolStripMenuItem.ForeColor = Color.Gray
        Me.WordWrapToolStripMenuItem1.ForeColor = Color.Gray
    End Sub

    Private Sub LangWrite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window opens with one sheet, so every handler finds a selected tab.
        NewTab(sender, e)
    End Sub

    ''' <summary>
    ''' Also runs for NewTabToolStripMenuItem1. Each call builds a page holding one docked editor,
    ''' records the editor in TABS, adds the page and selects it, and only then sets the editor's
    ''' look.
    ''' </summary>
    Private Sub NewTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem1.Click
        Try
            Dim tabNumber As Integer
            Dim page As TabPage
            Dim editor As New FastColoredTextBox
            page = New TabPage
            page.Controls.Add(editor)
            TABS.Add(editor)
            editor.Dock = DockStyle.Fill
            ' The page is not yet added here, so the count plus one is the new page's position.
            ' With two pages open, the new one is titled "3".
            tabNumber = EditorTabs.TabPages.Count + 1
            page.Text = CStr(tabNumber)
            ' Adding a TabPage to the tab control's Controls puts it in TabPages as well.
            ' Selecting it next makes it the editor that every later SelectedTab handler works on.
            EditorTabs.Controls.Add(page)
            EditorTabs.SelectedTab = page
            editor.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            editor.PreferredLineWidth = 0
            editor.LineNumberColor = Color.Gray
            ' All editors share EditorContextMenu. Its Opening event runs UpdateMenuState, which
            ' reads whichever tab is selected at that moment.
            editor.ContextMenuStrip = EditorContextMenu
            editor.CurrentLineColor = Color.Silver
        Catch ex As Exception
            ' Any exception is reduced to a message box. If the failure comes after the page was
            ' added, that page stays in the tab control with its editor only partly set up.
            MsgBox("", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub DiscardCurrent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscardToolStripButton.Click
        ' Toolbar counterpart of DiscardToolStripMenuItem_Click. Yes clears the selected editor,
        ' No falls through the empty branch, and Cancel returns, so No and Cancel both leave the
        ' text as it is.
        Dim reslt As MsgBoxResult = MsgBox("", Microsoft.VisualBasic.MsgBoxStyle.YesNoCancel, "")
        If reslt = MsgBoxResult.No Then
        ElseIf reslt = MsgBoxResult.Cancel Then
            Return
        ElseIf reslt = MsgBoxResult.Yes Then
            CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Clear()
        End If
    End Sub

    Private Sub ForwardClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        ' This forwards the click so this entry runs whatever handlers OpenToolStripMenuItem has.
        OpenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ShowSaveDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' Writing happens in SaveFileDialog1_FileOk, so cancelling this dialog writes nothing.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' FileOk fires only after a name is confirmed. The StreamWriter(String) constructor
        ' overwrites an existing file and writes UTF-8 without a byte-order mark. The tab title is
        ' not changed after saving.
        Dim writer As New StreamWriter(SaveFileDialog1.FileName)
        writer.Write(CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text)
        ' Close flushes the buffered text to disk. Without it the file could stay empty or short.
        writer.Close()
    End Sub

    Private Sub PrintCurrent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' An editor with no text shows a message box instead of printing.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "" Then
            MsgBox("", MsgBoxStyle.Exclamation, "")
        Else
            ' The print dialog belongs to the Notepad form. Its result only decides whether
            ' PrintDocument1 starts printing.
            If My.Forms.Notepad.PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Print raises PrintPage, and PrintDocument1_PrintPage draws the text of whichever
                ' tab is selected at that moment.
                PrintDocument1.Print()
            End If
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The whole text is drawn in black as one string, with its top-left corner at 100,100 in
        ' the page's units, using the editor's font and no highlight colors. HasMorePages is never
        ' set, so the job ends after this single page.
        e.Graphics.DrawString(CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text, CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Font, Brushes.Black, 100.0F, 100.0F)
    End Sub

    Private Sub ShowPageSetup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        ' Opens the Notepad form's page setup dialog. The result is not used here.
        My.Forms.Notepad.PageSetupDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs just before the Edit, Tools, EditDropDownButton, editor context and tab context menus
    ''' open, so their items reflect the selected editor and the clipboard at that moment.
    ''' </summary>
    Private Sub UpdateMenuState(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditMenu.DropDownOpening, ToolsMenu.DropDownOpening, EditDropDownButton.DropDownOpening, EditorContextMenu.Opening, TabsContextMenu.Opening
        ' Preview is offered only while HTMLToolStripMenuItem is checked. A .php file checks
        ' PhpToolStripMenuItem instead, so Preview stays disabled for it.
        If HTMLToolStripMenuItem.Checked Then
            PreviewToolStripMenuItem.Enabled = True
            PreviewToolStripMenuItem1.Enabled = True
        Else
            PreviewToolStripMenuItem.Enabled = False
            PreviewToolStripMenuItem1.Enabled = False
        End If
        ' Cut, copy, delete, comment and duplicate are enabled only when at least one character is
        ' selected. A bare caret gives a length of 0 and lands in the last branch, which disables
        ' them just like the first.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).SelectionLength < 0 Then
            CutToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem1.Enabled = False
            CommentLinesToolStripMenuItem.Enabled = False
            DuplicateLinesToolStripMenuItem.Enabled = False
            CutToolStripMenuItem2.Enabled = False
            CopyToolStripMenuItem2.Enabled = False
        ElseIf CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).SelectionLength > 0 Then
            CutToolStripMenuItem.Enabled = True
            CopyToolStripMenuItem.Enabled = True
            DeleteToolStripMenuItem.Enabled = True
            DeleteToolStripMenuItem1.Enabled = True
            CommentLinesToolStripMenuItem.Enabled = True
            DuplicateLinesToolStripMenuItem.Enabled = True
            CutToolStripMenuItem2.Enabled = True
            CopyToolStripMenuItem2.Enabled = True
        Else
            CutToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem.Enabled = False
            DeleteToolStripMenuItem1.Enabled = False
            CommentLinesToolStripMenuItem.Enabled = False
            DuplicateLinesToolStripMenuItem.Enabled = False
            CutToolStripMenuItem2.Enabled = False
            CopyToolStripMenuItem2.Enabled = False
        End If
        ' Nothing compares equal to an empty string here too, so Select All is disabled only for
        ' an empty editor.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = Nothing Then
            SelectAllToolStripMenuItem1.Enabled = False
        Else
            SelectAllToolStripMenuItem1.Enabled = True
        End If
        ' The three paste items follow the clipboard's text state. PasteToolStripMenuItem3 gets
        ' the same result through the negated test below.
        If Clipboard.ContainsText() Then
            PasteToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem2.Enabled = True
        Else
            PasteToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem2.Enabled = False
        End If
        If Not Clipboard.ContainsText() Then
            PasteToolStripMenuItem3.Enabled = False
        Else
            PasteToolStripMenuItem3.Enabled = True
        End If
        ' UndoEnabled and RedoEnabled are read fresh each time a menu opens, so the items follow
        ' the selected editor's own history.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).UndoEnabled Then
            UndoToolStripMenuItem1.Enabled = True
            UndoToolStripMenuItem2.Enabled = True
        Else
            UndoToolStripMenuItem1.Enabled = False
            UndoToolStripMenuItem2.Enabled = False
        End If
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).RedoEnabled Then
            RedoToolStripMenuItem1.Enabled = True
            RedoToolStripMenuItem2.Enabled = True
        Else
            RedoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem2.Enabled = False
        End If
        ' Both read-only items copy the selected editor's ReadOnly flag. After switching tabs, the
        ' check matches the new editor once a menu opens.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).ReadOnly Then
            ReadOnlyToolStripMenuItem.Checked = True
            ReadOnlyToolStripMenuItem1.Checked = True
        Else
            ReadOnlyToolStripMenuItem.Checked = False
            ReadOnlyToolStripMenuItem1.Checked = False
        End If
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).WordWrap Then
            WordWrapToolStripMenuItem1.Checked = True
        Else
            WordWrapToolStripMenuItem1.Checked = False
        End If
    End Sub

    Private Sub CutText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click, CutToolStripMenuItem1.Click, CutToolStripMenuItem2.Click
        ' Cut, Copy and Paste act on the selected editor's selection and the system clipboard.
        ' Each handler serves several menu items.
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Cut()
    End Sub

    Private Sub CopyText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click, CopyToolStripMenuItem1.Click, CopyToolStripMenuItem2.Click
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Copy()
    End Sub

    Private Sub PasteText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click, PasteToolStripMenuItem1.Click, PasteToolStripMenuItem2.Click, PasteToolStripMenuItem3.Click
        CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Paste()
    End Sub

    Private Sub ReadOnlyToggle(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyToolStripMenuItem.Click
        ' The new mode is taken from the item's Checked state when Click runs. It is copied to the
        ' editor and to ReadOnlyToolStripMenuItem1, so both items agree.
        If ReadOnlyToolStripMenuItem.Checked Then
            CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).ReadOnly = True
            ReadOnlyToolStripMenuItem1.Checked = True
        Else
            CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).ReadOnly = False
            ReadOnlyToolStripMenuItem1.Checked = False
        End If
    End Sub

    Private Sub ReadOnlyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyToolStripMenuItem1.Click
        ' The second item routes through the first item's click, so both items toggle through one
        ' path and stay in step.
        ReadOnlyToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ShowSaveDialog2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripButton.Click
        ' This is the same as ShowSaveDialog: the file is written only in SaveFileDialog1_FileOk.
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub PrintCurrent2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        ' Toolbar counterpart of PrintCurrent: the same empty-text message, the same Notepad print
        ' dialog, and the same PrintDocument1 job.
        If CType(EditorTabs.SelectedTab.Controls(0), FastColoredTextBox).Text = "" Then
            MsgBox("", MsgBoxStyle.Exclamation, "")
        Else
            If My.Forms.Notepad.PrintDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintDocument1.Print()
            End If
        End If
    End Sub
End Class

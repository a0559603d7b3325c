Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports FastColoredTextBoxNS
Imports App = Tordalor.My

' LangWrite, the code editor window, opened as Notepad's language editor item opens it.
<Collection("Program")>
Public Class LangWriteTests

    ''' <summary>
    ''' The field reads the My.Forms default instance, so every test in the class drives the same
    ''' window. Checked items, tabs and sheet text carry over from one test to the next. The
    ''' "Program" collection keeps xUnit from running these tests in parallel with the other classes
    ''' that share that instance.
    ''' </summary>
    Private ReadOnly f As Tordalor.LangWrite = App.Forms.LangWrite

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this runs before every test. It
    ''' drops any dialog answers an earlier test left queued and shows the window before anything in
    ''' it is clicked.
    ''' </summary>
    Public Sub New()
        Dialogs.Clear()
        f.Show()
    End Sub

    ''' <summary>
    ''' The selected tab's first control is cast to FastColoredTextBox, so the cast throws if a tab
    ''' holds any other control first.
    ''' </summary>
    Private Function Sheet() As FastColoredTextBox
        Return CType(f.EditorTabs.SelectedTab.Controls(0), FastColoredTextBox)
    End Function

    ''' <summary>Sets the sheet's text and selects the given part of it.</summary>
    Private Function Sheet(ByVal text As String, Optional ByVal start As Integer = 0, Optional ByVal length As Integer = 0) As FastColoredTextBox
        Dim s = Sheet()
        ' The sheet is made writable before its text is replaced, whatever state an earlier test
        ' left it in.
        s.ReadOnly = False
        s.Text = text
        ' The defaults 0 and 0 leave the caret at the start with nothing selected. Sheet("abc
        ' def", 0, 3), for example, selects "abc".
        s.Select(start, length)
        Return s
    End Function

    ''' <summary>
    ''' ToolStripItem's protected On&lt;Event&gt; method is found by reflection and invoked, which
    ''' fires events that have no public trigger, such as mouse enter and leave. The lookup is on
    ''' ToolStripItem, so handler must name a method declared there. An exception thrown inside
    ''' comes back wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Sub Raise(ByVal item As ToolStripItem, ByVal handler As String)
        GetType(ToolStripItem).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LanguageItemsSetTheSheetAndAskBeforeErasingIt()
        ' The Finally clears queued answers even when an assert fails, so a leftover answer cannot
        ' be handed to a dialog in the next test.
        Try
            Dim s = Sheet("")
            f.CSharpToolStripMenuItem.PerformClick()
            Assert.Equal(Language.CSharp, s.Language)
            Assert.Equal("using System;", s.Text)
            ' One answer is queued per prompt, in the order the clicks below raise them. The
            ' fourth, Cancel, is meant for the first Lua click.
            For Each answer In {DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Cancel, DialogResult.OK, DialogResult.OK}
                Dialogs.Expect(answer)
            Next
            f.VBToolStripMenuItem.PerformClick()
            Assert.Equal("Imports System", s.Text)
            f.XMLToolStripMenuItem.PerformClick()
            Assert.Equal("<option value="""">", s.Text)
            f.HTMLToolStripMenuItem.PerformClick()
            Assert.Equal("<html>" & vbLf & "</html>", s.Text)
            f.LuaToolStripMenuItem.PerformClick() ' Cancel: only the Lua item is unchecked
            ' After the Cancel, the HTML item is still ticked and the sheet keeps its HTML
            ' language.
            Assert.True(f.HTMLToolStripMenuItem.Checked)
            Assert.Equal(Language.HTML, s.Language)
            f.LuaToolStripMenuItem.PerformClick()
            ' The Lua item is expected to set the SQL language together with its own sample text.
            Assert.Equal(Language.SQL, s.Language)
            Assert.Equal("-- LUA PROGRAM HERE", s.Text)
            ' Choosing Lua clears the ticks of the earlier choices; two of them are checked here.
            Assert.False(f.HTMLToolStripMenuItem.Checked Or f.VBToolStripMenuItem.Checked)
            f.PlainTextToolStripMenuItem.PerformClick()
            ' Plain text maps to Language.Custom, which has no built-in syntax rules.
            Assert.Equal(Language.Custom, s.Language)
            f.PhpToolStripButton.PerformClick()
            Assert.Equal(Language.PHP, s.Language)
            Assert.Equal("EqualsHtml", s.Text)
            ' The PHP toolbar button also ticks FiveToolStripMenuItem.
            Assert.True(f.FiveToolStripMenuItem.Checked)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub OpenPicksTheLanguageByExtensionAndSaveAsWritesTheSheet()
        ' The folder name is a GUID in "N" format (32 hex digits, no dashes), so runs never share
        ' a folder and the Finally can delete it whole.
        Dim dir = Path.Combine(Path.GetTempPath(), "lw" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        f.OpenFileDialog1.InitialDirectory = dir ' Mono's dialogs otherwise start in the last folder any run used
        f.SaveFileDialog1.InitialDirectory = dir
        Try
            ' Each file's text is "<p>" plus its own name, for example "<p>a.html", so the asserts
            ' can tell which file reached the sheet.
            For Each name In {"a.html", "b.php", "c.lua", "d.js"}
                File.WriteAllText(Path.Combine(dir, name), "<p>" & name)
            Next
            Sheet("")
            ' The second argument is the path the open dialog is to return.
            Dialogs.Expect(DialogResult.OK, Path.Combine(dir, "a.html"))
            f.OpenToolStripMenuItem.PerformClick()
            Assert.Equal("a.html", f.EditorTabs.SelectedTab.Text)
            Assert.Equal("<p>a.html", Sheet().Text)
            ' The .html extension ticks the HTML item.
            Assert.True(f.HTMLToolStripMenuItem.Checked)
            ' Of the two answers, the first has no path and goes to whatever is asked before the
            ' open dialog; the second supplies the file.
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK, Path.Combine(dir, "b.php"))
            ' OpenToolStripMenuItem1 is a second Open item, and the test expects it to behave like
            ' the first.
            f.OpenToolStripMenuItem1.PerformClick()
            ' A .php file leaves the sheet in the XML language while the PHP item becomes the
            ' ticked one.
            Assert.Equal(Language.XML, Sheet().Language)
            Assert.True(f.PhpToolStripMenuItem.Checked And Not f.HTMLToolStripMenuItem.Checked)
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK, Path.Combine(dir, "c.lua"))
            f.OpenToolStripMenuItem.PerformClick()
            ' The .lua extension ticks Lua and clears PHP's tick.
            Assert.True(f.LuaToolStripMenuItem.Checked And Not f.PhpToolStripMenuItem.Checked)

            ' Save As writes the sheet, which still holds c.lua's text, to the chosen path.
            Dialogs.Expect(DialogResult.OK, Path.Combine(dir, "saved.lua"))
            f.SaveAsToolStripMenuItem.PerformClick()
            Assert.Equal("<p>c.lua", File.ReadAllText(Path.Combine(dir, "saved.lua")))
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK, Path.Combine(dir, "d.js")) ' no language of its own
            f.OpenToolStripMenuItem.PerformClick()
            ' The .js file has no matching item, and its text is still loaded.
            Assert.Equal("<p>d.js", Sheet().Text)
        Finally
            Dialogs.Clear()
            ' The recursive delete removes the four test files and saved.lua with the folder.
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub TabsAreAddedListedClosedAndWindowsOpened()
        Try
            ' Close All leaves one fresh tab, and its sheet gets the window's context menu.
            f.CloseAllToolStripMenuItem.PerformClick()
            Assert.Equal("FilleName1FilleExt", f.EditorTabs.SelectedTab.Text)
            Assert.Same(f.EditorContextMenu, Sheet().ContextMenuStrip)
            ' Each new-tab item gives its own caption, and the tab's number appears in it. The
            ' second tab is "2"; the third carries a 3.
            f.NewTabToolStripMenuItem1.PerformClick()
            Assert.Equal("2", f.EditorTabs.SelectedTab.Text)
            Assert.Same(f.EditorContextMenu, Sheet().ContextMenuStrip)
            f.NewTabToolStripMenuItem.PerformClick()
            Assert.Equal("Anew3AnewString", f.EditorTabs.SelectedTab.Text)
            f.NewTabToolStripButton.PerformClick()
            Assert.Equal(4, f.EditorTabs.TabCount)

            ' Opening the Window menu lists the tabs after two other items: 6 items for 4 tabs.
            ' list(3) is the second tab, "2:2", and the last entry, the selected tab, is ticked.
            f.WindowMenu.ShowDropDown()
            Dim list = f.WindowMenu.DropDownItems
            Assert.Equal(6, list.Count)
            Assert.Equal("2:2", list(3).Text)
            Assert.True(CType(list(5), ToolStripMenuItem).Checked)
            ' Clicking a tab's entry selects that tab; the second tab is zero-based index 1.
            list(3).PerformClick()
            f.WindowMenu.HideDropDown()
            Assert.Equal(1, f.EditorTabs.SelectedIndex)

            ' Close Tab removes the selected tab, 4 to 3, and Close All But This leaves 1.
            f.CloseTabToolStripMenuItem.PerformClick()
            Assert.Equal(3, f.EditorTabs.TabCount)
            f.CloseAllButThisToolStripMenuItem1.PerformClick()
            Assert.Equal(1, f.EditorTabs.TabCount)
            ' With a single tab, closing is refused with a message and the count stays 1.
            Dialogs.Expect(DialogResult.OK)
            f.CloseTabToolStripMenuItem.PerformClick()
            Assert.Equal({"ATten"}, Dialogs.Seen.ToArray())
            Assert.Equal(1, f.EditorTabs.TabCount)

            ' New Window opens another LangWrite with one tab. It is found as the last LangWrite
            ' in OpenForms and closed so it does not outlive the test.
            Dim before = Application.OpenForms.OfType(Of Tordalor.LangWrite).Count()
            f.NewWindowToolStripMenuItem.PerformClick()
            Dim other = Application.OpenForms.OfType(Of Tordalor.LangWrite).Last()
            Assert.Equal(before + 1, Application.OpenForms.OfType(Of Tordalor.LangWrite).Count())
            Assert.Equal(1, other.EditorTabs.TabCount)
            other.Close()
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub DiscardPrintAndPageSetup()
        Try
            Dim s = Sheet("")
            Dialogs.Expect(DialogResult.OK)
            f.PrintToolStripMenuItem.PerformClick() ' empty: a warning, no print dialog
            ' Only the warning was shown.
            Assert.Equal(1, Dialogs.Seen.Count)

            s.Text = "print me"
            Dim printed = 0
            ' PrintDocument raises EndPrint once per finished print job, so a count of 1 means the
            ' OK to the print dialog printed the text once.
            AddHandler f.PrintDocument1.EndPrint, Sub() printed += 1
            Dialogs.Expect(DialogResult.OK)
            f.PrintToolStripButton.PerformClick()
            Assert.Equal(1, printed)
            Dialogs.Expect(DialogResult.OK)
            f.PageSetupToolStripMenuItem.PerformClick()
            ' Page Setup adds the third dialog: warning, print, page setup.
            Assert.Equal(3, Dialogs.Seen.Count)

            ' Discard asks first: No keeps the text and Yes empties the sheet.
            Dialogs.Expect(DialogResult.No)
            f.DiscardToolStripMenuItem.PerformClick()
            Assert.Equal("print me", s.Text)
            Dialogs.Expect(DialogResult.Yes)
            f.DiscardToolStripButton.PerformClick()
            Assert.Equal("", s.Text)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub EditingCommandsAndClipboard()
        Dim s = Sheet("abc def", 0, 3)
        ' Cut removes the selected "abc" and puts it on the clipboard, leaving " def".
        f.CutToolStripButton.PerformClick()
        Assert.Equal(" def", s.Text)
        Assert.Equal("abc", Clipboard.GetText())
        s.Select(0, 0)
        ' With the caret at offset 0, the paste puts "abc" back in front.
        f.PasteToolStripButton.PerformClick()
        Assert.Equal("abc def", s.Text)
        ' Offsets 4 to 6 of "abc def" are "def".
        s.Select(4, 3)
        f.CopyToolStripButton2.PerformClick() ' copies through CopyToolStripMenuItem1
        Assert.Equal("def", Clipboard.GetText())
        ' Delete removes the still-selected "def", leaving "abc ".
        f.DeleteToolStripButton.PerformClick()
        Assert.Equal("abc ", s.Text)
        f.UndoToolStripButton.PerformClick()
        Assert.Equal("abc def", s.Text)
        f.RedoToolStripButton.PerformClick()
        Assert.Equal("abc ", s.Text)
        ' Select All on "abc " gives a selection length of 4.
        f.selectAllToolStripButton.PerformClick()
        Assert.Equal(4, s.SelectionLength)
        f.CutToolStripButton2.PerformClick() ' cuts through CutToolStripMenuItem1
        Assert.Equal("", s.Text)
        ' Refresh is only required not to throw; Clear Clipboard must leave no text behind.
        f.RefreshToolStripButton.PerformClick()
        f.ClearClipboardToolStripButton.PerformClick()
        Assert.False(Clipboard.ContainsText())
    End Sub

    <Fact>
    Public Sub ReadOnlyWordWrapMenuStateAndHoverColours()
        Dim s = Sheet("x", 0, 1)
        ' Each read-only control's tick is set to a known state before its click. Unticked then
        ' clicked turns read-only on and ticks the mirror item ReadOnlyToolStripMenuItem1.
        f.ReadOnlyToolStripMenuItem.Checked = False
        f.ReadOnlyToolStripMenuItem.PerformClick()
        Assert.True(s.ReadOnly And f.ReadOnlyToolStripMenuItem1.Checked)
        ' Ticked then clicked turns read-only off and clears ReadOnlyToolStripMenuItem2.
        f.ReadOnlyToolStripButton.Checked = True
        f.ReadOnlyToolStripButton.PerformClick()
        Assert.False(s.ReadOnly Or f.ReadOnlyToolStripMenuItem2.Checked)
        f.WordWrapToolStripMenuItem1.Checked = False
        f.WordWrapToolStripMenuItem1.PerformClick()
        Assert.True(s.WordWrap)

        Clipboard.Clear() ' the paste items go off once and must come back with text
        f.EditMenu.ShowDropDown()
        f.EditMenu.HideDropDown()
        ' With text on the clipboard, HTML ticked and "x" selected, opening the Edit menu enables
        ' preview, copy and paste.
        Clipboard.SetText("y")
        f.HTMLToolStripMenuItem.Checked = True
        f.EditMenu.ShowDropDown()
        f.EditMenu.HideDropDown()
        Assert.True(f.PreviewToolStripMenuItem1.Enabled And f.CopyToolStripMenuItem2.Enabled And f.PasteToolStripMenuItem1.Enabled)
        ' The menu ticks follow the sheet: word wrap on, read-only off.
        Assert.True(f.WordWrapToolStripMenuItem1.Checked And Not f.ReadOnlyToolStripMenuItem.Checked)
        s.Select(0, 0)
        Clipboard.Clear()
        f.HTMLToolStripMenuItem.Checked = False
        ' With no selection, an empty clipboard and HTML unticked, opening the context menu
        ' disables preview, cut and paste.
        f.EditorContextMenu.Show(f, 0, 0)
        f.EditorContextMenu.Close()
        Assert.False(f.PreviewToolStripMenuItem.Enabled Or f.CutToolStripMenuItem.Enabled Or f.PasteToolStripMenuItem3.Enabled)

        ' Entering and leaving the Open item changes the fore colours of other items: black on
        ' enter, gray on leave.
        Raise(f.OpenToolStripMenuItem, "OnMouseEnter")
        Assert.Equal(Drawing.Color.Black, f.PrintToolStripMenuItem.ForeColor)
        Raise(f.OpenToolStripMenuItem, "OnMouseLeave")
        Assert.Equal(Drawing.Color.Gray, f.WordWrapToolStripMenuItem1.ForeColor)
    End Sub

    <Fact>
    Public Sub PhpItemAndTheMirrorReadOnlyItemsDoTheirJobs()
        Dim s = Sheet("")
        ' The PHP menu item sets the same language as the PHP toolbar button.
        f.PhpToolStripMenuItem.PerformClick()
        Assert.Equal(Language.PHP, s.Language)
        f.ReadOnlyToolStripMenuItem.Checked = False
        ' The mirror items change read-only the same way, starting from the same ticks as in the
        ' previous test.
        f.ReadOnlyToolStripMenuItem1.PerformClick()
        Assert.True(s.ReadOnly And f.ReadOnlyToolStripMenuItem1.Checked)
        f.ReadOnlyToolStripButton.Checked = True
        f.ReadOnlyToolStripMenuItem2.PerformClick()
        Assert.False(s.ReadOnly Or f.ReadOnlyToolStripMenuItem2.Checked)
    End Sub

    <Fact>
    Public Sub PreviewTableShortcutsNotepadAndExit()
        Try
            Dim s = Sheet("<html><body>hi</body></html>")
            f.HTMLToolStripMenuItem.Checked = True
            f.ToolsMenu.ShowDropDown()
            f.ToolsMenu.HideDropDown()
            f.PreviewToolStripButton.PerformClick()
            ' The preview is expected to write the sheet's text to this file before the HTMDebug
            ' window shows.
            Dim file = Application.StartupPath & "ATTdefault"
            ' Messages are pumped for up to three seconds until HTMDebug is visible. The loop ends
            ' at whichever comes first, and the asserts run either way.
            Dim until = Date.Now.AddSeconds(3)
            While Not App.Forms.HTMDebug.Visible And Date.Now < until
                Application.DoEvents()
            End While
            Assert.Equal(s.Text, IO.File.ReadAllText(file))
            ' Timer1 is expected to be off once the preview is done.
            Assert.False(f.Timer1.Enabled)
            App.Forms.HTMDebug.Close()

            f.TableToolStripButton.PerformClick()
            Assert.True(App.Forms.HTMLTable.Visible)
            App.Forms.HTMLTable.Close()
            f.ShortcutsToolStripMenuItem.PerformClick()
            ' The shortcuts window lists 22 rows.
            Assert.Equal(22, App.Forms.SES.ListView1.Items.Count)
            App.Forms.SES.Close()
            f.NotepadToolStripMenuItem.PerformClick()
            Assert.True(App.Forms.Notepad.Visible)
            App.Forms.Notepad.Hide()

            ' Exit asks first: No keeps the window, Yes disposes it. Both prompts record "Quit".
            ' After disposal, App.Forms.LangWrite hands later tests a new instance.
            Dialogs.Expect(DialogResult.No)
            f.ExitToolStripMenuItem.PerformClick()
            Assert.True(f.Visible)
            Dialogs.Expect(DialogResult.Yes)
            f.ExitToolStripMenuItem.PerformClick()
            Assert.True(f.IsDisposed)
            Assert.Equal({"Quit", "Quit"}, Dialogs.Seen.ToArray())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub CommentDuplicateBookmarkAndIndentLines()
        ' Every Mode item is unticked so the comment marker depends only on the item clicked next.
        For Each mode In f.ModeMenu.DropDownItems.OfType(Of ToolStripMenuItem)()
            mode.Checked = False
        Next
        Dim s = Sheet("a" & vbLf & "b", 0, 3)
        ' With this mode chosen, commenting the whole selection "a", LF, "b" prefixes each line,
        ' giving "es730a" and "es730b".
        f.NewHtmlToolStripMenuItem.PerformClick()
        f.EditorContextMenu.Show(f, 0, 0)
        f.CommentLinesToolStripMenuItem.PerformClick()
        f.EditorContextMenu.Close()
        Assert.Equal("es730a" & vbLf & "es730b", s.Text)
        ' Select(0, 1) covers only line "a". The Doublespace item puts a prefixed copy above it:
        ' "es720a", "a", "b".
        s = Sheet("a" & vbLf & "b", 0, 1)
        f.DoublespaceToolStripMenuItem.PerformClick()
        Assert.Equal("es720a" & vbLf & "a" & vbLf & "b", s.Text)
        f.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("a" & vbLf & "b", s.Text)
        ' Offset 2 is the start of "b" ("a" plus LF is 2 characters), so that line is duplicated
        ' below itself.
        s.Select(2, 0)
        f.DuplicateLineToolStripButton.PerformClick()
        Assert.Equal("a" & vbLf & "b" & vbLf & "b", s.Text)

        ' The set of bookmarked line indexes is read from the private "Lines" field. The same
        ' object is checked again after clearing, so Assert.Empty relies on clearing not replacing
        ' it.
        Dim marks = CType(s.Bookmarks.GetType().GetField("Lines", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(s.Bookmarks), Collections.Generic.SortedSet(Of Integer))
        s.Select(2, 0)
        f.BookmarkToolStripButton.PerformClick()
        Assert.Equal({1}, marks.ToArray())
        Assert.Equal(2, s.SelectionStart)
        s.Select(2, 1)
        Assert.Equal(Drawing.Color.Blue, s.SelectionColor)
        ' Clearing empties the set and puts back the sheet's normal fore colour.
        f.clearBookmarksMenuItem.PerformClick()
        Assert.Empty(marks)
        Assert.Equal(s.ForeColor, s.SelectionColor)

        ' "{", LF, "x", LF, "}" is 5 characters, so Select(0, 5) covers all three lines.
        ' Increasing the indent adds four spaces to each.
        s = Sheet("{" & vbLf & "x" & vbLf & "}", 0, 5)
        f.increaseIndentMenuItem.PerformClick()
        Assert.Equal("    {" & vbLf & "    x" & vbLf & "    }", s.Text)
        ' The decrease is not asserted. Auto-indent with the C# language then indents only the
        ' line inside the braces.
        f.decreaseIndentMenuItem.PerformClick()
        s.Language = Language.CSharp
        f.autoIndentSelectedTextMenuItem.PerformClick()
        Assert.Equal("{" & vbLf & "    x" & vbLf & "}", s.Text)
    End Sub

    <Fact>
    Public Sub MacrosReplayAndHotkeysKeepTheirMapUnlessAccepted()
        Try
            Dim s = Sheet("")
            f.toggleMacroRecordingMenuItem.PerformClick()
            Assert.True(s.MacrosManager.IsRecording)
            ' OnKeyPress is invoked by reflection to record a "z" key press while recording is on.
            ' After it, running the macro twice leaves "zz".
            GetType(FastColoredTextBox).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(s, New Object() {New KeyPressEventArgs("z"c)})
            f.toggleMacroRecordingMenuItem.PerformClick()
            f.executeMacroMenuItem.PerformClick()
            f.executeMacroMenuItem.PerformClick()
            Assert.Equal("zz", s.Text)

            ' Cancelling the hotkey dialog must leave the very same mapping object in place; OK
            ' must replace it.
            Dim map = s.HotkeysMapping
            Dialogs.Expect(DialogResult.Cancel)
            f.assignMacroToHotkeyMenuItem.PerformClick()
            Assert.Same(map, s.HotkeysMapping)
            Dialogs.Expect(DialogResult.OK)
            f.assignMacroToHotkeyMenuItem.PerformClick()
            Assert.NotSame(map, s.HotkeysMapping)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

End Class

Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports App = Tordalor.My

' The jobs of Tordalor.Notepad.vb, each used from its control in the main window. Its MyLanguage texts are named texts.
<Collection("Program")>
Public Class TordalorNotepadTests

    Private Shared ReadOnly Property Window As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>Shows the main window and gives its current editor the text, unchanged since.</summary>
    Private Shared Function Editor(ByVal text As String) As Tordalor.RichTextBoxPrintCtrl
        ' The window is shown first so it and its editor have handles. ReadOnly is turned off, and
        ' Modified is cleared after the text is set, so jobs that check for unsaved changes find
        ' none.
        Window.Show()
        Dim box = CType(Window.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        box.ReadOnly = False
        box.Text = text
        box.Modified = False
        Return box
    End Function

    ''' <summary>Selects as a user does: Mono's Select raises SelectionChanged before it sets the length, so it is raised again.</summary>
    Private Shared Sub Pick(ByVal box As RichTextBox, ByVal start As Integer, ByVal length As Integer)
        box.Select(start, length)
        box.SelectionStart = start
    End Sub

    Private Shared Function LastLog() As String
        Dim rows = App.Forms.Logger.ListView1.Items
        Return rows(rows.Count - 1).Text & " / " & rows(rows.Count - 1).SubItems(2).Text
    End Function

    ''' <summary>Pages PrintDocument1 gives for the current editor, laid out by its PrintPage handler.</summary>
    Private Shared Function PreviewPages() As Integer
        ' The window's own controller is swapped for a PreviewPrintController, which collects the
        ' pages in memory instead of printing them. The Finally puts the old controller back so
        ' later prints still go to the printer.
        Dim old = Window.PrintDocument1.PrintController
        Dim preview As New PreviewPrintController
        Window.PrintDocument1.PrintController = preview
        Try
            Window.PrintDocument1.Print()
            Return preview.GetPreviewPageInfo().Length
        Finally
            Window.PrintDocument1.PrintController = old
        End Try
    End Function

    Private Shared Function ThreePages() As String
        ' This builds 190 lines joined by LF, an amount LongTextBreaksIntoPages expects to fill
        ' exactly three pages.
        Return String.Join(vbLf, Enumerable.Range(1, 190).Select(Function(i) "line " & i))
    End Function

    <Fact>
    Public Sub ReplaceAllReportsWhetherTheTextOccurs()
        Editor("hello world")
        ' The first run is answered with "world", which occurs in the text, and the second with
        ' "moon", which does not. Each run also shows one message, and the message texts are
        ' checked in order.
        Dialogs.Expect(DialogResult.OK, "world")
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.OK, "moon")
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.ReplaceAllToolStripMenuItem.PerformClick()
            Window.ReplaceAllToolStripMenuItem.PerformClick()
            Assert.Equal({"The text inserted exists", "The text inserted not exist"}, Dialogs.Said.ToArray())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBoxThenLogs()
        ' The empty text only makes sure the window is shown. The About box is the only dialog
        ' expected.
        Editor("")
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.AboutToolStripMenuItem.PerformClick()
            Assert.Equal({"About"}, Dialogs.Seen.ToArray())
            Assert.Equal("Form Log / Viewed: Form Log", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub ColourItemsColourTheWholeEditor()
        Dim box = Editor("colours")
        Dim fore = box.ForeColor, back = box.BackColor
        Try
            ' The dialog's Color is set before each click, so OK hands that colour to the editor.
            ' Colours are compared with ToArgb because Color equality also compares whether a
            ' colour is named.
            Window.ColorDialog.Color = Color.Red
            Dialogs.Expect(DialogResult.OK)
            Window.TextColorToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Red.ToArgb(), box.ForeColor.ToArgb())
            Window.ColorDialog.Color = Color.Yellow
            Dialogs.Expect(DialogResult.OK)
            Window.BackgroundColorToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Yellow.ToArgb(), box.BackColor.ToArgb())
            Assert.Equal("Change Back Color / Change Back Color", LastLog())
        Finally
            Dialogs.Clear()
            box.ForeColor = fore
            box.BackColor = back
        End Try
    End Sub

    <Fact>
    Public Sub NewDocumentEmptiesTheEditorAndRetitlesTheTab()
        Dim box = Editor("old text")
        ' The new document must empty the same editor and rename its tab to "Title".
        Window.itmNew.PerformClick()
        Assert.Equal("", box.Text)
        Assert.Equal("Title", Window.DisplayTabControl.SelectedTab.Text)
        Assert.Equal("New Document / Created: New Documents", LastLog())
    End Sub

    <Fact>
    Public Sub SelectAllSelectsTheWholeText()
        Dim box = Editor("all of it")
        Window.itmSelectAll.PerformClick()
        Assert.Equal("all of it", box.SelectedText)
    End Sub

    <Fact>
    Public Sub ToolbarFollowsItsMenuCheck()
        Editor("")
        ' Each click flips the item's check, and the toolbar's visibility must follow it: hidden
        ' after the first click and shown again after the second.
        Window.itmViewToolbarIcons.PerformClick()
        Assert.False(Window.statusStripTopPanel.Visible)
        Window.itmViewToolbarIcons.PerformClick()
        Assert.True(Window.statusStripTopPanel.Visible)
    End Sub

    ' Rich text is read as rich text; the plain-text reader's file filter is a hidden text, so it ends in its message.
    <Fact>
    Public Sub OpenReadsTheFileInTheCheckedFormat()
        Dim box = Editor("")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "tordalor-open.rtf")
        IO.File.WriteAllText(file, "{\rtf1 rich {\b text}}")
        ' The file dialog is answered with the RTF file, and the message shown by the second open
        ' gets OK.
        Dialogs.Expect(DialogResult.OK, file)
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.itmOpen.PerformClick()
            Assert.Equal("rich text", box.Text.TrimEnd())
            Assert.Equal("Open / Opened: Document", LastLog())
            ' Modified is cleared so the second open does not stop at a save prompt. The format
            ' checks are switched to plain text directly, without clicking the item.
            box.Modified = False
            Window.RTFToolStripMenuItem.Checked = False
            Window.TXTToolStripMenuItem.Checked = True
            Window.itmOpen.PerformClick()
            ' Skip(1) leaves out the file dialog from the first open, so the named-text title
            ' "9342" must be the only dialog that follows it.
            Assert.Equal({"9342"}, Dialogs.Seen.Skip(1).ToArray())
        Finally
            Dialogs.Clear()
            Window.TXTToolStripMenuItem.Checked = False
            Window.RTFToolStripMenuItem.Checked = True
        End Try
    End Sub

    ''' <summary>Presses keys in the editor: it hands a shortcut on to the window, whose menus take it.</summary>
    Private Shared Sub Press(ByVal box As Control, ByVal keys As Keys)
        ' The editor's protected ProcessCmdKey is called through reflection with a message built
        ' for the editor's handle, which is the route a key press takes before it reaches the
        ' window's menus.
        GetType(Control).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {Message.Create(box.Handle, &H100, IntPtr.Zero, IntPtr.Zero), keys})
    End Sub

    <Fact>
    Public Sub ShortcutsSaveOpenAndPrint()
        Dim box = Editor("keys")
        ' With the unsaved name, Ctrl+S asks for a file name. All three dialogs are cancelled, and
        ' their titles must appear in the order the keys were pressed.
        Window.DocumentName = "NewDocument"
        Dialogs.Expect(DialogResult.Cancel)
        Dialogs.Expect(DialogResult.Cancel)
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Press(box, Keys.Control Or Keys.S)
            Press(box, Keys.Control Or Keys.O)
            Press(box, Keys.Control Or Keys.Shift Or Keys.P)
            Assert.Equal({"Save As", "Open", "Print"}, Dialogs.Seen.ToArray())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewWarnsOnEmptyTextElseNamesAndShowsTheDocument()
        Editor("")
        ' Empty text must produce one message whose text is "Printer" and whose title is the named
        ' text "Definers8". With text, the preview dialog opens and is cancelled.
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Window.PrintPreviewButton.PerformClick()
            Window.DocumentName = "previewed.rtf"
            Editor("previewed")
            Window.PrintPreviewButton.PerformClick()
            Assert.Equal("Definers8", Dialogs.Seen(0))
            Assert.Equal({"Printer"}, Dialogs.Said.ToArray())
            Assert.Equal(2, Dialogs.Seen.Count)
            ' The document's name must be copied into PrintDocument1 before the preview is shown.
            Assert.Equal("previewed.rtf", Window.PrintDocument1.DocumentName)
        Finally
            Dialogs.Clear()
            Window.DocumentName = "NewDocument"
        End Try
    End Sub

    <Fact>
    Public Sub PagePreviewShowsThePagesThenLogs()
        Editor(ThreePages())
        ' Cancel closes the preview, and the preview dialog's own title must be the only one
        ' recorded.
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Window.PagePreview.PerformClick()
            Assert.Equal({Window.PrintPreviewDialog.Text}, Dialogs.Seen.ToArray())
            Assert.Equal("Preview / Viewed Preview", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    ' RichTextBoxPrintCtrl.Print fills a page and returns where the next one starts.
    <Fact>
    Public Sub LongTextBreaksIntoPages()
        Editor("one line")
        ' One short line fits on a single page, while the 190 lines from ThreePages need three.
        Assert.Equal(1, PreviewPages())
        Editor(ThreePages())
        Assert.Equal(3, PreviewPages())
    End Sub

    ''' <summary>The PDFs in ~/PDF, where CUPS's PDF queue, the default printer, puts the printed pages.</summary>
    Private Shared Function Pdfs() As String()
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' CreateDirectory does nothing when the folder already exists, so the listing does not
        ' fail on a first run.
        IO.Directory.CreateDirectory(folder)
        Return IO.Directory.GetFiles(folder, "*.pdf")
    End Function

    ''' <summary>The text (pdftotext's, a form feed after each page) of a PDF printed since before that holds the marker.</summary>
    Private Shared Function Printed(ByVal before As String(), ByVal marker As String) As String
        ' Polls up to 60 times at 500 ms, about 30 seconds. A new PDF counts only once it contains
        ' "%%EOF", read with a single-byte encoding. Its text, written to standard output because
        ' of the "-" argument, is then searched for the marker. The result is "" if no such file
        ' appears.
        For i = 1 To 60
            For Each pdf In Pdfs().Except(before).Where(Function(p) IO.File.ReadAllText(p, System.Text.Encoding.GetEncoding(28591)).Contains("%%EOF"))
                Dim info As New Diagnostics.ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                Dim text = Diagnostics.Process.Start(info).StandardOutput.ReadToEnd()
                If text.Contains(marker) Then Return text
            Next
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub PrintWarnsOnEmptyTextElsePrintsEveryLineOnce()
        ' The PDFs already present are listed first so that only ones printed by this test are
        ' read.
        Dim before = Pdfs()
        Editor("")
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.OK)
        Try
            ' Printing empty text must give just the "Printer" message and print nothing.
            Window.itmPrint.PerformClick()
            Assert.Equal({"Printer"}, Dialogs.Said.ToArray())
            Editor(String.Join(vbLf, Enumerable.Range(1, 80).Select(Function(i) "printed line " & i)))
            Window.itmPrint.PerformClick()
        Finally
            Dialogs.Clear()
        End Try
        Dim text = Printed(before, "printed line")
        ' The numbers in the printed text must be exactly 1 to 80 in order, so no line is lost,
        ' repeated or reordered across page breaks. More than one form feed means the text spans
        ' at least two pages.
        Assert.Equal(Enumerable.Range(1, 80), System.Text.RegularExpressions.Regex.Matches(text, "\d+").Cast(Of System.Text.RegularExpressions.Match)().Select(Function(m) CInt(m.Value)))
        Assert.True(text.Count(Function(c) c = vbFormFeed) > 1)
    End Sub

    ''' <summary>The pages the preview window shows (Mono's PrintPreviewControl keeps them in page_infos).</summary>
    Private Shared Function Previewed(ByVal preview As ToolStripMenuItem) As Integer
        Dim pages = 0, dialog = Window.PrintPreviewDialog
        Dialogs.WhenShown(dialog, Sub()
                                      ' The page count is read from the control's private field
                                      ' while the dialog is open. The dialog is then closed so the
                                      ' click can return. If the dialog never appears, the result
                                      ' stays 0.
                                      Dim infos = GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance)
                                      pages = CType(infos.GetValue(dialog.PrintPreviewControl), PreviewPageInfo()).Length
                                      dialog.Close()
                                  End Sub)
        preview.PerformClick()
        Return pages
    End Function

    ' Preview and print share PrintDocument1: each runs with its own controller, whatever ran before it.
    <Fact>
    Public Sub PreviewPrintPreviewGivePagesAPdfPages()
        Dim before = Pdfs()
        Editor(ThreePages())
        ' Three preview pages come first, then a short print, and then the other preview item must
        ' show one page for the short text.
        Assert.Equal(3, Previewed(Window.PagePreview))
        Editor("preview, print, preview")
        Dialogs.Expect(DialogResult.OK)
        Window.itmPrint.PerformClick()
        Dialogs.Clear()
        Assert.NotEmpty(Printed(before, "preview, print, preview"))
        Assert.Equal(1, Previewed(Window.itmPrintPreview))
    End Sub

    <Fact>
    Public Sub FindItemsOpenTheFindWindowAndLog()
        Editor("")
        ' Each item must write its own log entry. Afterwards the Find form must be open, and it is
        ' closed here so later tests do not find it open.
        Window.itmFind.PerformClick()
        Assert.Equal("Find a String / Open Window", LastLog())
        Window.FindToolstrip.PerformClick()
        Window.itmFindandReplace.PerformClick()
        Assert.Equal("Find Replace String / Open Window", LastLog())
        Assert.NotNull(Application.OpenForms("Find"))
        Application.OpenForms("Find").Close()
    End Sub

    <Fact>
    Public Sub CaretMovesRefreshTheItemsAndThePosition()
        Dim box = Editor("ab" & vbLf & "cd")
        Pick(box, 3, 2)
        box.SelectionFont = New Font(box.Font, FontStyle.Bold)
        box.SelectedText = "CD"
        Clipboard.SetText("x")
        Pick(box, 3, 2)
        Assert.True(Window.itmUndo.Enabled And Window.itmCopy.Enabled And Window.CutToolstrip.Enabled And Window.itmPaste.Enabled)
        Assert.True(Window.BoldB.Checked)
        Assert.Equal("Line 2", Window.statusRow.Text)
        ' An empty caret after "a" must disable copy, cut and the bold check. The status bar shows
        ' it as column 1 with an empty selection mode.
        Pick(box, 1, 0)
        Assert.False(Window.itmCopy.Enabled Or Window.CutToolstrip.Enabled Or Window.BoldB.Checked)
        Assert.Equal("Column 1", Window.statusCol.Text)
        Assert.Equal("Selection Mode: Empty", Window.SelectionTextToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub HoveringTheButtonDarkensTheFrames()
        Editor("")
        ' The button's protected OnMouseEnter and OnMouseLeave are called through reflection.
        ' Entering must turn both frames black, and leaving must turn the quick-access frame gray.
        Dim raise = Sub(name As String) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Window.RadButton7, New Object() {EventArgs.Empty})
        raise("OnMouseEnter")
        Assert.Equal(Color.Black, Window.QuickAccessFrame.ForeColor)
        Assert.Equal(Color.Black, Window.InfoFrame.ForeColor)
        raise("OnMouseLeave")
        Assert.Equal(Color.Gray, Window.QuickAccessFrame.ForeColor)
    End Sub

    ' Closing saves the recent files first; here their folder is missing, so that step passes and the save prompt
    ' comes, for each changed tab. Cancel keeps the window open (No, or a Yes that saves, ends the program with End).
    <Fact>
    Public Sub CancelAtTheSavePromptKeepsTheWindow()
        Dim box = Editor("changed")
        box.Modified = True
        Dim mruFile = Window.mruList.FileName
        ' Pointing the list at a path in a missing folder makes its save report an error, which
        ' the first OK answers. Cancel then answers the save prompt.
        Window.mruList.FileName = "/nonexistent/tordalor.mru"
        ' The second tab is built now but added only before the second close, so the first close
        ' sees just one changed tab.
        Dim page As New TabPage, other As New Tordalor.RichTextBoxPrintCtrl With {.Text = "other tab"}
        page.Controls.Add(other)
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Window.Close()
            ' The recent-files list is saved first: its folder is missing, so its error is reported before the prompt.
            Assert.Equal({"Most recently File Error", "Alert"}, Dialogs.Seen.ToArray())
            Assert.Equal("Save AlertNewDocumentExtension", Dialogs.Said.Last())
            Assert.True(Window.Visible)
            ' The changes of a tab other than the selected one are asked for too.
            box.Modified = False
            Window.DisplayTabControl.TabPages.Add(page)
            other.Modified = True
            Dialogs.Clear()
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.Cancel)
            Window.Close()
            Assert.Equal({"Most recently File Error", "Alert"}, Dialogs.Seen.ToArray())
            Assert.True(Window.Visible)
            ' After Cancel, the changed tab that was asked about must be the selected one.
            Assert.Same(page, Window.DisplayTabControl.SelectedTab)
        Finally
            Dialogs.Clear()
            ' The list file name, the change flags and the tabs are restored and the first tab is
            ' selected again, so later tests work on the window's own editor.
            Window.mruList.FileName = mruFile
            box.Modified = False
            Window.DisplayTabControl.TabPages.Remove(page)
            Window.DisplayTabControl.SelectedIndex = 0
        End Try
    End Sub

End Class

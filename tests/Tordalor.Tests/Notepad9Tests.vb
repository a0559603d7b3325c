Imports App = Tordalor.My

''' <summary>
''' The program's tests share its forms. Its window is shown once, first: its start reports that the recent-files list
''' (a hidden file name) is not found, and that report is answered here.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramStart)
End Class

''' <summary>
''' xUnit builds this fixture once for the "Program" collection, before the first test in it, and
''' keeps it for every test there, so the main window is already shown whenever any of these tests
''' runs.
''' </summary>
Public Class ProgramStart
    Public Sub New()
        ' The answer is queued before Show because the report comes during the show; clearing
        ' afterwards means the first test starts with no leftover answer or recorded dialog.
        Dialogs.Expect(DialogResult.OK)
        App.Forms.Notepad.Show()
        Dialogs.Clear()
    End Sub
End Class

' The jobs of Notepad.WindowsAndCase.vb, each used from its control in the main window.
<Collection("Program")>
Public Class Notepad9Tests

    ''' <summary>
    ''' Each read goes back to the default form instance, so every test in this class drives the
    ''' same shared window.
    ''' </summary>
    Private Shared ReadOnly Property Window As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>The selected tab's editor, holding the given text, all of it selected.</summary>
    Private Shared Function Editor(ByVal text As String) As Tordalor.RichTextBoxPrintCtrl
        ' The cast assumes the selected tab's first control is an editor; a tab built any other
        ' way makes it throw InvalidCastException.
        Dim box = CType(Window.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        box.Text = text
        ' With the whole text selected, a job that works on the selection works on all of it.
        box.SelectAll()
        Return box
    End Function

    Private Shared Function LastLog() As String
        Dim rows = App.Forms.Logger.ListView1.Items
        ' Reads the newest log row as its first column and its third column (SubItems(2)), joined
        ' by " / ". An empty log makes the index -1 and throws.
        Return rows(rows.Count - 1).Text & " / " & rows(rows.Count - 1).SubItems(2).Text
    End Function

    ''' <summary>Runs a tab job and then puts the window's own tabs back.</summary>
    Private Shared Sub WithTabs(ByVal count As Integer, ByVal job As Action(Of TabControl))
        Dim tabs = Window.DisplayTabControl
        ' The window's own pages are copied into an array before any are added, so the Finally can
        ' put back exactly these pages, in this order, even when the job throws.
        Dim pages = tabs.TabPages.Cast(Of TabPage)().ToArray()
        Try
            ' Each added tab holds only an editor as its first control, matching what Editor and
            ' the tab jobs read through Controls(0). The window has one tab of its own, so a count
            ' of 2 gives the job three tabs.
            For i = 1 To count
                Dim page As New TabPage("extra " & i)
                page.Controls.Add(New Tordalor.RichTextBoxPrintCtrl())
                tabs.TabPages.Add(page)
            Next
            job(tabs)
        Finally
            ' Clear followed by AddRange drops whatever the job added and restores the originals,
            ' including any the job closed, because the array still holds them.
            tabs.TabPages.Clear()
            tabs.TabPages.AddRange(pages)
        End Try
    End Sub

    <Fact>
    Public Sub CreditsShowTheThanksWindow()
        ' The one OK answers the credits dialog; exactly one dialog, titled Thanks, may appear.
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.ThanksToolStripMenuItem.PerformClick()
            Assert.Equal({"Thanks"}, Dialogs.Seen)
            Assert.Equal("Showed Credits / About/Credits", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub NewTabItemsAddAFreshTabAfterTheOthers()
        ' Each item is tried on a fresh set of tabs from WithTabs. The log is checked only once at
        ' the end, so it has to hold the entry written by the last item.
        For Each item In {Window.CreateTabToolStripMenuItem, Window.CreateCorToolStripMenuItem, Window.NewCToolStripMenuItem}
            WithTabs(2, Sub(tabs)
                            Dim open = tabs.TabPages.Cast(Of TabPage)().ToArray()
                            item.PerformClick()
                            ' The existing pages must keep their places, so the new tab is
                            ' appended rather than inserted. With the window's tab and two extras,
                            ' open holds 3 pages and the new tab must be titled "Tab 4*".
                            Assert.Equal(open, tabs.TabPages.Cast(Of TabPage)().Take(open.Length).ToArray())
                            Assert.Equal("Tab " & (open.Length + 1) & "*", tabs.SelectedTab.Text)
                            ' Assert.Same requires the new editor to use the window's own context
                            ' menu object, not a copy of it.
                            Assert.Same(Window.EditorContextMenu, CType(tabs.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).ContextMenuStrip)
                        End Sub)
        Next
        Assert.Equal("Creating Tab / Create New Tab", LastLog())
    End Sub

    <Fact>
    Public Sub CloseOtherTabsAndCloseAllKeepOnlyTheSelectedTab()
        ' Both items run against the same setup: three tabs, with the middle one selected.
        For Each item In {Window.itmCloseOtherTabs, Window.itmCloseAll}
            WithTabs(2, Sub(tabs)
                            ' TabPages(1) is an added tab rather than the window's own first tab,
                            ' so the check shows that the selected tab survives, not simply the
                            ' first one.
                            Dim kept = tabs.TabPages(1)
                            tabs.SelectedTab = kept
                            item.PerformClick()
                            ' Only the kept page may remain. WithTabs then brings the window's own
                            ' tab back.
                            Assert.Equal({kept}, tabs.TabPages.Cast(Of TabPage)().ToArray())
                        End Sub)
        Next
        ' Close All ran last, so its entry is the newest row.
        Assert.Equal("Closing all Tabs / Close All Tabs", LastLog())
    End Sub

    <Fact>
    Public Sub WindowMenuListsTheTabsAndSelectsOne()
        WithTabs(1, Sub(tabs)
                        Dim menu = Window.WindowToolStripMenuItem
                        ' The drop-down is opened and closed before its items are read; the test
                        ' relies on the opening to list the current tabs.
                        menu.ShowDropDown()
                        menu.HideDropDown()
                        ' The first three drop-down items are skipped as fixed entries. The rest
                        ' are one per tab, numbered from 1: with one extra tab they read "1 " plus
                        ' the window tab's title, then "2 extra 1".
                        Dim listed = menu.DropDownItems.Cast(Of ToolStripMenuItem)().Skip(3).ToArray()
                        Assert.Equal(tabs.TabPages.Cast(Of TabPage)().Select(Function(p, i) (i + 1) & " " & p.Text), listed.Select(Function(m) m.Text))
                        ' Only the first entry is checked, because the window's own tab stays
                        ' selected while WithTabs adds pages.
                        Assert.Equal({True, False}, listed.Select(Function(m) m.Checked))
                        ' Clicking the second entry must select the second tab, after which the
                        ' last entry, which belongs to that tab, must be the checked one.
                        listed(1).PerformClick()
                        Assert.Same(tabs.TabPages(1), tabs.SelectedTab)
                        Assert.True(menu.DropDownItems.Cast(Of ToolStripMenuItem)().Last().Checked)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MaximiseDropsTheWindowBorder()
        ' The border style is saved first. The Finally sets the window state back to Normal and
        ' then restores the border, so later tests see a normal, bordered window even if the
        ' assertion fails.
        Dim border = Window.FormBorderStyle
        Try
            Window.MaximizeToolStripMenuItem.PerformClick()
            Assert.Equal(FormBorderStyle.None, Window.FormBorderStyle)
        Finally
            Window.WindowState = FormWindowState.Normal
            Window.FormBorderStyle = border
        End Try
    End Sub

    <Fact>
    Public Sub TestOutputLeavesTheTextAndDeselectAllDropsTheSelection()
        Dim box = Editor("some text")
        ' The test-output item must leave the editor's text unchanged.
        Window.TestSaveOutPutToolStripMenuItem.PerformClick()
        Assert.Equal("some text", box.Text)
        ' Editor left the whole text selected, so a selection length of zero afterwards shows that
        ' the deselect button cleared it.
        Window.toolDeSApply.PerformClick()
        Assert.Equal(0, box.SelectionLength)
        Assert.Equal("Deselected All Text / Deselect All", LastLog())
    End Sub

    <Fact>
    Public Sub InsertDateAddsTodayOnALineOfItsOwn()
        Dim box = Editor("abc")
        ' The selected "abc" is made bold before the date is inserted. Re-selecting characters 0
        ' to 3 afterwards checks that the insert keeps the existing formatting.
        box.SelectionFont = New Drawing.Font(box.Font, Drawing.FontStyle.Bold)
        Window.DateToolStripMenuItem.PerformClick()
        ' The editor stores line breaks as LF. The expected text is "abc", LF, today's short date,
        ' and the text must end with an LF.
        Assert.StartsWith("abc" & vbLf & Date.Today.ToShortDateString(), box.Text)
        Assert.EndsWith(vbLf, box.Text)
        box.Select(0, 3)
        Assert.True(box.SelectionFont.Bold)
        Assert.Equal("Date / Date Added", LastLog())
    End Sub

    <Fact>
    Public Sub PdfViewerShowsTempPdfOrSaysThereIsNone()
        ' The viewer looks for temp.pdf beside the program. With no file, the click may show only
        ' the PDF Viewer message. With a file that begins with a PDF header, it must open the
        ' viewer form instead.
        Dim pdf = IO.Path.Combine(Application.StartupPath, "temp.pdf")
        Dialogs.Expect(DialogResult.OK)
        Try
            ' File.Delete does nothing when the file does not exist, so a clean first run does not
            ' fail here.
            IO.File.Delete(pdf)
            Window.ePubToolStripMenuItem.PerformClick()
            Assert.Equal({"PDF Viewer"}, Dialogs.Seen)
            IO.File.WriteAllText(pdf, "%PDF-1.4")
            Window.ePubToolStripMenuItem.PerformClick()
            Assert.True(App.Forms.ETPDF.Visible)
            Assert.Equal("PDF Viewed / PDF Viewer", LastLog())
        Finally
            Dialogs.Clear()
            ' The viewer is closed and the file deleted even when an assertion fails, so the next
            ' run starts without temp.pdf.
            App.Forms.ETPDF.Close()
            IO.File.Delete(pdf)
        End Try
    End Sub

    ' This process is 64-bit, so the importer (32-bit only) is not opened: the code says why.
    <Fact>
    Public Sub ImportPdfExplainsItNeedsA32BitProcess()
        Dialogs.Expect(DialogResult.OK)
        Try
            ' The single OK answers the architecture message. The log then records both the step
            ' and its reason.
            Window.ImportPDFToolStripMenuItem.PerformClick()
            Assert.Equal({"Using MuPDF is Incompatible with the x64 Architecture"}, Dialogs.Seen)
            Assert.Equal("Importing file as PDF / x64 won't use MuPDF", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    ' Saving ends the process (End), so this stops where the user cancels the file name.
    <Fact>
    Public Sub SaveAndExitAsksForAFileNameFirst()
        Editor("text")
        ' With the document named "NewDocument", the save must first ask for a file name. Cancel
        ' is queued as the answer to that dialog.
        Window.DocumentName = "NewDocument"
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Window.TryFinallySaveToolStripMenuItem.PerformClick()
            ' Only one dialog may appear: once the name is cancelled, no further prompt follows.
            Assert.Equal(1, Dialogs.Seen.Count)
            Assert.Equal("Finally: Saving / Finally(...): Save the file (SaveAndExit)", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub CaseItemsAndButtonsChangeTheSelection()
        ' Each case pairs a menu item with a toolbar button, and both must give the same result
        ' from "hello WORLD. bye!". Sentence case capitalises the first letter of each sentence
        ' and lowers the rest. Alternating case goes by character position, spaces and punctuation
        ' included: even positions become lower case and odd ones upper case, so position 0 "h" is
        ' lower, 1 "E" is upper, and 6 "w" is lower.
        Dim cases = {
            Tuple.Create(Window.TransformToUppermostToolStripMenuItem, Window.toolSntnceCase, "Hello world. Bye!"),
            Tuple.Create(Window.TestToolStripMenuItem, Window.toolAltrnCase, "hElLo wOrLd. ByE!"),
            Tuple.Create(Window.toUpperMost_2, Window.toUpper, "HELLO WORLD. BYE!")}
        For Each c In cases
            ' Each control runs on a fresh editor with all its text selected, so each result comes
            ' from that one click alone.
            For Each control As ToolStripItem In {c.Item1, c.Item2}
                Dim box = Editor("hello WORLD. bye!")
                control.PerformClick()
                Assert.Equal(c.Item3, box.Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub PlainAndBinaryFormatsSwitchTheBinaryOptions()
        Dim box = Editor("text")
        Try
            ' Plain text must uncheck the other two formats and disable GZip, compressed output
            ' and URL detection. RTF must then switch all three back on.
            Window.TXTToolStripMenuItem.PerformClick()
            Assert.Equal({False, True, False}, {Window.RTFToolStripMenuItem.Checked, Window.TXTToolStripMenuItem.Checked, Window.UniTXTToolStripMenuItem.Checked})
            Assert.False(Window.GZipToolStripMenuItem.Enabled Or Window.CompressOutPutToolStripMenuItem.Enabled Or box.DetectUrls)
            Window.RTFToolStripMenuItem.PerformClick()
            Assert.Equal({True, False, False}, {Window.RTFToolStripMenuItem.Checked, Window.TXTToolStripMenuItem.Checked, Window.UniTXTToolStripMenuItem.Checked})
            Assert.True(Window.GZipToolStripMenuItem.Enabled And Window.CompressOutPutToolStripMenuItem.Enabled And box.DetectUrls)
            Assert.Equal("Binary / Binary Change", LastLog())
        Finally
            ' RTF is clicked again in the Finally so later tests run in the rich-text format even
            ' after a failed assertion.
            Window.RTFToolStripMenuItem.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub MergeFilesAddsAFileBeforeOrAfterTheText()
        ' GetTempFileName creates an empty file. It is filled with "file" so the merged text can
        ' be recognised.
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "file")
        Dim dialog = App.Forms.AppendFile
        Try
            For Each atStart In {True, False}
                Dim box = Editor("doc")
                ' The steps run once the merge dialog is shown: set the position, queue the temp
                ' file as the answer to the open dialog, press Open, then press Add.
                Dialogs.WhenShown(dialog, Sub()
                                              dialog.rdBtnBeginning.Checked = atStart
                                              dialog.rdBtnEnd.Checked = Not atStart
                                              Dialogs.Expect(DialogResult.OK, file)
                                              dialog.btnOpen.PerformClick()
                                              dialog.btnAdd.PerformClick()
                                          End Sub)
                Window.itmMergeFiles.PerformClick()
                ' The merged parts are joined with CRLF. At the start the result is "file" CRLF
                ' "doc"; at the end it is "doc" CRLF "file".
                Assert.Equal(If(atStart, "file" & vbCrLf & "doc", "doc" & vbCrLf & "file"), box.Text)
            Next
            ' Both runs write the same entry, so the newest row is checked once after the loop.
            Assert.Equal("Appending New File / Appending New File", LastLog())
        Finally
            Dialogs.Clear()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub InsertUrlPutsTheAddressAtTheCaret()
        Dim box = Editor("see ")
        ' The caret is placed after "see " with nothing selected, so the address is inserted
        ' without replacing any text.
        box.Select(4, 0)
        ' The OK answer carries the address that is to be inserted.
        Dialogs.Expect(DialogResult.OK, "http://www.example.org")
        Try
            Window.InsertURLToolStripMenuItem.PerformClick()
            Assert.Equal("see http://www.example.org", box.Text)
            Assert.Equal("Insert URL / Insert URL", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub RemoveUrlsTakesTheLinksOutOfTheSelection()
        Dim box = Editor("see http://www.example.org/a and www.example.com.")
        Window.RemoveURLsToolStripMenuItem.PerformClick()
        Assert.Equal("see  and .", box.Text)
        ' Text without links must come back unchanged, but its selection must still be dropped to
        ' length 0.
        box = Editor("no links here")
        Window.RemoveURLsToolStripMenuItem.PerformClick()
        Assert.Equal("no links here", box.Text)
        Assert.Equal(0, box.SelectionLength)
    End Sub

    <Fact>
    Public Sub RecentFileOpensAndRecentFilesErrorIsReported()
        ' The temp file becomes a shell script that creates a marker file, and chmod makes it
        ' executable. Opening it from the recent list runs it, so the marker appearing shows the
        ' entry launched the file.
        Dim script = IO.Path.GetTempFileName()
        Dim opened = script & ".opened"
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        ' The test expects the newly added script to be the first entry of the reopen menu.
        Window.mruList.AddItem(script)
        Window.itmReopenLastFileClosed.DropDownItems(0).PerformClick()
        ' The launch is not waited for, so the test polls for the marker up to 50 times at 100 ms
        ' each, about 5 seconds, before asserting.
        For i = 1 To 50
            If IO.File.Exists(opened) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(IO.File.Exists(opened))
        IO.File.Delete(opened)
        IO.File.Delete(script)

        ' Three OKs are queued for three reports. Clicking the entry of the deleted script gives
        ' the loader error. Reloading from the window's list file gives the first recent-files
        ' error. Loading a file whose root element holds no entries gives the second.
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.OK)
        ' The list's own file name is saved so the Finally can restore it after the test points
        ' the list at the script path.
        Dim mruFile = Window.mruList.FileName
        Try
            Window.itmReopenLastFileClosed.DropDownItems(0).PerformClick()
            Window.mruList.Load()
            ' A recent-files file without the list in it is reported too.
            Window.mruList.FileName = script
            ' The deleted script's path is reused to hold a list file with an empty root element.
            IO.File.WriteAllText(script, "<list/>")
            Window.mruList.Load()
            Assert.Equal({"File Loader Error", "Most recently File Error", "Most recently File Error"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
            Window.mruList.FileName = mruFile
            ' The reused path is deleted again, so no temp file is left behind.
            IO.File.Delete(script)
        End Try
    End Sub

    <Fact>
    Public Sub UnicodeTextItemIsTheFormatTheSaveWrites()
        Dim file = IO.Path.GetTempFileName()
        ' With the document path set to an existing temp file, the save writes there without
        ' asking for a name.
        Window.DocumentPath = file
        Editor("wide words")
        Try
            ' The Unicode item must uncheck the other two formats. The save must then write UTF-16
            ' (Encoding.Unicode), which is why the file is read back with that encoding.
            Window.UniTXTToolStripMenuItem.PerformClick()
            Assert.False(Window.RTFToolStripMenuItem.Checked Or Window.TXTToolStripMenuItem.Checked)
            Assert.Equal("Plain Text / Plain Text Change", LastLog())
            Window.itmSave.PerformClick()
            Assert.Equal("wide words", IO.File.ReadAllText(file, Text.Encoding.Unicode))
        Finally
            ' The format, the path and the file are restored or removed even when an assertion
            ' fails.
            Window.RTFToolStripMenuItem.PerformClick()
            Window.DocumentPath = Nothing
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub CurrentFileInformationShowsTheOpenedFileUntilItsButtonClosesIt()
        ' The path is set on the information form before it opens. WhenShown records what the form
        ' shows and presses its button, which must leave the form hidden.
        App.Forms.FIN.FullPath.Text = "/tmp/opened.rtf"
        Dim shown As String = Nothing
        Dialogs.WhenShown(App.Forms.FIN, Sub()
                                             shown = App.Forms.FIN.FullPath.Text
                                             App.Forms.FIN.Button1.PerformClick()
                                         End Sub)
        Window.itmCurrentFileInformation.PerformClick()
        Assert.Equal("/tmp/opened.rtf", shown)
        Assert.False(App.Forms.FIN.Visible)
    End Sub

End Class

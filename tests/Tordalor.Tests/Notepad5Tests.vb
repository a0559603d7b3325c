Imports System.Drawing.Printing
Imports App = Tordalor.My

' Notepad.EditAndView.vb's jobs, used from their controls. Its look-up texts are hidden, so each log row and status text is its key.
<Collection("Program")>
Public Class Notepad5Tests

    ''' <summary>Shows the window with an editor tab holding the given text (the Load that makes the first tab is Notepad.LoadAndToolbar.vb's).</summary>
    Private Shared Function Editor(ByVal text As String) As Tordalor.RichTextBoxPrintCtrl
        ' The form is the My.Forms default instance, so every test in the "Program" collection
        ' shares one window and its tabs, and xUnit runs the tests of one collection one after
        ' another rather than at once.
        Dim f = App.Forms.Notepad
        f.Show()
        ' A bare page with a new editor is added only when the window has no tab at all; otherwise
        ' the tests reuse whichever tab is selected.
        If f.DisplayTabControl.TabCount = 0 Then
            Dim page As New TabPage()
            page.Controls.Add(New Tordalor.RichTextBoxPrintCtrl())
            f.DisplayTabControl.TabPages.Add(page)
        End If
        ' The editor is taken as the first control of the selected page, which is how the page
        ' added above is built.
        Dim box = CType(f.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        ' An earlier test on the shared editor may leave it read-only, so it is unlocked before
        ' the test's own edits.
        box.ReadOnly = False
        box.Text = text
        ' Clearing the undo history after loading the text means a later Undo takes back only the
        ' test's own edit, not the loading.
        box.ClearUndo()
        Return box
    End Function

    ''' <summary>
    ''' The newest row needs at least one row in the list, or index Count - 1 is -1; its first
    ''' column and its third column (sub-item 2) are joined with a space, giving the two keys each
    ''' assert compares.
    ''' </summary>
    Private Shared Function LastLog() As String
        Dim rows = App.Forms.Logger.ListView1.Items
        Return rows(rows.Count - 1).Text & " " & rows(rows.Count - 1).SubItems(2).Text
    End Function

    ''' <summary>Clicks a check item twice from unchecked: the editor follows it and each click logs.</summary>
    Private Shared Sub Toggles(ByVal item As ToolStripMenuItem, ByVal value As Func(Of Boolean), ByVal logged As String)
        ' Unchecking the item first fixes which way the first click goes, whatever state an
        ' earlier test left it in.
        item.Checked = False
        item.PerformClick()
        Assert.True(value())
        ' Only the row written by the switching-on click is compared; the second click's row is
        ' not checked.
        Assert.Equal(logged, LastLog())
        item.PerformClick()
        ' The predicate is read again after the second click, so the editor must follow the item
        ' both ways.
        Assert.False(value())
    End Sub

    ' Mono's RichTextBox drops SelectionIndent (it reads back 0): the check marks are what can be seen.
    <Fact>
    Public Sub IndentItemsCheckOnlyTheChosenIndent()
        Editor("text")
        Dim f = App.Forms.Notepad
        ' All six items form the group, including options 1 and 2, which are never clicked, so a
        ' check left on either of them also fails the test.
        Dim group = {f.IndentOption1, f.IndentOption2, f.IndentOption3, f.IndentOption4, f.IndentOption5, f.IndentOption6}
        For Each chosen In {f.IndentOption3, f.IndentOption4, f.IndentOption5, f.IndentOption6}
            chosen.PerformClick()
            ' Comparing against a one-element array demands exactly one checked item, so both an
            ' extra check and no check at all fail.
            Assert.Equal({chosen}, group.Where(Function(i) i.Checked).ToArray())
        Next
    End Sub

    ' Mono drops SelectionBullet too: the menu item that mirrors the button and the log row are what can be seen.
    <Fact>
    Public Sub BulletsButtonTurnsBulletsOnAndOff()
        Editor("text")
        Dim f = App.Forms.Notepad
        ' The button is unchecked first so the first click turns bullets on; the menu item then
        ' shows the button's state.
        f.toolsbuttonBulletRichText.Checked = False
        f.toolsbuttonBulletRichText.PerformClick()
        Assert.True(f.BulletsMenuItem.Checked)
        Assert.Equal("7bebc6b354c1f741eb8dbe2bfc8f0691 b3c53df40cd1a2fa605e37b7178d72ed", LastLog())
        f.toolsbuttonBulletRichText.PerformClick()
        Assert.False(f.BulletsMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub BulletIndentItemsSetZeroToTwentyFivePixels()
        Dim box = Editor("text")
        Dim f = App.Forms.Notepad
        Dim group = {f.OneToolStripMenuItem, f.TwoToolStripMenuItem, f.ThreeToolStripMenuItem, f.FourToolStripMenuItem, f.FiveToolStripMenuItem, f.SixToolStripMenuItem}
        ' Counting down from 5 to 0 makes each click change the value from the one before; item i
        ' sets i * 5 pixels, so SixToolStripMenuItem (index 5) gives 25 and FourToolStripMenuItem
        ' (index 3) gives 15.
        For i = 5 To 0 Step -1
            group(i).PerformClick()
            Assert.Equal(i * 5, box.BulletIndent)
            ' After each click only the item just clicked may carry the check mark.
            Assert.Equal({group(i)}, group.Where(Function(item) item.Checked).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub FullScreenAndRestore()
        ' Empty text is enough, since only the window itself is resized.
        Editor("")
        Dim f = App.Forms.Notepad
        ' Full screen removes the border, sizes the form to the primary monitor and puts it on
        ' top.
        f.FullScreenToolStripMenuItem.PerformClick()
        Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
        Assert.Equal(SystemInformation.PrimaryMonitorSize, f.Size)
        Assert.True(f.TopMost)
        f.RestoreViewToolStripMenuItem.PerformClick()
        Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
        ' After the restore the test expects a sizable frame at 513 by 416 pixels, the topmost
        ' flag off and the full-screen item unchecked.
        Assert.Equal(New Drawing.Size(513, 416), f.Size)
        Assert.False(f.TopMost)
        Assert.False(f.FullScreenToolStripMenuItem.Checked)
        ' Only the restore's row is compared, as it is the last one written.
        Assert.Equal("460189360adce0954f4cb9e407f28c2c dcd5b82d8e637bab02f9462788b8015a", LastLog())
    End Sub

    <Fact>
    Public Sub ReadOnlyItemLocksTheEditorAndTicksItsMirror()
        Dim box = Editor("text")
        Dim f = App.Forms.Notepad
        ' The predicate joins the editor's ReadOnly with the Activated item's check mark, so the
        ' first check needs both on, while the check after the second click passes as soon as
        ' either one is off.
        Toggles(f.ReadOnlyToolStripMenuItem, Function() box.ReadOnly AndAlso f.ActivatedToolStripMenuItem.Checked, "265aa33de1802952cb1a397da7c1505c 308da5698afe5c9811622ec20bc7ee03")
    End Sub

    <Fact>
    Public Sub DetectUrlsItem()
        Dim box = Editor("")
        ' The Detect URLs item drives the editor's DetectUrls property on and off.
        Toggles(App.Forms.Notepad.DetectUrlsToolStripMenuItem, Function() box.DetectUrls, "f4838dbfe3ad6f0b56b2148eee03b078 9d4fe9ccb0f03c694c849187c306f715")
    End Sub

    <Fact>
    Public Sub AcceptsTabsItem()
        Dim box = Editor("")
        ' The Accepts Tabs item drives the editor's AcceptsTab property.
        Toggles(App.Forms.Notepad.AcceptsTabsToolStripMenuItem, Function() box.AcceptsTab, "5cfa94e56cd39327d31c35822cd02c5c 9ce7a641f0d3c511fe22da31a43f622d")
    End Sub

    <Fact>
    Public Sub AutoWordSelectionItem()
        Dim box = Editor("")
        ' The auto word selection item drives the editor's AutoWordSelection property.
        Toggles(App.Forms.Notepad.EnableAutoWordSelectionToolStripMenuItem, Function() box.AutoWordSelection, "02cbb099bddd66f5cc9efcf4255ea74f 4f8b5e15cba28a6e6701ee0bc53fc35c")
    End Sub

    ' Mono's RichTextBox drops ShowSelectionMargin (it reads back False): the item and its log row are what can be seen.
    <Fact>
    Public Sub SelectionMarginItem()
        Editor("")
        Dim item = App.Forms.Notepad.ShowSelectionMarginToolStripMenuItem
        ' The predicate reads the item's own check mark, so only the item's toggling and its log
        ' row are tested.
        Toggles(item, Function() item.Checked, "d087f5e1c80f116a9ff6fd0535ec7a46 836aab318e5565206d3964d6596d3f10")
    End Sub

    <Fact>
    Public Sub CursorItemsChooseCrossOrIBeam()
        Dim box = Editor("")
        Dim f = App.Forms.Notepad
        ' Deactivate gives the Cross cursor and unchecks Activated; Activated gives IBeam and
        ' unchecks Deactivate, so the two items act as a pair.
        f.DeactivateToolStripMenuItem.PerformClick()
        Assert.Equal(Cursors.Cross, box.Cursor)
        Assert.False(f.ActivatedToolStripMenuItem1.Checked)
        f.ActivatedToolStripMenuItem1.PerformClick()
        Assert.Equal(Cursors.IBeam, box.Cursor)
        Assert.False(f.DeactivateToolStripMenuItem.Checked)
    End Sub

    ' Mono's paste of rich text adds a line feed at the end, which the checks leave out (here and in the Edit menu test).
    <Fact>
    Public Sub ContextMenuCutsCopiesPastesDeletesAndSelectsAll()
        Dim box = Editor("abc def")
        Dim f = App.Forms.Notepad
        ' "abc def" has 7 characters, so selecting all gives a length of 7.
        f.SelectAllContextItem.PerformClick()
        Assert.Equal(7, box.SelectionLength)
        f.CopyContextItem.PerformClick()
        Assert.Equal("abc def", Clipboard.GetText())
        ' Cut follows the selection; Mono's Select raises SelectionChanged before it sets the length, so it is raised again.
        box.Select(0, 4)
        box.SelectionStart = 0
        ' Cut removes the first 4 characters, "abc ", onto the clipboard and leaves "def".
        f.CutContextItem.PerformClick()
        Assert.Equal("def", box.Text)
        ' The caret goes to position 3, the end of "def", so the "abc " just cut is pasted after
        ' it.
        box.Select(3, 0)
        f.PasteContextItem.PerformClick()
        Assert.Equal("defabc ", box.Text.Replace(vbLf, ""))
        box.Select(0, 3)
        ' Deleting the three characters of "def" leaves "abc ".
        f.DeleteContextItem.PerformClick()
        Assert.Equal("abc ", box.Text.Replace(vbLf, ""))
    End Sub

    <Fact>
    Public Sub UpperAndLowerCaseChangeTheSelection()
        Dim box = Editor("Mixed Case")
        ' Mono's Select raises SelectionChanged before it sets the length: the status refresh turns these off.
        box.Select(0, 5)
        ' The item is enabled by hand because PerformClick does nothing on a disabled
        ' ToolStripItem.
        App.Forms.Notepad.itmSelectionUpperCase.Enabled = True
        App.Forms.Notepad.itmSelectionUpperCase.PerformClick()
        ' Only the first five characters, "Mixed", are selected, so "Case" keeps its letters.
        Assert.Equal("MIXED Case", box.Text)
        box.SelectAll()
        App.Forms.Notepad.itmSelectionLowerCase.Enabled = True
        App.Forms.Notepad.itmSelectionLowerCase.PerformClick()
        Assert.Equal("mixed case", box.Text)
    End Sub

    <Fact>
    Public Sub ClearClipboardEmptiesIt()
        Editor("")
        ' Putting known text on the clipboard first means ContainsText can only turn false through
        ' the clear.
        Clipboard.SetText("x")
        App.Forms.Notepad.ClearClipboardToolStripMenuItem.PerformClick()
        Assert.False(Clipboard.ContainsText())
    End Sub

    <Fact>
    Public Sub ZoomDialogSetsTheEditorsZoom()
        Dim box = Editor("text")
        ' The dialog helper is told to answer OK with the text "200", which the zoom job reads as
        ' a percentage, so the factor becomes 2.0.
        Dialogs.Expect(DialogResult.OK, "200")
        Try
            App.Forms.Notepad.ZoomToolStripMenuItem.PerformClick()
            Assert.Equal(2.0F, box.ZoomFactor)
        Finally
            Dialogs.Clear()
            ' The zoom is set back to 1 in Finally so later tests on the shared editor start
            ' unzoomed.
            box.ZoomFactor = 1
        End Try
    End Sub

    <Fact>
    Public Sub ZoomDialogSaysWhenTheValueIsNoNumberAndStaysOpen()
        Dim box = Editor("text")
        Dim zoom = App.Forms.Zoom
        ' The callback runs once the zoom window is shown, types a value that is not a number and
        ' presses its button, answering the message that follows with OK.
        Dialogs.WhenShown(zoom, Sub()
                                    zoom.ComboBox1.Text = "abc"
                                    Dialogs.Expect(DialogResult.OK)
                                    zoom.Button1.PerformClick()
                                    Dialogs.Expect(DialogResult.Cancel) ' taken only if the window is still open
                                End Sub)
        Try
            App.Forms.Notepad.ZoomToolStripMenuItem.PerformClick()
            ' Two dialogs titled "Zoom (%)" are seen, and the factor stays 1.0, so the bad value
            ' was never applied.
            Assert.Equal({"Zoom (%)", "Zoom (%)"}, Dialogs.Seen)
            Assert.Equal(1.0F, box.ZoomFactor)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub RemoveEmptyLinesKeepsTheOthers()
        ' The text has an empty line in the middle and an empty line after the last line feed;
        ' both must go, since Lines of "a" and "b" joined by one line feed is exactly two entries.
        Dim box = Editor("a" & vbLf & vbLf & "b" & vbLf)
        App.Forms.Notepad.RemoveEmptyLinesToolStripMenuItem.PerformClick()
        Assert.Equal({"a", "b"}, box.Lines)
        Assert.Equal("8f03702c72f7a2aeec1ea587e1d46cd8 faa5da467136af4459bd0f5eb44e5a32", LastLog())
    End Sub

    ' The split is discarded (notes §2 job 15): the text stays and only the log row tells of it.
    <Fact>
    Public Sub SplitWordsOnlyLogs()
        Dim box = Editor("two words")
        App.Forms.Notepad.SplitWordsToolStripMenuItem.PerformClick()
        ' The text is unchanged after the click.
        Assert.Equal("two words", box.Text)
        Assert.Equal("7e9e55cf85a552b4c6f13fd4a018002e 0f43b8807e337dc58a436c38c19d4474", LastLog())
    End Sub

    <Fact>
    Public Sub PrintPreviewShowsThePagesAndLogs()
        Editor("text")
        ' Cancel closes the preview window, and exactly one dialog must have been shown.
        Dialogs.Expect(DialogResult.Cancel)
        Try
            App.Forms.Notepad.itmPrintPreview.PerformClick()
            Assert.Equal(1, Dialogs.Seen.Count)
            Assert.Equal("db5ae25cfc39614d77644224cf0c2135 cc1d1cec7a6b16897dd2aae485900aff", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    ' Each print starts again at the first character (BeginPrint), and a long text runs over several pages.
    <Fact>
    Public Sub PrintRunsOverAllPagesEachTime()
        ' Two hundred joined lines are long enough that the text needs more than one page.
        Editor(String.Join(vbLf, Enumerable.Repeat("a line of text to print", 200)))
        Dim doc = App.Forms.Notepad.PrintDocument1
        ' The form's own print controller is kept and put back in Finally so later prints are not
        ' sent to preview.
        Dim before = doc.PrintController
        Try
            ' PreviewPrintController renders the pages to images instead of a printer, so the page
            ' count can be read back without any printer.
            Dim first As New PreviewPrintController(), second As New PreviewPrintController()
            doc.PrintController = first
            doc.Print()
            doc.PrintController = second
            doc.Print()
            Assert.True(first.GetPreviewPageInfo().Length > 1)
            ' The second print must give as many pages as the first; if the print position carried
            ' over from the first run, the second would start near the end and come out shorter.
            Assert.Equal(first.GetPreviewPageInfo().Length, second.GetPreviewPageInfo().Length)
        Finally
            doc.PrintController = before
        End Try
    End Sub

    <Fact>
    Public Sub SaveSettingsStoresThemNow()
        Editor("")
        Dim old = App.Settings.ZoomBar
        ' Adding one gives a value that differs from the stored one.
        App.Settings.ZoomBar = old + 1
        Try
            App.Forms.Notepad.SaveSettingsToolStripMenuItem.PerformClick()
            ' Reload throws away unsaved changes, so the new value survives only if the menu item
            ' has saved it.
            App.Settings.Reload()
            Assert.Equal(old + 1, App.Settings.ZoomBar)
        Finally
            App.Settings.ZoomBar = old
            ' The old value is saved back so the settings file ends as it began.
            App.Settings.Save()
        End Try
    End Sub

    ' The Edit menu items start disabled; the selection handler of Tordalor.Notepad.vb enables them, but Mono's
    ' Select raises SelectionChanged before it sets the length and Undo raises none: the test keeps them on.
    <Fact>
    Public Sub EditMenuEditsAndLogsEachStep()
        Dim box = Editor("abc ")
        Dim f = App.Forms.Notepad
        ' The handler switches on the undo, redo, cut, copy and delete items; it is run once now
        ' and then after each selection change.
        Dim keepOn As EventHandler = Sub()
                                         For Each item In {f.itmUndo, f.itmRedo, f.itmCut, f.itmCopy, f.itmDelete}
                                             item.Enabled = True
                                         Next
                                     End Sub
        keepOn(Nothing, Nothing)
        AddHandler box.SelectionChanged, keepOn
        Try
            box.Select(4, 0)
            ' Typing "x" at position 4 makes "abc x", which Undo takes back and Redo puts back.
            box.SelectedText = "x"
            f.itmUndo.PerformClick()
            Assert.Equal("abc ", box.Text)
            Assert.Equal("c016be84f9fe6532f73d19eae13cbec8 54ffb3461d4c602b525b49381d9e23ec", LastLog())
            f.itmRedo.PerformClick()
            Assert.Equal("abc x", box.Text)
            Assert.Equal("373a1e5c68f8e1914d9b4da2f5d5b62b 5d5ef53314cda4a5100a0acd793c6c1d", LastLog())
            box.Select(0, 4)
            f.itmCopy.PerformClick()
            Assert.Equal("abc ", Clipboard.GetText())
            Assert.Equal("9265acc6d96e2585feaf46804e320027 ab5570bef111a2afdb05c2012d3c55a8", LastLog())
            ' Cutting the copied "abc " leaves "x", and the caret goes to position 1 so the paste
            ' lands after it, giving "xabc ".
            f.itmCut.PerformClick()
            Assert.Equal("x", box.Text)
            Assert.Equal("e694c8e6c64bc702d3e99ed1c92ee584 d76d8380d16b3ebd051ed163484a5270", LastLog())
            box.Select(1, 0)
            f.itmPaste.PerformClick()
            Assert.Equal("xabc ", box.Text.Replace(vbLf, ""))
            Assert.Equal("17d612b4d3d7d01d23ec5a77cdc7b28f 0b8c747816e7a4ec8328241708dd6511", LastLog())
            box.Select(0, 1)
            ' Deleting the leading "x" brings the text back to "abc ".
            f.itmDelete.PerformClick()
            Assert.Equal("abc ", box.Text.Replace(vbLf, ""))
            Assert.Equal("7a312b4530b5ca8a216889230374238d 2f0fd4b2b79fdfed20a803a4d3f42577", LastLog())
        Finally
            ' The handler is removed so it does not keep enabling items in later tests on the same
            ' editor.
            RemoveHandler box.SelectionChanged, keepOn
        End Try
    End Sub

    <Fact>
    Public Sub GoToStartMiddleAndEndShowThePlace()
        ' The two lines are 7 and 3 characters long, so the middle, the end and the start each
        ' give a different column and row, and each status label is compared whole.
        Editor("abcdefg" & vbLf & "hij")
        Dim f = App.Forms.Notepad
        f.GoToMiddleToolStripMenuItem.PerformClick()
        Assert.Equal("3e708a5259a5f2e5d4e147f3b0af4ae96", f.statusCol.Text)
        Assert.Equal("6ecc25692596dcccb081e2e680a5fc581", f.statusRow.Text)
        f.GoToEndToolStripMenuItem.PerformClick()
        Assert.Equal("63521d2707ef09569c314fde60a7712611", f.statusCol.Text)
        Assert.Equal("5faf0d60fee8b6ba759d658b213e1c4b2", f.statusRow.Text)
        f.GoToStartToolStripMenuItem.PerformClick()
        Assert.Equal("05bcd40f1b172af59f7c52373994f7fe0", f.statusCol.Text)
        Assert.Equal("217603c3330a1878b23f6bf5f412a5071", f.statusRow.Text)
    End Sub

End Class

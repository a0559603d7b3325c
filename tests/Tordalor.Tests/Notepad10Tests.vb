Imports System.Reflection
Imports Lyquidity.UtilityLibrary.Controls
Imports App = Tordalor.My

' The jobs of Notepad.LinesAndRulers.vb, each used from its control in the main window.
<Collection("Program")>
Public Class Notepad10Tests

    ''' <summary>
    ''' The property returns the My.Forms default instance, so all tests here and in the other
    ''' "Program" classes share one window.
    ''' </summary>
    Private Shared ReadOnly Property Window As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>Shows the main window and returns the selected tab's editor holding the text, caret at the end.</summary>
    Private Shared Function Editor(ByVal text As String) As Tordalor.RichTextBoxPrintCtrl
        Window.Show()
        ' With no tab, one is made to hold TEXT_edit, so the cast below always finds a
        ' RichTextBoxPrintCtrl first in the selected tab.
        If Window.DisplayTabControl.TabCount = 0 Then
            Window.DisplayTabControl.TabPages.Add(New TabPage("Tab 1"))
            Window.DisplayTabControl.TabPages(0).Controls.Add(Window.TEXT_edit)
        End If
        Dim box = CType(Window.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        box.Text = text
        ' Select(TextLength, 0) puts the caret after the last character with nothing selected.
        box.Select(box.TextLength, 0)
        Return box
    End Function

    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        ' The protected On<Event> method of the control's runtime type is invoked, so overrides in
        ' derived controls run. Failures arrive as TargetInvocationException.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    Private Shared Function Drag(ByVal target As Control, ByVal name As String, ByVal data As DataObject) As DragDropEffects
        ' Effect starts as All, so None or Copy coming back is what the handler set.
        Dim e As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
        Raise(target, name, e)
        Return e.Effect
    End Function

    Private Shared Function LastLog() As String
        Dim rows = App.Forms.Logger.ListView1.Items
        ' With no rows, index -1 makes this throw.
        Return rows(rows.Count - 1).Text
    End Function

    <Fact>
    Public Sub LineOperationsWorkOnTheCaretLineTheLastLineAndAnEmptyDocument()
        Dim box = Editor("alpha" & vbLf & "beta" & vbLf & "gamma")
        ' "alpha" plus LF is 6 characters, so offset 8 lies inside "beta". Select Line picks
        ' "beta" without its line break.
        box.Select(8, 0)
        Window.SelectLineToolStripMenuItem.PerformClick()
        Assert.Equal("beta", box.SelectedText)
        ' Duplicating joins the line, the expected string and the line again on one line: "beta"
        ' becomes "betaJohnSmithAndWifebeta".
        Window.DuplicateLineToolStripMenuItem.PerformClick()
        Assert.Equal("alpha" & vbLf & "betaJohnSmithAndWifebeta" & vbLf & "gamma", box.Text)
        ' The last line has no trailing break and is handled the same way.
        box.Select(box.TextLength, 0)
        Window.SelectLineToolStripMenuItem.PerformClick()
        Assert.Equal("gamma", box.SelectedText)
        Window.DuplicateLineToolStripMenuItem.PerformClick()
        Assert.EndsWith(vbLf & "gammaJohnSmithAndWifegamma", box.Text)

        ' In an empty document nothing is selected, and duplicating leaves only the inserted
        ' string.
        box = Editor("")
        Window.SelectLineToolStripMenuItem.PerformClick()
        Assert.Equal(0, box.SelectionLength)
        Window.DuplicateLineToolStripMenuItem.PerformClick()
        Assert.Equal("JohnSmithAndWife", box.Text)
    End Sub

    <Fact>
    Public Sub SortLinesInLanguageOrderAndInCharacterCodeOrder()
        Dim box = Editor("b" & vbLf & "B" & vbLf & "a" & vbLf & "A")
        ' The default sort uses culture comparison, which puts a lowercase letter before its
        ' capital: a, A, b, B.
        Window.toolsmenuSortAsc.PerformClick()
        Assert.Equal({"a", "A", "b", "B"}, box.Lines)
        ' The ASCII option sorts by character code: A (65), B (66), a (97), b (98).
        Window.itmUseASCIIcode.PerformClick()
        Assert.Equal({"A", "B", "a", "b"}, box.Lines)
        Window.toolsmenuSortAsc.PerformClick()
        Assert.Equal("Long18AndBrandy", LastLog())
    End Sub

    <Fact>
    Public Sub DeleteButtonErasesTheSelection()
        Dim box = Editor("keep this")
        ' Offsets 4 to 8 are " this", so "keep" remains.
        box.Select(4, 5)
        Window.DeleteToolstrip.PerformClick()
        Assert.Equal("keep", box.Text)
    End Sub

    <Fact>
    Public Sub LineNumbersAndRulersShowAndHideFromTheirItems()
        Editor("")
        ' The line-number item toggles the vertical ruler's visibility.
        Window.itmRowShowLineNumbers.PerformClick()
        Assert.False(Window.VerticalRuler.Visible)
        Window.itmRowShowLineNumbers.PerformClick()
        Assert.True(Window.VerticalRuler.Visible)
        Window.VerticalNumbersOfLinesToolStripMenuItem.PerformClick()
        Assert.True(Window.VerticalRuler.VerticalNumbers)
        Window.VerticalNumbersOfLinesToolStripMenuItem.PerformClick()
        Assert.False(Window.VerticalRuler.VerticalNumbers)

        ' Both ruler items start ticked, as the rulers start shown: the first click hides.
        Window.ShowRulersToolStripMenuItem.PerformClick()
        ' Show Rulers hides both rulers at once. The horizontal ruler item also hides the position
        ' label with its ruler.
        Assert.False(Window.RulerControl.Visible Or Window.VerticalRuler.Visible)
        Window.ShowRulersToolStripMenuItem.PerformClick()
        Assert.True(Window.RulerControl.Visible And Window.VerticalRuler.Visible)
        Window.itmHorizontalRuler.PerformClick()
        Assert.False(Window.RulerControl.Visible Or Window.lblPosition.Visible)
        Window.itmHorizontalRuler.PerformClick()
        Assert.True(Window.RulerControl.Visible And Window.lblPosition.Visible)
    End Sub

    <Fact>
    Public Sub PositionLabelIsOnTheStatusBarAtTheWindowsStartSize()
        Editor("")
        Window.WindowState = FormWindowState.Normal
        ' 497 by 377 is set as the start size, and layout is forced so Bounds are current. The
        ' label's right edge must fall inside the strip.
        Window.ClientSize = New Drawing.Size(497, 377)
        Window.StatusStrip1.PerformLayout()
        Assert.InRange(Window.lblPosition.Bounds.Right, 1, Window.StatusStrip1.Width)
    End Sub

    <Fact>
    Public Sub RulerHoverShowsThePositionInTheStatusBar()
        Editor("")
        ' A mouse move at x = 48 must put the expected text and a number "0" with two decimals in
        ' the label. The separator is "." or "," depending on the culture.
        Raise(Window.RulerControl, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 48, 5, 0))
        Assert.Matches("^Long18AndBrandyMixtureOfMagic0[.,]\d\d$", Window.lblPosition.Text)
    End Sub

    <Fact>
    Public Sub RulerPreferencesSetBothRulers()
        Editor("")
        ' The dialog is answered from its Shown event, so it is filled and closed while the menu
        ' click is still running.
        Dim answer As EventHandler = Sub(sender, e)
                                         App.Forms.RulerPreferences.cboScale.SelectedItem = enumScaleMode.Centimetres
                                         App.Forms.RulerPreferences.btnOK.PerformClick()
                                     End Sub
        AddHandler App.Forms.RulerPreferences.Shown, answer
        Try
            Window.RulerPreferencesToolStripMenuItem.PerformClick()
            Assert.Equal(enumScaleMode.Centimetres, Window.RulerControl.ScaleMode)
            Assert.Equal(enumScaleMode.Centimetres, Window.VerticalRuler.ScaleMode)
        Finally
            ' The handler is removed so later shows of the form are not answered, and the
            ' horizontal ruler goes back to inches.
            RemoveHandler App.Forms.RulerPreferences.Shown, answer
            Window.RulerControl.ScaleMode = enumScaleMode.Inches
        End Try
    End Sub

    <Fact>
    Public Sub TabsAppearanceSetsTheTabsAndTheToolbarButtons()
        Editor("")
        Dim answer As EventHandler = Sub(sender, e)
                                         ' Buttons for the tabs and text-only captions for the
                                         ' toolbar items.
                                         App.Forms.TabsAppearance.rdBtnButtons.Checked = True
                                         App.Forms.TabsAppearance.rdBtnText.Checked = True
                                         App.Forms.TabsAppearance.btnDone.PerformClick()
                                     End Sub
        AddHandler App.Forms.TabsAppearance.Shown, answer
        Try
            Window.TabsAppearanceToolStripMenuItem.PerformClick()
            Assert.Equal(TabAppearance.Buttons, Window.DisplayTabControl.Appearance)
            Assert.Equal(ToolStripItemDisplayStyle.Text, Window.iOpen.DisplayStyle)
            Assert.Equal(ToolStripItemDisplayStyle.Text, Window.UndoToolstrip.DisplayStyle)
        Finally
            RemoveHandler App.Forms.TabsAppearance.Shown, answer
            ' Settings.Reload drops the unsaved values the dialog stored; the tab look is reset by
            ' hand.
            App.Settings.Reload()
            Window.DisplayTabControl.Appearance = TabAppearance.Normal
        End Try
    End Sub

    <Fact>
    Public Sub ExpertSettingsReadTheStoredSettingsIntoTheWindow()
        Editor("")
        ' The stored setting is turned on first; opening the dialog and pressing OK must carry it
        ' into the tab control.
        App.Settings.ChkMultiLineTabs = True
        Try
            Dialogs.Expect(DialogResult.OK)
            Window.ExpertSettingsToolStripMenuItem.PerformClick()
            Assert.True(Window.DisplayTabControl.Multiline)
            Assert.True(App.Settings.ChkMultiLineTabs)
        Finally
            Dialogs.Clear()
            App.Settings.ChkMultiLineTabs = False
            Window.DisplayTabControl.Multiline = False
        End Try
    End Sub

    <Fact>
    Public Sub CopiesTheTabTitleAndTheFindAndReplaceTexts()
        Editor("")
        Window.CopyTabTitleMenuItem.PerformClick()
        Assert.Equal(Window.DisplayTabControl.SelectedTab.Text, Clipboard.GetText())
        App.Forms.Find.txtFind.Text = "needle"
        App.Forms.Find.txtReplace.Text = "thread"
        Window.CopyFindText.PerformClick()
        Assert.Equal("needle", Clipboard.GetText())
        Window.CopyReplaceText.PerformClick()
        Assert.Equal("thread", Clipboard.GetText())

        ' With an empty find text, copying shows a message instead.
        App.Forms.Find.txtFind.Text = ""
        Try
            Dialogs.Expect(DialogResult.OK)
            Window.CopyFindText.PerformClick()
            Assert.Equal({"ThereIsAProblemWith"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub TextDictionaryOptionTurnsTheOtherSpellingOptionsOff()
        Dim box = Editor("")
        box.DetectUrls = True
        Window.TextDictionaryOption.PerformClick()
        Assert.True(Window.TextDictionaryOption.Checked And Not Window.DefaultSpellOption.Checked)
        Assert.False(Window.itmCheckSpelling.Enabled Or Window.IgnoreHtmlToolStripMenuItem.Enabled)
        Assert.False(box.DetectUrls)
    End Sub

    <Fact>
    Public Sub LinksInTheTextGoToProcessStartOnlyForWebAddresses()
        ' A file: link must not throw. A www address reaches Process.Start, which fails here with
        ' Win32Exception wrapped by the reflection call.
        Raise(Window.TEXT_edit, "OnLinkClicked", New LinkClickedEventArgs("file:///etc/passwd"))
        Dim e = Assert.Throws(Of TargetInvocationException)(Sub() Raise(Window.TEXT_edit, "OnLinkClicked", New LinkClickedEventArgs("www.example.invalid")))
        Assert.IsType(Of ComponentModel.Win32Exception)(e.InnerException)
    End Sub

    <Fact>
    Public Sub WebsiteHelpProjectAndWebLinkTellWhenTheirTargetCannotBeOpened()
        Editor("")
        Try
            ' One answer per message: none of the three targets can be opened. The messages follow
            ' in click order and the last log row is checked.
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK)
            Window.OpenWebsite.PerformClick()
            Window.OpenHelpProject.PerformClick()
            Window.OpenWebLink.PerformClick()
            Assert.Equal({"Ready219846", "UnsupportedWithin220056", "Ready220208"}, Dialogs.Seen)
            Assert.Equal("Ready220224", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub RepastePutsTheWholeTextBackWhateverIsSelected()
        Dim box = Editor("one two")
        box.Select(4, 3)
        Window.RepasteText.PerformClick()
        ' Trailing line feeds are trimmed before comparing.
        Assert.Equal("one two", box.Text.TrimEnd(ControlChars.Lf))
    End Sub

    <Fact>
    Public Sub DraggingAcceptsOnlyFilesAndDroppingOnTheTabsGoesToTheImageCommand()
        Editor("")
        ' FileDrop data with one path, which does not need to exist for DragEnter.
        Dim files As New DataObject(DataFormats.FileDrop, New String() {"/tmp/picture.png"})
        Assert.Equal(DragDropEffects.Copy, Drag(Window.TEXT_edit, "OnDragEnter", files))
        ' Data with only text is refused with None.
        Assert.Equal(DragDropEffects.None, Drag(Window.TEXT_edit, "OnDragEnter", New DataObject("some text")))
        Assert.Equal(DragDropEffects.Copy, Drag(Window.DisplayTabControl, "OnDragEnter", files))

        Dim clicked = 0
        ' A drop on the tab strip is expected to raise InsertImageMenuItem's Click once. The
        ' queued Cancel answers the dialog that command opens.
        Dim count As EventHandler = Sub(sender, e) clicked += 1
        AddHandler Window.InsertImageMenuItem.Click, count
        Try
            Dialogs.Expect(DialogResult.Cancel)
            Drag(Window.DisplayTabControl, "OnDragDrop", files)
            Assert.Equal(1, clicked)
        Finally
            RemoveHandler Window.InsertImageMenuItem.Click, count
            Dialogs.Clear()
        End Try
    End Sub

End Class

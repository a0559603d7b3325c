Imports System.ComponentModel
Imports System.IO
Imports NetSpell.SpellChecker
Imports App = Tordalor.My

' Notepad.TabsAndSpelling.vb: tabs, changelog, status refresh, tray, spell check, speech and the small windows it opens.
' Its texts are hidden: each shows as its key (StringTable.Decode).
<Collection("Program")>
Public Class Notepad6Tests

    ''' <summary>
    ''' Shorthand for the shared default Notepad form used by every test here.
    ''' </summary>
    Private Shared ReadOnly Property W As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>Shows the window (a tab is added through its own new-tab job if it has none) and returns the selected editor.</summary>
    Private Shared Function Editor(Optional ByVal text As String = Nothing) As Tordalor.RichTextBoxPrintCtrl
        W.Show()
        ' The first tab comes from the form's own new-tab item, so its editor gets whatever that
        ' job sets on a new tab.
        If W.DisplayTabControl.TabCount = 0 Then W.NewTabToolStripMenuItem.PerformClick()
        Dim box = CType(W.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        ' Text is replaced only when some is given; an empty string still replaces it.
        If text IsNot Nothing Then box.Text = text
        Return box
    End Function

    Private Shared Function LastLog() As String
        Dim rows = App.Forms.Logger.ListView1.Items
        ' Only the first column of the newest row is compared here.
        Return rows(rows.Count - 1).Text
    End Function

    ''' <summary>Runs the action and returns what it wrote to standard output.</summary>
    Private Shared Function Output(ByVal action As Action) As String
        ' Standard output goes to a StringWriter for the action, and Finally puts the original
        ' writer back even if the action throws.
        Dim was = Console.Out
        Dim out As New StringWriter
        Console.SetOut(out)
        Try
            action()
        Finally
            Console.SetOut(was)
        End Try
        Return out.ToString()
    End Function

    <Fact>
    Public Sub ChangelogOpensInTheChosenLanguage()
        Editor()
        Dim items = {W.LanguageItem1, W.LanguageItem2, W.LanguageItem3, W.LanguageItem4}
        ' The four language check marks are saved and then restored in Finally, since the test
        ' overrides them.
        Dim was = items.Select(Function(i) i.Checked).ToArray()
        Try
            ' Only the third language item is checked, so the changelog must open in that
            ' language's title.
            For Each i In items : i.Checked = i Is W.LanguageItem3 : Next
            Dialogs.Expect(DialogResult.Cancel)
            W.ChangelogToolStripMenuItem.PerformClick()
            Assert.Equal({"Novedades"}, Dialogs.Seen)
            Assert.Equal("123962", LastLog())
        Finally
            For k = 0 To 3 : items(k).Checked = was(k) : Next
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub NewTabHasTheEditorMenuAndTheDragOptionWhichTogglesPerTab()
        Dim first = Editor()
        Dim count = W.DisplayTabControl.TabCount
        ' The drag option is switched on before the new tab is made, so the new editor starts with
        ' automatic drag-and-drop enabled.
        W.DragDropEditingToolStripMenuItem.Checked = True
        W.NewTabToolStripMenuItem.PerformClick()
        Dim box = Editor()
        Assert.Equal(count + 1, W.DisplayTabControl.TabCount)
        ' The new tab's title holds the new tab count between two hidden texts shown as keys.
        Assert.Equal("124034" & (count + 1) & "124040", W.DisplayTabControl.SelectedTab.Text)
        Assert.Same(W.EditorContextMenu, box.ContextMenuStrip)
        Assert.True(box.EnableAutoDragDrop)

        ' Clicking the item turns drag-and-drop off on the selected editor and writes a log row.
        W.DragDropEditingToolStripMenuItem.PerformClick()
        Assert.False(box.EnableAutoDragDrop)
        Assert.Equal("124848", LastLog())
    End Sub

    <Fact>
    Public Sub CloseTabAsksBeforeDroppingChangesAndKeepsTheLastTab()
        Editor()
        ' A second tab makes sure a tab can be closed without reaching the last one.
        W.NewTabToolStripMenuItem.PerformClick()
        Dim count = W.DisplayTabControl.TabCount
        Try
            ' A modified editor makes Close ask first: answering No keeps the tab, Yes closes it,
            ' and both questions show the same key.
            Editor().Modified = True
            Dialogs.Expect(DialogResult.No)
            W.CloseTab.PerformClick()
            Assert.Equal(count, W.DisplayTabControl.TabCount)
            Dialogs.Expect(DialogResult.Yes)
            W.CloseTab.PerformClick()
            Assert.Equal(count - 1, W.DisplayTabControl.TabCount)
            Assert.Equal({"124358", "124358"}, Dialogs.Seen)

            ' The remaining tabs are marked unmodified so they close without a question until one
            ' is left.
            While W.DisplayTabControl.TabCount > 1
                Editor().Modified = False
                W.CloseTab.PerformClick()
            End While
            Dialogs.Expect(DialogResult.OK)
            ' Closing the last tab shows a message answered OK, and the tab count stays at 1.
            W.CloseTab.PerformClick()
            Assert.Equal(1, W.DisplayTabControl.TabCount)
            Assert.Equal("124182", Dialogs.Seen.Last())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub StatusRefreshShowsCountsTitleSaveButtonAndMirrors()
        Dim box = Editor("a+b, 3½")
        box.Modified = True
        box.ReadOnly = True
        box.WordWrap = False
        Try
            ' The status refresh is not called here: messages are pumped for at most three seconds
            ' until the symbol label shows its expected text, and the other labels are then
            ' checked once.
            Dim until = Date.Now.AddSeconds(3)
            While W.SymbolCountLabel.Text <> "1244002" AndAlso Date.Now < until
                Application.DoEvents()
            End While
            Assert.Equal("1244002", W.SymbolCountLabel.Text)
            Assert.Equal("1244462", W.NumberCountLabel.Text)
            Assert.Equal("124470", W.Text)
            Assert.True(W.SaveFileButton.Enabled)
            ' The read-only and word-wrap states of the editor are shown by the check marks of
            ' their menu items.
            Assert.True(W.ReadOnlyToolStripMenuItem.Checked And W.ActivatedToolStripMenuItem.Checked)
            Assert.False(W.itmWordWrap.Checked)
        Finally
            box.ReadOnly = False
            ' The editor is made editable and wrapping again so later tests find it as usual.
            box.WordWrap = True
        End Try
    End Sub

    <Fact>
    Public Sub CutAndPasteGoThroughTheToolbarButtons()
        Editor()
        Dim clicks As New List(Of Object)
        ' The handler records each sender, so both which buttons were clicked and their order are
        ' compared.
        Dim count As EventHandler = Sub(s, e) clicks.Add(s)
        AddHandler W.CutToolstrip.Click, count
        AddHandler W.PasteToolstrip.Click, count
        Try
            ' The menu items for cut and paste work by clicking the toolbar buttons.
            W.CutMenu.PerformClick()
            W.PasteMenuItem.PerformClick()
            Assert.Equal({W.CutToolstrip, W.PasteToolstrip}, clicks)
            Assert.Equal("124542", LastLog())
        Finally
            RemoveHandler W.CutToolstrip.Click, count
            RemoveHandler W.PasteToolstrip.Click, count
        End Try
    End Sub

    <Fact>
    Public Sub ProperCaseCapitalisesEachWordOfTheSelection()
        Dim box = Editor("hELLO world")
        box.SelectAll()
        W.itmSelectionTitleCase.PerformClick()
        ' Each word gets an upper-case first letter and lower-case rest, so "hELLO" becomes
        ' "Hello".
        Assert.Equal("Hello World", box.Text)
    End Sub

    <Fact>
    Public Sub ContentsListTheMenus()
        Editor()
        W.ContentsToolStripMenuItem.PerformClick()
        Dim tree = App.Forms.Contents.TreeView1
        ' The Contents tree has a "File" node whose children include "New Tab".
        Assert.Contains("New Tab", tree.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "File").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        App.Forms.Contents.Button1.PerformClick()
        Assert.Equal("124634", LastLog())
    End Sub

    ' The licence addresses are hidden texts (their keys, which name no file): Process.Start cannot open them.
    <Fact>
    Public Sub LicenceLinksGoToProcessStartAndSupportToItsButton()
        Editor()
        Assert.Throws(Of Win32Exception)(Sub() W.LicenceToolStripMenuItem.PerformClick())
        Assert.Throws(Of Win32Exception)(Sub() W.SecondLicenceToolStripMenuItem.PerformClick())
        Dim clicked = False
        Dim listen As EventHandler = Sub(s, e) clicked = True
        ' The listener is attached only around the click, showing that the Support menu item
        ' clicks the toolbar's Support button.
        AddHandler W.SupportToolStripButton.Click, listen
        W.SupportToolStripMenuItem.PerformClick()
        RemoveHandler W.SupportToolStripButton.Click, listen
        Assert.True(clicked)
    End Sub

    <Fact>
    Public Sub MaxLSetsTheEditorsMaximumLength()
        Dim box = Editor()
        W.MaxLToolStripMenuItem.PerformClick()
        Try
            ' The MaxL window opens holding the editor's current maximum length.
            Assert.Equal(box.MaxLength, App.Forms.MaxL.NumericUpDown1.Value)
            App.Forms.MaxL.NumericUpDown1.Value = 5
            App.Forms.MaxL.Button1.PerformClick()
            Assert.Equal(5, box.MaxLength)
            Assert.Equal("124792", LastLog())
        Finally
            ' A limit of Integer.MaxValue is set back so later tests are not cut off at 5
            ' characters.
            box.MaxLength = Integer.MaxValue
        End Try
    End Sub

    <Fact>
    Public Sub UnicodeCharacterIsInsertedByItsCode()
        Dim box = Editor("a")
        box.Select(1, 0)
        Try
            ' The answer "263A" is read as a hexadecimal code point, U+263A, which is inserted at
            ' the caret after "a".
            Dialogs.Expect(DialogResult.OK, "263A")
            W.UnicodeCharToolStripMenuItem.PerformClick()
            Assert.Equal("a☺", box.Text)
            Assert.Equal("124914", LastLog())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Mono reads a window's state from the window manager, and Xvfb has none: the test sets the state that a window
    ''' manager reports (Mono's cached state of the window), then resizes the window as minimising does. Showing the
    ''' window again is the window manager's part (the window stays minimised here), so the restore is seen by the
    ''' tray icon going away.
    ''' </summary>
    Private Shared Sub ReportState(ByVal state As FormWindowState)
        ' Hwnd is an internal type of Mono's Windows Forms: ObjectFromHandle finds the object
        ' behind the form's handle, and its private cached_window_state field is set by
        ' reflection.
        Dim hwnd = Type.GetType("System.Windows.Forms.Hwnd, System.Windows.Forms")
        Dim window = hwnd.GetMethod("ObjectFromHandle").Invoke(Nothing, {W.Handle})
        hwnd.GetField("cached_window_state", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(window, state)
    End Sub

    <Fact>
    Public Sub MinimisedWindowGoesToTheTrayAndComesBackOnDoubleClick()
        Editor()
        W.MinimizeToTrayMenuItem.Checked = True
        Try
            ReportState(FormWindowState.Minimized)
            ' Changing the width raises a resize, and with the state reported as minimised and the
            ' tray option on, the form hides and shows its tray icon.
            W.Width += 1
            Assert.False(W.Visible)
            Assert.True(W.NotifyIconTaskBarIcon.Visible)

            ' OnMouseDoubleClick is protected, so it is invoked by reflection to raise the icon's
            ' double-click without a real mouse.
            Dim doubleClick = GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            doubleClick.Invoke(W.NotifyIconTaskBarIcon, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
            Assert.False(W.NotifyIconTaskBarIcon.Visible)
        Finally
            ' The tray option is turned off and the normal state reported again before showing the
            ' window, so later tests find it visible.
            W.MinimizeToTrayMenuItem.Checked = False
            ReportState(FormWindowState.Normal)
            W.Show()
        End Try
    End Sub

    <Fact>
    Public Sub EncryptionTurnsTheTextAndBackWithTheKey()
        Dim box = Editor("Hello")
        W.EncroToolStripMenuItem.PerformClick()
        Dim encro = App.Forms.Encro
        encro.txtKey.Text = "abcd"
        ' Encrypting "Hello" with the key "abcd" must change the text, and decrypting with the
        ' same key must bring it back.
        encro.btnEncrypt.PerformClick()
        Assert.NotEqual("Hello", box.Text)
        encro.btnDecrypt.PerformClick()
        Assert.Equal("Hello", box.Text)
        ' Short keys, wide letters in the key and an accented letter in the text; no key leaves the text.
        Dialogs.Expect(DialogResult.OK)
        Try
            ' Each key is tried on the same text with an accented letter: "abc" is short, "日本語"
            ' has wide letters, and the empty key leaves the text unchanged.
            For Each key In {"abc", "日本語", ""}
                box.Text = "Hello café"
                encro.txtKey.Text = key
                encro.btnEncrypt.PerformClick()
                ' The two booleans are compared, so the text must change for a non-empty key and
                ' stay for the empty one.
                Assert.Equal(key = "", box.Text = "Hello café")
                encro.btnDecrypt.PerformClick()
                Assert.Equal("Hello café", box.Text)
            Next
        Finally
            Dialogs.Clear()
        End Try
        ' The encryption window is closed so it does not stay open for later tests.
        encro.Close()
    End Sub

    <Fact>
    Public Sub SpeakReadsTheSelectionOrTheWholeTextAndConsoleMessageWrites()
        Dim box = Editor("one two")
        box.Select(4, 3)
        ' With "two" selected (3 characters from index 4), only the selection is spoken, after a
        ' bracketed prefix holding the volume.
        Assert.Equal("[speech, volume 100] two", Output(Sub() W.SpeakToolStripMenuItem.PerformClick()).Trim())
        box.Select(0, 0)
        ' With an empty selection the whole text is spoken.
        Assert.EndsWith("] one two", Output(Sub() W.SpeakToolStripMenuItem.PerformClick()).Trim())
        Assert.Equal("125154", LastLog())
        Assert.Equal("125652", Output(Sub() W.ConsoleMessageToolStripMenuItem.PerformClick()).Trim())
    End Sub

    <Fact>
    Public Sub SoundOptionDisablesTheSoundItem()
        Editor()
        ' The first click disables the sound item and the second enables it again; only the second
        ' click's row is compared.
        W.EnableSoundToolStripMenuItem.PerformClick()
        Assert.False(W.SoundToolStripMenuItem.Enabled)
        W.EnableSoundToolStripMenuItem.PerformClick()
        Assert.True(W.SoundToolStripMenuItem.Enabled)
        Assert.Equal("125196", LastLog())
    End Sub

    ' The check's dictionary file and gate are hidden texts: from the menu it stops at its message.
    ' The checker's four events are driven here as the checker raises them.
    <Fact>
    Public Sub SpellCheckEventsEditTheTextAndTheMenuStopsAtTheGate()
        Dim box = Editor("Hello wrold here")
        Dim checker = W.SpellChecker
        Dim seen As String = Nothing
        Dim misspelled As Spelling.MisspelledWordEventHandler = Sub(s, e) seen = box.Text
        AddHandler checker.MisspelledWord, misspelled
        Try
            checker.Text = box.Text
            ' The handler records the editor's text when the misspelling is reported, so that text
            ' must still be unchanged then.
            checker.SpellCheck()
            Assert.Equal("Hello wrold here", seen)
            box.Select(6, 5)
            ' Characters 6 to 10 are "wrold", which the form's handling of the misspelled word
            ' colours red.
            Assert.Equal(Drawing.Color.Red, box.SelectionColor)
            box.Text = "Hello"
            checker.Text = "Hello world"
            ' A second check on corrected text ends with the editor holding the checker's text.
            checker.SpellCheck()
            Assert.Equal("Hello world", box.Text)

            ' VB keeps an event's delegate in a private field named after the event with "Event"
            ' added, so the replacement handler is read and invoked directly.
            Dim replaced = CType(GetType(Spelling).GetField("ReplacedWordEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(checker), [Delegate])
            box.Text = "Hello wrold here"
            ' Replacing "wrold" with "world" at index 6 must change only that word in the editor's
            ' text.
            replaced.DynamicInvoke(checker, New ReplaceWordEventArgs("world", "wrold", 6))
            Assert.Equal("Hello world here", box.Text)

            Dialogs.Expect(DialogResult.OK)
            W.itmCheckSpelling.PerformClick()
            ' From the menu the check stops at the gate message answered OK, and its own row is
            ' written last.
            Assert.Equal({"125574"}, Dialogs.Seen)
            Assert.Equal("125596", LastLog())
        Finally
            RemoveHandler checker.MisspelledWord, misspelled
            ' The dictionary folder and file are set back to an empty folder and "en-US.dic" for
            ' later tests.
            W.DictionaryHunspell.DictionaryFolder = ""
            W.DictionaryHunspell.DictionaryFile = "en-US.dic"
            Dialogs.Clear()
        End Try
    End Sub

End Class

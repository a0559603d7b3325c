Imports System.Reflection
Imports System.Drawing
Imports App = Tordalor.My

' The jobs of Notepad.LoadAndToolbar.vb, each used from its control in the main window.
<Collection("Program")>
Public Class Notepad3Tests

    ''' <summary>
    ''' Every test in this class shares the one default Notepad form from My.Forms, so whatever a
    ''' test leaves behind (checked items, font, document name) carries into the next test unless it
    ''' restores it in Finally.
    ''' </summary>
    Private Shared ReadOnly Property Window As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>Shows the main window (its Load makes the first tab) and returns the current editor.</summary>
    Private Shared Function Editor(Optional ByVal text As String = Nothing) As Tordalor.RichTextBoxPrintCtrl
        Window.Show()
        ' The editor is taken as the first control of the selected tab, so the cast throws if that
        ' control is anything else.
        Dim box = CType(Window.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        If text IsNot Nothing Then
            box.Text = text
            ' Setting Text marks the box as changed; resetting Modified makes the given text look
            ' unedited to whatever the test runs next. When text is Nothing, the current text is
            ' left as it is.
            box.Modified = False
        End If
        Return box
    End Function

    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        ' Reflection calls Control's protected On... method so the control's own handlers run as
        ' they would for real input. The name must be a protected Control method that takes one
        ' EventArgs argument. If the name is wrong, GetMethod returns Nothing and Invoke throws.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    <Fact>
    Public Sub StartsWithOneEditorTabThatTakesTyping()
        Dim box = Editor()
        Assert.Equal(1, Window.DisplayTabControl.TabPages.Count)
        ' The tab's editor is the very object the form keeps in TEXT_edit.
        Assert.Same(Window.TEXT_edit, box)
        Dim key As New KeyPressEventArgs("a"c)
        Raise(box, "OnKeyPress", key)
        ' Handled still being False after OnKeyPress shows that no handler swallowed the typed
        ' character.
        Assert.False(key.Handled)
        Assert.False(box.ReadOnly)
    End Sub

    <Fact>
    Public Sub ReadOnlyFollowsItsItemAndTheMirror()
        Dim box = Editor()
        ' Each half clicks both the ReadOnly item and its Activated mirror, then checks that the
        ' box and the mirror's check mark agree.
        Window.ReadOnlyToolStripMenuItem.PerformClick()
        Window.ActivatedToolStripMenuItem.PerformClick()
        Assert.True(box.ReadOnly)
        Assert.True(Window.ActivatedToolStripMenuItem.Checked)
        Window.ReadOnlyToolStripMenuItem.PerformClick()
        Window.ActivatedToolStripMenuItem.PerformClick()
        Assert.False(box.ReadOnly)
        Assert.False(Window.ActivatedToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub AlignButtonsAlignTheParagraphAndKeepOneChecked()
        Dim box = Editor("line")
        Window.AlignCenterButton.PerformClick()
        Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment)
        Window.AlignRightButton.PerformClick()
        Assert.Equal(HorizontalAlignment.Right, box.SelectionAlignment)
        Assert.False(Window.AlignCenterButton.Checked)
        Window.AlignLeftButton.PerformClick()
        Assert.Equal(HorizontalAlignment.Left, box.SelectionAlignment)
        ' After Left is pressed, Left is checked and Right is not.
        Assert.True(Window.AlignLeftButton.Checked And Not Window.AlignRightButton.Checked)
    End Sub

    <Fact>
    Public Sub StyleButtonsToggleTheirStyleOnTheSelection()
        Dim box = Editor("styled")
        box.SelectAll()
        Window.BoldB.PerformClick()
        Window.ItalicB.PerformClick()
        Window.UnderlineB.PerformClick()
        Window.StreakoutToolstrip.PerformClick()
        ' Four presses build up all four style flags; a second Bold press clears only Bold, so
        ' each button toggles just its own flag.
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout, box.SelectionFont.Style)
        Window.BoldB.PerformClick()
        Assert.Equal(FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout, box.SelectionFont.Style)
    End Sub

    <Fact>
    Public Sub EscapeLeavesBorderlessFullScreen()
        Editor()
        ' Border and check mark are set directly to fake full screen; Escape is then delivered
        ' through the form's OnKeyDown.
        Window.FormBorderStyle = FormBorderStyle.None
        Window.FullScreenToolStripMenuItem.Checked = True
        Raise(Window, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.Equal(FormBorderStyle.Sizable, Window.FormBorderStyle)
        Assert.Equal(New Size(513, 416), Window.Size)
        Assert.False(Window.FullScreenToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub FontCombosSetTheEditorsFont()
        Dim box = Editor("sized")
        Dim before = box.Font
        Try
            ' IndexOf gives -1 when the monospace family is not listed, which leaves nothing
            ' selected and fails the assertion.
            Dim family = Window.toolsSchemaCombo.Items.IndexOf(FontFamily.GenericMonospace.Name)
            Window.toolsSchemaCombo.SelectedIndex = family
            Assert.Equal(FontFamily.GenericMonospace.Name, box.Font.Name)
            Window.toolsFontCombo.SelectedIndex = 0
            ' The first size item is compared after CSng, so the items must convert to Single.
            Assert.Equal(CSng(Window.toolsFontCombo.Items(0)), box.Font.Size)
        Finally
            ' The shared editor's font is restored so later tests start from the same size and
            ' family.
            box.Font = before
        End Try
    End Sub

    <Fact>
    Public Sub StatusBarItemShowsAndHidesTheStatusStrip()
        Editor()
        Window.StatusBarMenuItem.PerformClick()
        Assert.False(Window.StatusStrip1.Visible)
        Window.StatusBarMenuItem.PerformClick()
        Assert.True(Window.StatusStrip1.Visible)
    End Sub

    <Fact>
    Public Sub NewButtonEmptiesTheDocument()
        Dim box = Editor("old text")
        Window.NewFileButton.PerformClick()
        Assert.Equal("", box.Text)
        Assert.Equal("NewDocument", Window.DocumentName)
    End Sub

    <Fact>
    Public Sub SaveButtonSavesANewDocumentUnderAChosenName()
        Dim box = Editor("saved text")
        ' A GUID name in the temp folder gives a path that does not yet exist.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")
        Dialogs.Expect(DialogResult.OK, path)
        Try
            Window.SaveFileButton.PerformClick()
            Assert.Contains("saved text", IO.File.ReadAllText(path))
        Finally
            Dialogs.Clear()
            ' DocumentName goes back to "NewDocument" so later tests see an unsaved document
            ' again.
            Window.DocumentName = "NewDocument"
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub PrintButtonPrintsThroughThePrintDialog()
        Editor("printed text")
        Dim pages As Integer = 0
        ' The handler counts PrintPage events; the short text should print as one page. It is
        ' removed in Finally so other print tests are not counted.
        Dim counter As System.Drawing.Printing.PrintPageEventHandler = Sub(s, e) pages += 1
        AddHandler Window.PrintDocument1.PrintPage, counter
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.PrintButton.PerformClick()
            Assert.Equal(1, pages)
        Finally
            RemoveHandler Window.PrintDocument1.PrintPage, counter
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub PrintButtonWarnsOnAnEmptyDocument()
        Editor("")
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.PrintButton.PerformClick()
            Assert.Equal(1, Dialogs.Seen.Count)
            Assert.Equal("120090", Dialogs.Seen(0))
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewButtonShowsThePreview()
        Editor("previewed text")
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Window.PrintPreviewButton.PerformClick()
            Assert.Equal(1, Dialogs.Seen.Count)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub FindAndReplaceButtonOpensTheFindWindow()
        Editor()
        Window.SearchToolstrip.PerformClick()
        Assert.NotNull(Application.OpenForms("Find"))
        Application.OpenForms("Find").Close()
    End Sub

    <Fact>
    Public Sub CutUndoCopyAndPasteButtonsEditTheText()
        Dim box = Editor("abc")
        ' Cut removes "a" (0,1) to give "bc", and Undo brings back "abc". Copying (1,1) puts "b"
        ' on the clipboard, and pasting at index 3 appends it.
        box.Select(0, 1)
        Window.CutToolstrip.PerformClick()
        Assert.Equal("bc", box.Text)
        Window.UndoToolstrip.PerformClick()
        Assert.Equal("abc", box.Text)
        box.Select(1, 1)
        Window.CopyToolstrip.PerformClick()
        Assert.Equal("b", Clipboard.GetText())
        box.Select(3, 0)
        Window.PasteToolstrip.PerformClick()
        Assert.StartsWith("abcb", box.Text)
    End Sub

End Class

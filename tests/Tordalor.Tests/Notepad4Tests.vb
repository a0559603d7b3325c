Imports System.IO
Imports System.Drawing
Imports System.Linq
Imports App = Tordalor.My

' Notepad.MenuCommands.vb's jobs, each from the control it is attached to.
<Collection("Program")>
Public Class Notepad4Tests

    ''' <summary>
    ''' Captured once when the class is first used; every test here drives this same shared form.
    ''' </summary>
    Private Shared ReadOnly np As Tordalor.Notepad = App.Forms.Notepad

    ''' <summary>Shows the window and gives it an editor tab if it has none.</summary>
    Private Shared Function Editor(Optional ByVal text As String = "") As Tordalor.RichTextBoxPrintCtrl
        np.Show()
        ' A tab holding a docked RichTextBoxPrintCtrl is added only when none exists, so the cast
        ' below always finds an editor even if an earlier test closed every tab.
        If np.DisplayTabControl.TabCount = 0 Then
            Dim page As New TabPage
            page.Controls.Add(New Tordalor.RichTextBoxPrintCtrl With {.Dock = DockStyle.Fill})
            np.DisplayTabControl.TabPages.Add(page)
        End If
        Dim box = CType(np.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        ' Text is always overwritten; with the default argument the editor ends up empty.
        box.Text = text
        Return box
    End Function

    Private Shared Function LastLog() As String
        Dim items = App.Forms.Logger.ListView1.Items
        ' Reads the text of the Logger's last row; an empty list makes the index -1, which throws.
        Return items(items.Count - 1).Text
    End Function

    ''' <summary>On the next modal dialog, does what a user picking in it would, then presses OK.</summary>
    Private Shared Sub PickInDialog(ByVal pick As Action(Of Form))
        ' The timer must be started before the click that opens the dialog: ShowDialog blocks the
        ' test, and only the timer's ticks, run from the dialog's message loop, can act on it. It
        ' checks every 100 ms for the first form that is both modal and visible.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If f Is Nothing Then Return
                               t.Stop()
                               pick(f)
                               ' First throws if the dialog has no button captioned "OK".
                               f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks a base colour of Mono's colour dialog.</summary>
    Private Shared Sub PickColour(ByVal f As Form)
        ' Mono's BaseColorControl is found by its type name, and its child at index 5 is used as
        ' the swatch; its protected OnClick is raised by reflection, as a mouse click would.
        Dim swatch = f.Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "BaseColorControl").Controls(5)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(swatch, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TimeDateDialogAppendsTheChosenFormatInTheLanguageOfTheMenu()
        Dim box = Editor("x")
        Dim td = App.Forms.TimeDate, chosen As String = Nothing, caption As String = Nothing
        ' The handler runs once the dialog appears: it records the caption, picks the first
        ' format, presses Select and closes the dialog.
        AddHandler td.Shown, Sub()
                                 caption = td.Text
                                 td.lstFormats.SelectedIndex = 0
                                 chosen = td.lstFormats.SelectedItem.ToString()
                                 td.btnSelect.PerformClick()
                                 td.Close()
                             End Sub
        ' The second language item is checked before opening, so the caption read comes from that
        ' language. Finally restores the first item for other tests.
        np.LanguageItem1.Checked = False
        np.LanguageItem2.Checked = True
        Try
            np.TimeDateMenuItem.PerformClick()
        Finally
            np.LanguageItem2.Checked = False
            np.LanguageItem1.Checked = True
        End Try
        Assert.Equal("Date- Sum", caption)
        Assert.Equal("x" & chosen, box.Text)
        Assert.Equal("op10", LastLog())
    End Sub

    <Fact>
    Public Sub StatusBarItemHidesAndShowsTheStatusStrip()
        Editor()
        np.StatusBarMenuItem.PerformClick()
        Assert.False(np.StatusStrip1.Visible)
        np.StatusBarMenuItem.PerformClick()
        Assert.True(np.StatusStrip1.Visible)
        Assert.Equal("op11", LastLog())
    End Sub

    <Fact>
    Public Sub SaveWritesTheDocumentInTheCheckedFormat()
        Dim box = Editor("plain words")
        ' GetTempFileName creates an empty file. With DocumentName and DocumentPath pointing at
        ' it, itmSave writes there in the TXT format checked just below.
        Dim path = IO.Path.GetTempFileName()
        np.DocumentName = IO.Path.GetFileName(path)
        np.DocumentPath = path
        np.RTFToolStripMenuItem.Checked = False
        np.TXTToolStripMenuItem.Checked = True
        Try
            np.itmSave.PerformClick()
        Finally
            np.TXTToolStripMenuItem.Checked = False
            np.RTFToolStripMenuItem.Checked = True
            np.DocumentName = "NewDocument"
        End Try
        ' TrimEnd tolerates a trailing line break written with the plain text.
        Assert.Equal("plain words", File.ReadAllText(path).TrimEnd())
        Assert.Equal("op12", LastLog())
    End Sub

    <Fact>
    Public Sub SaveAsWritesRichTextToTheChosenFile()
        Editor("rich words")
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")
        Dialogs.Expect(DialogResult.OK, path)
        Try
            np.itmSaveAs.PerformClick()
        Finally
            Dialogs.Clear()
        End Try
        Assert.StartsWith("{\rtf", File.ReadAllText(path))
        Assert.Equal("op13", LastLog())
    End Sub

    <Fact>
    Public Sub OpenButtonLoadsTheChosenFile()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")
        Using source As New RichTextBox With {.Text = "opened words"}
            ' SaveFile with no type argument writes rich text, so the file is a real RTF document.
            source.SaveFile(path)
        End Using
        Dim box = Editor()
        ' The editor starts with no unsaved change when Open runs.
        box.Modified = False
        Dialogs.Expect(DialogResult.OK, path)
        Try
            np.iOpen.PerformClick()
        Finally
            Dialogs.Clear()
        End Try
        Assert.Equal("opened words", box.Text.TrimEnd())
        Assert.Equal("op14", LastLog())
    End Sub

    <Fact>
    Public Sub WordWrapKeepsItsButtonAndTheNoWrapOptionsInStep()
        Dim box = Editor()
        ' The check mark starts True, so the first click turns wrapping off. Each click must flip
        ' the box, the button and both NoWrap options together.
        np.itmWordWrap.Checked = True
        np.itmWordWrap.PerformClick()
        Assert.False(box.WordWrap)
        Assert.False(np.WordWrapButton.Checked)
        Assert.True(np.NoWrapOption1.Enabled AndAlso np.NoWrapOption2.Enabled)
        np.itmWordWrap.PerformClick()
        Assert.True(box.WordWrap)
        Assert.True(np.WordWrapButton.Checked)
        Assert.False(np.NoWrapOption1.Enabled OrElse np.NoWrapOption2.Enabled)
    End Sub

    <Fact>
    Public Sub WordWrapButtonRunsTheWordWrapItem()
        Dim box = Editor()
        np.itmWordWrap.Checked = True
        np.WordWrapButton.PerformClick()
        ' Or over the three flags is False only when the box, the item and the button are all off.
        Assert.False(box.WordWrap Or np.itmWordWrap.Checked Or np.WordWrapButton.Checked)
        np.WordWrapButton.PerformClick()
        Assert.True(box.WordWrap And np.itmWordWrap.Checked And np.WordWrapButton.Checked)
    End Sub

    ' Mono keeps no SelectionBullet (it reads back False); the button's mirror is what shows.
    <Fact>
    Public Sub BulletsItemChecksTheBulletsButton()
        Editor("item")
        np.BulletsMenuItem.PerformClick()
        Assert.True(np.toolsbuttonBulletRichText.Checked)
        np.BulletsMenuItem.PerformClick()
        Assert.False(np.toolsbuttonBulletRichText.Checked)
        Assert.Equal("op17", LastLog())
    End Sub

    <Fact>
    Public Sub RedoButtonRedoesTheUndoneEdit()
        Dim box = Editor()
        ' ClearUndo leaves the typed insertion as the only undo step, so Undo empties the box and
        ' Redo must restore exactly "typed".
        box.ClearUndo()
        box.SelectedText = "typed"
        box.Undo()
        Assert.Equal("", box.Text)
        ' ToolStripItem.PerformClick does nothing on a disabled item, so the button is enabled
        ' first.
        np.RedoToolstrip.Enabled = True
        np.RedoToolstrip.PerformClick()
        Assert.Equal("typed", box.Text)
    End Sub

    <Fact>
    Public Sub AlwaysOnTopMenuAndButtonSetTopMostAndEachOther()
        Editor()
        np.AlwaysOnTopMenuItem.PerformClick()
        Assert.True(np.TopMost)
        Assert.True(np.AlwaysOnTopButton.Checked)
        np.AlwaysOnTopButton.PerformClick()
        Assert.False(np.TopMost)
        Assert.False(np.AlwaysOnTopMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub ChangeCaseItemsRunTheUpperLowerAndTitleCaseCommands()
        Dim box = Editor("mixed CASE")
        ' Each pair holds a case item and the full text expected after it. Each step works on the
        ' previous result: "mixed CASE" becomes "MIXED CASE", then "mixed case", then "Mixed
        ' Case".
        For Each change In {Tuple.Create(np.UpperToolStripMenuItem, "MIXED CASE"), Tuple.Create(np.LowerToolStripMenuItem, "mixed case"), Tuple.Create(np.TitleCaseToolStripMenuItem, "Mixed Case")}
            box.SelectAll()
            change.Item1.Enabled = True
            change.Item1.PerformClick()
            Assert.Equal(change.Item2, box.Text)
        Next
    End Sub

    <Fact>
    Public Sub LowerCaseItemLowersOnlyTheSelection()
        Dim box = Editor("ABC DEF")
        box.Select(0, 3)
        ' Mono's Select raises SelectionChanged before the length is set, so the status refresh has disabled the item.
        np.itmSelectionLowerCase.Enabled = True
        np.itmSelectionLowerCase.PerformClick()
        Assert.Equal("abc DEF", box.Text)
    End Sub

    <Fact>
    Public Sub CharacterAndLineCountsAreShown()
        Editor("ab" & vbLf & "c")
        ' There is one Expect for each message box the two count items show; Seen is then checked
        ' in the order they appeared.
        Dialogs.Expect(DialogResult.OK)
        Dialogs.Expect(DialogResult.OK)
        Try
            np.CharCountMenuItem.PerformClick()
            Assert.Equal("op33", LastLog())
            np.LineCountMenuItem.PerformClick()
            Assert.Equal("op34", LastLog())
            Assert.Equal({"act55", "act252"}, Dialogs.Seen.ToArray())
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub GoToLineMovesTheCaretToThatLine()
        Dim box = Editor("one" & vbLf & "two" & vbLf & "three")
        Dialogs.Expect(DialogResult.OK, "3")
        Try
            np.itmGoTo.PerformClick()
        Finally
            Dialogs.Clear()
        End Try
        Assert.Equal(8, box.SelectionStart)
    End Sub

    <Fact>
    Public Sub TextColourButtonAndMenuColourTheSelection()
        Dim box = Editor("colour")
        box.SelectAll()
        ' The selection is reset to black before each pick. The menu giving the same colour as the
        ' button shows that both reach the same dialog swatch.
        box.SelectionColor = Color.Black
        PickInDialog(AddressOf PickColour)
        np.TextColorButton.PerformClick()
        Dim picked = box.SelectionColor
        Assert.NotEqual(Color.Black.ToArgb(), picked.ToArgb())
        box.SelectionColor = Color.Black
        PickInDialog(AddressOf PickColour)
        np.TextColorMenuItem.PerformClick()
        Assert.Equal(picked.ToArgb(), box.SelectionColor.ToArgb())
        Assert.Equal("op20", LastLog())
    End Sub

    <Fact>
    Public Sub HighlightColourColoursTheSelectionBackground()
        Dim box = Editor("mark")
        box.SelectAll()
        box.SelectionBackColor = Color.Black
        PickInDialog(AddressOf PickColour)
        np.HighlightColorMenuItem.PerformClick()
        Assert.NotEqual(Color.Black.ToArgb(), box.SelectionBackColor.ToArgb())
        Assert.Equal("op24", LastLog())
    End Sub

    <Fact>
    Public Sub FontButtonAndMenuSetTheSelectionFont()
        Dim box = Editor("font")
        box.SelectAll()
        ' The dialog's font is preset to serif 15 pt. The first answer, Cancel, must leave the
        ' selection font alone; the second, OK, applies it.
        np.FontDialog.Font = New Font(FontFamily.GenericSerif, 15)
        Assert.NotEqual(np.FontDialog.Font.Name, box.SelectionFont.Name)
        Dialogs.Expect(DialogResult.Cancel)
        Dialogs.Expect(DialogResult.OK)
        Try
            np.FontButton.PerformClick()
            Assert.NotEqual(np.FontDialog.Font.Name, box.SelectionFont.Name)
            np.FontButton.PerformClick()
        Finally
            Dialogs.Clear()
        End Try
        Assert.Equal(np.FontDialog.Font.Name, box.SelectionFont.Name)
        ' itmFont opens the real dialog, where the size list holding "20" is set before OK is
        ' pressed.
        PickInDialog(Sub(f) f.Controls.OfType(Of ListBox)().First(Function(l) l.Items.Contains("20")).SelectedItem = "20")
        np.itmFont.PerformClick()
        Assert.Equal(20, box.SelectionFont.Size)
        Assert.Equal("op21", LastLog())
    End Sub

    <Fact>
    Public Sub InsertItemsPutDateAndTimeAtTheCaret()
        Dim box = Editor("[]")
        ' The caret sits between the brackets, so the date must land inside them. CStr(Today)
        ' gives the short date text, since Today's time part is midnight.
        box.Select(1, 0)
        np.InsertDateMenuItem.PerformClick()
        Assert.Equal("[" & CStr(Today) & "]", box.Text)
        box.Text = ""
        np.InsertTodayMenuItem.PerformClick()
        Assert.Equal(CStr(Today), box.Text)
        box.Text = ""
        np.InsertTimeMenuItem.PerformClick()
        ' CDate of a time-only string keeps the default date, the same as TimeOfDay's, so the
        ' difference is just the seconds between insertion and assertion.
        Assert.InRange((TimeOfDay - CDate(box.Text)).TotalSeconds, 0, 5)
        box.Text = ""
        np.InsertDateTimeMenuItem.PerformClick()
        Assert.InRange((Now - CDate(box.Text)).TotalSeconds, 0, 5)
    End Sub

    <Fact>
    Public Sub NewLineGoesAtTheEndOfTheDocument()
        Dim box = Editor("ab")
        box.Select(0, 0)
        np.NewLineMenuItem.PerformClick()
        ' The caret is at 0, yet Lines ends as {"ab", ""}: the line break is added at the end, not
        ' at the caret.
        Assert.Equal(New String() {"ab", ""}, box.Lines)
        Assert.Equal("op23", LastLog())
    End Sub

    ' Mono cannot put a bitmap on the clipboard (CanPaste is False), so nothing is pasted; the
    ' dialog opens with the image filter and the pick is logged.
    <Fact>
    Public Sub InsertImageOpensTheImageDialogAndLogsThePick()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        ' A 4 by 4 PNG is written to a fresh temp path for the dialog to return.
        Using picture As New Bitmap(4, 4)
            picture.Save(path, Imaging.ImageFormat.Png)
        End Using
        Editor()
        Dialogs.Expect(DialogResult.OK, path)
        Try
            np.InsertImageMenuItem.PerformClick()
            Assert.Equal({"act219"}, Dialogs.Seen.ToArray())
        Finally
            Dialogs.Clear()
        End Try
        Assert.Equal("op29", LastLog())
    End Sub

    <Fact>
    Public Sub AlignItemsAlignTheParagraphAndCheckOneButton()
        Dim box = Editor("line")
        np.AlignCenterMenuItem.PerformClick()
        Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment)
        np.AlignRightMenuItem.PerformClick()
        Assert.Equal(HorizontalAlignment.Right, box.SelectionAlignment)
        Assert.Equal({False, False, True}, {np.AlignLeftButton.Checked, np.AlignCenterButton.Checked, np.AlignRightButton.Checked})
        np.AlignLeftMenuItem.PerformClick()
        Assert.Equal(HorizontalAlignment.Left, box.SelectionAlignment)
        Assert.Equal({True, False, False}, {np.AlignLeftButton.Checked, np.AlignCenterButton.Checked, np.AlignRightButton.Checked})
    End Sub

    ' Mono keeps no SelectionIndent (it reads back 0); the checked option shows the indent set.
    <Fact>
    Public Sub IndentOptionsCheckOnlyTheIndentSet()
        Editor("para")
        ' Clicking one indent option must uncheck the other, in both directions.
        np.IndentOption2.PerformClick()
        Assert.True(np.IndentOption2.Checked)
        Assert.False(np.IndentOption1.Checked)
        np.IndentOption1.PerformClick()
        Assert.True(np.IndentOption1.Checked)
        Assert.False(np.IndentOption2.Checked)
    End Sub

    <Fact>
    Public Sub LanguageEditorOpensOnlyWhenLangwriteStandsBesideTheProgram()
        Editor()
        ' langwrite.exe is looked for in Application.StartupPath. The first click runs with no
        ' file there; then an empty file is written, and the second click must show the LangWrite
        ' form. Finally deletes the file and closes the form.
        Dim exe = Path.Combine(Application.StartupPath, "langwrite.exe")
        Dialogs.Expect(DialogResult.OK)
        Try
            np.LanguageEditorMenuItem.PerformClick()
            Assert.Equal({"wnds30"}, Dialogs.Seen.ToArray())
            File.WriteAllText(exe, "")
            np.LanguageEditorMenuItem.PerformClick()
            Assert.True(App.Forms.LangWrite.Visible)
        Finally
            Dialogs.Clear()
            File.Delete(exe)
            App.Forms.LangWrite.Close()
        End Try
    End Sub

End Class

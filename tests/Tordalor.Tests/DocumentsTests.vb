Imports System.Drawing
Imports System.IO
Imports App = Tordalor.My

' Open, save, save as, save a copy, save and exit, new, clean, append and the user settings, through
' Funcs (rich text), FuncsTXT (plain text) and FuncsUniTXT (Unicode text).
<Collection("Program")>
Public Class DocumentsTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own new temp folder. xUnit builds a fresh instance for every test, so
    ''' no test sees another test's files, and Dispose deletes the folder with everything in it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "docs-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Puts the shared Notepad form back to an unsaved document before each test: the name
    ''' "NewDocument" and no path. Tests that expect a Save As dialog, or that assert the name is
    ''' unchanged, rely on this.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(folder)
        App.Forms.Notepad.DocumentName = "NewDocument"
        App.Forms.Notepad.DocumentPath = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This also empties Seen and Said, so the next test's assertions on Seen count only its
        ' own dialogs.
        Dialogs.Clear()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>The selected tab's editor, holding the text typed into it.</summary>
    Private Shared Function Typed(ByVal text As String) As Tordalor.RichTextBoxPrintCtrl
        ' Clear and then SelectedText put the text in as typing would. Later tests expect Modified
        ' to be True afterwards, and the test that needs it False clears it itself.
        Dim notepad = App.Forms.Notepad
        notepad.Show()
        ' The editor is taken as the first control on the selected tab page. The cast fails if
        ' some other control sits first.
        Dim editor = CType(notepad.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        editor.Clear()
        editor.SelectedText = text
        Return editor
    End Function

    ''' <summary>The text of a rich text file, less the line end Mono's reader adds for the closing \par.</summary>
    Private Shared Function RichText(ByVal file As String) As String
        Using box As New RichTextBox
            box.LoadFile(file, RichTextBoxStreamType.RichText)
            ' TrimEnd removes every trailing line feed, not just the one, so text that really
            ' ended in blank lines would compare shorter.
            Return box.Text.TrimEnd(ControlChars.Lf)
        End Using
    End Function

    <Fact>
    Public Sub RichTextSavedAsOpensAgainWithTheSameText()
        Dim file = Path.Combine(folder, "letter.rtf")
        Dim editor = Typed("Dear reader")
        ' The path has not been set, so Save is expected to ask where to save. The queued answer
        ' types the file name and presses Save while that dialog holds the call.
        Dialogs.Expect(DialogResult.OK, file)
        Tordalor.Funcs.FileManipulation.Save(editor)
        Assert.Equal("Dear reader", RichText(file))
        Assert.Equal("letter.rtf", App.Forms.Notepad.DisplayTabControl.SelectedTab.Text)
        ' The saved file is expected first in the reopen-last-file menu, with its path kept in the
        ' item's Tag.
        Assert.Equal(file, App.Forms.Notepad.itmReopenLastFileClosed.DropDownItems(0).Tag)
        Assert.False(editor.Modified)

        editor.Clear()
        Dialogs.Expect(DialogResult.OK, file)
        Tordalor.Funcs.FileManipulation.Open(editor)
        ' The same trim as in RichText, for the line end the reader adds. The FIN form is expected
        ' to show the full path and its folder.
        Assert.Equal("Dear reader", editor.Text.TrimEnd(ControlChars.Lf))
        Assert.Equal(file, App.Forms.FIN.FullPath.Text)
        Assert.Equal(folder, App.Forms.FIN.mdiPath.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesEachFormatWhereTheDocumentCameFrom()
        App.Forms.Notepad.DocumentName = "notes"
        ' The document already has a path and no answer is queued, so each Save below is expected
        ' to write there without a dialog.
        App.Forms.Notepad.DocumentPath = Path.Combine(folder, "notes")
        Dim editor = Typed("plain words")
        ' The same file is overwritten three times: rich text, plain text in the default encoding,
        ' then UTF-16. Each assertion reads back only the format just written, so the order
        ' matters.
        Tordalor.Funcs.FileManipulation.Save(editor)
        Assert.Equal("plain words", RichText(App.Forms.Notepad.DocumentPath))
        Tordalor.FuncsTXT.FileManipulation.Save(editor)
        Assert.Equal("plain words", File.ReadAllText(App.Forms.Notepad.DocumentPath))
        Tordalor.FuncsUniTXT.FileManipulation.Save(editor)
        Assert.Equal("plain words", File.ReadAllText(App.Forms.Notepad.DocumentPath, System.Text.Encoding.Unicode))
        Assert.False(editor.Modified)
    End Sub

    <Fact>
    Public Sub SaveAsCopyWritesTheCopyAndMovesTheDocumentThere()
        Dim copy = Path.Combine(folder, "copy.rtf")
        Dim editor = Typed("kept")
        Dialogs.Expect(DialogResult.OK, copy)
        Tordalor.Funcs.FileManipulation.SaveAsCopy(editor)
        Assert.Equal("kept", RichText(copy))
        ' DocumentPath is expected to follow the copy, not stay unset.
        Assert.Equal(copy, App.Forms.Notepad.DocumentPath)
    End Sub

    <Fact>
    Public Sub CancelledSaveAsWritesNothing()
        Dim editor = Typed("draft")
        Dialogs.Expect(DialogResult.Cancel)
        ' SaveAndExit on the unnamed document asks where to save. Cancel must leave no file, keep
        ' Modified True and keep the name.
        Tordalor.Funcs.FileManipulation.SaveAndExit(editor)
        Assert.Empty(Directory.GetFiles(folder))
        Assert.True(editor.Modified)
        Assert.Equal("NewDocument", App.Forms.Notepad.DocumentName)
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeWrittenIsReportedAndTheEditorStays()
        App.Forms.Notepad.DocumentName = "busy.rtf"
        App.Forms.Notepad.DocumentPath = Path.Combine(folder, "busy.rtf")
        Dim editor = Typed("unsaved")
        ' FileShare.None holds the file open for as long as the Using lasts, so every write fails.
        ' Three OK answers are queued, one for each error box.
        Using File.Open(App.Forms.Notepad.DocumentPath, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK)
            Dialogs.Expect(DialogResult.OK)
            Tordalor.Funcs.FileManipulation.SaveAndExit(editor)
            Tordalor.FuncsTXT.FileManipulation.SaveAndExit(editor)
            Tordalor.FuncsUniTXT.FileManipulation.SaveAndExit(editor)
        End Using
        ' The captions are compared exactly and in order, one per format: Funcs, then FuncsTXT,
        ' then FuncsUniTXT.
        Assert.Equal(New String() {"Save", "9696", "22936"}, Dialogs.Seen.ToArray())
        Assert.True(editor.Modified)
    End Sub

    <Fact>
    Public Sub OpenInEachFormatAsksFirstAndCancelKeepsTheChanges()
        Dim editor = Typed("changed")
        ' Each Open of a modified editor is expected to ask first. Seen holding exactly three
        ' captions shows that after each Cancel no file dialog opened.
        Dialogs.Expect(DialogResult.Cancel)
        Dialogs.Expect(DialogResult.Cancel)
        Dialogs.Expect(DialogResult.Cancel)
        Tordalor.Funcs.FileManipulation.Open(editor)
        Tordalor.FuncsTXT.FileManipulation.Open(editor)
        Tordalor.FuncsUniTXT.FileManipulation.Open(editor)
        Assert.Equal(New String() {"Save changes", "6226", "19466"}, Dialogs.Seen.ToArray())
        Assert.Equal("changed", editor.Text)
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeReadIsReportedAndTheDocumentStaysAsItWas()
        Dim file = Path.Combine(folder, "locked.rtf")
        Dim editor = Typed("mine")
        ' Modified is cleared so that Open goes straight to the file dialog. The first answer
        ' types the locked path; the second dismisses the error box, whose caption is Seen(1).
        editor.Modified = False
        Using IO.File.Open(file, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
            Dialogs.Expect(DialogResult.OK, file)
            Dialogs.Expect(DialogResult.OK)
            Tordalor.Funcs.FileManipulation.Open(editor)
        End Using
        Assert.Equal("Open", Dialogs.Seen(1))
        Assert.Equal("mine", editor.Text)
        ' DocumentPath stays Nothing, as the constructor left it, because the read failed.
        Assert.Null(App.Forms.Notepad.DocumentPath)
    End Sub

    <Fact>
    Public Sub NewDocumentAsksBeforeDroppingChanges()
        Dim editor = Typed("old text")
        App.Forms.Notepad.DocumentName = "old.rtf"
        ' Cancel at the save question keeps the text. No then drops the changes without saving and
        ' resets the name to "NewDocument".
        Dialogs.Expect(DialogResult.Cancel)
        Tordalor.Funcs.FileManipulation.NewDocument(editor)
        Assert.Equal("old text", editor.Text)

        Dialogs.Expect(DialogResult.No)
        Tordalor.Funcs.FileManipulation.NewDocument(editor)
        Assert.Equal("", editor.Text)
        Assert.Equal("NewDocument", App.Forms.Notepad.DocumentName)
    End Sub

    <Fact>
    Public Sub NewKeepsTheTextWhenItsSaveIsCancelled()
        Dim editor = Typed("unsaved")
        ' Yes leads on to Save As, since there is no path. Cancelling that must stop New
        ' altogether. The test goes through the menu item rather than calling FileManipulation
        ' directly.
        Dialogs.Expect(DialogResult.Yes)
        Dialogs.Expect(DialogResult.Cancel)
        App.Forms.Notepad.itmNew.PerformClick()
        Assert.Equal(New String() {"Save changes", "Save As"}, Dialogs.Seen.ToArray())
        Assert.Equal("unsaved", editor.Text)
    End Sub

    <Fact>
    Public Sub OpenKeepsTheTextWhenItsSaveIsCancelled()
        Dim file = Path.Combine(folder, "other.rtf")
        IO.File.WriteAllText(file, "{\rtf1 other}")
        Dim editor = Typed("unsaved")
        Dialogs.Expect(DialogResult.Yes)
        Dialogs.Expect(DialogResult.Cancel)
        ' This third answer is only taken if Open goes on to the file dialog. Here it is expected
        ' to stay queued, and Dispose drops it.
        Dialogs.Expect(DialogResult.OK, file)
        App.Forms.Notepad.itmOpen.PerformClick()
        Assert.Equal(New String() {"Save changes", "Save As"}, Dialogs.Seen.ToArray())
        Assert.Equal("unsaved", editor.Text)
    End Sub

    <Fact>
    Public Sub CleanKeepsTheTextAndDropsItsFormatting()
        Dim editor = Typed("bold words")
        editor.SelectAll()
        ' All the text is made 20 point bold. After Clean, the first character is expected to have
        ' the editor's own font size and not be bold.
        editor.SelectionFont = New Font(editor.Font.FontFamily, 20, FontStyle.Bold)
        Tordalor.Funcs.FileManipulation.Clean(editor)
        editor.Select(0, 1)
        Assert.Equal("bold words", editor.Text)
        Assert.Equal(editor.Font.Size, editor.SelectionFont.Size)
        Assert.False(editor.SelectionFont.Bold)
    End Sub

    <Fact>
    Public Sub OpenFileForAddingShowsTheFileText()
        Dim file = Path.Combine(folder, "part.txt")
        IO.File.WriteAllText(file, "appendix")
        ' A bare TextBox stands in for the box that receives the file's text.
        Dim box As New TextBox
        Dialogs.Expect(DialogResult.OK, file)
        Tordalor.Funcs.FileManipulation.OpenFileForAdding(box)
        Assert.Equal("appendix", box.Text)
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackAtTheNextStart()
        Dim notepad = App.Forms.Notepad
        ' The settings are stored, so Finally resets them and loads them back even when an
        ' assertion fails. Otherwise later tests and runs would start with these values.
        Try
            notepad.TEXT_edit.WordWrap = False
            notepad.TEXT_edit.BackColor = Color.Yellow
            notepad.Size = New Size(600, 450)
            Tordalor.Funcs.FileManipulation.SaveUserSettings()
            ' The controls are changed after saving, so the assertions show the values come from
            ' the stored settings. Reload rereads them from storage before LoadUserSettings
            ' applies them.
            notepad.TEXT_edit.WordWrap = True
            notepad.TEXT_edit.BackColor = Color.White
            App.Settings.Reload()
            Tordalor.Funcs.FileManipulation.LoadUserSettings()
            Assert.False(notepad.TEXT_edit.WordWrap)
            ' Colors are compared by ARGB because Color equality also compares whether a color is
            ' a named one, and a color read back may not be named.
            Assert.Equal(Color.Yellow.ToArgb(), notepad.TEXT_edit.BackColor.ToArgb())
            Assert.Equal(New Size(600, 450), notepad.Size)
        Finally
            App.Settings.Reset()
            Tordalor.Funcs.FileManipulation.LoadUserSettings()
        End Try
    End Sub

End Class

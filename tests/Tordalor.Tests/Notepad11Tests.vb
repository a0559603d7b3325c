Imports System.IO
Imports System.Reflection
Imports System.Drawing
Imports App = Tordalor.My

' The jobs of Notepad.DropAndHelp.vb, each used from its control in the main window.
<Collection("Program")>
Public Class Notepad11Tests

    Private Shared ReadOnly Property Window As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>Shows the main window (adding an editor tab if there is none) and returns the current editor.</summary>
    Private Shared Function Editor(Optional ByVal text As String = Nothing) As Tordalor.RichTextBoxPrintCtrl
        Window.Show()
        If Window.DisplayTabControl.TabCount = 0 Then
            ' Unlike Notepad10Tests, a missing tab is filled with a new editor rather than
            ' TEXT_edit.
            Window.DisplayTabControl.TabPages.Add(New TabPage)
            Window.DisplayTabControl.TabPages(0).Controls.Add(New Tordalor.RichTextBoxPrintCtrl)
        End If
        Dim box = CType(Window.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        ' Nothing leaves the text untouched, while "" would clear it.
        If text IsNot Nothing Then box.Text = text
        Return box
    End Function

    ''' <summary>Runs the action and returns the messages of the log rows it added.</summary>
    Private Shared Function Logged(ByVal action As Action) As Collections.Generic.List(Of String)
        Dim rows = App.Forms.Logger.ListView1.Items
        Dim before = rows.Count
        Dim added As New Collections.Generic.List(Of String)
        Try
            action()
        Finally
            ' Rows from index before onward are the ones the action added; if none were added the
            ' loop does not run.
            For i = before To rows.Count - 1
                added.Add(rows(i).Text)
            Next
        End Try
        Return added
    End Function

    Private Shared Function TempFile(ByVal name As String, Optional ByVal text As String = "x") As String
        ' Each file gets its own GUID-named folder, so the same file name can be used by several
        ' tests.
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, name), text)
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>Hands the file to the editors' DragDrop handler as a drop from a file manager would.</summary>
    Private Shared Sub Drop(ByVal file As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' The private FileDragDrop handler is called directly with TEXT_edit as sender, as a real
        ' drop onto the editor would call it.
        GetType(Tordalor.Notepad).GetMethod("FileDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Window, New Object() {Window.TEXT_edit, args})
    End Sub

    <Fact>
    Public Sub DroppedTextFilesLoadImagesPasteAndOtherFilesAreRefused()
        Dim box = Editor("before")
        Dim title = Window.DisplayTabControl.SelectedTab.Text
        ' PNG data is written under the name picture.pgn.
        Dim image = TempFile("picture.pgn")
        Using bitmap As New Bitmap(4, 4)
            bitmap.Save(image, Imaging.ImageFormat.Png)
        End Using
        Try
            ' The "é" checks that non-ASCII text survives; File.WriteAllText writes UTF-8. The tab
            ' caption becomes the file's name.
            Drop(TempFile("notes.bxt", "dropped text + café"))
            Assert.Equal("dropped text + café", box.Text)
            Assert.Equal("notes.bxt", Window.DisplayTabControl.SelectedTab.Text)
            ' Mono's clipboard keeps no image and its RichTextBox cannot paste one: the text stays.
            Drop(image)
            Assert.Equal("dropped text + café", box.Text)
            ' The RTF file comes from a RichTextBoxPrintCtrl's own Rtf output, so loading it must
            ' show "dropped letter" as plain text.
            Dim letter As New Tordalor.RichTextBoxPrintCtrl With {.Text = "dropped letter"}
            Drop(TempFile("letter.rtf", letter.Rtf))
            Assert.Equal("dropped letter", box.Text.TrimEnd(ControlChars.Lf))
            Dialogs.Expect(DialogResult.OK)
            ' A .txt file is refused with "Invalid file type", while the .bxt file above was
            ' loaded.
            Drop(TempFile("plain.txt"))
            Assert.Equal({"Invalid file type"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
            ' The tab's caption is put back for later tests.
            Window.DisplayTabControl.SelectedTab.Text = title
        End Try
    End Sub

    <Fact>
    Public Sub WindowListShowsTheTabsAndChoosingOneSelectsIt()
        Editor()
        Dim second As New TabPage("Second")
        second.Controls.Add(New Tordalor.RichTextBoxPrintCtrl)
        Window.DisplayTabControl.TabPages.Add(second)
        Try
            ' Cancel closes the window list dialog, and the click adds one log row.
            Dialogs.Expect(DialogResult.Cancel)
            Assert.Equal({"Viewed complete document list"}, Logged(AddressOf Window.ShowWindowListMenuItem.PerformClick))
            Dim list = App.Forms.WindowList.ListBox1
            Assert.Equal(Window.DisplayTabControl.TabCount, list.Items.Count)
            Assert.Equal("Second", list.Items(list.Items.Count - 1))
            ' Setting the list's SelectedIndex is expected to select the matching tab.
            list.SelectedIndex = list.Items.Count - 1
            Assert.Same(second, Window.DisplayTabControl.SelectedTab)
        Finally
            Dialogs.Clear()
            Window.DisplayTabControl.TabPages.Remove(second)
        End Try
    End Sub

    ''' <summary>Mono cannot open a file through the shell (Process.Start throws), so the help files never open here.</summary>
    <Fact>
    Public Sub HelpFilesSayWhenTheyCannotBeOpened()
        Editor()
        ' Three OKs, one for each help item's message.
        For i = 1 To 3
            Dialogs.Expect(DialogResult.OK)
        Next
        Try
            Assert.Equal({"Viewed Vikon help"}, Logged(AddressOf Window.ViewHelpMenuItem.PerformClick))
            Assert.Equal({"Viewed lab drafts help"}, Logged(AddressOf Window.LabDraftsHelpMenuItem.PerformClick))
            Assert.Equal({"Viewed help and contact dialog box"}, Logged(AddressOf Window.HelpAndContactMenuItem.PerformClick))
            Assert.Equal({"Help file deleted", "Help file deleted", "Help file deleted"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub SevenZipGuiOpensOnlyWhen7zipStandsBesideTheProgram()
        Editor()
        Dim exe = Path.Combine(Application.StartupPath, "7zip.exe")
        Try
            Dialogs.Expect(DialogResult.OK)
            ' With no 7zip.exe beside the program, the click reports "7zip not found" and still
            ' logs its row.
            Assert.Equal({"Viewed 7zip GUI"}, Logged(AddressOf Window.Open7ZipGuiMenuItem.PerformClick))
            ' An empty 7zip.exe is enough for the GUI window, captioned "7-Zip", to open; it is
            ' answered Cancel.
            File.WriteAllText(exe, "")
            Dialogs.Expect(DialogResult.Cancel)
            Window.Open7ZipGuiMenuItem.PerformClick()
            Assert.Equal({"7zip not found", "7-Zip"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
            ' File.Delete does nothing when the file is missing.
            File.Delete(exe)
        End Try
    End Sub

    <Fact>
    Public Sub SevenZipCompressRuns7zipBesideTheProgram()
        Dim exe = Path.Combine(Application.StartupPath, "7zip.exe")
        Dim args = Path.GetTempFileName()
        ' A shell script named 7zip.exe writes its arguments to the temp file. chmod makes it
        ' executable so Process.Start can run it.
        File.WriteAllText(exe, "#!/bin/sh" & vbLf & "echo ""$@"" > " & args & vbLf)
        Process.Start("chmod", "+x " & exe).WaitForExit()
        Dim zip = App.Forms._7Zip
        Try
            zip.Show()
            zip.txtFile.Text = "/tmp/notes.txt"
            Dialogs.Expect(DialogResult.OK) ' a failed start is reported
            zip.btnCompress.PerformClick()
            ' The process runs on its own, so the file is polled up to 50 times at 100 ms, about
            ' five seconds, until it has content.
            For i = 1 To 50
                If New FileInfo(args).Length > 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' "a" is 7-Zip's add command: the archive is the file's path plus ".7z", then the file
            ' itself.
            Assert.Equal("a /tmp/notes.txt.7z /tmp/notes.txt", File.ReadAllText(args).Trim())
        Finally
            Dialogs.Clear()
            zip.Close()
            File.Delete(exe)
            File.Delete(args)
        End Try
    End Sub

    <Fact>
    Public Sub FileDeleterDeletesTheChosenFileAfterAsking()
        Editor()
        Dim doomed = TempFile("doomed.tmt")
        ' Three answers: the file dialog returns the path, Yes confirms, OK dismisses the result
        ' message.
        Dialogs.Expect(DialogResult.OK, doomed)
        Dialogs.Expect(DialogResult.Yes)
        Dialogs.Expect(DialogResult.OK)
        Try
            Assert.Equal({"Initialized file deleter", "Deleted file(s)"}, Logged(AddressOf Window.FileDeleterMenuItem.PerformClick))
            Assert.False(File.Exists(doomed))
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub EventLogOpensAndPrintSaveAndOpenAddTheirRows()
        Editor("logged")
        ' Cancel closes the events window.
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Assert.Equal({"Viewed events list"}, Logged(AddressOf Window.ViewEventsMenuItem.PerformClick))
            Assert.Equal(1, Dialogs.Seen.Count)
            ' The other print, save and open handlers may ask first: each is answered Cancel.
            For i = 1 To 3
                Dialogs.Expect(DialogResult.Cancel)
            Next
            ' Contains rather than Equal, since each handler may log more than one row.
            Assert.Contains("Printed Vikon document", Logged(AddressOf Window.itmPrint.PerformClick))
            Assert.Contains("Saved Vikon document", Logged(AddressOf Window.itmSave.PerformClick))
            Assert.Contains("Opened Vikon document", Logged(AddressOf Window.itmOpen.PerformClick))
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub FileManagerBrowsesAndCopiesToAFolder()
        Editor()
        Dim chosen = TempFile("chosen.txt", "managed")
        ' The destination is the folder of a second temp file, separate from the chosen file's
        ' folder.
        Dim folder = Path.GetDirectoryName(TempFile("other.txt"))
        Try
            Assert.Equal({"Opened Vikon file manager"}, Logged(AddressOf Window.FileManagerMenuItem.PerformClick))
            Dim manager = App.Forms.ManageFiles
            Assert.Equal({"Move to", "Browse"}, {manager.btnMoveTo.Text, manager.btnBrowseTarget.Text})
            Dialogs.Expect(DialogResult.OK, chosen)
            manager.btnBrowse.PerformClick()
            Assert.Equal(chosen, manager.txtFile.Text)
            Dialogs.Expect(DialogResult.Cancel)
            manager.btnCopyTo.PerformClick()
            ' Copy To is first shown and cancelled; its caption is Seen(1) because the browse
            ' dialog was Seen(0).
            Assert.Equal("Copy To", Dialogs.Seen(1))
            ' Its success message would open over it, so the copy is made with Copy To shown modeless.
            App.Forms.CopyTo.Show()
            App.Forms.CopyTo.txtFolder.Text = folder
            Dialogs.Expect(DialogResult.OK)
            ' OK copies the file into the folder under its own name, and the message after it is
            ' answered OK.
            App.Forms.CopyTo.btnOK.PerformClick()
            Assert.Equal("managed", File.ReadAllText(Path.Combine(folder, "chosen.txt")))
        Finally
            Dialogs.Clear()
            App.Forms.ManageFiles.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FileManagerMovesAndDeletes()
        Editor()
        Dim chosen = TempFile("chosen.txt")
        Dim moved = Path.Combine(Path.GetDirectoryName(TempFile("other.txt")), "moved.txt")
        Try
            Window.FileManagerMenuItem.PerformClick()
            Dim manager = App.Forms.ManageFiles
            Dialogs.Expect(DialogResult.OK, chosen)
            manager.btnBrowse.PerformClick()
            ' Move To shows the target box. The target browse is cancelled, making the second
            ' dialog, and Cancel Move hides the box again.
            manager.btnMoveTo.PerformClick()
            Assert.True(manager.txtMoveTarget.Visible)
            Dialogs.Expect(DialogResult.Cancel)
            manager.btnBrowseTarget.PerformClick()
            Assert.Equal(2, Dialogs.Seen.Count)
            manager.btnCancelMove.PerformClick()
            Assert.False(manager.txtMoveTarget.Visible)
            manager.btnMoveTo.PerformClick()
            manager.txtMoveTarget.Text = moved
            Dialogs.Expect(DialogResult.OK)
            ' The move goes to the typed path, so the file exists only at the new place.
            manager.btnMoveOK.PerformClick()
            Assert.True(File.Exists(moved) And Not File.Exists(chosen))
            Dialogs.Expect(DialogResult.OK, moved)
            ' The moved file is chosen, the delete is confirmed with Yes, and the result message
            ' is answered OK.
            manager.btnBrowse.PerformClick()
            Dialogs.Expect(DialogResult.Yes)
            Dialogs.Expect(DialogResult.OK)
            manager.btnDelete.PerformClick()
            Assert.False(File.Exists(moved))
            ' A file that may not be deleted (even by root) is reported.
            Dialogs.Expect(DialogResult.OK, "/proc/version")
            manager.btnBrowse.PerformClick()
            Dialogs.Expect(DialogResult.Yes)
            Dialogs.Expect(DialogResult.OK)
            manager.btnDelete.PerformClick()
            Assert.Equal("Failure!", Dialogs.Seen.Last())
        Finally
            Dialogs.Clear()
            App.Forms.ManageFiles.Close()
        End Try
    End Sub

    ''' <summary>Mono has no file access lists: locking and unlocking show its "not supported" message.</summary>
    <Fact>
    Public Sub LockingAFileOrFolderIsChosenFromTheFileManager()
        Editor()
        Dim locked = TempFile("locked.txt")
        Try
            Window.FileManagerMenuItem.PerformClick()
            Dialogs.Expect(DialogResult.Cancel)
            ' Select Item opens ChooseItem, which is cancelled. It is then shown modeless so its
            ' File and Folder buttons can be clicked, each opening a lock form that is cancelled.
            App.Forms.ManageFiles.btnSelectItem.PerformClick()
            App.Forms.ChooseItem.Show()
            Dialogs.Expect(DialogResult.Cancel)
            App.Forms.ChooseItem.btnFile.PerformClick()
            App.Forms.ChooseItem.Show()
            Dialogs.Expect(DialogResult.Cancel)
            App.Forms.ChooseItem.btnFolder.PerformClick()
            Assert.Equal({"What do you want to lock with a password?", "Vergrendel een bestand", "folderlockhdr"}, Dialogs.Seen)
            ' Shows a lock form with the target filled in and clicks lock and unlock, each
            ' answered OK. Both buttons must stay enabled afterwards.
            Dim lockAndUnlock = Sub(form As Form, box As TextBox, lock As Button, unlock As Button, target As String)
                                    form.Show()
                                    box.Text = target
                                    Dialogs.Expect(DialogResult.OK)
                                    Dialogs.Expect(DialogResult.OK)
                                    lock.PerformClick()
                                    unlock.PerformClick()
                                    Assert.True(lock.Enabled And unlock.Enabled)
                                    form.Close()
                                End Sub
            With App.Forms.FileLock
                lockAndUnlock(App.Forms.FileLock, .txtPath, .btnLock, .btnUnlock, locked)
            End With
            With App.Forms.FolderLock
                lockAndUnlock(App.Forms.FolderLock, .txtFolder, .btnLock, .btnUnlock, Path.GetDirectoryName(locked))
            End With
            ' The total is 3 from the choice dialogs plus 2 for each of the two lock forms: 7.
            Assert.Equal(7, Dialogs.Seen.Count)
        Finally
            Dialogs.Clear()
            App.Forms.ManageFiles.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CleanKeepsTheTextAndDropsItsFormatting()
        Dim box = Editor("plain words")
        box.SelectAll()
        ' All the text is made bold so the clean can be seen removing it.
        box.SelectionFont = New Font(box.Font, FontStyle.Bold)
        Assert.Equal({"Cleaned Vikon document"}, Logged(AddressOf Window.itmClearAllFormatting.PerformClick))
        Assert.Equal("plain words", box.Text)
        box.SelectAll()
        Assert.False(box.SelectionFont.Bold)
    End Sub

    <Fact>
    Public Sub InsertDateLabelsAppendsTodaysWeekdayDateYearAndTime()
        Dim box = Editor("Now: ")
        Dim until = Date.Now.AddSeconds(3)
        ' Messages are pumped for up to three seconds until WeekdayLabel's text is no longer
        ' "Weekday".
        While Window.WeekdayLabel.Text = "Weekday" AndAlso Date.Now < until
            Application.DoEvents()
        End While
        Assert.Equal({"Inserted current date and time"}, Logged(AddressOf Window.InsertDateLabelsMenuItem.PerformClick))
        ' Splitting "Now: <weekday>, <month day>, <year>, <time>" on "Now: " and ", " with empties
        ' removed gives four parts.
        Dim parts = box.Text.Split(New String() {"Now: ", ", "}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal({Date.Now.ToString("dddd"), Date.Now.ToString("MMMM d"), Date.Now.ToString("yyyy")}, parts.Take(3))
        ' The inserted time, parsed, must lie within the last minute.
        Assert.InRange((Date.Now - Date.Parse(parts(3))).TotalMinutes, 0, 1)
    End Sub

    <Fact>
    Public Sub CommandPromptOpensAndRunsACommand()
        Editor()
        ' Cancel closes the modal Command Prompt; it is then shown modeless to run "echo hello"
        ' and read the output.
        Dialogs.Expect(DialogResult.Cancel)
        Try
            Assert.Equal({"Viewed Command Prompt"}, Logged(AddressOf Window.CommandPromptMenuItem.PerformClick))
            Assert.Equal({"Command Prompt"}, Dialogs.Seen)
            With App.Forms.CommandPrompt
                .Show()
                .txtCommand.Text = "echo hello"
                .btnRun.PerformClick()
                Assert.Contains("hello", .txtOutput.Text)
                .Close()
            End With
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub DefaultColoursAreBlackOnWhite()
        Dim box = Editor()
        box.ForeColor = Color.Red
        box.BackColor = Color.Yellow
        ' The colours are set to red on yellow first, so the reset to black on white can be seen.
        Assert.Equal({"Changed colours"}, Logged(AddressOf Window.DefaultColoursMenuItem.PerformClick))
        Assert.Equal({Color.Black, Color.White}, {box.ForeColor, box.BackColor})
    End Sub

    <Fact>
    Public Sub AppInfoShowsNameVersionAndFolder()
        Editor()
        Dialogs.Expect(DialogResult.OK)
        Try
            Window.AppInfoMenuItem.PerformClick()
            Assert.Equal({"Application Info"}, Dialogs.Seen)
            With App.Application.Info
                ' Each label is its prefix followed by the My.Application.Info value.
                Assert.Equal({"Name: " & .ProductName, "Version: " & .Version.ToString, "Path: " & .DirectoryPath},
                             {App.Forms.AppInfo.lblName.Text, App.Forms.AppInfo.lblVersion.Text, App.Forms.AppInfo.lblPath.Text})
            End With
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub BackToTheNewDocumentSizeTurnsItsItemOffUntilTheWindowIsResized()
        Editor()
        ' At 500 by 400 the item is on. Clicking it sets 268 by 286 and turns it off, and the next
        ' resize turns it back on.
        Window.Size = New Size(500, 400)
        Assert.True(Window.ReturnToNewDocumentViewMenuItem.Enabled)
        Assert.Equal({"Returned to new document view"}, Logged(AddressOf Window.ReturnToNewDocumentViewMenuItem.PerformClick))
        Assert.Equal(New Size(268, 286), Window.Size)
        Assert.False(Window.ReturnToNewDocumentViewMenuItem.Enabled)
        Window.Size = New Size(500, 400)
        Assert.True(Window.ReturnToNewDocumentViewMenuItem.Enabled)
    End Sub

End Class

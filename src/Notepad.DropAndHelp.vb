' Handles files dropped onto the editor and a set of menu and button handlers on the notepad form.
' Dropped files are sorted by extension: text types are read whole into the selected tab's rich
' text box, image types go through the clipboard and are pasted as bitmaps, and anything else gets
' a warning. Most handlers end by adding a row to Logger's ListView1 holding a message, the
' current time and "Event", so that list keeps a running record that ViewEvents_Click shows.
' Several handlers take the selected tab's first control as its editor.
Imports System.IO
Imports System.Text

Imports System.Environment
Imports System.Resources
Imports System.Security.Permissions
Imports Microsoft.Win32
Partial Public Class Notepad
    Inherits Form

    ''' <summary>
    ''' Each dropped path is handled in turn against the same selected tab, so when several text
    ''' files are dropped at once the tab's title and text end up as those of the last one.
    ''' </summary>
    Private Sub FileDragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        For Each x As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' GetExtension keeps the leading dot, so each case is matched against these exact
            ' strings, dot included.
            Select Case Path.GetExtension(x)
                Case(".4pck"), (".bxt"), (".nxraes"), (".rtf")
                    ' Only these text cases rename the tab; dropping an image leaves the title as
                    ' it was.
                    DisplayTabControl.SelectedTab.Text = Path.GetFileName(x)

                    ' Every RichTextBoxPrintCtrl in the tab receives the content, not just the
                    ' first one found.
                    For Each y As Object In DisplayTabControl.SelectedTab.Controls
                        If TypeOf y Is RichTextBoxPrintCtrl Then
                            Dim reader As New StreamReader(x)
                            Dim enc As System.Text.UTF8Encoding = New System.Text.UTF8Encoding
                            Dim detectEncodingFromByteOrderMarks As Boolean = True
                            ' The file is read as one string in UTF-8 unless a byte order mark
                            ' names another encoding.
                            Using Parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(x, enc, detectEncodingFromByteOrderMarks)
                                ' ReadToEnd returns all remaining text as a single string, so no
                                ' field or delimiter splitting takes place.
                                Dim Lines = Parser.ReadToEnd()
                                ' y is typed Object, so Rtf and Text are resolved late, at run time.
                                ' Rich text is loaded as such, so an rtf file shows its document
                                ' and not its markup.
                                If InStr(Lines, "{\rtf") = 1 Then y.Rtf = Lines Else y.Text = Lines
                                reader.Close()
                                Parser.Close()
                            End Using
                        End If
                    Next

                Case(".xvcf")
                    DisplayTabControl.SelectedTab.Text = Path.GetFileName(x)

                    For Each y As Object In DisplayTabControl.SelectedTab.Controls
                        If TypeOf y Is RichTextBoxPrintCtrl Then
                            Dim reader As New StreamReader(x)
                            Dim enc As System.Text.UTF8Encoding = New System.Text.UTF8Encoding
                            Dim detectEncodingFromByteOrderMarks As Boolean = True
                            Using Parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(x, enc, detectEncodingFromByteOrderMarks)
                                Dim Lines = Parser.ReadToEnd()
                                ' Unlike the case above, the content is always set as plain Text,
                                ' so any rich text markup in it appears literally.
                                y.Text = Lines
                                reader.Close()
                                Parser.Close()
                            End Using
                        End If

                    Next
                Case(".dtmf"), (".scguy"), (".dru"), (".hev"), (".drah"), (".pgn"), (".hpa"), (".jog"), (".tifv"), (".nif"), (".hiwvfr")
                    ' The image is placed on the clipboard and replaces whatever the user had
                    ' copied, because Paste below can only insert from the clipboard.
                    Dim img As Image = Image.FromFile(x)
                    Clipboard.SetDataObject(img)

                    Dim format As DataFormats.Format = DataFormats.GetFormat(DataFormats.Bitmap)

                    For Each y As Object In DisplayTabControl.SelectedTab.Controls
                        If TypeOf y Is RichTextBoxPrintCtrl Then
                            ' CanPaste checks that the clipboard holds bitmap data in a form the
                            ' box accepts; if it doesn't, nothing is inserted and no message is
                            ' shown.
                            If y.CanPaste(format) Then
                                y.Paste(format)
                            End If
                        End If
                    Next
                Case Else
                    ' The message is shown once per unsupported file, so dropping three such files
                    ' shows it three times.
                    MsgBox("Sorry, this is not a valid file type.", MsgBoxStyle.Exclamation, "Invalid file type")
            End Select
        Next
    End Sub

    Private Sub ShowWindowList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowWindowListMenuItem.Click
        ' ShowDialog is modal, so the log row is added only after the window list is closed.
        My.Forms.WindowList.ShowDialog()
        Dim log = Logger.ListView1.Items.Add("Viewed complete document list")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub ViewHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewHelpMenuItem.Click
        Try
            ' Replace swaps every "Debug" in the startup path, comparing case-sensitively. For
            ' example, "C:\App\bin\Debug" becomes "C:\App\bin\help" and the page opened is
            ' "C:\App\bin\help\Help.html". A path without "Debug" is used unchanged.
            Dim rep As String = Application.StartupPath.Replace("Debug", "help")
            Process.Start(rep & "\Help.html")
        Catch ex As Exception
            MsgBox("Failed to open the program's help files." & vbNewLine & "Please try to reinstall Vikon to try to fix this error." & vbCrLf & "If you got the program from a distributor, please email support or the distributor's support.", MsgBoxStyle.Exclamation, "Help file deleted")
        End Try

        ' The row is added even when the help page failed to open, since it comes after the Try
        ' block.
        Dim log = Logger.ListView1.Items.Add("Viewed Vikon help")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub Open7ZipGui_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Open7ZipGuiMenuItem.Click
        ' Only the executable's presence is checked before the dialog opens; the log row below is
        ' added in either branch.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\7zip.exe") = True Then
            _7Zip.ShowDialog()
        Else
            MsgBox("The 7zip file is non existant; please reinstall Vikon." _
                       & vbNewLine & "If you recieved the program from a distributor, please email the distributor's support. Otherwise, email support.", MsgBoxStyle.Exclamation, "7zip not found")
        End If

        Dim log = Logger.ListView1.Items.Add("Viewed 7zip GUI")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub LabDraftsHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabDraftsHelpMenuItem.Click
        Try
            Dim rep As String = Application.StartupPath.Replace("Debug", "help")
            ' The path is built as in ViewHelp_Click, and Process.Start opens the file with
            ' whatever program the system associates with its extension.
            Process.Start(rep & "\sh.dal")
        Catch ex As Exception
            MsgBox("Failed to open the program's help files." & vbNewLine & "Please try to reinstall Vikon to try to fix this error." & vbCrLf & "If you got the program from a distributor, please email support or the distributor's support.", MsgBoxStyle.Exclamation, "Help file deleted")
        End Try
        Dim log = Logger.ListView1.Items.Add("Viewed lab drafts help")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub FileDeleter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FileDeleterMenuItem.Click
        ' The row is logged before the dialog, so it is recorded even if the user cancels.
        Dim log = Logger.ListView1.Items.Add("Initialized file deleter")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
        Try
            Dim dir As New OpenFileDialog()
            dir.Multiselect = True
            dir.Filter = "All Types|*.*|Rich-text files|*.rtf|Vikon key|*.tmt|7zip archives|*.7z|Vikon cipher|*.dat|Vikon binary cipher|*.bdat|Vikon encoded text file|*.235|Vikon compressed archive|*.cmp|Vikon heirarchy archive|*arhc|Vikon safe text|*.vst"
            dir.Title = "Vikon File deleter|Please select the files you wish to delete."
            If dir.ShowDialog() = DialogResult.OK Then
                ' A YesNo box returns only Yes or No, so the two branches below cover every
                ' answer.
                Dim yn As MsgBoxResult = MsgBox("Are you sure you wish to delete the selected files?", MsgBoxStyle.YesNo, "Vikon file deleter|Confirm deletion of files")
                If yn = MsgBoxResult.No Then
                    Exit Sub
                ElseIf yn = MsgBoxResult.Yes Then
                    ' Files are deleted one at a time. An exception on one jumps to the Catch, so
                    ' earlier files stay deleted, later ones are left alone, and neither the
                    ' success message nor the log row appears.
                    For Each File As String In dir.FileNames
                        System.IO.File.Delete(File)
                    Next
                    MsgBox("Files deleted successfully", MsgBoxStyle.Information, "Vikon file deleter|Deletion complete")
                    Dim log2 = Logger.ListView1.Items.Add("Deleted file(s)")
                    log2.SubItems.Add(DateTime.Now)
                    log2.SubItems.Add("Event")
                End If
            End If
        Catch ex As Exception
            ' This Catch covers the open dialog, the confirmation and every deletion.
            MsgBox(ex.Message & vbNewLine & "An error has occored above." & vbNewLine & "Please fix the above error and check if this error has been fixed. If not, press ctrl+c to copy Vikon's error report, then contact Vikon support.", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub ViewEvents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewEventsMenuItem.Click
        ' The events row is added after Logger closes, so it shows up only the next time the list
        ' is opened.
        Logger.ShowDialog()
        Dim log = Logger.ListView1.Items.Add("Viewed events list")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub LogPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmPrint.Click, PrintButton.Click
        ' One handler serves both the menu item and the toolbar button and only adds the log row.
        Dim log = Logger.ListView1.Items.Add("Printed Vikon document")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub LogSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmSave.Click, SaveFileButton.Click

        Dim log = Logger.ListView1.Items.Add("Saved Vikon document")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub LogOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmOpen.Click
        Dim log = Logger.ListView1.Items.Add("Opened Vikon document")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub FileManager_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FileManagerMenuItem.Click
        ManageFiles.Show()
        Dim log = Logger.ListView1.Items.Add("Opened Vikon file manager")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub CleanDocument_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmClearAllFormatting.Click
        ' Controls(0) is taken as the document editor of the selected tab.
        Funcs.FileManipulation.Clean(DisplayTabControl.SelectedTab.Controls(0))
        Dim log = Logger.ListView1.Items.Add("Cleaned Vikon document")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub InsertDateTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InsertDateLabelsMenuItem.Click
        ' The Control is converted to RichTextBoxPrintCtrl at run time, which throws
        ' InvalidCastException if the first control is of another type. AppendText adds the four
        ' label texts, joined by ", ", at the end of the document rather than at the caret.
        Dim rtb As RichTextBoxPrintCtrl = DisplayTabControl.SelectedTab.Controls(0)
        rtb.AppendText(WeekdayLabel.Text & ", " & DateLabel.Text & ", " & YearLabel.Text & ", " & TimeLabel.Text)
        Dim log = Logger.ListView1.Items.Add("Inserted current date and time")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub HelpAndContact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpAndContactMenuItem.Click
        ' The name is taken from the startup path, so the working directory does not matter.
        Try
            ' Unlike ViewHelp_Click, this uses the startup path as it stands, with no "Debug"
            ' replacement, and a lower-case file name.
            Process.Start(Application.StartupPath & "\help.html")
        Catch ex As Exception
            MsgBox("Failed to open the program's help files." & vbNewLine & "Please try to reinstall Vikon to try to fix this error." & vbCrLf & "If you got the program from a distributor, please email support or the distributor's support.", MsgBoxStyle.Exclamation, "Help file deleted")
        End Try

        Dim log = Logger.ListView1.Items.Add("Viewed help and contact dialog box")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub CommandPrompt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CommandPromptMenuItem.Click
        ' This row is added before the modal dialog opens, whereas most other handlers log after
        ' showing their window.
        Dim log = Logger.ListView1.Items.Add("Viewed Command Prompt")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
        CommandPrompt.ShowDialog()
    End Sub


    Private Sub DefaultColours_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DefaultColoursMenuItem.Click
        ' Only the first control of the selected tab is recoloured; other tabs keep their colours.
        DisplayTabControl.SelectedTab.Controls(0).ForeColor = Color.Black
        DisplayTabControl.SelectedTab.Controls(0).BackColor = Color.White

        Dim log = Logger.ListView1.Items.Add("Changed colours")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub AppInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AppInfoMenuItem.Click
        AppInfo.ShowDialog()
    End Sub

    Private Sub ReturnToNewDocumentView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReturnToNewDocumentViewMenuItem.Click
        ' The Point converts to a Size of 268 wide by 286 high. That exact size makes
        ' Notepad_Resize disable this menu item.
        Size = New Point(268, 286)
        Dim log = Logger.ListView1.Items.Add("Returned to new document view")
        log.SubItems.Add(DateTime.Now)
        log.SubItems.Add("Event")
    End Sub

    Private Sub Notepad_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Both dimensions must match exactly; for example, 268 by 287 re-enables the item, so it
        ' stays usable at any size other than the new document view.
        If Me.Size.Height = 286 And Me.Size.Width = 268 Then
            ReturnToNewDocumentViewMenuItem.Enabled = False
        Else
            ReturnToNewDocumentViewMenuItem.Enabled = True
        End If
    End Sub


End Class

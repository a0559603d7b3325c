Imports System.IO

''' <summary>
''' Shared helpers that read and write the editor's RichTextBox as rich text. FuncsTXT and
''' FuncsUniTXT repeat the same steps with plain and Unicode text.
''' </summary>
Partial Public Class Funcs

    ''' <summary>
    ''' Each method takes the editor to work on and keeps Notepad's shared DocumentPath and
    ''' DocumentName in step with it. Save and NewDocument treat the name NewDocument as meaning no
    ''' file has been chosen yet.
    ''' </summary>
    Public Class FileManipulation

        Public Shared Sub Open(ByVal txtDisplay As RichTextBox)

            ' Modified turns True after edits and is set False in this class after each successful
            ' write and in NewDocument, so it decides whether the save prompt appears.
            If txtDisplay.Modified Then

                Dim result As MsgBoxResult
                result = MsgBox("Do you want to save the changes to " + Notepad.DocumentName + "?", MsgBoxStyle.YesNoCancel, "Save changes")

                ' The continued single-line If sends Yes to Save and returns on Cancel. No matches
                ' neither action and falls through to the file dialog without saving.
                If result = MsgBoxResult.Yes Then Save(txtDisplay) _
                Else If result = MsgBoxResult.No Then _
                Else If result = MsgBoxResult.Cancel Then Exit Sub
                ' A save that did not happen (a failed write, or Cancel in Save As) keeps the document.
                If result = MsgBoxResult.Yes AndAlso txtDisplay.Modified Then Exit Sub

            End If
            ' Any error from the dialog or the load ends in one message. A load that throws stops
            ' before the lines below, so the path, tab title and name keep their previous values.
            Try

                Dim openDialog As New OpenFileDialog

                With openDialog
                    .DefaultExt = "rtf"
                    .Title = "Open"
                    .Filter = "Rich Text Format (*.rtf)|*.rtf|All Files (*.*)|*.*"
                    .Multiselect = False

                    If (.ShowDialog() = DialogResult.OK) Then
                        ' Loading as RichText throws on a file that is not RTF, so a plain text
                        ' file picked under All Files reaches the catch.
                        txtDisplay.LoadFile(openDialog.FileName, RichTextBoxStreamType.RichText)
                        Tordalor.Notepad.DocumentPath = .FileName
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = openDialog.SafeFileName
                        Tordalor.Notepad.mruList.AddItem(openDialog.FileName)
                        FIN.FullPath.Text = openDialog.FileName
                        ' For C:\docs\plan.rtf the folder shown is C:\docs and DocumentName
                        ' becomes plan.rtf. That no longer equals NewDocument, so Save then writes
                        ' straight to DocumentPath.
                        Dim openedFileInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(openDialog.FileName)
                        Dim directoryName As String = openedFileInfo.DirectoryName
                        FIN.mdiPath.Text = directoryName
                        Dim fileDetails As FileInfo = New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                    End If
                End With
            Catch ex As Exception
                MsgBox("The file could not be opened.", MsgBoxStyle.Exclamation, "Open")

            End Try
        End Sub

        ''' <summary>
        ''' Open and NewDocument check Modified after calling this to learn whether Yes really
        ''' saved. A cancelled Save As or a failed write leaves it True.
        ''' </summary>
        Public Shared Sub Save(ByVal txtDisplay As RichTextBox)

            Try

                ' A document that was never saved has the name Notepad starts with, and goes
                ' through SaveAs to pick a path.
                If (Tordalor.Notepad.DocumentName = "NewDocument") Then
                    SaveAs(txtDisplay)
                Else
                    ' Modified is cleared after SaveFile, so a write that throws skips that line
                    ' and the document still counts as changed.
                    txtDisplay.SaveFile(Tordalor.Notepad.DocumentPath, RichTextBoxStreamType.RichText)
                    txtDisplay.Modified = False
                End If
            Catch ex As Exception
                MsgBox("The file could not be saved.", MsgBoxStyle.Exclamation, "Save")
            End Try
        End Sub

        ''' <summary>
        ''' End stops the process at once after a successful write. A failed write shows the message
        ''' and the program keeps running; a new document passes to SaveAsAndExit, where cancelling
        ''' the dialog does not end it either.
        ''' </summary>
        Public Shared Sub SaveAndExit(ByVal txtDisplay As RichTextBox)

            Try

                If (Tordalor.Notepad.DocumentName = "NewDocument") Then
                    SaveAsAndExit(txtDisplay)
                Else
                    txtDisplay.SaveFile(Tordalor.Notepad.DocumentPath, RichTextBoxStreamType.RichText)
                    txtDisplay.Modified = False
                    End
                End If

            Catch ex As Exception
                MsgBox("The file could not be saved.", MsgBoxStyle.Exclamation, "Save")
            End Try
        End Sub

        ''' <summary>
        ''' Works as SaveAs and then ends the program. End sits inside the OK branch, so only a
        ''' chosen name followed by a finished write ends it.
        ''' </summary>
        Public Shared Sub SaveAsAndExit(ByVal txtDisplay As RichTextBox)

            Try

                Dim saveDialog As New SaveFileDialog()

                With saveDialog
                    .Filter = "Rich Text Format (*.rtf)|*.rtf|All Files (*.*)|*.*"
                    .Title = "Save As"
                    .FileName = "NewDocument"

                    If (.ShowDialog() = DialogResult.OK) Then
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
                        txtDisplay.Modified = False
                        Dim fileDetails As FileInfo = New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                        End
                    End If
                End With

            Catch ex As Exception
                MsgBox("The file could not be saved.", MsgBoxStyle.Exclamation, "Save As")
            End Try
        End Sub

        Public Shared Sub SaveAs(ByVal txtDisplay As RichTextBox)
            Try
                Dim saveDialog As New SaveFileDialog()
                With saveDialog
                    .Filter = "Rich Text Format (*.rtf)|*.rtf|All Files (*.*)|*.*"
                    .Title = "Save As"
                    ' The dialog suggests NewDocument, the same name that marks an unsaved
                    ' document.
                    .FileName = "NewDocument"

                    If (.ShowDialog() = DialogResult.OK) Then
                        ' DocumentPath and the recent list change before the write, in each of the
                        ' three save dialogs. If SaveFile throws, they already name the chosen
                        ' file while Modified stays True and DocumentName keeps its old value.
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
                        txtDisplay.Modified = False
                        ' Picking C:\notes\plan.rtf sets DocumentPath to that path and both
                        ' DocumentName and the tab title to plan.rtf, so later plain saves go
                        ' there without asking.
                        Dim fileDetails As New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                    End If
                End With
            Catch ex As Exception
                MsgBox("The file could not be saved.", MsgBoxStyle.Exclamation, "Save As")
            End Try
        End Sub

        ''' <summary>
        ''' Apart from its title this does what SaveAs does, so the copy becomes the current
        ''' document: path, name and tab title all switch to it.
        ''' </summary>
        Public Shared Sub SaveAsCopy(ByVal txtDisplay As RichTextBox)
            Try
                Dim saveDialog As New SaveFileDialog()
                With saveDialog
                    .Filter = "Rich Text Format (*.rtf)|*.rtf|All Files (*.*)|*.*"
                    .Title = "Save a Copy"
                    .FileName = "NewDocument"

                    If (.ShowDialog() = DialogResult.OK) Then
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
                        txtDisplay.Modified = False
                        Dim fileDetails As New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                    End If
                End With
            Catch ex As Exception
                MsgBox("The file could not be saved.", MsgBoxStyle.Exclamation, "Save a Copy")
            End Try
        End Sub

        ''' <summary>
        ''' Empties the editor for a new, untitled document. A changed document is offered for saving
        ''' first, as Open does; Cancel keeps it.
        ''' </summary>
        Public Shared Sub NewDocument(ByVal txtDisplay As RichTextBox)

            If txtDisplay.Modified Then

                Dim result As MsgBoxResult
                result = MsgBox("Do you want to save the changes to " + Notepad.DocumentName + "?", MsgBoxStyle.YesNoCancel, "Save changes")

                ' No matches neither test and falls through to the clearing below without saving.
                If result = MsgBoxResult.Yes Then Save(txtDisplay) _
                Else If result = MsgBoxResult.Cancel Then Exit Sub
                ' A save that did not happen (Cancel in Save As) keeps the document.
                If result = MsgBoxResult.Yes AndAlso txtDisplay.Modified Then Exit Sub

            End If
            ' Setting Modified False after Clear lets the next Open or NewDocument skip the
            ' prompt. A Nothing path and the name NewDocument send the next Save through SaveAs.
            txtDisplay.Clear()
            txtDisplay.Modified = False
            Tordalor.Notepad.DocumentPath = Nothing
            Tordalor.Notepad.DocumentName = "NewDocument"
        End Sub

        ''' <summary>
        ''' Keeps the editor's text and drops its formatting.
        ''' </summary>
        Public Shared Sub Clean(ByVal txtDisplay As RichTextBox)
            ' The text is read first because Clear drops it.
            Dim plainText As String = txtDisplay.Text
            txtDisplay.Clear()
            ' After Clear, the empty box's insertion format is set to the control's own Font and
            ' ForeColor, so the text put back takes them. A bold red word returns in the box's
            ' plain font and colour.
            txtDisplay.SelectionFont = txtDisplay.Font
            txtDisplay.SelectionColor = txtDisplay.ForeColor
            txtDisplay.Text = plainText
        End Sub

        ''' <summary>
        ''' Shows the chosen file's text in the box, for the Append File dialog.
        ''' </summary>
        Public Shared Sub OpenFileForAdding(ByVal txtDisplay As TextBox)
            ' Cancel leaves the box unchanged, and any read error only shows the message.
            Try
                Dim openDialog As New OpenFileDialog

                If (openDialog.ShowDialog() = DialogResult.OK) Then
                    ' ReadAllText picks the encoding from a byte order mark and otherwise reads
                    ' UTF-8. The file's text replaces the box's content rather than being added to
                    ' it.
                    txtDisplay.Text = My.Computer.FileSystem.ReadAllText(openDialog.FileName)
                End If
            Catch ex As Exception
                MsgBox("The file could not be opened.", MsgBoxStyle.Exclamation, "Open")
            End Try
        End Sub

        ''' <summary>
        ''' Puts the saved settings on the window and its first editor. Load calls this before the
        ''' editor is placed in its tab.
        ''' </summary>
        Public Shared Sub LoadUserSettings()
            With Tordalor.Notepad
                ' These twelve values are the ones SaveUserSettings writes under the same names,
                ' so a setting added to one method must be added to the other.
                .Size = My.Settings.MainFrmSize
                .TopMost = My.Settings.AlwaysOnTop
                .StatusBarMenuItem.Checked = My.Settings.SS
                .DragDropEditingToolStripMenuItem.Checked = My.Settings.DragDropT
                ' Editor settings go to TEXT_edit alone; editors made later do not get them here.
                .TEXT_edit.Font = My.Settings.Font
                .TEXT_edit.ForeColor = My.Settings.TextColour
                .TEXT_edit.BackColor = My.Settings.BackgroundColour
                .TEXT_edit.WordWrap = My.Settings.WordWrap
                .TEXT_edit.DetectUrls = My.Settings.URLDetect
                .TEXT_edit.AcceptsTab = My.Settings.TabKey
                .TEXT_edit.AutoWordSelection = My.Settings.AutoWord
                .TEXT_edit.ShowSelectionMargin = My.Settings.SMargin
            End With
        End Sub

        ''' <summary>
        ''' Stores what LoadUserSettings puts back. The program ends with End, which skips the
        ''' settings' own save at exit, so they are saved here.
        ''' </summary>
        Public Shared Sub SaveUserSettings()
            With Tordalor.Notepad
                ' Editor values come from TEXT_edit alone, so whatever it holds when this runs is
                ' what the next LoadUserSettings restores.
                My.Settings.MainFrmSize = .Size
                My.Settings.AlwaysOnTop = .TopMost
                My.Settings.SS = .StatusBarMenuItem.Checked
                My.Settings.DragDropT = .DragDropEditingToolStripMenuItem.Checked
                My.Settings.Font = .TEXT_edit.Font
                My.Settings.TextColour = .TEXT_edit.ForeColor
                My.Settings.BackgroundColour = .TEXT_edit.BackColor
                My.Settings.WordWrap = .TEXT_edit.WordWrap
                My.Settings.URLDetect = .TEXT_edit.DetectUrls
                My.Settings.TabKey = .TEXT_edit.AcceptsTab
                My.Settings.AutoWord = .TEXT_edit.AutoWordSelection
                My.Settings.SMargin = .TEXT_edit.ShowSelectionMargin
            End With
            ' Without this call the assigned values last only until the process ends.
            My.Settings.Save()
        End Sub

    End Class

End Class

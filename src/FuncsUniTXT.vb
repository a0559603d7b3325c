' Gives the editor's RichTextBox the same open and save commands as the plain-text routines, but
' reads and writes the file as Unicode plain text (RichTextBoxStreamType.UnicodePlainText). After
' each successful dialog it updates the shared Tordalor.Notepad path, name, tab caption and MRU
' list, and Open also fills the path fields on FIN. Open consults Save when edits are pending and
' then uses Modified to decide whether to continue. Save switches to SaveAs when DocumentName
' matches a localized text, and the exit variants call End only after a write that succeeded.
Imports System.IO


''' <summary>
''' Contains nothing but the nested FileManipulation class, whose members are all Shared and work on
''' whichever RichTextBox is passed in.
''' </summary>
Public Class FuncsUniTXT

    Public Class FileManipulation

        ''' <summary>
        ''' Loads a chosen file into the box as Unicode text. If Modified is True, a localized
        ''' Yes/No/Cancel prompt naming DocumentName comes first: Yes runs Save, No discards the
        ''' edits, and Cancel leaves the current document alone.
        ''' </summary>
        Public Shared Sub Open(ByVal txtDisplay As RichTextBox)

            If txtDisplay.Modified Then

                Dim result As MsgBoxResult
                result = MsgBox(ORMLanguage.GetText(19386) + Notepad.DocumentName + ORMLanguage.GetText(19460), MsgBoxStyle.YesNoCancel, ORMLanguage.GetText(19466))

                ' The No case is an empty branch of these one-line Ifs, which lets a discard
                ' continue on to the open dialog.
                If result = MsgBoxResult.Yes Then Save(txtDisplay) _
                Else If result = MsgBoxResult.No Then _
                Else If result = MsgBoxResult.Cancel Then Exit Sub
                ' A save that did not happen (a failed write, or Cancel in Save As) keeps the document.
                If result = MsgBoxResult.Yes AndAlso txtDisplay.Modified Then Exit Sub

            End If
            Try

                Dim openDialog As New OpenFileDialog

                With openDialog
                    .DefaultExt = ORMLanguage.GetText(19484)
                    .Title = ORMLanguage.GetText(19494)
                    .Filter = ORMLanguage.GetText(19506)
                    .Multiselect = False

                    If (.ShowDialog() = DialogResult.OK) Then
                        ' The read happens before any state is assigned, so a file that cannot be
                        ' loaded leaves the path, caption, MRU list and name as they were and only
                        ' shows the error box.
                        txtDisplay.LoadFile(openDialog.FileName, RichTextBoxStreamType.UnicodePlainText)
                        Tordalor.Notepad.DocumentPath = .FileName
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = openDialog.SafeFileName
                        Tordalor.Notepad.mruList.AddItem(openDialog.FileName)
                        ' Opening D:\Notes\b.txt sets FIN.FullPath to D:\Notes\b.txt, FIN.mdiPath
                        ' to D:\Notes, and the tab caption and DocumentName to b.txt.
                        FIN.FullPath.Text = openDialog.FileName
                        Dim openedFileInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(openDialog.FileName)
                        Dim directoryName As String = openedFileInfo.DirectoryName
                        FIN.mdiPath.Text = directoryName
                        Dim fileDetails As FileInfo = New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                    End If
                End With
            Catch ex As Exception

                MsgBox(ORMLanguage.GetText(22532), MsgBoxStyle.Exclamation, ORMLanguage.GetText(22582))

            End Try
        End Sub

        ''' <summary>
        ''' When DocumentName equals the text from GetText(22602), the user is sent to SaveAs to
        ''' pick a path. Otherwise the box is written to DocumentPath in Unicode, and Modified is
        ''' reset only if that write returns.
        ''' </summary>
        Public Shared Sub Save(ByVal txtDisplay As RichTextBox)

            Try

                If (Tordalor.Notepad.DocumentName = ORMLanguage.GetText(22602)) Then
                    SaveAs(txtDisplay)
                Else
                    txtDisplay.SaveFile(Tordalor.Notepad.DocumentPath, RichTextBoxStreamType.UnicodePlainText)
                    txtDisplay.Modified = False
                End If
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(22622), MsgBoxStyle.Exclamation, ORMLanguage.GetText(22762))
            End Try
        End Sub

        ''' <summary>
        ''' Saves like Save and then ends the process with End. A write exception skips End, shows
        ''' the message, and leaves the program running with Modified still set.
        ''' </summary>
        Public Shared Sub SaveAndExit(ByVal txtDisplay As RichTextBox)

            Try

                If (Tordalor.Notepad.DocumentName = ORMLanguage.GetText(22776)) Then
                    SaveAsAndExit(txtDisplay)
                Else
                    txtDisplay.SaveFile(Tordalor.Notepad.DocumentPath, RichTextBoxStreamType.UnicodePlainText)
                    txtDisplay.Modified = False
                    End
                End If

            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(22796), MsgBoxStyle.Exclamation, ORMLanguage.GetText(22936))
            End Try
        End Sub

        ''' <summary>
        ''' Asks for a path and writes there, then ends the process. Cancel, or a write that throws,
        ''' returns normally without End.
        ''' </summary>
        Public Shared Sub SaveAsAndExit(ByVal txtDisplay As RichTextBox)

            Try

                Dim saveDialog As New SaveFileDialog()

                With saveDialog
                    .Filter = ORMLanguage.GetText(22950)
                    .Title = ORMLanguage.GetText(25976)
                    .FileName = ORMLanguage.GetText(25994)

                    If (.ShowDialog() = DialogResult.OK) Then
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.UnicodePlainText)
                        txtDisplay.Modified = False
                        Dim fileDetails As FileInfo = New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                        End
                    End If
                End With

            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(26014), MsgBoxStyle.Exclamation, ORMLanguage.GetText(26154))
            End Try
        End Sub

        ''' <summary>
        ''' Saves under a newly chosen name in Unicode and rebinds DocumentPath, DocumentName and
        ''' the tab caption to it. Cancel changes nothing, so Modified stays as it was.
        ''' </summary>
        Public Shared Sub SaveAs(ByVal txtDisplay As RichTextBox)
            Try
                Dim saveDialog As New SaveFileDialog()
                With saveDialog
                    .Filter = ORMLanguage.GetText(26168)
                    .Title = ORMLanguage.GetText(29194)
                    .FileName = ORMLanguage.GetText(29212)

                    If (.ShowDialog() = DialogResult.OK) Then
                        ' The path and MRU entry are recorded before SaveFile. If the write
                        ' throws, they already point at the new file, but DocumentName is
                        ' unchanged and Modified stays True, which makes Open stop after a Yes
                        ' answer.
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.UnicodePlainText)
                        txtDisplay.Modified = False
                        Dim fileDetails As New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                    End If
                End With
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(29232), MsgBoxStyle.Exclamation, ORMLanguage.GetText(29372))
            End Try
        End Sub

        ''' <summary>
        ''' Runs the same sequence as SaveAs with its own localized dialog texts, so the chosen file
        ''' also becomes the current DocumentPath and DocumentName and Modified is cleared.
        ''' </summary>
        Public Shared Sub SaveAsCopy(ByVal txtDisplay As RichTextBox)
            Try
                Dim saveDialog As New SaveFileDialog()
                With saveDialog
                    .Filter = ORMLanguage.GetText(29386)
                    .Title = ORMLanguage.GetText(32412)
                    .FileName = ORMLanguage.GetText(32444)

                    If (.ShowDialog() = DialogResult.OK) Then
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.UnicodePlainText)
                        txtDisplay.Modified = False
                        Dim fileDetails As New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                    End If
                End With
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(32472), MsgBoxStyle.Exclamation, ORMLanguage.GetText(32612))
            End Try
        End Sub

    End Class



End Class

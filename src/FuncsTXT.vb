' Loads and writes the editor's RichTextBox as plain text through file dialogs, and keeps the
' shared Tordalor.Notepad state (DocumentPath, DocumentName, the selected tab's caption and the
' MRU list) in step with the file on disk. Open asks about unsaved edits first, relies on Save for
' the Yes answer, and then reads Modified to learn whether that save happened. Save hands over to
' SaveAs when DocumentName equals a localized text. The AndExit variants write the same way and
' then stop the program with End, but only after a write that did not throw. Each routine wraps
' its dialog and file work in a Try that reports any exception with a localized message box.
Imports System.IO


''' <summary>
''' Holds only the nested FileManipulation class, and every member there is Shared, so no instance
''' state exists and callers pass the RichTextBox on each call.
''' </summary>
Public Class FuncsTXT

    Public Class FileManipulation

        ''' <summary>
        ''' Replaces the box's contents with a file the user picks. Pending edits (Modified = True)
        ''' first raise a Yes/No/Cancel prompt that puts the current DocumentName between two
        ''' localized texts: Yes saves first, No discards the edits, and Cancel returns with nothing
        ''' changed.
        ''' </summary>
        Public Shared Sub Open(ByVal txtDisplay As RichTextBox)

            If txtDisplay.Modified Then

                Dim result As MsgBoxResult
                result = MsgBox(ORMLanguage.GetText(6146) + Notepad.DocumentName + ORMLanguage.GetText(6220), MsgBoxStyle.YesNoCancel, ORMLanguage.GetText(6226))

                ' These are single-line nested Ifs in which the No branch has no statement, so
                ' choosing to discard falls straight through to the open dialog.
                If result = MsgBoxResult.Yes Then Save(txtDisplay) _
                Else If result = MsgBoxResult.No Then _
                Else If result = MsgBoxResult.Cancel Then Exit Sub
                ' A save that did not happen (a failed write, or Cancel in Save As) keeps the document.
                If result = MsgBoxResult.Yes AndAlso txtDisplay.Modified Then Exit Sub

            End If
            Try

                Dim openDialog As New OpenFileDialog

                With openDialog
                    .DefaultExt = ORMLanguage.GetText(6244)
                    .Title = ORMLanguage.GetText(6254)
                    .Filter = ORMLanguage.GetText(6266)
                    .Multiselect = False

                    If (.ShowDialog() = DialogResult.OK) Then
                        ' LoadFile runs before any shared state is assigned, so a read that throws
                        ' jumps to the Catch while DocumentPath, the tab caption, the MRU list and
                        ' DocumentName still describe the previous file.
                        txtDisplay.LoadFile(openDialog.FileName, RichTextBoxStreamType.PlainText)
                        Tordalor.Notepad.DocumentPath = .FileName
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = openDialog.SafeFileName
                        Tordalor.Notepad.mruList.AddItem(openDialog.FileName)
                        ' For a pick of C:\Docs\a.txt, FIN.FullPath gets C:\Docs\a.txt,
                        ' FIN.mdiPath gets C:\Docs, and both the tab caption (via SafeFileName)
                        ' and DocumentName become a.txt.
                        FIN.FullPath.Text = openDialog.FileName
                        Dim openedFileInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(openDialog.FileName)
                        Dim directoryName As String = openedFileInfo.DirectoryName
                        FIN.mdiPath.Text = directoryName
                        Dim fileDetails As FileInfo = New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                    End If
                End With
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(9292), MsgBoxStyle.Exclamation, ORMLanguage.GetText(9342))

            End Try
        End Sub

        ''' <summary>
        ''' Writes to the current DocumentPath without a dialog, unless DocumentName equals the text
        ''' from GetText(9362), in which case SaveAs asks for a path. Modified is cleared only after
        ''' a completed write, and Open relies on that flag afterwards.
        ''' </summary>
        Public Shared Sub Save(ByVal txtDisplay As RichTextBox)

            Try

                If (Tordalor.Notepad.DocumentName = ORMLanguage.GetText(9362)) Then
                    SaveAs(txtDisplay)
                Else
                    txtDisplay.SaveFile(Tordalor.Notepad.DocumentPath, RichTextBoxStreamType.PlainText)
                    txtDisplay.Modified = False
                End If
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(9382), MsgBoxStyle.Exclamation, ORMLanguage.GetText(9522))
            End Try
        End Sub

        ''' <summary>
        ''' Makes the same choice as Save, but End stops the whole process at once after a
        ''' successful write. If SaveFile throws, End is never reached, and the program keeps
        ''' running after the error box.
        ''' </summary>
        Public Shared Sub SaveAndExit(ByVal txtDisplay As RichTextBox)

            Try

                If (Tordalor.Notepad.DocumentName = ORMLanguage.GetText(9536)) Then
                    SaveAsAndExit(txtDisplay)
                Else
                    txtDisplay.SaveFile(Tordalor.Notepad.DocumentPath, RichTextBoxStreamType.PlainText)
                    txtDisplay.Modified = False
                    End
                End If

            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(9556), MsgBoxStyle.Exclamation, ORMLanguage.GetText(9696))
            End Try
        End Sub

        ''' <summary>
        ''' Works like SaveAs, with End after the write. Pressing Cancel in the dialog skips both
        ''' the write and End, so the caller gets control back with Modified unchanged.
        ''' </summary>
        Public Shared Sub SaveAsAndExit(ByVal txtDisplay As RichTextBox)

            Try

                Dim saveDialog As New SaveFileDialog()

                With saveDialog
                    .Filter = ORMLanguage.GetText(9710)
                    .Title = ORMLanguage.GetText(12736)
                    .FileName = ORMLanguage.GetText(12754)

                    If (.ShowDialog() = DialogResult.OK) Then
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.PlainText)
                        txtDisplay.Modified = False
                        Dim fileDetails As FileInfo = New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                        End
                    End If
                End With

            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(12774), MsgBoxStyle.Exclamation, ORMLanguage.GetText(12914))
            End Try
        End Sub

        ''' <summary>
        ''' Asks for a destination, writes the box there as plain text and moves the document's
        ''' path, name and tab caption to that file.
        ''' </summary>
        Public Shared Sub SaveAs(ByVal txtDisplay As RichTextBox)
            Try
                Dim saveDialog As New SaveFileDialog()
                With saveDialog
                    .Filter = ORMLanguage.GetText(12928)
                    .Title = ORMLanguage.GetText(15954)
                    .FileName = ORMLanguage.GetText(15972)

                    If (.ShowDialog() = DialogResult.OK) Then
                        ' DocumentPath and the MRU entry are set before SaveFile. A write that
                        ' throws therefore leaves them naming the new file, while Modified stays
                        ' True and DocumentName keeps its old value, so Open's check after a Yes
                        ' answer stops there.
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.PlainText)
                        txtDisplay.Modified = False
                        Dim fileDetails As New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                    End If
                End With
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(15992), MsgBoxStyle.Exclamation, ORMLanguage.GetText(16132))
            End Try
        End Sub

        ''' <summary>
        ''' Uses its own localized filter, title and default file name. Otherwise it repeats the
        ''' steps of SaveAs, including moving DocumentPath, DocumentName and the tab caption to the
        ''' chosen file and clearing Modified.
        ''' </summary>
        Public Shared Sub SaveAsCopy(ByVal txtDisplay As RichTextBox)
            Try
                Dim saveDialog As New SaveFileDialog()
                With saveDialog
                    .Filter = ORMLanguage.GetText(16146)
                    .Title = ORMLanguage.GetText(19172)
                    .FileName = ORMLanguage.GetText(19204)

                    If (.ShowDialog() = DialogResult.OK) Then
                        Tordalor.Notepad.DocumentPath = saveDialog.FileName

                        Tordalor.Notepad.mruList.AddItem(saveDialog.FileName)
                        txtDisplay.SaveFile(saveDialog.FileName, RichTextBoxStreamType.PlainText)
                        txtDisplay.Modified = False
                        Dim fileDetails As New FileInfo(Tordalor.Notepad.DocumentPath)
                        Tordalor.Notepad.DocumentName = fileDetails.Name
                        Tordalor.Notepad.DisplayTabControl.SelectedTab.Text = System.IO.Path.GetFileName(saveDialog.FileName)
                    End If
                End With
            Catch ex As Exception
                MsgBox(ORMLanguage.GetText(19232), MsgBoxStyle.Exclamation, ORMLanguage.GetText(19372))
            End Try
        End Sub

    End Class



End Class

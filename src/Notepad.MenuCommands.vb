' Event handlers for the editor window's menu items and toolbar buttons, each acting on the rich
' text control in the currently selected tab, which every handler reaches by casting that tab's
' first child control. Many handlers end by adding a row to the logger form's list: a localized
' operation name, the current time, and a localized action description, all looked up by key in
' the embedded language resource. Paired menu items and toolbar buttons keep each other's checked
' state in step. Save and Save As pick one of three file helper classes according to which format
' menu item is checked. Several handlers share the form's font dialog, file dialog and the system
' clipboard.
Imports System.IO
Imports Vikon.Classes
Imports System.Reflection
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Drawing.Printing
Imports itextsharp.text.pdf
Imports itextsharp.text

Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

    Private Sub TimeDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeDateMenuItem.Click

       ' ShowDialog is modal, so the log row below is written only after the time and date dialog
       ' closes.
       My.Forms.TimeDate.ShowDialog()
       ' Logging pattern used throughout: the operation column comes from key op10, the second
       ' column is the current timestamp, and the third is the action text from key act35. A new
       ' resource manager is built for each lookup.
       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op10"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act35"))

    End Sub

    Private Sub StatusBarMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarMenuItem.Click

       ' Visibility follows the menu item's Checked value as it stands when the click event runs.
       ' The toolbar has no mirror here, unlike the word wrap and always on top pairs.
       If StatusBarMenuItem.Checked = True Then
          StatusStrip1.Visible = True
       Else
          StatusStrip1.Visible = False
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op11"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act36"))

    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmSave.Click

       Try
          ' The save format is taken from whichever format menu item is checked, tested in RTF,
          ' TXT, Unicode TXT order. If none is checked, nothing is saved but the log row is still
          ' added.
          If RTFToolStripMenuItem.Checked = True Then
             Funcs.FileManipulation.Save(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
          ElseIf TXTToolStripMenuItem.Checked = True Then
             FuncsTXT.FileManipulation.Save(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
          ElseIf UniTXTToolStripMenuItem.Checked = True Then
             FuncsUniTXT.FileManipulation.Save(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
          End If

          ' The log row sits inside the Try, so a failed save shows the exception message and
          ' leaves no log entry.
          Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op12"))
          item.SubItems.Add(Date.Now)
          item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act37"))
       Catch Ex As Exception
          MsgBox(Ex.Message)
       End Try

    End Sub

    Private Sub SaveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmSaveAs.Click

       Try
          If RTFToolStripMenuItem.Checked = True Then
             Funcs.FileManipulation.SaveAs(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
          ElseIf TXTToolStripMenuItem.Checked = True Then
             FuncsTXT.FileManipulation.SaveAs(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
          ElseIf UniTXTToolStripMenuItem.Checked = True Then
             FuncsUniTXT.FileManipulation.SaveAs(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
          End If

          Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op13"))
          item.SubItems.Add(Date.Now)
          item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act38"))
       Catch Ex As Exception
          MsgBox(Ex.Message)
       End Try

    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iOpen.Click

       ' Open always goes through the RTF helper, whatever format item is checked. It has no Try,
       ' so exceptions from the helper reach the caller.
       Funcs.FileManipulation.Open(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op14"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act39"))

    End Sub

    Private Sub WordWrapMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmWordWrap.Click

       ' Wrapping changes only the current tab's control. While wrapping is on, the two no-wrap
       ' options are disabled, and the toolbar button is set to match the menu item.
       If itmWordWrap.Checked = True Then
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).WordWrap = True
          WordWrapButton.Checked = True
          NoWrapOption1.Enabled = False
          NoWrapOption2.Enabled = False
       Else
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).WordWrap = False
          WordWrapButton.Checked = False
          NoWrapOption1.Enabled = True
          NoWrapOption2.Enabled = True
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op15"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act40"))

    End Sub

    Private Sub WordWrapButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordWrapButton.Click
       ' The button only forwards to the menu item's click. The wrap change, the state mirroring
       ' and the log row are therefore all handled once, in WordWrapMenuItem_Click.
       itmWordWrap.PerformClick()
    End Sub

    Private Sub LanguageEditorMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageEditorMenuItem.Click

       ' The language editor form opens only when langwrite.exe sits in the application's startup
       ' folder; otherwise a localized warning is shown. The log row is written in both cases.
       If My.Computer.FileSystem.FileExists(Application.StartupPath & "\langwrite.exe") = True Then
          My.Forms.LangWrite.Show()
       Else
          MsgBox((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("wnds29"), MsgBoxStyle.Exclamation, (New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("wnds30"))
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op16"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act41"))

    End Sub

    Private Sub BulletsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulletsMenuItem.Click

       ' Bullets apply to the current selection or caret paragraph, and the toolbar bullet button
       ' mirrors the menu item's state.
       If BulletsMenuItem.Checked = True Then
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionBullet = True
          toolsbuttonBulletRichText.Checked = True
       Else
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionBullet = False
          toolsbuttonBulletRichText.Checked = False
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op17"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act42"))

    End Sub

    ''' <summary>
    ''' Shows the find form modelessly, so editing can continue while it is open. Nothing is logged.
    ''' </summary>
    Private Sub FindMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

       My.Forms.Find.Show()

    End Sub

    Private Sub RedoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolstrip.Click

       ' Redo runs on the current tab's control, and the log row is written even when there was
       ' nothing to redo.
       DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Redo()

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op18"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act43"))

    End Sub

    Private Sub AlwaysOnTopMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTopMenuItem.Click

       ' TopMost applies to this form. This handler and AlwaysOnTopButton_Click each copy their
       ' own Checked value to the other control, and they log under different keys (op19/act44
       ' here, op30/act51 there).
       If AlwaysOnTopMenuItem.Checked = True Then
          Me.TopMost = True
          AlwaysOnTopButton.Checked = True
       Else
          Me.TopMost = False
          AlwaysOnTopButton.Checked = False
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op19"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act44"))

    End Sub

    Private Sub LowerCaseMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmSelectionLowerCase.Click, LowerToolStripMenuItem.Click

       ' Reading and writing SelectedText replaces the selection with its lower-case form. With an
       ' empty selection, the empty string is written back and the text is unchanged. Two menu
       ' items share this handler.
       DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText.ToLower()

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op31"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act52"))

    End Sub

    Private Sub PrintPreviewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

       ' The preview renders whatever PrintDocument1's print page handlers draw. Its log row is
       ' written after the preview window is closed.
       PrintPreviewDialog.Document = PrintDocument1
       PrintPreviewDialog.ShowDialog()

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op32"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act53"))

    End Sub

    Private Sub PrintDocument1_PrintPageInBlack(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

       ' The whole text is drawn in one call, in black with the control's base font, starting at
       ' 100,100 in page units. HasMorePages stays false, so exactly one page is produced and text
       ' beyond the page bounds is not drawn.
       e.Graphics.DrawString(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text, DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Font, Brushes.Black, 100, 100)

    End Sub

    Private Sub CharCountMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharCountMenuItem.Click

       ' The count is TextLength, the number of characters in the control's text, appended to the
       ' localized prompt. For example, "ab" followed by a line break and "c" counts its line
       ' break character too.
       MsgBox((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act54") & DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).TextLength, MsgBoxStyle.Information, (New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act55"))

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op33"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act56"))

    End Sub

    Private Sub LineCountMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineCountMenuItem.Click

       ' The count is the number of entries in the Lines array, one per line separated by line
       ' breaks. Empty text gives zero.
       MsgBox((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act251") & DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines.Count, MsgBoxStyle.Information, (New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act252"))

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op34"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act57"))

    End Sub

    Private Sub GoToLineMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmGoTo.Click

       ' The prompt embeds the current line count so the user sees the valid upper bound.
       ' Cancelling or entering nothing returns an empty string.
       Dim lineText As String = InputBox((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act253") & DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines.Length & (New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act254"))

       ' Input is accepted only if it is numeric and lies in the range 1 to the line count.
       ' Anything else, including an empty string from Cancel, does nothing. The And-Also chain
       ' keeps CDbl from running on non-numeric text.
       If IsNumeric(lineText) AndAlso CDbl(lineText) <= DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines.Length AndAlso CDbl(lineText) > 0 Then
          ' Lines are 1-based for the user but 0-based for GetFirstCharIndexFromLine. For example,
          ' with 10 lines, entering "4" places the caret at the first character of index 3. The
          ' string is converted to a number implicitly in the subtraction. ScrollToCaret then
          ' brings that position into view; this command writes no log row.
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).GetFirstCharIndexFromLine(lineText - 1)
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).ScrollToCaret()
       End If

    End Sub

    Private Sub AlwaysOnTopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTopButton.Click

       ' This is the toolbar twin of AlwaysOnTopMenuItem_Click: it reads the button's own Checked
       ' value and copies it to the menu item.
       If AlwaysOnTopButton.Checked = True Then
          Me.TopMost = True
          AlwaysOnTopMenuItem.Checked = True
       Else
          Me.TopMost = False
          AlwaysOnTopMenuItem.Checked = False
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op30"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act51"))

    End Sub

    Private Sub TextColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorButton.Click

        Dim dialog As New ColorDialog()
        ' The dialog opens preset to the selection's current color. The new color is applied only
        ' on OK, and only when it differs from that color. The non-short-circuit And means the
        ' comparison is evaluated even after Cancel. Unlike the menu version, this button writes
        ' no log row.
        dialog.Color = DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor

        If dialog.ShowDialog() = DialogResult.OK And Not dialog.Color.Equals(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor) Then
           DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor = dialog.Color
        End If

    End Sub

    Private Sub FontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontButton.Click

       ' The font is applied only when the dialog returns OK, and this handler writes no log
       ' entry.
       If FontDialog.ShowDialog() = DialogResult.OK Then
          Dim selectedFont As Font = FontDialog.Font
          ' The chosen font replaces the selection's font as a whole, so mixed fonts in the
          ' selection become one font.
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionFont = selectedFont
       End If

    End Sub

    Private Sub TextColorMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorMenuItem.Click

       Dim dialog As New ColorDialog()
       dialog.Color = DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor

       If dialog.ShowDialog() = DialogResult.OK And Not dialog.Color.Equals(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor) Then
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor = dialog.Color
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op20"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act45"))

    End Sub

    Private Sub FontMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmFont.Click

       ' SelectionFont is Nothing when the selection spans more than one font. In that case the
       ' shared dialog's font is cleared rather than left at the last choice made through either
       ' font command.
       If Not DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionFont Is Nothing Then
          FontDialog.Font = DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionFont
       Else
          FontDialog.Font = Nothing
       End If

       ' ShowApply is set on the shared dialog here, so it stays set for later uses, including the
       ' toolbar font button. The font is still applied only when the dialog returns OK.
       FontDialog.ShowApply = True
       If FontDialog.ShowDialog() = DialogResult.OK Then
          DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionFont = FontDialog.Font
       End If

       Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op21"))
       item.SubItems.Add(Date.Now)
       item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act46"))

    End Sub

    Private Sub InsertDateTimeMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertDateTimeMenuItem.Click

        ' Now is converted implicitly to a string in the current culture's date and time format,
        ' and it replaces the selection, or is inserted at the caret. This and the other insert
        ' handlers below write no log row.
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = Now

    End Sub

    Private Sub InsertTodayMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertTodayMenuItem.Click

        ' Today has a midnight time part, and Visual Basic's date-to-string conversion omits a
        ' zero time, so only the date is inserted.
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = DateTime.Today

    End Sub

    Private Sub InsertTimeMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertTimeMenuItem.Click

        ' TimeValue keeps only the time with the default date part, which the string conversion
        ' omits, so only the time is inserted.
        Dim time As DateTime = TimeValue(Now)
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = time

    End Sub

    Private Sub InsertDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertDateMenuItem.Click

        ' DateValue drops the time part, so the result matches InsertTodayMenuItem_Click: a
        ' date-only string.
        Dim today As DateTime = DateValue(Now)
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = today

    End Sub

    Private Sub NewLineMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewLineMenuItem.Click

        ' AppendText adds the line break at the end of the document, not at the caret, and the
        ' selection is not replaced.
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).AppendText(Environment.NewLine)

        Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op23"))
        item.SubItems.Add(Date.Now)
        item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act48"))

    End Sub

    Private Sub HighlightColorMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighlightColorMenuItem.Click

        Dim dialog As New ColorDialog()
        ' Highlight is the selection's background color. The same preset, compare and apply-on-OK
        ' logic is used as for the text color.
        dialog.Color = DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionBackColor

        If dialog.ShowDialog() = DialogResult.OK And Not dialog.Color.Equals(DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionBackColor) Then
            DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionBackColor = dialog.Color
        End If

        Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op24"))
        item.SubItems.Add(Date.Now)
        item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act49"))

    End Sub

    Private Sub InsertImageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertImageMenuItem.Click

        ' The shared file dialog is reconfigured on every use, because other commands may have
        ' left a different title, filter or extension on it.
        NotepadOpenFileNonText.Title = (New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act219")
        NotepadOpenFileNonText.DefaultExt = ".jpg"
        NotepadOpenFileNonText.Filter = "BMP Images|*.bmp|GIF Images|*.gif|JPEG Images|*.jpeg|JPEG Images|*.jpg|PNG Images|*.png|TIFF Images|*.tiff|TIFF Images|*.tif|WMF Images|*.wmf|All Bitmap Files (*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff;*.wmf)|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.tif;*.tiff;*.wmf|All files (*.*)|*.*"
        NotepadOpenFileNonText.FilterIndex = 1
        ' FileName is cleared before showing the dialog, so a cancelled dialog leaves it empty and
        ' the empty check below can detect the cancel.
        NotepadOpenFileNonText.FileName = ""
        NotepadOpenFileNonText.ShowDialog()

        If NotepadOpenFileNonText.FileName = "" Then
            ' On cancel, the handler returns before the log row, so a cancelled insert is not
            ' logged.
            Exit Sub
        Else
            Try
                Dim picture As Image
                Dim path As String
                Dim format As DataFormats.Format

                path = NotepadOpenFileNonText.FileName
                ' Image.FromFile throws for missing or non-image files. The Catch turns that into
                ' a localized warning instead of an unhandled error.
                picture = Image.FromFile(path)
                ' The image reaches the control through the clipboard and a bitmap-format paste,
                ' replacing whatever the clipboard held before.
                Clipboard.SetDataObject(picture)
                format = DataFormats.GetFormat(DataFormats.Bitmap)

                ' If the control reports it cannot paste a bitmap, nothing is inserted and no
                ' message is shown. The log row below is still written.
                If DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).CanPaste(format) Then
                    DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Paste(format)
                End If

            Catch ex As Exception
                MsgBox((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op28"), MsgBoxStyle.Exclamation, (New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("OpenHeader"))
            End Try

            ' This row is written after both a successful insert and a caught failure, but not
            ' after a cancel.
            Dim item As ListViewItem = My.Forms.Logger.ListView1.Items.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("op29"))
            item.SubItems.Add(Date.Now)
            item.SubItems.Add((New [Resource].ResManager("Vikon.lang.txt", Assembly.GetExecutingAssembly())).GetString("act50"))
        End If

    End Sub

    Private Sub AlignLeftMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignLeftMenuItem.Click

        ' The three alignment buttons act as a radio group: exactly one is checked. Only the
        ' current paragraph or selection in the active tab is realigned, and these commands log
        ' nothing.
        AlignLeftButton.Checked = True
        AlignCenterButton.Checked = False
        AlignRightButton.Checked = False
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Left

    End Sub

    Private Sub AlignCenterMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignCenterMenuItem.Click

        AlignLeftButton.Checked = False
        AlignCenterButton.Checked = True
        AlignRightButton.Checked = False
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub AlignRightMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignRightMenuItem.Click

        AlignLeftButton.Checked = False
        AlignCenterButton.Checked = False
        AlignRightButton.Checked = True
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Right

    End Sub

    Private Sub IndentNoneMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndentOption1.Click

        ' SelectionIndent is measured in pixels, so zero removes the left indent of the selected
        ' paragraphs. The six indent items act as a radio group, with only the chosen one checked.
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionIndent = 0

        IndentOption1.Checked = True
        IndentOption2.Checked = False
        IndentOption3.Checked = False
        IndentOption4.Checked = False
        IndentOption5.Checked = False
        IndentOption6.Checked = False

    End Sub

    Private Sub Indent5MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndentOption2.Click

        ' This sets a 5-pixel left indent on the selected paragraphs and marks the second indent
        ' option as the only checked one.
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionIndent = 5

        IndentOption1.Checked = False
        IndentOption2.Checked = True
        IndentOption3.Checked = False
        IndentOption4.Checked = False
        IndentOption5.Checked = False
        IndentOption6.Checked = False

    End Sub

End Class

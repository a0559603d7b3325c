' Event handlers for the main editor form. Each handler works on the rich-text control in the
' first slot of the selected tab, reached by casting
' DisplayTabControl.SelectedTab.Controls.Item(0). File actions pass that control to the Funcs,
' FuncsTXT or FuncsUniTXT helpers, chosen by which format menu item is checked, and print actions
' share PrintDocument1 with the print and preview dialogs. Most actions end by adding a row to
' Logger.ListView1 holding the action name, the current time and a localized description from
' MyLanguage. SelectionChanged keeps menu items, toolbar buttons and the status bar in step with
' the caret and selection. FormClosing walks every tab to offer saving before the program ends.
Imports Tordalor.BrariLio
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Drawing
Imports System.Resources
Imports ICSharpCode.SharpZipLib.Core
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Environment
Imports System.Security.Permissions
Imports System.Security
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.GZip
Imports System.Runtime.Serialization.Formatters.Binary
Imports SplitButton
Imports SpellChecker
Imports FastColoredTextBoxNS
Imports System.Media
Imports System.Runtime.Serialization.Formatters
Imports PrintAsImage
Imports PaintDotNet.SystemLayer

Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a text and only reports whether the current tab contains it. The document is not
    ''' changed and nothing is written to the log.
    ''' </summary>
    Private Sub ReplaceAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReplaceAllToolStripMenuItem.Click

        Dim TextToReplace As String = InputBox("Set text to replace", "Write text", "")

        ' InputBox returns an empty string on Cancel, and String.Contains("") is true, so
        ' cancelling leads to the "exists" message.
        Dim ContainsTextToReplace As Boolean = DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text.Contains(TextToReplace)
        If ContainsTextToReplace = True Then
            MsgBox("The text inserted exists", MsgBoxStyle.OkOnly)
        Else
            MsgBox("The text inserted not exist", MsgBoxStyle.OkOnly)
        End If

    End Sub
    ''' <summary>
    ''' The About box is modal, so the log row is added only after it closes.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()

        ' Each log row has three columns: the item text is the action, the first sub-item is the
        ' time from Date.Now, and the second is a description.
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.FormLog)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Viewed + ": " + MyLanguage.FormLog)

    End Sub
    Private Sub TextColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextColorToolStripMenuItem.Click
        ' The colour is applied only when the dialog is closed with OK. ColorDialog is shared with
        ' the background handler, so it opens on the last colour chosen in either.
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ForeColor = ColorDialog.Color
        End If
        ' The log row is added whether the dialog ended with OK or Cancel.
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.ChangeTextColor)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.ChangeTextColor)
    End Sub
    Private Sub BackgroundColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackgroundColorToolStripMenuItem.Click
        ' This uses the same shared dialog as the text colour; Cancel leaves the background as it
        ' is.
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).BackColor = ColorDialog.Color
        End If
        ' As with the text colour, the row is logged even when the colour was left unchanged.
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.ChangeBackColor)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.ChangeBackColor)
    End Sub
    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmNew.Click
        ' Clearing the document is left to the shared RTF helper whatever format is checked. The
        ' tab caption is then reset to the localized default title.
        Funcs.FileManipulation.NewDocument(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))
        DisplayTabControl.SelectedTab.Text = MyLanguage.Title
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.NewDocument)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Created + ": " + MyLanguage.NewDocuments)

    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmSelectAll.Click
        ' SelectAll raises the control's selection change, so the selection-dependent items are
        ' refreshed by SelectionChanged.
        DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectAll()
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.SelectAll)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Selected)

    End Sub
    Private Sub ShowToolbarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmViewToolbarIcons.Click
        ' The expression evaluates as (Checked = True) = True, which is just Checked, so the top
        ' panel's visibility follows the menu check mark.
        If itmViewToolbarIcons.Checked = True = True Then

            statusStripTopPanel.Visible = True
        Else
            statusStripTopPanel.Visible = False
        End If
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.Showtoolbar)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Showtoolbar)
    End Sub
    Private Sub PrintDocument1_PrintPageInBlue(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws the whole text of the current tab in one DrawString call at point (100, 100) in
        ' blue, using the control's own font. HasMorePages is left unset, so the output is one
        ' page. The method has no Handles clause, so it runs only for a PrintPage event it is
        ' attached to with AddHandler.
        e.Graphics.DrawString(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text, DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font, Brushes.Blue, 100, 100)
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmOpen.Click

        ' The checks are tried in order RTF, plain text, Unicode text, and the first checked one
        ' picks the reader. If none is checked, nothing is opened, but the log row below is still
        ' added.
        If RTFToolStripMenuItem.Checked = True = True Then

            Funcs.FileManipulation.Open(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))


        ElseIf TXTToolStripMenuItem.Checked = True = True Then

            FuncsTXT.FileManipulation.Open(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))

        ElseIf UniTXTToolStripMenuItem.Checked = True = True Then


            FuncsUniTXT.FileManipulation.Open(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))

        End If


        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.open)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Opened + ": " + MyLanguage.Document)
    End Sub


    ''' <summary>
    ''' Builds a new preview dialog for each call and disposes it afterwards. The function returns 0
    ''' on every path, including the empty-text one.
    ''' </summary>
    Function showPrintPreview()
        Dim MyPrintPreview As PrintPreviewDialog = New PrintPreviewDialog
        With MyPrintPreview
            ' An empty document gets a warning whose text is MyLanguage.Printer and whose title is
            ' MyLanguage.Definers8, and no preview is shown.
            If (DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text = "") Then
                MsgBox(MyLanguage.Printer, MsgBoxStyle.Exclamation, MyLanguage.Definers8)

            Else
                ' The document's name becomes the name the preview and print job use.
                PrintDocument1.DocumentName = DocumentName
                ' PreviewPrintController renders the pages into images for the dialog instead of
                ' sending them to a printer.
                PrintDocument1.PrintController = New Printing.PreviewPrintController
                .Document = PrintDocument1
                .ShowDialog()
            End If


        End With
        ' Dispose runs after the modal dialog has closed, or at once when the text was empty.
        MyPrintPreview.Dispose()

        showPrintPreview = 0
    End Function
    Private Sub PagePreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PagePreview.Click

        ' Unlike showPrintPreview, there is no empty-text check here; the preview shows whatever
        ' PrintDocument1 draws.
        PrintDocument1.PrintController = New Printing.PreviewPrintController
        ' This uses the form's own PrintPreviewDialog, which is reused between calls and not
        ' disposed here, unlike the one built in showPrintPreview.
        PrintPreviewDialog.Document = PrintDocument1

        PrintPreviewDialog.ShowDialog()
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.Preview)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Viewed + " " + MyLanguage.Preview)
    End Sub

    'FUNCION PRINTPAGE
    Private Sub PrintPage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmPrint.Click
        ' Same empty-text guard and message as the preview function; nothing is logged in this
        ' case.
        If (DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text = "") Then
            MsgBox(MyLanguage.Printer, MsgBoxStyle.Exclamation, MyLanguage.Definers8)
            Exit Sub
        Else


            ' Assigning the document lets the dialog write the chosen printer and page range into
            ' PrintDocument1's PrinterSettings before Print uses them.
            PrintDialog.Document = PrintDocument1
            ' StandardPrintController sends pages straight to the printer without the progress
            ' window that the default controller shows.
            PrintDocument1.PrintController = New Printing.StandardPrintController


            ' Only OK prints; Cancel leaves through Exit Sub before the log row below is written.
            If PrintDialog.ShowDialog() = DialogResult.OK Then
                PrintDocument1.Print()
            Else
                Exit Sub
            End If
        End If

        ' The log entry is written only when the document was sent to the printer.
        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.printDocument)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.Printed)
    End Sub


    Private Sub FindToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmFind.Click
        ' Find is shown modeless, so the editor stays usable while it is open.
        Find.Show()

        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.FindaString)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.OpenWindow)
    End Sub

    Private Sub FindToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FindToolstrip.Click
        ' The toolbar button repeats the menu command's action and log text.
        Find.Show()

        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.FindaString)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.OpenWindow)
    End Sub
    Private Sub FindAndReplaceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmFindandReplace.Click
        ' This opens the same Find window as the two find commands; only the logged action name
        ' differs.
        Find.Show()

        Dim item As ListViewItem = Logger.ListView1.Items.Add(MyLanguage.findreplacestring)
        item.SubItems.Add(Date.Now)
        item.SubItems.Add(MyLanguage.OpenWindow)

    End Sub

    Private Sub SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEXT_edit.SelectionChanged
        ' posLine is a Long because it holds the line index, and it is narrowed with CInt when
        ' passed back to GetFirstCharIndexFromLine.
        Dim posColumn As Integer
        Dim posLine As Long

        ' Undo and Redo availability is read again on every selection change, so both toolbar and
        ' menu items track the control's undo stack.
        If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).CanUndo = True Then
            UndoToolstrip.Enabled = True
            itmUndo.Enabled = True
        Else
            UndoToolstrip.Enabled = False
            itmUndo.Enabled = False

        End If

        If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).CanRedo = True Then
            RedoToolstrip.Enabled = True
            itmRedo.Enabled = True
        Else
            RedoToolstrip.Enabled = False
            itmRedo.Enabled = False
        End If

        posLine = DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).GetLineFromCharIndex(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionStart)
        posColumn = DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionStart - DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).GetFirstCharIndexFromLine(CInt(posLine))
        statusRow.Text = MyLanguage.Line + " " & (posLine + 1)
        statusCol.Text = MyLanguage.Column + " " & posColumn

        ' The three branches split on SelectionLength. A negative length and the Else case for
        ' zero both clear the bold, italic and underline buttons and disable the selection-only
        ' items, and a positive length enables them.
        If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionLength < 0 Then
            BoldB.Checked = False
            UnderlineB.Checked = False
            ItalicB.Checked = False
            ProtectTxtToolStripMenuItem.Enabled = False
            FindToolstrip.Enabled = False
            SearchToolstrip.Enabled = False
            CopyToolstrip.Enabled = False
            ProtectedTxtToolstrip.Enabled = False
            LinesCountToolStripMenuItem.Enabled = False
            SuperToolStripMenuItem.Enabled = False
            SubToolStripMenuItem.Enabled = False
            ReadWriteTextToolStripMenuItem.Enabled = False
            WordCountToolstrip.Enabled = False
            CutToolstrip.Enabled = False
            itmCopy.Enabled = False
            itmCut.Enabled = False
            CopyContextItem.Enabled = False
            itmDelete.Enabled = False
            DeleteToolstrip.Enabled = False
            itmSelectionUpperCase.Enabled = False
            itmSelectionLowerCase.Enabled = False
            itmSelectionTitleCase.Enabled = False
            SelectionColorToolStripMenuItem.Enabled = False
            itmFont.Enabled = False
            SelectionBackColorToolStripMenuItem.Enabled = False
            SpeakSelectionToolStripMenuItem.Enabled = False
            SpellCheckSelectionToolStripMenuItem.Enabled = False
            TranslateSelectionToolStripMenuItem.Enabled = False

        ElseIf DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionLength > 0 Then

            ProtectTxtToolStripMenuItem.Enabled = True
            FindToolstrip.Enabled = True
            SearchToolstrip.Enabled = True
            CopyToolstrip.Enabled = True
            ProtectedTxtToolstrip.Enabled = True
            LinesCountToolStripMenuItem.Enabled = True
            SuperToolStripMenuItem.Enabled = True
            SubToolStripMenuItem.Enabled = True
            ReadWriteTextToolStripMenuItem.Enabled = True
            WordCountToolstrip.Enabled = True
            CutToolstrip.Enabled = True
            itmCopy.Enabled = True
            itmDelete.Enabled = True
            DeleteToolstrip.Enabled = True
            itmCut.Enabled = True
            CopyContextItem.Enabled = True
            itmSelectionUpperCase.Enabled = True
            itmSelectionLowerCase.Enabled = True
            itmSelectionTitleCase.Enabled = True
            SelectionColorToolStripMenuItem.Enabled = True
            itmFont.Enabled = True
            SelectionBackColorToolStripMenuItem.Enabled = True
            SpeakSelectionToolStripMenuItem.Enabled = True
            SpellCheckSelectionToolStripMenuItem.Enabled = True
            TranslateSelectionToolStripMenuItem.Enabled = True
        Else : BoldB.Checked = False
            UnderlineB.Checked = False
            ItalicB.Checked = False
            ProtectTxtToolStripMenuItem.Enabled = False
            FindToolstrip.Enabled = False
            SearchToolstrip.Enabled = False
            CopyToolstrip.Enabled = False
            ProtectedTxtToolstrip.Enabled = False
            LinesCountToolStripMenuItem.Enabled = False
            SuperToolStripMenuItem.Enabled = False
            SubToolStripMenuItem.Enabled = False
            ReadWriteTextToolStripMenuItem.Enabled = False
            WordCountToolstrip.Enabled = False
            CutToolstrip.Enabled = False
            itmCopy.Enabled = False
            itmDelete.Enabled = False
            DeleteToolstrip.Enabled = False
            itmCut.Enabled = False
            CopyContextItem.Enabled = False
            itmSelectionUpperCase.Enabled = False
            itmSelectionLowerCase.Enabled = False
            itmSelectionTitleCase.Enabled = False
            SelectionColorToolStripMenuItem.Enabled = False
            itmFont.Enabled = False
            SelectionBackColorToolStripMenuItem.Enabled = False
            SpeakSelectionToolStripMenuItem.Enabled = False
            SpellCheckSelectionToolStripMenuItem.Enabled = False
            TranslateSelectionToolStripMenuItem.Enabled = False

        End If
        ' Paste availability depends on the clipboard holding text. It is refreshed only here, so
        ' clipboard changes made in other programs show up at the next selection change.
        If Clipboard.ContainsText() = True = True Then
            itmPaste.Enabled = True
            PasteToolstrip.Enabled = True
            PasteContextItem.Enabled = True
        Else
            itmPaste.Enabled = False
            PasteToolstrip.Enabled = False
            PasteContextItem.Enabled = False
        End If

        ' The context menu's Cut item follows the selection, as the other cut items do.
        If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionLength <= 0 Then
            CutContextItem.Enabled = False
        Else
            CutContextItem.Enabled = True
        End If
        ' In VB, comparing a String with Nothing is also true for "". An emptied document lands
        ' here; Modified is cleared only for one not opened from or saved to a file, so emptying
        ' a file's text still prompts at closing.
        If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text = Nothing Then
            BulletsMenuItem.Enabled = False
            HyperLinkToolStripMenuItem.Enabled = False
            LowerToolStripMenuItem.Enabled = False
            UpperToolStripMenuItem.Enabled = False
            TitleCaseToolStripMenuItem.Enabled = False
            GoLineToolstrip.Enabled = False
            LineasToolStripMenuItem.Enabled = False
            ParagraphToolStripMenuItem.Enabled = False
            SentenceToolStripMenuItem.Enabled = False
            LetterToolStripMenuItem.Enabled = False
            CharacterToolStripMenuItem.Enabled = False
            itmWordCount.Enabled = False
            itmGoTo.Enabled = False
            If DocumentPath Is Nothing Then DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Modified = False
        Else
            BulletsMenuItem.Enabled = True
            HyperLinkToolStripMenuItem.Enabled = True
            LowerToolStripMenuItem.Enabled = True
            UpperToolStripMenuItem.Enabled = True
            TitleCaseToolStripMenuItem.Enabled = True
            GoLineToolstrip.Enabled = True
            LineasToolStripMenuItem.Enabled = True
            ParagraphToolStripMenuItem.Enabled = True
            SentenceToolStripMenuItem.Enabled = True
            LetterToolStripMenuItem.Enabled = True
            CharacterToolStripMenuItem.Enabled = True
            itmWordCount.Enabled = True
            itmGoTo.Enabled = True
        End If
        ' The Try covers only the formatting checks; any exception raised in them is caught and
        ' ignored, leaving the remaining buttons as they were.
        Try

            ' When the selection spans more than one font, SelectionFont is Nothing: the style
            ' buttons then keep their states, and the checks below them still run.
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont IsNot Nothing Then
                If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Bold = True Then
                    BoldB.Checked = True
                Else
                    BoldB.Checked = False
                End If
                If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Italic = True Then
                    ItalicB.Checked = True


                Else
                    ItalicB.Checked = False

                End If
                If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Underline = True Then
                    UnderlineB.Checked = True
                Else
                    UnderlineB.Checked = False
                End If
                If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Strikeout = True Then
                    StreakoutToolstrip.Checked = True
                Else
                    StreakoutToolstrip.Checked = False
                End If
            End If

            ' SelectionAlignment holds exactly one of Left, Center or Right, so exactly one of the
            ' three alignment buttons ends up checked.
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Left Then
                AlignLeftButton.Checked = True
            Else
                AlignLeftButton.Checked = False

            End If

            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Center Then
                AlignCenterButton.Checked = True

            Else
                AlignCenterButton.Checked = False
            End If
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Right Then
                AlignRightButton.Checked = True

            Else
                AlignRightButton.Checked = False

            End If

            ' The bullet button mirrors whether the selection is formatted as a bulleted list.
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionBullet = True Then
                toolsbuttonBulletRichText.Checked = True
            Else
                toolsbuttonBulletRichText.Checked = False
            End If

            ' Only offsets of exactly 10 and -10 count as superscript and subscript. Any other
            ' offset, such as 5, leaves both buttons unchecked.
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionCharOffset = 10 Then
                SuperToolStrip.Checked = True
            Else
                SuperToolStrip.Checked = False
            End If
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionCharOffset = -10 Then
                SubToolStrip.Checked = True
            Else
                SubToolStrip.Checked = False

            End If

            ' The protect item's check mark shows whether the selected text is marked protected in
            ' the control.
            If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionProtected = True Then
                ProtectTxtToolStripMenuItem.Checked = True

            Else
                ProtectTxtToolStripMenuItem.Checked = False
            End If

            ' The status item shows the name of the SelectionType value, such as Text or Empty,
            ' after the localized label.
            SelectionTextToolStripMenuItem.Text = MyLanguage.SelectionMode + ": " + DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionType.ToString



        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' While the pointer is over RadButton7, the captions of the seven frames turn black.
    ''' </summary>
    Private Sub RadButton7_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RadButton7.MouseEnter
        QuickAccessFrame.ForeColor = System.Drawing.Color.Black
        AccessibilityFrame.ForeColor = System.Drawing.Color.Black
        TextFrame.ForeColor = System.Drawing.Color.Black
        FormatFrame.ForeColor = System.Drawing.Color.Black
        DateFrame.ForeColor = System.Drawing.Color.Black
        ColorFrame.ForeColor = System.Drawing.Color.Black
        InfoFrame.ForeColor = System.Drawing.Color.Black
    End Sub
    ''' <summary>
    ''' Leaving the button sets the same seven captions back to gray.
    ''' </summary>
    Private Sub RadButton7_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles RadButton7.MouseLeave
        QuickAccessFrame.ForeColor = System.Drawing.Color.Gray
        AccessibilityFrame.ForeColor = System.Drawing.Color.Gray
        TextFrame.ForeColor = System.Drawing.Color.Gray
        FormatFrame.ForeColor = System.Drawing.Color.Gray
        DateFrame.ForeColor = System.Drawing.Color.Gray
        ColorFrame.ForeColor = System.Drawing.Color.Gray
        InfoFrame.ForeColor = System.Drawing.Color.Gray
    End Sub


    Private Sub Notepad_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' The recent-files list is saved first, so it is stored even when closing is cancelled
            ' further down.
            mruList.Save()
            ' Each tab with changes is selected in turn and prompted for, since the saves below
            ' work on the selected tab.
            For Each page As TabPage In DisplayTabControl.TabPages
                ' Only tabs whose control reports Modified are prompted for. Unmodified tabs are
                ' skipped without being selected.
                If DirectCast(page.Controls.Item(0), RichTextBoxPrintCtrl).Modified Then
                    DisplayTabControl.SelectedTab = page
                    Dim msg As Microsoft.VisualBasic.MsgBoxResult = MsgBox(MyLanguage.SaveAlert + DocumentName + MyLanguage.Extension, MsgBoxStyle.YesNoCancel, MyLanguage.AlertTitle1)
                    ' No leaves that tab unsaved and moves on to the next one.
                    If msg = Microsoft.VisualBasic.MsgBoxResult.No Then

                        ' Nothing
                    ElseIf msg = Microsoft.VisualBasic.MsgBoxResult.Yes Then

                        ' The save format comes from the current menu check, so every tab is saved
                        ' in the same format, whatever format it was opened in.
                        If RTFToolStripMenuItem.Checked = True = True Then

                            Funcs.FileManipulation.Save(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))


                        ElseIf TXTToolStripMenuItem.Checked = True = True Then

                            FuncsTXT.FileManipulation.Save(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))

                        ElseIf UniTXTToolStripMenuItem.Checked = True = True Then


                            FuncsUniTXT.FileManipulation.Save(DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), Tordalor.RichTextBoxPrintCtrl))

                        End If
                        ' A save that failed (its message is shown) or was cancelled in Save As keeps
                        ' the window open with the text.
                        If DirectCast(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Modified Then
                            e.Cancel = True
                            Exit Sub
                        End If

                    ElseIf msg = Microsoft.VisualBasic.MsgBoxResult.Cancel Then
                        ' Cancel keeps the form open, and tabs after this one are not asked about.
                        e.Cancel = True
                        Exit Sub

                    End If
                End If
            Next
            ' Settings are stored only when this option is checked. The End statement that follows
            ' stops the program at once, so no code after it runs.
            If SaveSettingsOnCloseToolStripMenuItem.Checked = True = True Then
                Funcs.FileManipulation.SaveUserSettings()
            End If
            End
        Catch ex As Exception
            ' A failure here (the recent-files list or the settings; a document save reports its
            ' own) shows its message. Cancel stays unset, so the form still closes.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class

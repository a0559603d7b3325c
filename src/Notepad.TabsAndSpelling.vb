' Handles menu commands for a tabbed editor where each tab page holds one RichTextBoxPrintCtrl as
' its first control. Handlers reach the current editor through
' DisplayTabControl.SelectedTab.Controls(0), so they assume a tab is selected and that its first
' control is that editor. A timer tick recounts the current text and copies the editor's Modified,
' ReadOnly and WordWrap state into the title, the Save button and the menu checks. Many handlers
' finish by adding a row to Logger.ListView1 holding a decoded label, the current time and a
' decoded description. Spell checking copies the editor text into SpellChecker, whose events call
' back here to mark, replace and write back text in that same editor.
Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RefreshStatus resets these counters to zero on every tick before counting, so they describe
    ''' only the text of the tab selected at that tick.
    ''' </summary>
    Dim NumberCount As String
    Dim SymbolCount As String
    ''' <summary>
    ''' RefreshStatus adds one for each character equal to a decoded string.
    ''' </summary>
    Dim MatchCount As String

    ''' <summary>
    ''' ShowDialog is modal, so the log row below is added only after the changelog dialog closes.
    ''' </summary>
    Private Sub ShowChangelog(ByVal sender As Object, ByVal e As EventArgs) Handles ChangelogToolStripMenuItem.Click

        Changelog.ShowDialog()
        ' Each log row has three columns: a decoded label, Date.Now converted to text, and a
        ' decoded description.
        With Logger.ListView1.Items.Add(StringTable.Decode(123962))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(123976))
        End With
    End Sub
    ''' <summary>
    ''' Creates a tab page with a new editor docked to fill it, adds the editor to editors, and then
    ''' selects the new page.
    ''' </summary>
    Private Sub InsertNewTab(ByVal sender As Object, ByVal e As EventArgs) Handles NewTabToolStripMenuItem.Click
        Dim newBox As New RichTextBoxPrintCtrl
        Dim newPage As New TabPage
        newPage.Controls.Add(newBox)
        editors.Add(newBox)
        newBox.Dock = DockStyle.Fill
        ' The count is taken before the page is added, so with two tabs open the new one is
        ' numbered 3. After tabs 1–3 lose tab 2, the next new tab is also numbered 3.
        Dim tabNumber As Integer = DisplayTabControl.TabPages.Count + 1
        newPage.Text = StringTable.Decode(124034) & tabNumber & StringTable.Decode(124040)
        DisplayTabControl.Controls.Add(newPage)
        ' The page must be selected first, because the lines below reach the editor through
        ' SelectedTab.Controls(0), which is newBox only once this page is selected.
        DisplayTabControl.SelectedTab = newPage
        ' In the empty box this sets the font for text typed at the caret, at 8 points regular.
        newBox.SelectionFont = New Font(StringTable.Decode(124080), 8.0, FontStyle.Regular)


        DocumentName = StringTable.Decode(124096)
        newBox.BorderStyle = BorderStyle.Fixed3D
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).ContextMenuStrip = EditorContextMenu
        ' Copies the drag-and-drop menu check onto the new editor, so it matches the setting that
        ' ToggleAutoDragDrop applies to existing tabs.
        If DragDropEditingToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).EnableAutoDragDrop = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).EnableAutoDragDrop = False
        End If
    End Sub

    Private TabCounter As Integer
    ''' <summary>
    ''' Refuses to close the last remaining tab. Otherwise it closes the selected tab and asks first
    ''' only when that tab's editor is Modified.
    ''' </summary>
    Private Sub CloseTab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseTab.Click
        If DisplayTabControl.TabCount = 1 Then
            MsgBox(StringTable.Decode(124116), MsgBoxStyle.Exclamation, StringTable.Decode(124182))
            Exit Sub
        Else
            If CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Modified = True Then

                ' Yes closes the tab without saving, and No leaves it open.
                Dim answer As MsgBoxResult = MsgBox(StringTable.Decode(124218), MsgBoxStyle.YesNo, StringTable.Decode(124358))
                If answer = MsgBoxResult.No Then
                    Exit Sub
                End If
                If answer = MsgBoxResult.Yes Then
                    ' After removal the last remaining tab is selected, whatever position the
                    ' closed tab had. For example, closing tab 1 of 3 selects the tab that was
                    ' third.
                    DisplayTabControl.TabPages.RemoveAt(DisplayTabControl.SelectedIndex)
                    DisplayTabControl.SelectTab(DisplayTabControl.TabPages.Count - 1)
                    TabCounter -= 1
                    Exit Sub
                End If
            Else
                ' This is the same close path as above, taken when the editor has no unsaved
                ' changes.
                DisplayTabControl.TabPages.RemoveAt(DisplayTabControl.SelectedIndex)
                DisplayTabControl.SelectTab(DisplayTabControl.TabPages.Count - 1)
                TabCounter -= 1
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on every tick of StatusStriptimerLoadDelay and scans the whole text of the selected
    ''' editor each time, so the work grows with document length.
    ''' </summary>
    Private Sub RefreshStatus(ByVal sender As Object, ByVal e As EventArgs) Handles StatusStriptimerLoadDelay.Tick
        NumberCount = 0
        SymbolCount = 0
        MatchCount = 0

        Dim content As String = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text
        Dim k As Integer
        ' For an empty text the loop runs zero times and every count stays 0.
        For k = 0 To content.Length - 1
            Dim current As Char = content(k)


            ' Char.IsNumber also accepts numeric characters that are not decimal digits. For
            ' example, "a1,+" yields NumberCount 1 and SymbolCount 2, because the comma is
            ' punctuation and the plus is a symbol.
            If Char.IsNumber(current) Then
                NumberCount += 1
            End If

            ' A character that is both a symbol and punctuation is counted once, because the test
            ' adds a single increment.
            If Char.IsSymbol(current) Or Char.IsPunctuation(current) Then
                SymbolCount += 1
            End If
            If current = StringTable.Decode(124394) Then
                MatchCount += 1
            End If
        Next

        SymbolCountLabel.Text = StringTable.Decode(124400) & SymbolCount
        NumberCountLabel.Text = StringTable.Decode(124446) & NumberCount
        ' The date labels show the current weekday, date, year and time in the current culture.
        WeekdayLabel.Text = Date.Now.ToString("dddd")
        DateLabel.Text = Date.Now.ToString("MMMM d")
        YearLabel.Text = Date.Now.ToString("yyyy")
        TimeLabel.Text = Date.Now.ToShortTimeString()


        ' Save is enabled only while the editor has unsaved changes, and the title is chosen from
        ' the same flag.
        If CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Modified = True Then
            Me.Text = StringTable.Decode(124470)
            SaveFileButton.Enabled = True
        Else
            Me.Text = StringTable.Decode(124528)
            SaveFileButton.Enabled = False
        End If
        ' Both menu items follow the editor's ReadOnly flag, so a change made elsewhere appears
        ' here within one tick.
        If CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).ReadOnly = True Then
            ReadonlyToolStripMenuItem.Checked = True
            ActivatedToolStripMenuItem.Checked = True
        Else
            ReadonlyToolStripMenuItem.Checked = False
            ActivatedToolStripMenuItem.Checked = False
        End If

        ' Both word-wrap controls follow the editor's WordWrap flag in the same way.
        If CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).WordWrap = True Then
            itmWordWrap.Checked = True
            WordWrapButton.Checked = True
        Else
            itmWordWrap.Checked = False
            WordWrapButton.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Delegates to the toolbar paste button so both entries share one paste path, then logs the
    ''' action.
    ''' </summary>
    Private Sub PasteWithLog(ByVal sender As Object, ByVal e As EventArgs) Handles PasteMenuItem.Click
        PasteToolstrip.PerformClick()
        With Logger.ListView1.Items.Add(StringTable.Decode(124542))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124556))
        End With
    End Sub
    Private Sub CutMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CutMenu.Click
        CutToolstrip.PerformClick()
    End Sub
    Private Sub PasteMenu(ByVal sender As Object, ByVal e As EventArgs)
        PasteToolstrip.PerformClick()
    End Sub
    ''' <summary>
    ''' Serves both title-case menu items. StrConv ProperCase turns "hello WORLD" into "Hello
    ''' World". With no selection an empty string is replaced by an empty string, so the text stays
    ''' the same but the row is still logged.
    ''' </summary>
    Private Sub ConvertToProperCase(ByVal sender As Object, ByVal e As EventArgs) Handles itmSelectionTitleCase.Click, TitleCaseToolStripMenuItem.Click
        Dim converted As String
        converted = StrConv(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText, VbStrConv.ProperCase)
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = converted
        With Logger.ListView1.Items.Add(StringTable.Decode(124584))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124598))
        End With
    End Sub

    Private Sub ShowContents(ByVal sender As Object, ByVal e As EventArgs) Handles ContentsToolStripMenuItem.Click

        ' Show is modeless, so the log row is added at once while Contents stays open.
        Contents.Show()
        With Logger.ListView1.Items.Add(StringTable.Decode(124634))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124648))
        End With
    End Sub
    Private Sub OpenLicence(ByVal sender As Object, ByVal e As EventArgs) Handles LicenceToolStripMenuItem.Click


        ' Process.Start hands the decoded string to the shell, which opens it with its associated
        ' handler. If the start throws, the log row below is not added.
        Process.Start(StringTable.Decode(124704))
        With Logger.ListView1.Items.Add(StringTable.Decode(124732))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124746))
        End With
    End Sub
    Private Sub ShowMaxL(ByVal sender As Object, ByVal e As EventArgs) Handles MaxLToolStripMenuItem.Click
        ' Show is modeless, so the log row follows immediately.
        MaxL.Show()
        With Logger.ListView1.Items.Add(StringTable.Decode(124792))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124806))
        End With
    End Sub

    ''' <summary>
    ''' Applies the menu check only to the selected tab's editor. Other open tabs keep their earlier
    ''' setting, and InsertNewTab applies it to new tabs.
    ''' </summary>
    Private Sub ToggleAutoDragDrop(ByVal sender As Object, ByVal e As EventArgs) Handles DragDropEditingToolStripMenuItem.Click
        If DragDropEditingToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).EnableAutoDragDrop = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).EnableAutoDragDrop = False

        End If
        With Logger.ListView1.Items.Add(StringTable.Decode(124848))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124862))
        End With
    End Sub


    Private Sub InsertUnicode(ByVal sender As Object, ByVal e As EventArgs) Handles UnicodeCharToolStripMenuItem.Click
        ' Modal, so the log row is added after the dialog closes.
        UnicodeChar.ShowDialog()
        With Logger.ListView1.Items.Add(StringTable.Decode(124914))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(124928))
        End With
    End Sub
    Private Sub OpenSecondLicence(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLicenceToolStripMenuItem.Click
        Process.Start(StringTable.Decode(124990))
        With Logger.ListView1.Items.Add(StringTable.Decode(125008))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(125022))
        End With
    End Sub

    Private Sub ShowSupport(ByVal sender As Object, ByVal e As EventArgs) Handles SupportToolStripMenuItem.Click
        SupportToolStripButton.PerformClick()
    End Sub
    ''' <summary>
    ''' Runs on every resize: ruler mouse tracking is off while minimized and on otherwise.
    ''' </summary>
    Private Sub UpdateTrayState(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            RulerControl.MouseTrackingOn = False
        Else
            RulerControl.MouseTrackingOn = True
        End If
        ' With minimize-to-tray checked, minimizing hides the form and shows the tray icon with a
        ' balloon tip. RestoreFromTray reverses both steps.
        If MinimizeToTrayMenuItem.Checked = True Then
            If Me.WindowState = FormWindowState.Minimized Then
                RulerControl.MouseTrackingOn = False
                Me.Hide()

                NotifyIconTaskBarIcon.Visible = True
                NotifyIconTaskBarIcon.BalloonTipIcon = ToolTipIcon.Info
                NotifyIconTaskBarIcon.BalloonTipTitle = StringTable.Decode(125056)
                NotifyIconTaskBarIcon.BalloonTipText = StringTable.Decode(125080)
                NotifyIconTaskBarIcon.ShowBalloonTip(1)
            Else

            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts only while minimized. Show comes before restoring WindowState so the hidden form
    ''' reappears, and the tray icon is hidden again to match.
    ''' </summary>
    Private Sub RestoreFromTray(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIconTaskBarIcon.MouseDoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Show()
            NotifyIconTaskBarIcon.Visible = False
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    Private Sub ShowEncro(ByVal sender As Object, ByVal e As EventArgs) Handles EncroToolStripMenuItem.Click
        Encro.Show()
    End Sub

    Private Sub SpeakText(ByVal sender As Object, ByVal e As EventArgs) Handles SpeakToolStripMenuItem.Click
        speaker.Volume = 100
        ' Speaks the selection when there is one, otherwise the whole text of the selected editor.
        If CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText <> "" Then

            speaker.SpeakAsync(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText)
        Else
            speaker.SpeakAsync(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text)
        End If
        With Logger.ListView1.Items.Add(StringTable.Decode(125154))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(125168))
        End With
    End Sub
    ''' <summary>
    ''' The two items take opposite states: checking EnableSound disables SoundToolStripMenuItem,
    ''' and unchecking it enables that item again.
    ''' </summary>
    Private Sub ToggleSound(ByVal sender As Object, ByVal e As EventArgs) Handles EnableSoundToolStripMenuItem.Click
        If EnableSoundToolStripMenuItem.Checked = True Then
            SoundToolStripMenuItem.Enabled = False
        Else
            SoundToolStripMenuItem.Enabled = True
        End If
        With Logger.ListView1.Items.Add(StringTable.Decode(125196))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(125210))
        End With
    End Sub


    ''' <summary>
    ''' Points the Hunspell dictionary at a folder built from the startup path, then checks only if
    ''' a required file exists under the startup path. Results come back through the SpellChecker
    ''' handlers below.
    ''' </summary>
    Private Sub RunSpellCheck(ByVal sender As Object, ByVal e As EventArgs) Handles itmCheckSpelling.Click
        Try
            Dim folder As String = Application.StartupPath.Replace(StringTable.Decode(125258), StringTable.Decode(125268))
            DictionaryHunspell.DictionaryFolder = folder
            DictionaryHunspell.DictionaryFile = StringTable.Decode(125292)
            If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.Decode(125314)) Then
                ' The checker works on a plain-text copy. TextIndex values in its events are
                ' positions in this copy, and they match the editor only while both texts are the
                ' same.
                SpellChecker.Text = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text
                SpellChecker.SpellCheck()
            Else
                MsgBox(StringTable.Decode(125370), MsgBoxStyle.Exclamation, StringTable.Decode(125574))
            End If
        Catch ex As Exception
            ' An exception during setup or checking shows its message. The log row below is added
            ' whether or not the check ran.
            MessageBox.Show(ex.Message)
        End Try
        With Logger.ListView1.Items.Add(StringTable.Decode(125596))
            .SubItems.Add(Date.Now)
            .SubItems.Add(StringTable.Decode(125610))
        End With
    End Sub

    Private Sub SpellChecker_Misspelling(ByVal sender As System.Object, ByVal e As NetSpell.SpellChecker.SpellingEventArgs) Handles SpellChecker.MisspelledWord
        ' The caret and selection are saved before the word is selected to be marked, and put
        ' back after it. Marking keeps the text length, so the checks below leave them as they
        ' were.
        Dim start As Integer = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart
        Dim length As Integer = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength

        ' Uses the event's TextIndex and the flagged word's length to select exactly that word.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Select(e.TextIndex, e.Word.Length)

        ' The flagged word is marked in red; its text stays as it is.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionColor = Color.Red
        ' Keeps Select within bounds: with 10 characters of text, a saved start of 12 and length
        ' of 3 become start 10 and length 0.
        If start > CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text.Length Then
            start = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text.Length
        End If
        If start + length > CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text.Length Then
            length = 0
        End If
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Select(start, length)
    End Sub
    ''' <summary>
    ''' Puts e.ReplacementWord in place of the flagged word in the editor, then restores the earlier
    ''' selection with the same clamping as the misspelling handler.
    ''' </summary>
    Private Sub SpellChecker_Replace(ByVal sender As System.Object, ByVal e As NetSpell.SpellChecker.ReplaceWordEventArgs) Handles SpellChecker.ReplacedWord
        Dim start As Integer = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart
        Dim length As Integer = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength

        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Select(e.TextIndex, e.Word.Length)

        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = e.ReplacementWord
        ' The saved start is not shifted by the replacement's change in length. For example, 20
        ' characters with a selection at 18 of length 2, after a 6-letter word becomes 5 letters,
        ' leave 19 characters. Since 18+2 exceeds 19, the length drops to 0 and the caret stays at
        ' 18.
        If start > CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text.Length Then
            start = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text.Length
        End If
        If start + length > CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text.Length Then
            length = 0
        End If
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Select(start, length)
    End Sub

    Private Sub SpellChecker_EndOfText(ByVal sender As System.Object, ByVal e As NetSpell.SpellChecker.SpellingEventArgs) Handles SpellChecker.EndOfText
        ' Setting Text replaces the box content with the checker's plain text. When the box
        ' already holds that text, nothing changes and the marks made above stay.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text = SpellChecker.Text
    End Sub
    Private Sub WriteConsoleMessage(ByVal sender As Object, ByVal e As EventArgs) Handles ConsoleMessageToolStripMenuItem.Click
        ' Console.WriteLine writes to standard output, which a Windows Forms program shows only
        ' when a console is attached.
        Console.WriteLine(StringTable.Decode(125652))

    End Sub

    Private Sub SpellChecker_Finished(ByVal sender As System.Object, ByVal e As NetSpell.SpellChecker.SpellingEventArgs) Handles SpellChecker.Finished
        ' Repeats the EndOfText write-back when the checker reports it has finished, so the editor
        ' ends with the checker's text.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text = SpellChecker.Text


    End Sub
End Class

' Adds the Notepad form's line commands, ruler and display toggles, clipboard and link helpers,
' and image drag-and-drop, nearly all acting on the RichTextBoxPrintCtrl that is the first control
' of the selected tab. Line commands ask the local SendMessage for the caret's line number, that
' line's first character and its length, storing them in currentLine slots 1, 0 and 2, then
' select, copy or insert text from those values. SendMessage does not call Windows; it answers the
' three edit-message constants from RichTextBox methods. Most handlers then append a row to
' Logger.ListView1 holding a Q value, the current time and a second Q value, and the ones with Try
' blocks log a different pair on failure.
Partial Public Class Notepad
    Inherits Form
#Region " Variables "
    'Text of the current line
    Private strRTFOut As String
    'Edit control messages for line operations
    Private Const EM_LINEINDEX As Integer = 187
    ''' <summary>
    ''' These values serve only as the selectors that the SendMessage function below switches on;
    ''' nothing here passes them to a window.
    ''' </summary>
    Private Const EM_LINELENGTH As Integer = 193
    Private Const EM_LINEFROMCHAR As Integer = 201
    ''' <summary>
    ''' Answers the edit control messages above for the box behind hWnd, through the box itself:
    ''' the line of a character (-1: of the selection start), a line's first character, and the
    ''' length of the line holding a character, without its line break. Lines are the lines shown,
    ''' so a wrapped line counts as several, as the edit control counts them.
    ''' </summary>
    Private Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        ' hWnd must belong to a RichTextBox or a class derived from it; any other control makes
        ' CType throw, and a handle with no control behind it leaves box as Nothing, so the first
        ' member call below fails.
        Dim box As RichTextBox = CType(Control.FromHandle(hWnd), RichTextBox)
        Select Case msg
            Case EM_LINEFROMCHAR
                Return box.GetLineFromCharIndex(If(wParam = -1, box.SelectionStart, wParam))
            Case EM_LINEINDEX
                ' Here wParam is a line number, not a character index; a line past the last one
                ' yields -1 from GetFirstCharIndexFromLine.
                Return box.GetFirstCharIndexFromLine(wParam)
            Case EM_LINELENGTH
                Dim start As Integer = box.GetFirstCharIndexFromLine(box.GetLineFromCharIndex(wParam))
                Dim [next] As Integer = box.GetFirstCharIndexFromLine(box.GetLineFromCharIndex(wParam) + 1)
                ' The last line has no next line, so the -1 is replaced by the text length: for
                ' wParam 4 in the same text, start 3, next 5, and the slice "cd" gives 2.
                If [next] = -1 Then [next] = box.TextLength
                Return box.Text.Substring(start, [next] - start).TrimEnd(ControlChars.Cr, ControlChars.Lf).Length
        End Select
        ' Any other message number answers 0.
        Return 0
    End Function
#End Region
#Region " Line Operations "

    ''' <summary>
    ''' Copies the caret's line and inserts it just after that line's last character, preceded by a
    ''' Q value, leaving the original line in place. With the caret anywhere in "cd" of "ab",
    ''' newline, "cd", currentLine(1) is 1, currentLine(0) is 3 and currentLine(2) is 2, so "cd" is
    ''' read and the insertion happens at index 5.
    ''' </summary>
    Private Sub DuplicateLine(ByVal sender As Object, ByVal e As EventArgs) Handles DuplicateLineToolStripMenuItem.Click
        'Get the current line, its start and its length
        currentLine(1) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        ' Slot 0 is looked up from slot 1, so the line number has to be fetched first.
        currentLine(0) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, currentLine(1), 0)
        ' The length is asked for by character position, the caret, rather than by line number,
        ' because EM_LINELENGTH here maps a character to the line holding it.
        currentLine(2) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        'Select the line
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = currentLine(0)
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = currentLine(2)
        'Bug in RichEdit control. Need to do it again...
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = currentLine(0)
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = currentLine(2)
        ' SelectedText is plain text, so strRTFOut holds the line without its formatting.
        strRTFOut = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText
        'Deselect the line
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0
        'Move to the end of the line
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = currentLine(0) + currentLine(2)
        ' With the selection length at 0, assigning SelectedText inserts at the end of the line
        ' rather than replacing anything.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = Q.JohnSmithAndWife & strRTFOut
        With Logger.ListView1.Items.Add(Q.Find)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndMacbeth)
        End With
    End Sub

    ''' <summary>
    ''' Sorts every line of the current box with Array.Sort's default string ordering, which is
    ''' culture-sensitive, and writes the sorted lines back; empty lines end up first.
    ''' </summary>
    Private Sub SortLines(ByVal sender As Object, ByVal e As EventArgs) Handles toolsmenuSortAsc.Click
        'Get the current line, its start and its length
        currentLine(1) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        currentLine(0) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, currentLine(1), 0)
        currentLine(2) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        Dim arr As String() = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines
        Array.Sort(arr)
        ' Assigning Lines replaces the whole text of the box, so the old selection no longer
        ' applies; its length is reset to 0 next.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines = arr
        'Deselect the text
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0
        With Logger.ListView1.Items.Add(Q.Long18AndBrandy)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandySoda)
        End With
    End Sub

    ''' <summary>
    ''' Works like SortLines, but the order comes from a ComparerClass instance passed to Array.Sort
    ''' as an IComparer, so its Compare method decides how lines rank.
    ''' </summary>
    Private Sub SortLinesWithComparer(ByVal sender As Object, ByVal e As EventArgs) Handles itmUseASCIIcode.Click
        'Get the current line, its start and its length
        currentLine(1) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        currentLine(0) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, currentLine(1), 0)
        currentLine(2) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        Dim arr As String() = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines
        Dim myComparerClass As IComparer = New ComparerClass()
        Array.Sort(arr, myComparerClass)
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines = arr
        'Deselect the text
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0

        With Logger.ListView1.Items.Add(Q.Long18AndBrandyMix)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandyMixt)
        End With
    End Sub

    ''' <summary>
    ''' Selects the caret's line without its line break, using the same three lookups as
    ''' DuplicateLine; with the caret in "cd" of the example text, the selection starts at 3 with
    ''' length 2.
    ''' </summary>
    Private Sub SelectLine(ByVal sender As Object, ByVal e As EventArgs) Handles SelectLineToolStripMenuItem.Click
        'Get the current line, its start and its length
        currentLine(1) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        currentLine(0) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, currentLine(1), 0)
        currentLine(2) = SendMessage(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        'Select the line
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = currentLine(0)
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = currentLine(2)
        With Logger.ListView1.Items.Add(Q.Text152508)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Text152522)
        End With
    End Sub
#End Region
    Private Sub EraseSelectedText(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteToolstrip.Click
        ' Assigning an empty string deletes the selection; with nothing selected the text stays as
        ' it is.
        CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = ""
    End Sub
    Private Sub ShowLineNumbersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmRowShowLineNumbers.Click
        ' VerticalRuler follows this item's Checked value as read at click time; ShowRulers_Click
        ' sets the same ruler, so whichever of the two was clicked last decides its visibility.
        If itmRowShowLineNumbers.Checked = True Then
            VerticalRuler.Visible = True
        Else
            VerticalRuler.Visible = False
        End If
        With Logger.ListView1.Items.Add(Q.LongExpectation18)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandyMixture)
        End With
    End Sub
    Private Sub Ruler_HooverValue(ByVal sender As Object, ByVal e As Lyquidity.UtilityLibrary.Controls.RulerControl.HooverValueEventArgs) Handles RulerControl.HooverValue
        ' F2 formats the hovered ruler value with two decimals, so 3.14159 becomes 3.14, with the
        ' current culture's decimal separator, appended to the Q prefix.
        lblPosition.Text = Q.Long18AndBrandyMixtureOfMagic & e.Value.ToString("F2")
    End Sub
    Private Sub ShowRulers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowRulersToolStripMenuItem.Click
        ' Shows or hides both rulers together but leaves lblPosition as it is;
        ' HorizontalRuler_Click is the handler that toggles the label.
        If ShowRulersToolStripMenuItem.Checked = True Then
            RulerControl.Visible = True
            VerticalRuler.Visible = True
        Else
            RulerControl.Visible = False
            VerticalRuler.Visible = False
        End If
        With Logger.ListView1.Items.Add(Q.Long18AndBrandyMixtureE)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandyMixtureEc)
        End With
    End Sub
    Private Sub HorizontalRuler_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmHorizontalRuler.Click
        ' The position label goes with the horizontal ruler, since it displays the value raised by
        ' that ruler's HooverValue event.
        If itmHorizontalRuler.Checked = True Then
            RulerControl.Visible = True
            lblPosition.Visible = True
        Else
            RulerControl.Visible = False
            lblPosition.Visible = False
        End If
        With Logger.ListView1.Items.Add(Q.Id197233)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219210)
        End With
    End Sub
    Private Sub VerticalNumbersOfLines_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VerticalNumbersOfLinesToolStripMenuItem.Click
        ' Only switches the ruler's VerticalNumbers property; its visibility is left to the other
        ' ruler items.
        If VerticalNumbersOfLinesToolStripMenuItem.Checked = True Then
            VerticalRuler.VerticalNumbers = True
        Else
            VerticalRuler.VerticalNumbers = False
        End If
        With Logger.ListView1.Items.Add(Q.Enough219219)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219255)
        End With
    End Sub
    Private Sub RulerPreferences_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RulerPreferencesToolStripMenuItem.Click
        ' ShowDialog blocks until the dialog closes, so the log row is written only after the
        ' preferences dialog is dismissed; the two handlers below behave the same way.
        RulerPreferences.ShowDialog()
        With Logger.ListView1.Items.Add(Q.Enough219259)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219267)
        End With
    End Sub
    Private Sub TabsAppearance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TabsAppearanceToolStripMenuItem.Click
        TabsAppearance.ShowDialog()
        With Logger.ListView1.Items.Add(Q.Enough219273)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219295)
        End With
    End Sub
    Private Sub ExpertSettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExpertSettingsToolStripMenuItem.Click
        AppSetts.ShowDialog()
        With Logger.ListView1.Items.Add(Q.Enough219301)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219311)
        End With
    End Sub
    Private Sub CopyTabTitle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyTabTitleMenuItem.Click
        My.Computer.Clipboard.SetText(DisplayTabControl.SelectedTab.Text)
        With Logger.ListView1.Items.Add(Q.Enough219316)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219340)
        End With
    End Sub
    Private Sub CopyFindText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyFindText.Click
        Try
            ' Clipboard.SetText throws for an empty find box or when another process holds the
            ' clipboard; either case goes to the Catch, which warns and logs a separate pair of Q
            ' values.
            My.Computer.Clipboard.SetText(Find.txtFind.Text)
            With Logger.ListView1.Items.Add(Q.Enough219345)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Enough219356)
            End With
        Catch ex As Exception
            MsgBox(Q.Corn77Of, MsgBoxStyle.Exclamation, Q.ThereIsAProblemWith)
            With Logger.ListView1.Items.Add(Q.Enough219387)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Enough219394)
            End With
        End Try
    End Sub
    Private Sub CopyReplaceText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyReplaceText.Click
        Try
            ' Same handling as CopyFindText_Click, for the replace box.
            My.Computer.Clipboard.SetText(Find.txtReplace.Text)
            With Logger.ListView1.Items.Add(Q.Expression219397)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Expression219420)
            End With
        Catch ex As Exception
            MsgBox(Q.Expression219424, MsgBoxStyle.Exclamation, Q.Expression219488)
            With Logger.ListView1.Items.Add(Q.Expression219504)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Expression219512)
            End With
        End Try
    End Sub
    ''' <summary>
    ''' Makes the text-dictionary choice exclusive by unchecking the two other spelling options,
    ''' then disables the spell-check menu items listed below.
    ''' </summary>
    Private Sub TextDictionaryOption_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextDictionaryOption.Click
        DefaultSpellOption.Checked = False
        TextDictionaryOption.Checked = True
        NetSpellOption.Checked = False
        itmCheckSpelling.Enabled = False
        itmCustomizeCurrentLanguageDictionary.Enabled = False
        SpellCheckAsYouTypeToolStripMenuItem.Enabled = False
        SpellCheckWordsToolStripMenuItem.Enabled = False
        IgnoreUppercaseWordToolStripMenuItem.Enabled = False
        SuggestWordsinMainDictionariesToolStripMenuItem.Enabled = False
        AllowMixedCaseWordsToolStripMenuItem.Enabled = False
        SuggestPhoneticallyToolStripMenuItem.Enabled = False
        IgnoreWordsWithDigitsToolStripMenuItem.Enabled = False
        IgnoreHtmlToolStripMenuItem.Enabled = False
        ' URL detection is turned off only for the box on the selected tab; boxes on other tabs
        ' keep their setting.
        DirectCast(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).DetectUrls = False
        With Logger.ListView1.Items.Add(Q.Expression219629)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Expression219641)
        End With
    End Sub
    Private Sub OpenWebsite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenWebsite.Click
        Try
            ' Process.Start hands the Q target to the shell; if that throws, a warning is shown
            ' and the failure pair is logged instead of the success pair.
            System.Diagnostics.Process.Start(Q.ApplicationData219404)
            With Logger.ListView1.Items.Add(Q.Expression219740)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Expression219750)
            End With
        Catch ex As Exception
            MsgBox(Q.Expression219790, MsgBoxStyle.Exclamation, Q.Ready219846)
            With Logger.ListView1.Items.Add(Q.Ready219866)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Ready219876)
            End With
        End Try
    End Sub
    Private Sub OpenHelpProject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenHelpProject.Click
        Try
            ' Same pattern as OpenWebsite_Click, with a different target and log texts.
            System.Diagnostics.Process.Start(Q.HelpProject219932)
            With Logger.ListView1.Items.Add(Q.Ready219954)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Ready219970)
            End With
        Catch ex As Exception
            MsgBox(Q.Ready219998, MsgBoxStyle.Exclamation, Q.UnsupportedWithin220056)
            With Logger.ListView1.Items.Add(Q.Ready220088)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.UnsupportedWithin220098)
            End With
        End Try
    End Sub
    Private Sub OpenWebLink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenWebLink.Click
        Try
            ' Same pattern again, with its own target, warning and log texts.
            System.Diagnostics.Process.Start(Q.Lka229CP)
            With Logger.ListView1.Items.Add(Q.Method219202KKInve)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Method219202KKInven)
            End With
        Catch ex As Exception
            MsgBox(Q.Ready220154, MsgBoxStyle.Exclamation, Q.Ready220208)
            With Logger.ListView1.Items.Add(Q.Ready220224)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Ready220234)
            End With
        End Try
    End Sub
    Private Sub RichText_LinkClicked(ByVal sender As Object, ByVal e As LinkClickedEventArgs) Handles TEXT_edit.LinkClicked
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(e.LinkText, UriKind.Absolute, target) Then
            ' The Nothing test comes first and OrElse stops at the first True, so StartsWith is
            ' never called on Nothing.
            If e.LinkText Is Nothing OrElse Not e.LinkText.StartsWith("www.", StringComparison.OrdinalIgnoreCase) OrElse
               Not Uri.TryCreate("http://" & e.LinkText, UriKind.Absolute, target) Then
                Return
            End If
        End If
        ' A link can parse yet carry another scheme, such as file or javascript; IsWebLink lets
        ' only web and mail schemes through.
        If IsWebLink(target) Then
            System.Diagnostics.Process.Start(target.AbsoluteUri)
        End If
    End Sub
    Private Shared Function IsWebLink(ByVal target As Uri) As Boolean
        ' Compares against the framework's scheme constants; Uri reports the scheme in lowercase,
        ' so "HTTP" and "http" both match.
        Return target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps OrElse
               target.Scheme = Uri.UriSchemeFtp OrElse target.Scheme = Uri.UriSchemeMailto
    End Function
    ''' <summary>
    ''' Routes the current tab's text through the clipboard around a click on WordPress: the text is
    ''' copied out, the box emptied, WordPress's click handler runs, and the clipboard contents are
    ''' pasted back.
    ''' </summary>
    Private Sub RepasteText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RepasteText.Click
        ' ctl is declared as Object, so SelectAll, Copy, Paste and Clear are late-bound calls
        ' resolved at run time.
        For Each ctl As Object In DisplayTabControl.SelectedTab.Controls
            If TypeOf ctl Is RichTextBoxPrintCtrl Then
                ' The whole text is selected first, so Copy puts all of it on the clipboard and
                ' Clear, which empties the whole control, loses nothing.
                ctl.SelectAll()
                ctl.Copy()
                ' Paste replaces the still-selected text with the copy just made.
                ctl.Paste()
                ctl.Clear()
            End If
        Next
        ' PerformClick raises WordPress's Click event while the box is empty.
        WordPress.PerformClick()
        For Each ctl2 As Object In DisplayTabControl.SelectedTab.Controls
            If TypeOf ctl2 Is RichTextBoxPrintCtrl Then
                ' Pastes whatever the clipboard holds once that click has been handled.
                ctl2.Paste()
            End If
        Next
        With Logger.ListView1.Items.Add(Q.Ready220238)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Ready220302)
        End With
    End Sub
#Region " Drop image in RichTextBox "
    ''' <summary>
    ''' A drop anywhere on the tab control runs the insert-image menu item's click handler; the
    ''' dropped data, including any file names, is not read here.
    ''' </summary>
    Private Sub DropImage(ByVal sender As Object, ByVal e As EventArgs) Handles DisplayTabControl.DragDrop
        InsertImageMenuItem.PerformClick()
    End Sub
    Private Sub RichText_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles DisplayTabControl.DragEnter
        ' Only file drops get the Copy effect; with None the cursor shows no-drop and DragDrop is
        ' not raised, so DropImage runs only for files.
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
#End Region
End Class

' Wires the window's menus and toolbar buttons to the FastColoredTextBox editors, one editor per
' tab page of EditorTabs. Nearly every handler reaches the active editor as Controls(0) of
' EditorTabs.SelectedTab, so each page must hold its editor first and a tab must be selected when
' a command runs. Many buttons only call PerformClick on a menu item, so one handler serves both.
' The Checked state of the mode items (Doublespace, NewHtml, DebugOut, SpaceOT, Five, OtherMode,
' SpeedHtm) decides which JSMessages text the line commands insert, and the PHP handler sets that
' group. Preview goes through Timer1 to ShowPreview, and the Window menu is rebuilt from the tab
' pages each time it opens.
Partial Public Class LangWrite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilt from scratch by UpdateWindowList on each call; as a VB Collection its items are
    ''' indexed from 1, not 0.
    ''' </summary>
    Dim windowList As Collection
    ''' <summary>
    ''' Holds the editors created by the new-tab and close-all handlers here; CloseTab removes a
    ''' closed page's editor from it.
    ''' </summary>
    Dim fastTabs As New ArrayList
    ''' <summary>
    ''' Lowered by one each time CloseTab removes a page; it is never raised in this file.
    ''' </summary>
    Dim wwTabN As Integer
    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        Notepad.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The No case is empty on purpose: the form stays open, and only Yes calls Close.
        Select Case MsgBox(JSWriteClass.JSMessages.ExitQuestion, _
       MsgBoxStyle.YesNo, JSWriteClass.JSMessages.Quit)
            Case MsgBoxResult.No
            Case MsgBoxResult.Yes
                Me.Close()
        End Select
    End Sub
    Private Sub ReadOnlyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyToolStripButton.Click
        ' Read-only is set only on the selected tab's editor; other tabs keep their own setting.
        ' ReadOnlyToolStripMenuItem2 mirrors the state.
        If ReadOnlyToolStripButton.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).ReadOnly = True
            ReadOnlyToolStripMenuItem2.Checked = True
        Else
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).ReadOnly = False
            ReadOnlyToolStripMenuItem2.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Routes through the toolbar button, so the editor's ReadOnly flag and both check marks are
    ''' set by one handler.
    ''' </summary>
    Private Sub ReadOnlyToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyToolStripMenuItem2.Click
        ReadOnlyToolStripButton.PerformClick()
    End Sub
    ''' <summary>
    ''' WordWrap follows the menu item's Checked value as it stands when this handler runs, and only
    ''' the selected tab's editor is changed.
    ''' </summary>
    Private Sub AllowWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordWrapToolStripMenuItem1.Click
        If WordWrapToolStripMenuItem1.Checked = True Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).WordWrap = True
        Else
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).WordWrap = False
        End If
    End Sub
    ''' <summary>
    ''' Opens a separate LangWrite form; the fields here are per instance, so its tabs and editor
    ''' lists are not shared with this window.
    ''' </summary>
    Private Sub NewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click
        Dim window As Form
        window = New LangWrite
        window.Show()
    End Sub
    ''' <summary>
    ''' Builds a page holding one editor docked to fill it, so the editor is Controls(0) as every
    ''' other handler expects.
    ''' </summary>
    Private Sub NewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem.Click
        Dim editor As New FastColoredTextBoxNS.FastColoredTextBox
        Dim page As New TabPage
        page.Controls.Add(editor)
        fastTabs.Add(editor)
        editor.Dock = System.Windows.Forms.DockStyle.Fill
        ' Counts pages before this one is added: with 2 pages open the new page is numbered 3.
        Dim tabNumber As Integer = EditorTabs.TabPages.Count + 1
        page.Text = JSMessages.Anew & CStr(tabNumber) & JSMessages.AnewString
        ' Adding the page to EditorTabs.Controls makes it a tab; selecting it at once makes it the
        ' target of the toolbar commands.
        EditorTabs.Controls.Add(page)
        EditorTabs.SelectedTab = page

        editor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D

        editor.PreferredLineWidth = 0
        editor.LineNumberColor = System.Drawing.Color.Gray
        editor.Language = FastColoredTextBoxNS.Language.Custom
        editor.CurrentLineColor = System.Drawing.Color.Silver
    End Sub
    ''' <summary>
    ''' The last tab is never closed, so SelectedTab always still holds an editor for the other
    ''' handlers.
    ''' </summary>
    Private Sub CloseTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTabToolStripMenuItem.Click
        If EditorTabs.TabCount = 1 Then
            MsgBox(JSMessages.FirstTab, MsgBoxStyle.Exclamation, JSMessages.ATten)
        Else
            ' The closed page's editor leaves the editor lists and is disposed with its page.
            Dim closed As TabPage = EditorTabs.SelectedTab
            ' The page reference is taken before removal because afterwards SelectedTab already
            ' names another page.
            EditorTabs.TabPages.RemoveAt(EditorTabs.SelectedIndex)
            fastTabs.Remove(closed.Controls(0))
            TABS.Remove(closed.Controls(0))
            closed.Dispose()
            ' Selects the last page rather than the neighbour of the closed one; with 3 pages
            ' left, index 2 is chosen.
            EditorTabs.SelectTab(EditorTabs.TabPages.Count - 1)
            wwTabN = wwTabN - 1
        End If
    End Sub
    Private Sub CutToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton2.Click
        ' Forwards to CutToolStripMenuItem1's click handler.
        CutToolStripMenuItem1.PerformClick()
    End Sub
    Private Sub CopyToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton2.Click
        ' Forwards to CopyToolStripMenuItem1's click handler.
        CopyToolStripMenuItem1.PerformClick()
    End Sub
    ''' <summary>
    ''' Writes the selected editor's full text to a file under the startup folder, then shows it in
    ''' HTMDebug's browser.
    ''' </summary>
    Public Sub ShowPreview()
        HTMDebug.Show()
        ' Restores this form from minimized or maximized when the preview opens.
        WindowState = FormWindowState.Normal
        Dim fileName As String = Application.StartupPath & JSMessages.ATTdefault
        Dim pathName As String = System.IO.Path.Combine(Application.StartupPath, fileName)
        ' FileMode.Create truncates any earlier file, so the preview shows only the current text.
        Dim writer As New IO.StreamWriter(New IO.FileStream(pathName, IO.FileMode.Create))
        writer.Write(DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Text)
        ' Closing the writer before Navigate flushes the text to disk, so the browser never loads
        ' a partly written file.
        writer.Close()
        HTMDebug.WebBrowser1.Navigate(pathName)
    End Sub
    ''' <summary>
    ''' Both preview menu items only start Timer1; the preview runs on the next tick, after the
    ''' click handling has returned.
    ''' </summary>
    Private Sub PreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewToolStripMenuItem.Click, PreviewToolStripMenuItem1.Click
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes it fire once per start, so one click gives one preview.
        Timer1.Enabled = False
        ShowPreview()
    End Sub
    Private Sub CutToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton1.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Cut()
    End Sub
    Private Sub CopyToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton1.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Copy()
    End Sub
    Private Sub PasteToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton1.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Paste()
    End Sub
    ''' <summary>
    ''' Replacing the selection with an empty string deletes it; with nothing selected the text is
    ''' unchanged.
    ''' </summary>
    Private Sub DeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripButton.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).SelectedText = ""
    End Sub
    ''' <summary>
    ''' One handler serves the button and both Select All menu items.
    ''' </summary>
    Private Sub selectAllToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectAllToolStripButton.Click, SelectAllToolStripMenuItem.Click, SelectAllToolStripMenuItem1.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Refresh only repaints the editor; its text and undo history stay as they were.
    ''' </summary>
    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Refresh()
    End Sub
    Private Sub TableToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableToolStripButton.Click
        HTMLTable.Show()
    End Sub
    ''' <summary>
    ''' In VB a string compared with Nothing is also equal when empty, so an empty editor switches
    ''' mode without asking, while one with text needs the warning confirmed because its whole text
    ''' is replaced.
    ''' </summary>
    Private Sub PhpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhpToolStripButton.Click, PhpToolStripMenuItem.Click
        If DirectCast(EditorTabs.SelectedTab.Controls(0), _
        FastColoredTextBoxNS.FastColoredTextBox).Text = Nothing Then
            ' Every other mode item is cleared and Five checked, so the line commands below use
            ' their Five branch.
            DoublespaceToolStripMenuItem.Checked = False
            NewHtmlToolStripMenuItem.Checked = False
            DebugOutToolStripMenuItem.Checked = False
            SpaceOTToolStripMenuItem.Checked = False
            SpeedHtmToolStripMenuItem.Checked = False
            OtherModeToolStripMenuItem.Checked = False
            FiveToolStripMenuItem.Checked = True
            ' Always true right after the line above, so the language and template are applied.
            If FiveToolStripMenuItem.Checked Then
                DirectCast(EditorTabs.SelectedTab.Controls(0), _
                FastColoredTextBoxNS.FastColoredTextBox).Language = FastColoredTextBoxNS.Language.PHP
                ' The empty-editor path loads EqualsHtml, while the confirmed path further down
                ' loads EqualsHfrs.
                DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Text = JSMessages.EqualsHtml
            End If
        Else

            Dim answ As DialogResult
            answ = MessageBox.Show(JSMessages.registercode, JSMessages.ChangeCode, _
            MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
            ' Cancel leaves the text and language untouched but unchecks Five; the other mode
            ' items keep their state.
            If answ = DialogResult.Cancel Then
                FiveToolStripMenuItem.Checked = False
                Exit Sub
            ElseIf answ = DialogResult.OK Then
                DoublespaceToolStripMenuItem.Checked = False
                NewHtmlToolStripMenuItem.Checked = False
                DebugOutToolStripMenuItem.Checked = False
                SpaceOTToolStripMenuItem.Checked = False
                SpeedHtmToolStripMenuItem.Checked = False
                OtherModeToolStripMenuItem.Checked = False
                FiveToolStripMenuItem.Checked = True
                If FiveToolStripMenuItem.Checked Then
                    DirectCast(EditorTabs.SelectedTab.Controls(0), _
                    FastColoredTextBoxNS.FastColoredTextBox).Language = FastColoredTextBoxNS.Language.PHP
                    ' Setting Text replaces everything in the editor with this template.
                    DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Text = JSMessages.EqualsHfrs
                End If
            End If
        End If

    End Sub
    Private Sub ShortcutsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortcutsToolStripMenuItem.Click
        SES.Show()
    End Sub
    ''' <summary>
    ''' Walks from the last index down so removing a page does not shift indices still to be
    ''' visited; with 4 pages and the second selected, indices 3, 2 and 0 are removed.
    ''' </summary>
    Private Sub CloseAllButThisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllButThisToolStripMenuItem.Click
        Dim index As Integer
        For index = EditorTabs.TabPages.Count - 1 To 0 Step -1
            If EditorTabs.TabPages(index) Is EditorTabs.SelectedTab Then
            Else
                EditorTabs.TabPages.RemoveAt(index)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Forwards to the close-all-but-this handler above.
    ''' </summary>
    Private Sub CloseAllButThisToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllButThisToolStripMenuItem1.Click
        CloseAllButThisToolStripMenuItem.PerformClick()
    End Sub
    ''' <summary>
    ''' Clears every page and then adds one fresh page, so the control is left with exactly one tab.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        EditorTabs.TabPages.Clear()
        Dim editor As New FastColoredTextBoxNS.FastColoredTextBox
        Dim page As New TabPage
        page.Controls.Add(editor)
        fastTabs.Add(editor)
        editor.Dock = System.Windows.Forms.DockStyle.Fill
        ' The count is 0 right after Clear, so tabNumber is always 1 here.
        Dim tabNumber As Integer = EditorTabs.TabPages.Count + 1
        ' The caption uses FilleName and FilleExt, unlike the Anew strings the new-tab handler
        ' uses.
        page.Text = JSMessages.FilleName & CStr(tabNumber) & JSMessages.FilleExt
        EditorTabs.Controls.Add(page)
        EditorTabs.SelectedTab = page

        editor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D

        editor.PreferredLineWidth = 0
        editor.LineNumberColor = System.Drawing.Color.Gray
        ' This handler attaches EditorContextMenu to the new editor; the other new-tab handler does not.
        editor.ContextMenuStrip = EditorContextMenu
    End Sub
    ''' <summary>
    ''' Forwards to NewTabToolStripMenuItem1's click handler.
    ''' </summary>
    Private Sub NewTabToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripButton.Click
        NewTabToolStripMenuItem1.PerformClick()
    End Sub
    ''' <summary>
    ''' Rebuilds the Window menu's tab list: keeps its first two entries, removes everything after
    ''' them, then adds one item per tab page.
    ''' </summary>
    Public Sub UpdateWindowList()
        Dim tab As TabPage
        windowList = New Collection
        Dim counter As Integer = WindowMenu.DropDownItems.Count
        ' Removal runs from the end toward index 2 so indices stay valid; with 6 items, indices 5,
        ' 4, 3 and 2 go.
        For i As Integer = counter - 1 To 2 Step -1
            WindowMenu.DropDownItems.RemoveAt(i)
        Next
        ' With no pages the separator is hidden, so the menu ends at its fixed entries.
        If EditorTabs.TabPages.Count = 0 Then
            WindowSeparator1.Visible = False
        Else
            WindowSeparator1.Visible = True
            For Each tab In EditorTabs.TabPages
                windowList.Add(tab)
            Next
            Dim j As Integer
            ' Collection indices start at 1, so j also numbers the items: with tabs A and B the
            ' captions are 1, DeuxPoints, A and 2, DeuxPoints, B.
            For j = 1 To windowList.Count
                Dim item As New ToolStripMenuItem
                Dim page As TabPage
                page = DirectCast(windowList.Item(j), TabPage)
                item.Text = CStr(j) & JSMessages.DeuxPoints & page.Text
                ' The page is kept in Tag so WindowMenuItem_Click can select it without searching
                ' by caption.
                item.Tag = page
                ' Only the item for the selected page is checked.
                item.Checked = page Is EditorTabs.SelectedTab
                ' Each rebuild attaches the click handler to freshly made items; items removed
                ' above are not reused.
                AddHandler item.Click, AddressOf WindowMenuItem_Click
                WindowMenu.DropDownItems.Add(item)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Selects the page stored in the clicked item's Tag, then rebuilds the list so the check mark
    ''' moves to it.
    ''' </summary>
    Private Sub WindowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim item As ToolStripItem = DirectCast(sender, ToolStripItem)
        Dim page As TabPage = DirectCast(item.Tag, TabPage)
        EditorTabs.SelectedTab = page
        UpdateWindowList()
    End Sub
    ''' <summary>
    ''' Rebuilding on each opening keeps the list in step with tabs added, closed or selected since
    ''' it was last shown.
    ''' </summary>
    Private Sub WindowMenu_DropDownOpened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowMenu.DropDownOpened
        UpdateWindowList()
    End Sub
    ''' <summary>
    ''' One handler serves the button and all three Undo menu items.
    ''' </summary>
    Private Sub UndoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripButton.Click, UndoToolStripMenuItem.Click, UndoToolStripMenuItem1.Click, UndoToolStripMenuItem2.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Undo()
    End Sub
    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Cut()
    End Sub
    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Copy()
    End Sub
    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Paste()
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click, DeleteToolStripMenuItem1.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).SelectedText = ""
    End Sub
    ''' <summary>
    ''' The first checked mode item wins, in this fixed order; if none is checked nothing happens.
    ''' </summary>
    Private Sub DoublespaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoublespaceToolStripMenuItem.Click
        If DoublespaceToolStripMenuItem.Checked Then
            ' BeginAutoUndo and EndAutoUndo group the edits so one Undo reverts the whole step.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            ' Expand widens the selection to whole lines before the text is captured.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection1 As String
            ' The lines are captured before the prefix is inserted, so the copy added below stays
            ' unprefixed.
            selection1 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            ' InsertLinePrefix adds the text to the start of each selected line: lines a and b
            ' with prefix P become Pa and Pb.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es720)
            ' Collapses the selection to its end so the insert lands after the selected lines
            ' instead of replacing them; Pa, Pb is followed by a new line, then a and b.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection1)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
        ElseIf NewHtmlToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection2 As String
            selection2 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es721)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection2)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
        ElseIf DebugOutToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection3 As String
            selection3 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es722)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection3)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
        ElseIf SpaceOTToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection4 As String
            selection4 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es723)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection4)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
            ' AppendText adds es724 at the very end of the document, not after the selection, and
            ' it runs after EndAutoUndo.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).AppendText _
            (JSMessages.es724)
        ElseIf FiveToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection5 As String
            selection5 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es725)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection5)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
        ElseIf OtherModeToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection6 As String
            selection6 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es726)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection6)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
        ElseIf SpeedHtmToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).BeginAutoUndo()
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
            Dim selection7 As String
            selection7 = Environment.NewLine &
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es727)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection7)
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).EndAutoUndo()
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected lines below themselves without a prefix: lines a and b become a, b, a,
    ''' b.
    ''' </summary>
    Private Sub DuplicateLineToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DuplicateLineToolStripButton.Click, DuplicateLinesToolStripMenuItem.Click
        ' Widening to whole lines makes a partial selection duplicate the full lines it touches.
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Expand()
        Dim selection7 As String
        ' The leading new line puts the copy on its own line after the last selected one.
        selection7 = Environment.NewLine &
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Text
        ' Collapsing the selection to its end keeps the original lines and inserts the copy after
        ' them.
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.Start = DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Selection.End
        ' These edits are not wrapped in BeginAutoUndo or EndAutoUndo, unlike the handler above.
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertText(selection7)
    End Sub
    ''' <summary>
    ''' Empties the system clipboard, which other programs share as well.
    ''' </summary>
    Private Sub ClearClipboardToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripButton.Click
        Clipboard.Clear()
    End Sub
    ''' <summary>
    ''' Chooses a prefix by the first checked mode item, in the same order as the handler above;
    ''' Doublespace mode only shows a message and leaves the text alone.
    ''' </summary>
    Private Sub CommentLinesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentLinesToolStripMenuItem.Click
        If DoublespaceToolStripMenuItem.Checked Then
            MsgBox(JSMessages.htmepdebug)
        ElseIf NewHtmlToolStripMenuItem.Checked Then
            ' No Expand is done here, so the prefix goes on each line the current selection
            ' touches, as it stands.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es730)
        ElseIf DebugOutToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es731)
        ElseIf SpaceOTToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es732)
            ' AppendText adds es733 at the end of the whole document, after the prefixes are
            ' placed.
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).AppendText _
            (JSMessages.es733)
        ElseIf FiveToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es734)
        ElseIf OtherModeToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es735)
        ElseIf SpeedHtmToolStripMenuItem.Checked Then
            DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).InsertLinePrefix _
            (JSMessages.es736)
        End If

    End Sub
    ''' <summary>
    ''' One handler serves the button and all three Redo menu items.
    ''' </summary>
    Private Sub RedoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripButton.Click, RedoToolStripMenuItem.Click, RedoToolStripMenuItem1.Click, RedoToolStripMenuItem2.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), FastColoredTextBoxNS.FastColoredTextBox).Redo()
    End Sub
    Private Sub PreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewToolStripButton.Click
        ' The preview menu item only starts Timer1, so the preview appears on the next tick.
        PreviewToolStripMenuItem.PerformClick()

    End Sub
    Private Sub SaveAndPreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndPreviewToolStripButton.Click
        ' PreviewToolStripMenuItem1 starts the same timer as the preview item, so this button also
        ' ends in ShowPreview.
        PreviewToolStripMenuItem1.PerformClick()

    End Sub
    ''' <summary>
    ''' Bookmarks the line where the selection starts; iLine is a zero-based line index, so the
    ''' first line is 0.
    ''' </summary>
    Private Sub BookmarkToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarkToolStripButton.Click
        DirectCast(EditorTabs.SelectedTab.Controls(0), _
       FastColoredTextBoxNS.FastColoredTextBox).Bookmarks.Add(DirectCast(EditorTabs.SelectedTab.Controls(0), _
       FastColoredTextBoxNS.FastColoredTextBox).Selection.Start.iLine)
    End Sub
End Class

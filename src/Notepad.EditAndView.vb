' Handles the notepad form's Edit, View, indent, bullet and print commands. Every handler that
' touches text works on the first control of DisplayTabControl's selected tab, cast to
' RichTextBoxPrintCtrl. It therefore needs a selected tab whose first control is that type;
' otherwise the lookup or cast throws. Many handlers finish by adding a row to Logger.ListView1
' made of a Signature value, the current time and a second Signature value. Printing is a relay:
' BeginPrint resets nextPrintChar to zero, and each PrintPage call prints from it and stores where
' the next page starts. Full screen is entered by one item and left through AboveButton, which
' RestoreView can click on the user's behalf.
Imports VikonLogic

Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The character offset into the selected tab's text where the next page starts. It carries the
    ''' print position from one PrintPage event to the next.
    ''' </summary>
    Private nextPrintChar As Integer

    ''' <summary>
    ''' Sets the selection indent, in pixels, of the paragraphs under the caret or selection to 10.
    ''' It then checks IndentOption3 and clears the other five, so the six indent items behave as a
    ''' single exclusive choice. The indent applies to the current selection only, not to the whole
    ''' document.
    ''' </summary>
    Private Sub Indent10MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndentOption3.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectionIndent = 10
        ' Every item but the chosen one is cleared explicitly, so whichever item was checked
        ' before, exactly one stays checked afterwards.
        IndentOption1.Checked = False
        IndentOption2.Checked = False
        IndentOption3.Checked = True
        IndentOption4.Checked = False
        IndentOption5.Checked = False
        IndentOption6.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern as the 10-pixel item, with an indent of 15 pixels and IndentOption4 as the
    ''' single checked item.
    ''' </summary>
    Private Sub Indent15MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndentOption4.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectionIndent = 15
        IndentOption1.Checked = False
        IndentOption2.Checked = False
        IndentOption3.Checked = False
        IndentOption4.Checked = True
        IndentOption5.Checked = False
        IndentOption6.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern, with an indent of 20 pixels and IndentOption5 checked.
    ''' </summary>
    Private Sub Indent20MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndentOption5.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectionIndent = 20
        IndentOption1.Checked = False
        IndentOption2.Checked = False
        IndentOption3.Checked = False
        IndentOption4.Checked = False
        IndentOption5.Checked = True
        IndentOption6.Checked = False
    End Sub
    ''' <summary>
    ''' Same pattern, with an indent of 25 pixels and IndentOption6 checked.
    ''' </summary>
    Private Sub Indent25MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IndentOption6.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectionIndent = 25
        IndentOption1.Checked = False
        IndentOption2.Checked = False
        IndentOption3.Checked = False
        IndentOption4.Checked = False
        IndentOption5.Checked = False
        IndentOption6.Checked = True
    End Sub
    Private Sub BulletsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolsbuttonBulletRichText.Click
        ' The branch follows the item's Checked state as it stands when Click fires, and this
        ' handler never flips it. BulletsMenuItem mirrors the same bullet state.
        If toolsbuttonBulletRichText.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionBullet = True
            BulletsMenuItem.Checked = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionBullet = False
            BulletsMenuItem.Checked = False
        End If
        ' Adds one row to the log list: the first column and the third cell come from
        ' language.FunctionObjects.Signature, and the middle cell holds the current time. CStr
        ' formats that time in the current culture. Each logged handler below repeats this
        ' three-step shape with its own pair of keys.
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "7bebc6b354c1f741eb8dbe2bfc8f0691"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "b3c53df40cd1a2fa605e37b7178d72ed"))
    End Sub
    '--------------------View-----------------------
    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        ' The Checked flag set here is the state RestoreView reads to decide whether to click
        ' AboveButton. The window loses its border, takes the primary monitor's full size at the
        ' screen origin, and stays above other windows until AboveButton_Click undoes these
        ' settings.
        FullScreenToolStripMenuItem.Checked = True
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Size = SystemInformation.PrimaryMonitorSize
        Me.Location = New Point(0, 0)
        Me.TopMost = True
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "293d7d9304cc2a8a8c4a841e7aa85ab0"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "11ddfaba74d2d08cfa02b65f7ec69cc0"))
    End Sub
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmPrintPreview.Click
        ' Each preview and print sets its own controller: Mono's preview and print dialog leave theirs on PrintDocument1.
        PrintDocument1.PrintController = New Printing.PreviewPrintController
        PrintPreviewDialog.Document = PrintDocument1
        ' ShowDialog blocks until the preview closes. Because BeginPrint resets nextPrintChar,
        ' each rendering of the preview starts from character 0 rather than where an earlier job
        ' stopped.
        PrintPreviewDialog.ShowDialog()
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "db5ae25cfc39614d77644224cf0c2135"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "cc1d1cec7a6b16897dd2aae485900aff"))
    End Sub
    Private Sub RestoreViewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreViewToolStripMenuItem.Click
        ' There are two restore paths. If the full-screen item is checked, clicking AboveButton
        ' runs AboveButton_Click, which clears the check and restores the window. Otherwise, only
        ' a borderless window is reset here, and a window that already has a sizable border is
        ' left as it is. The log row below is added on every path.
        If FullScreenToolStripMenuItem.Checked = True Then
            Me.AboveButton.PerformClick()
        Else
            If Me.FormBorderStyle = FormBorderStyle.None Then
                Me.FormBorderStyle = FormBorderStyle.Sizable
                ' The restored window is 513 by 416 pixels with its top-left corner at (400, 190).
                ' AboveButton_Click uses the same numbers, so both paths give the same window.
                Me.Size = New Size(513, 416)
                Me.Location = New Point(400, 190)
                Me.StartPosition = FormStartPosition.CenterScreen
                Me.TopMost = False
            End If
        End If
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "460189360adce0954f4cb9e407f28c2c"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "dcd5b82d8e637bab02f9462788b8015a"))
    End Sub
    ''' <summary>
    ''' Also runs from RestoreView through PerformClick. This handler adds no log row of its own, so
    ''' a restore by that route logs only RestoreView's row.
    ''' </summary>
    Private Sub AboveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboveButton.Click
        ' Leaves full screen: the full-screen item is cleared and the normal view comes back.
        FullScreenToolStripMenuItem.Checked = False
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.Size = New Size(513, 416)
        Me.Location = New Point(400, 190)
        Me.TopMost = False
    End Sub
    '---------------------End of View-------------------
    Private Sub ReadOnlyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadOnlyToolStripMenuItem.Click
        ' Copies the item's current Checked state to the editor's ReadOnly flag.
        ' ActivatedToolStripMenuItem, which is not the ActivatedToolStripMenuItem1 used by the
        ' cursor handlers below, mirrors that state.
        If ReadOnlyToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).ReadOnly = True
            ActivatedToolStripMenuItem.Checked = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).ReadOnly = False
            ActivatedToolStripMenuItem.Checked = False
        End If
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "265aa33de1802952cb1a397da7c1505c"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "308da5698afe5c9811622ec20bc7ee03"))
    End Sub
    Private Sub DetectUrlsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetectUrlsToolStripMenuItem.Click
        ' Copies the item's Checked state to DetectUrls. With it on, the editor marks text that
        ' looks like a URL as a link.
        If DetectUrlsToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).DetectUrls = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).DetectUrls = False
        End If
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "f4838dbfe3ad6f0b56b2148eee03b078"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "9d4fe9ccb0f03c694c849187c306f715"))
    End Sub
    Private Sub ActivatedToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivatedToolStripMenuItem1.Click
        ' Checks this item, clears DeactivateToolStripMenuItem so the pair stays exclusive, and
        ' sets the I-beam cursor. Only the mouse cursor changes; the ReadOnly setting is left
        ' untouched.
        ActivatedToolStripMenuItem1.Checked = True
        DeactivateToolStripMenuItem.Checked = False
        CType(DisplayTabControl.SelectedTab.Controls.Item(0),
        RichTextBoxPrintCtrl).Cursor = Cursors.IBeam
        Dim lvi As ListViewItem = _
             Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "8a99f604cbfd4edd0f552ea5fac35a34"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "e548959d1f76493cdaf1dde4eb932f4b"))
    End Sub
    Private Sub DeactivateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeactivateToolStripMenuItem.Click
        ' The counterpart of the item above: it checks Deactivate, clears Activated, and shows a
        ' cross cursor. The text can still be edited.
        ActivatedToolStripMenuItem1.Checked = False
        DeactivateToolStripMenuItem.Checked = True
        CType(DisplayTabControl.SelectedTab.Controls.Item(0),
        RichTextBoxPrintCtrl).Cursor = Cursors.Cross
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "05d971feb0e88dd80f2848ae8141ae21"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "f49f3c4cf90d0d1eaef895441f2eda94"))
    End Sub
    ''' <summary>
    ''' The context-menu Cut, Copy, Paste, Delete and Select All act directly on the editor and add
    ''' no log row, unlike their Edit-menu twins further down.
    ''' </summary>
    Private Sub CutContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutContextItem.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Cut()
    End Sub
    Private Sub CopyContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyContextItem.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Copy()
    End Sub
    Private Sub PasteContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteContextItem.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Paste()
    End Sub
    Private Sub DeleteContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteContextItem.Click
        ' Assigning an empty string replaces the selection with nothing. With no selection, no
        ' characters are removed.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectedText = ""
    End Sub
    Private Sub SelectAllContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllContextItem.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectAll()
    End Sub
    ''' <summary>
    ''' Bound to two menu items. It replaces the selection with an upper-cased copy, using the
    ''' current culture, so "abc déf" becomes "ABC DÉF". With no selection, it inserts an empty
    ''' string and nothing changes.
    ''' </summary>
    Private Sub UpperCaseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmSelectionUpperCase.Click, UpperToolStripMenuItem.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectedText = _
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectedText.ToUpper
    End Sub
    ''' <summary>
    ''' The lower-case mirror of the handler above, which calls ToLower on the selected text.
    ''' </summary>
    Private Sub LowerCaseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectedText = _
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectedText.ToLower
    End Sub
    Private Sub ClearClipboardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripMenuItem.Click
        ' Empties the system clipboard, so a later Paste from any of the paste items inserts
        ' nothing.
        Clipboard.Clear()
    End Sub
    '===============Zoom
    Private Sub ZoomToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomToolStripMenuItem.Click
        ' Shows the Zoom form modally; this handler resumes only after that form closes.
        Zoom.ShowDialog()
    End Sub
    Private Sub OneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OneToolStripMenuItem.Click
        ' Sets the bullet indent to 0 and checks only the first of the six bullet-indent items.
        ' The others set 5, 10, 15, 20 and 25. Only this first item adds a log row.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).BulletIndent = 0
        OneToolStripMenuItem.Checked = True
        TwoToolStripMenuItem.Checked = False
        ThreeToolStripMenuItem.Checked = False
        FourToolStripMenuItem.Checked = False
        FiveToolStripMenuItem.Checked = False
        SixToolStripMenuItem.Checked = False

        Dim lvi As ListViewItem = Logger.ListView1.Items.Add(language.FunctionObjects.Signature("cbd0424eec5899c04d68be32ec2573d2"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature("6caab309f410e92a1fd3a90117b8d5bc"))
    End Sub
    Private Sub TwoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TwoToolStripMenuItem.Click
        ' Bullet indent of 5, with TwoToolStripMenuItem as the single checked item.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).BulletIndent = 5
        OneToolStripMenuItem.Checked = False
        TwoToolStripMenuItem.Checked = True
        ThreeToolStripMenuItem.Checked = False
        FourToolStripMenuItem.Checked = False
        FiveToolStripMenuItem.Checked = False
        SixToolStripMenuItem.Checked = False
    End Sub
    Private Sub ThreeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThreeToolStripMenuItem.Click
        ' Bullet indent of 10, with ThreeToolStripMenuItem checked alone.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).BulletIndent = 10
        OneToolStripMenuItem.Checked = False
        TwoToolStripMenuItem.Checked = False
        ThreeToolStripMenuItem.Checked = True
        FourToolStripMenuItem.Checked = False
        FiveToolStripMenuItem.Checked = False
        SixToolStripMenuItem.Checked = False
    End Sub
    Private Sub FourToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FourToolStripMenuItem.Click
        ' Bullet indent of 15, with FourToolStripMenuItem checked alone.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).BulletIndent = 15
        OneToolStripMenuItem.Checked = False
        TwoToolStripMenuItem.Checked = False
        ThreeToolStripMenuItem.Checked = False
        FourToolStripMenuItem.Checked = True
        FiveToolStripMenuItem.Checked = False
        SixToolStripMenuItem.Checked = False
    End Sub
    Private Sub FiveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FiveToolStripMenuItem.Click
        ' Bullet indent of 20, with FiveToolStripMenuItem checked alone.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).BulletIndent = 20
        OneToolStripMenuItem.Checked = False
        TwoToolStripMenuItem.Checked = False
        ThreeToolStripMenuItem.Checked = False
        FourToolStripMenuItem.Checked = False
        FiveToolStripMenuItem.Checked = True
        SixToolStripMenuItem.Checked = False
    End Sub
    Private Sub SixToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SixToolStripMenuItem.Click
        ' Bullet indent of 25, with SixToolStripMenuItem checked alone.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).BulletIndent = 25
        OneToolStripMenuItem.Checked = False
        TwoToolStripMenuItem.Checked = False
        ThreeToolStripMenuItem.Checked = False
        FourToolStripMenuItem.Checked = False
        FiveToolStripMenuItem.Checked = False
        SixToolStripMenuItem.Checked = True
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Runs once per print or preview job, before the first PrintPage. Without this reset, a
        ' print that follows a preview would start at the offset where the preview ended and could
        ' print nothing.
        nextPrintChar = 0 'beginnig of document
    End Sub

    ''' <summary>
    ''' Each call prints one page starting at nextPrintChar, and the value it returns becomes the start
    ''' of the next page. For example, with 5000 characters, a first page returning 2100 sets
    ''' HasMorePages, and the next call starts at 2100.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono draws a printer's text in points whatever the page unit, so a printer's page is laid out in
        ' points; a preview's page keeps its hundredths of an inch, the unit Mono measures preview text in.
        If Not PrintDocument1.PrintController.IsPreview Then e.Graphics.PageUnit = GraphicsUnit.Point
        ' Print renders characters from nextPrintChar up to TextLength onto this page and returns
        ' the offset of the first character that did not fit. That offset is saved as the next
        ' page's start.
        nextPrintChar = CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Print(nextPrintChar,
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).TextLength, e)

        ' Check for more pages. 
        If nextPrintChar < CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).TextLength Then
            ' TextLength is read again for each page, so the test uses the current text length.
            ' For example, with 5000 characters a page returning 5000 sets HasMorePages to False,
            ' which ends the job.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        ' Delegates the saving of settings entirely to Funcs.FileManipulation.SaveUserSettings and
        ' adds no log row.
        Funcs.FileManipulation.SaveUserSettings()
    End Sub

    Private Sub RemoveEmptyLinesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveEmptyLinesToolStripMenuItem.Click
        ' Splits the text on line feeds and drops empty entries, then writes the rest back as
        ' Lines. For example, "a\n\nb" becomes the two lines "a" and "b". A line holding only
        ' spaces is not empty, so it is kept.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Lines = CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Text.Split(New Char() {ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "8f03702c72f7a2aeec1ea587e1d46cd8"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "faa5da467136af4459bd0f5eb44e5a32"))
    End Sub
    Private Sub SplitWordsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitWordsToolStripMenuItem.Click
        ' Splits on the space character only, so consecutive spaces produce empty entries: "a  b"
        ' gives "a", "" and "b".
        Dim words1 As String() = CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Text.Split(New Char() {ChrW(32)})
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "7e9e55cf85a552b4c6f13fd4a018002e"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "0f43b8807e337dc58a436c38c19d4474"))
    End Sub
    Private Sub AcceptsTabsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AcceptsTabsToolStripMenuItem.Click
        ' Copies the item's Checked state to AcceptsTab. When it is on, the Tab key inserts a tab
        ' character instead of moving focus.
        If AcceptsTabsToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).AcceptsTab = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).AcceptsTab = False
        End If
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "5cfa94e56cd39327d31c35822cd02c5c"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "9ce7a641f0d3c511fe22da31a43f622d"))
    End Sub
    Private Sub EnableAutoWordSelectionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnableAutoWordSelectionToolStripMenuItem.Click
        ' Copies the item's Checked state to AutoWordSelection, which controls whether a mouse
        ' selection snaps to whole words.
        If EnableAutoWordSelectionToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).AutoWordSelection = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).AutoWordSelection = False
        End If
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "02cbb099bddd66f5cc9efcf4255ea74f"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "4f8b5e15cba28a6e6701ee0bc53fc35c"))
    End Sub
    Private Sub ShowSelectionMarginToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowSelectionMarginToolStripMenuItem.Click
        ' Copies the item's Checked state to ShowSelectionMargin, the left gutter where a click
        ' selects a whole line.
        If ShowSelectionMarginToolStripMenuItem.Checked = True Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).ShowSelectionMargin = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).ShowSelectionMargin = False
        End If
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "d087f5e1c80f116a9ff6fd0535ec7a46"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "836aab318e5565206d3964d6596d3f10"))
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmDelete.Click
        ' The Edit-menu delete. It works like the context-menu version, and additionally adds a
        ' log row.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).SelectedText = ""
        Dim lvi As ListViewItem = _
        Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "7a312b4530b5ca8a216889230374238d"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "2f0fd4b2b79fdfed20a803a4d3f42577"))
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmPaste.Click
        ' The Edit-menu Paste, Copy, Cut, Redo and Undo each call the matching editor method and
        ' then add their own log row.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Paste()
        Dim lvi As ListViewItem = _
         Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "17d612b4d3d7d01d23ec5a77cdc7b28f"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "0b8c747816e7a4ec8328241708dd6511"))
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmCopy.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Copy()
        Dim lvi As ListViewItem = _
         Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "9265acc6d96e2585feaf46804e320027"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "ab5570bef111a2afdb05c2012d3c55a8"))
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmCut.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Cut()
        Dim lvi As ListViewItem = _
         Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "e694c8e6c64bc702d3e99ed1c92ee584"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "d76d8380d16b3ebd051ed163484a5270"))
    End Sub
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmRedo.Click
        ' Redo and Undo act on the editor's own undo history, which holds only edits made in this
        ' tab's control.
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Redo()
        Dim lvi As ListViewItem = _
         Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "373a1e5c68f8e1914d9b4da2f5d5b62b"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "5d5ef53314cda4a5100a0acd793c6c1d"))
    End Sub
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmUndo.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
        RichTextBoxPrintCtrl).Undo()
        Dim lvi As ListViewItem = _
         Logger.ListView1.Items.Add(language.FunctionObjects.Signature( _
                            "c016be84f9fe6532f73d19eae13cbec8"))
        lvi.SubItems.Add(CStr(Date.Now))
        lvi.SubItems.Add(language.FunctionObjects.Signature( _
                            "54ffb3461d4c602b525b49381d9e23ec"))
    End Sub

    Private Sub GoToStartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoToStartToolStripMenuItem.Click
        Try
            ' Moves the caret to offset 0, then updates the status bar. Any exception is shown in
            ' an error box instead of being passed on.
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart = 0
            ' statusCol shows SelectionStart, which is the offset from the start of the whole
            ' text, not from the start of the line.
            statusCol.Text = language.FunctionObjects.Signature("05bcd40f1b172af59f7c52373994f7fe") & CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart.ToString 'Display in StatusBar
            ' In Visual Basic, + binds more tightly than &, so the zero-based line index gets 1
            ' added before it is joined to the label. Line index 0 therefore shows as 1.
            statusRow.Text = language.FunctionObjects.Signature("217603c3330a1878b23f6bf5f412a507") & CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).GetLineFromCharIndex(CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart) + 1 'Display in StatusBar
        Catch x As Exception
            MessageBox.Show(x.Message, language.FunctionObjects.Signature("13d1a3310ee3f094a63b5d0d83c63c2b"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GoToMiddleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoToMiddleToolStripMenuItem.Click
        Try
            ' TextLength / 2 is a Double, and CInt rounds halves to the even neighbour. For
            ' example, 5 characters give 2.5, which becomes 2, while 7 give 3.5, which becomes 4.
            ' An empty text gives 0.
            Dim HalfSizeOftext As Integer = CInt(CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).TextLength / 2)
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart = HalfSizeOftext
            statusCol.Text = language.FunctionObjects.Signature("3e708a5259a5f2e5d4e147f3b0af4ae9") & CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart.ToString 'Display in StatusBar
            ' Same 1-based line display as in GoToStart, computed for the new middle offset.
            statusRow.Text = language.FunctionObjects.Signature("6ecc25692596dcccb081e2e680a5fc58") & CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).GetLineFromCharIndex(CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart) + 1 'Display in StatusBar
        Catch x As Exception
            MessageBox.Show(x.Message, language.FunctionObjects.Signature("a406825c487bdc60599b63d2399bdfc5"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GoToEndToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoToEndToolStripMenuItem.Click
        Try
            Dim SizeOftext As Integer = CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).Text.Length
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart = SizeOftext
            statusCol.Text = language.FunctionObjects.Signature("63521d2707ef09569c314fde60a77126") & CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart.ToString 'Display in StatusBar
            statusRow.Text = language.FunctionObjects.Signature("5faf0d60fee8b6ba759d658b213e1c4b") & CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).GetLineFromCharIndex(CType(DisplayTabControl.SelectedTab.Controls.Item(0), 
            RichTextBoxPrintCtrl).SelectionStart) + 1 'Display in StatusBar
        Catch x As Exception
            ' The box shows the exception's own message, with a title taken from Signature.
            MessageBox.Show(x.Message, language.FunctionObjects.Signature("eea4972c0a7533fa3995307ac9764b06"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class

' Handles the editor window's startup and the toolbar and menu clicks that act on the document in
' the selected tab. Each handler reaches its editor by casting the first control of
' DisplayTabControl.SelectedTab to RichTextBoxPrintCtrl, so every tab page must hold its editor at
' index 0 or the cast fails. Notepad_Load has to run before any handler: it loads user settings
' and the recent-files list, docks TEXT_edit into firstTabPage and selects it, fills the size and
' font-name combo boxes, opens a file passed on the command line, and starts the status timer.
' After its main action, most handlers append a row to Logger.ListView1 holding a decoded caption,
' the current time as text and a second decoded string.
Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number shown in the first tab's caption, set once in Notepad_Load to the page count plus
    ''' one, so it is 1 when the tab control starts empty.
    ''' </summary>
    Private firstTabNumber As Integer
    ''' <summary>
    ''' Created and bound to ToolbarDocumentsVertical in Notepad_Load, so it stays Nothing until the
    ''' form has loaded.
    ''' </summary>
    Private customizeDialog As CustomizeToolStrip
    ''' <summary>
    ''' Declared WithEvents so handlers in this class can respond to the menu's events; Notepad_Load
    ''' creates it and caps it at three entries.
    ''' </summary>
    Public WithEvents mruList As BrariLio.MRUMenu

    ''' <summary>
    ''' Copies the check state of ReadOnlyToolStripMenuItem onto the selected editor's ReadOnly flag
    ''' and onto this item's own check mark, so the two menu items and the editor end up agreeing.
    ''' </summary>
    Private Sub ActivatedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivatedToolStripMenuItem.Click
        If ReadOnlyToolStripMenuItem.Checked Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ReadOnly = True
            ActivatedToolStripMenuItem.Checked = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).ReadOnly = False
            ActivatedToolStripMenuItem.Checked = False
        End If
        ' Log row pattern repeated across the handlers: Items.Add creates the row with its first
        ' column, then the two SubItems.Add calls fill the time and detail columns, and this order
        ' keeps the columns aligned.
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118096))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118110))
    End Sub

    ''' <summary>
    ''' The three alignment buttons behave as a radio group: each click checks one and unchecks the
    ''' other two. SelectionAlignment affects only the paragraphs that contain the selection in the
    ''' selected editor.
    ''' </summary>
    Private Sub AlignLeftButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlignLeftButton.Click
        AlignLeftButton.Checked = True
        AlignCenterButton.Checked = False
        AlignRightButton.Checked = False
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Left
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118158))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118172))
    End Sub

    ''' <summary>
    ''' Same radio-group pattern as AlignLeftButton_Click, with centre alignment.
    ''' </summary>
    Private Sub AlignCenterButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlignCenterButton.Click
        AlignLeftButton.Checked = False
        AlignCenterButton.Checked = True
        AlignRightButton.Checked = False
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Center
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118196))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118210))
    End Sub

    ''' <summary>
    ''' Same radio-group pattern as AlignLeftButton_Click, with right alignment.
    ''' </summary>
    Private Sub AlignRightButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlignRightButton.Click
        AlignLeftButton.Checked = False
        AlignCenterButton.Checked = False
        AlignRightButton.Checked = True
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionAlignment = HorizontalAlignment.Right
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118238))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118252))
    End Sub

    ''' <summary>
    ''' Toggles bold with Xor so the other style bits survive. For example, Bold Or Italic Xor Bold
    ''' gives Italic, and Italic Xor Bold gives Bold Or Italic.
    ''' </summary>
    Private Sub BoldSelectedText(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoldB.Click
        Try
            ' SelectionFont is Nothing when the selection mixes several fonts, so a mixed
            ' selection is left as it is instead of being restyled.
            If Not (CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont Is Nothing) Then
                Dim currentFont As Font = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont
                Dim newFontStyle As FontStyle = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Style Xor FontStyle.Bold
                ' A Font's style cannot be changed in place, so a new Font is built from the
                ' current family and size with the toggled style.
                CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch exc As Exception
            ' Any failure shows the exception message. The log row below is written whether or not
            ' the style changed.
            MessageBox.Show(exc.Message, StringTable.Decode(118278))
        End Try
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118292))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118306))
    End Sub

    ''' <summary>
    ''' Italic toggle, built the same way as BoldSelectedText: Xor flips only the Italic bit, and a
    ''' mixed-font selection is skipped.
    ''' </summary>
    Private Sub ItalicSelectedText(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItalicB.Click
        Try
            If Not (CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont Is Nothing) Then
                Dim currentFont As Font = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont
                Dim newFontStyle As FontStyle = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Style Xor FontStyle.Italic
                CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, StringTable.Decode(118342))
        End Try
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118356))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118370))
    End Sub

    ''' <summary>
    ''' Underline toggle, built the same way as BoldSelectedText: Xor flips only the Underline bit,
    ''' and a mixed-font selection is skipped.
    ''' </summary>
    Private Sub UnderlineSelectedText(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnderlineB.Click
        Try
            If Not (CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont Is Nothing) Then
                Dim currentFont As Font = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont
                Dim newFontStyle As FontStyle = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Style Xor FontStyle.Underline
                CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl). _
                SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, StringTable.Decode(118410))
        End Try
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118424))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118438))
    End Sub

    ''' <summary>
    ''' Acts only while the form is borderless, which is how full-screen mode is recognised here. In
    ''' any other state every key returns at once.
    ''' </summary>
    Private Sub Notepad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (Me.FormBorderStyle <> Windows.Forms.FormBorderStyle.None) Then
            Return
        Else
            If (e.KeyCode = Windows.Forms.Keys.Escape) Then
                ' Escape restores a sizable 513 by 416 window, clears the full-screen menu check
                ' and drops TopMost.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                Me.Size = New Size(513, 416)
                Me.Location = New Point(400, 190)
                ' StartPosition matters only when a form is first shown, so the explicit Location
                ' set just above is what places the restored window.
                Me.StartPosition = FormStartPosition.CenterScreen
                FullScreenToolStripMenuItem.Checked = False
                Me.TopMost = False
            End If
        End If
    End Sub

    Private Sub Notepad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Funcs.FileManipulation.LoadUserSettings()
        ' The menu is attached to itmReopenLastFileClosed and this form. Its file path, under the
        ' application's startup folder, and its item cap are set before Load so the list is read
        ' from that file.
        Me.mruList = New BrariLio.MRUMenu(itmReopenLastFileClosed, Me)
        Me.mruList.FileName = System.Windows.Forms.Application.StartupPath & StringTable.Decode(118484)
        Me.mruList.MaxItems = 3
        Me.mruList.Load()
        ' Puts TEXT_edit inside firstTabPage and registers it in editors, making it the control at
        ' index 0 that every handler casts.
        Me.firstTabPage.Controls.Add(TEXT_edit)
        Me.editors.Add(TEXT_edit)
        TEXT_edit.Dock = System.Windows.Forms.DockStyle.Fill
        TEXT_edit.Focus()
        ' With no pages in the tab control yet, Count is 0 and the number is 1. The caption is a
        ' decoded prefix, that number and a decoded suffix.
        Me.firstTabNumber = DisplayTabControl.TabPages.Count + 1
        Me.firstTabPage.Text = StringTable.Decode(118522) & CType(Me.firstTabNumber, String) & StringTable.Decode(118528)
        ' The page is added only after its editor is inside it, so once it is selected,
        ' SelectedTab.Controls.Item(0) resolves for the lines below.
        DisplayTabControl.Controls.Add(Me.firstTabPage)
        DisplayTabControl.SelectedTab = Me.firstTabPage
        ' Setting SelectionFont on the empty editor sets the font, at size 8, that typed text will
        ' take at the caret.
        TEXT_edit.SelectionFont = New System.Drawing.Font(StringTable.Decode(118568), 8, System.Drawing.FontStyle.Regular)
        TEXT_edit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TEXT_edit.ContextMenuStrip = EditorContextMenu
        ' toolsSchemaCombo holds font names and toolsFontCombo holds sizes. Both start from the
        ' editor's base Font, not from its selection font.
        toolsSchemaCombo.Text = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font.Name
        toolsFontCombo.Text = CType(CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font.Size, String)
        Try 'add availabe fonts to comboBox in ToolBar
            ' Fixed list of size entries. Each entry must convert to Single, because
            ' FontSize_SelectedIndexChanged converts the selected item with CType.
            toolsFontCombo.Items.AddRange(New String() {StringTable.Decode(118584), _
            StringTable.Decode(118590), _
            StringTable.Decode(118596), _
            StringTable.Decode(118602), _
            StringTable.Decode(118608), _
            StringTable.Decode(118616), _
            StringTable.Decode(118624), _
            StringTable.Decode(118632), _
            StringTable.Decode(118640), _
            StringTable.Decode(118648), _
            StringTable.Decode(118656), _
            StringTable.Decode(118664), _
            StringTable.Decode(118672), _
            StringTable.Decode(118680), _
            StringTable.Decode(118688), _
            StringTable.Decode(118696), _
            StringTable.Decode(118704), _
            StringTable.Decode(118712)})
            ' Adds every installed family name. A failure while filling either combo box shows a
            ' warning, and loading goes on.
            For Each oneFamily As System.Drawing.FontFamily In System.Drawing.FontFamily.Families
                toolsSchemaCombo.Items.Add(oneFamily.Name)
            Next
        Catch e1 As Exception
            MsgBox(StringTable.Decode(118720), MsgBoxStyle.Exclamation, StringTable.Decode(118762))
        End Try
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Multiline = True

        ' Automatic drag-drop follows the menu check only at load time; later changes to the check
        ' are handled elsewhere or not at all.
        If (DragDropEditingToolStripMenuItem.Checked = True) Then
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).EnableAutoDragDrop = True
        Else
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).EnableAutoDragDrop = False
        End If

        ' Command() returns the whole argument string. Trimming spaces and quotes lets one quoted
        ' path containing spaces resolve. Several arguments fail File.Exists, so nothing is
        ' opened.
        Dim cmd As String = Command()
        If Not String.IsNullOrEmpty(cmd) Then
            cmd = cmd.Trim(" "c, ControlChars.Quote)
            If System.IO.File.Exists(cmd) Then
                ' ReadAllText loads the file as plain text into Text, so any formatting markup in
                ' the file appears as literal characters.
                CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text = My.Computer.FileSystem.ReadAllText(cmd)
            End If
        End If
        ' These handlers are attached to TEXT_edit alone, so editors in other tabs get drag-drop
        ' handling only if it is wired for them separately.
        AddHandler TEXT_edit.DragEnter, AddressOf Me.RichText_DragEnter
        AddHandler TEXT_edit.DragDrop, AddressOf Me.FileDragDrop

        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(118788))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(118802))
        ' The dialog is bound to the vertical toolbar and given a decoded default layout string.
        ' It then applies the layout saved in My.Settings.ToolStripSetting.
        customizeDialog = New CustomizeToolStrip
        customizeDialog.ToolStrip = ToolbarDocumentsVertical
        customizeDialog.DefaultSetting = StringTable.Decode(118838)
        customizeDialog.UpdateToolStripWithString(My.Settings.ToolStripSetting)
        ' The status refresh starts once the first tab exists.
        StatusStriptimerLoadDelay.Start()
    End Sub

    Private Sub TEXT_edit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' SelectedIndex -1 means the combo box has no selection, so nothing changes. The new font
    ''' replaces the whole editor Font at Regular style, which drops any bold or italic set on the
    ''' base font. A size that cannot be converted throws, and the warning is shown.
    ''' </summary>
    Private Sub FontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolsFontCombo.SelectedIndexChanged
        Try
            If (Not toolsFontCombo.SelectedIndex = -1) Then
                CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font = New Font(CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font.Name, _
                CType(toolsFontCombo.SelectedItem, Single), System.Drawing.FontStyle.Regular)
            End If
        Catch exc As Exception
            MsgBox(StringTable.Decode(119636), MsgBoxStyle.Exclamation, StringTable.Decode(119688))
        End Try
    End Sub

    ''' <summary>
    ''' Strikeout toggle, built the same way as BoldSelectedText: Xor flips only the Strikeout bit,
    ''' and a mixed-font selection is skipped.
    ''' </summary>
    Private Sub StrikeoutSelectedText(ByVal sender As Object, ByVal e As System.EventArgs) Handles StreakoutToolstrip.Click 'in textbox
        Try
            If Not (CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont Is Nothing) Then
                Dim currentFont As Font = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont
                Dim newFontStyle As FontStyle = CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).SelectionFont.Style Xor FontStyle.Strikeout
                CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl). _
                SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message, StringTable.Decode(119714))
        End Try
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(119728))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(119742))
    End Sub

    ''' <summary>
    ''' Changes only the family of the editor's base Font and keeps its size and style. An unknown
    ''' family name, or SelectedItem being Nothing, throws, and the warning is shown instead.
    ''' </summary>
    Private Sub FontName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolsSchemaCombo.SelectedIndexChanged
        Try
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font = New Font(toolsSchemaCombo.SelectedItem.ToString(), CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Font.Size, _
            CType(DisplayTabControl.SelectedTab.Controls.Item(0), System.Windows.Forms.RichTextBox).Font.Style)
        Catch exc As Exception
            MsgBox(StringTable.Decode(119788), MsgBoxStyle.Exclamation, StringTable.Decode(119830))
        End Try
    End Sub

    ''' <summary>
    ''' CheckStateChanged also fires when the check is set in code, so the status strip and the log
    ''' follow every change to the menu item, not just clicks.
    ''' </summary>
    Private Sub StatusBar_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarMenuItem.CheckStateChanged

        If StatusBarMenuItem.Checked Then
            StatusStrip1.Visible = True
        Else
            StatusStrip1.Visible = False
        End If
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(119856))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(119870))
    End Sub

    ''' <summary>
    ''' Delegates to Funcs.FileManipulation with the selected tab's editor, so it affects only the
    ''' visible document.
    ''' </summary>
    Private Sub NewFileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewFileButton.Click
        Funcs.FileManipulation.NewDocument(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(119910))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(119924))
    End Sub

    ''' <summary>
    ''' Saves the selected tab's editor through Funcs.FileManipulation, and the log row is written
    ''' after the call returns.
    ''' </summary>
    Private Sub SaveFileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveFileButton.Click
        Funcs.FileManipulation.Save(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(119974))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(119988))
    End Sub

    ''' <summary>
    ''' An empty document shows a warning instead of opening the print dialog. The log row is
    ''' written in every case, including when the user cancels.
    ''' </summary>
    Private Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButton.Click

        If (CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Text = "") Then
            MsgBox(StringTable.Decode(120038), MsgBoxStyle.Exclamation, StringTable.Decode(120090))
        Else
            PrintDialog.Document = PrintDocument1
            ' StandardPrintController prints without the progress dialog that Windows Forms shows
            ' by default.
            PrintDocument1.PrintController = New Printing.StandardPrintController
            If (PrintDialog.ShowDialog() = DialogResult.OK) Then
                PrintDocument1.Print()
            End If
        End If
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120104))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120118))
    End Sub

    ''' <summary>
    ''' Builds and shows the preview through showPrintPreview, then logs the action.
    ''' </summary>
    Private Sub PrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewButton.Click
        showPrintPreview()
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120168))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120182))
    End Sub

    ''' <summary>
    ''' Shows the Find form without blocking, so the editor stays usable while it is open.
    ''' </summary>
    Private Sub FindAndReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchToolstrip.Click
        Find.Show()
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120248))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120262))
    End Sub

    ''' <summary>
    ''' Cut, Copy and Paste go through the selected editor's own clipboard methods. Cut and Copy
    ''' with an empty selection leave the clipboard unchanged.
    ''' </summary>
    Private Sub Cut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutToolstrip.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Cut()
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120330))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120344))
    End Sub

    Private Sub Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolstrip.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Copy()
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120372))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120386))
    End Sub

    Private Sub Paste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteToolstrip.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Paste()
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120416))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120430))
    End Sub

    ''' <summary>
    ''' Undo reverses the selected editor's last recorded edit. Each tab keeps its own undo history,
    ''' because each editor control has its own.
    ''' </summary>
    Private Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolstrip.Click
        CType(DisplayTabControl.SelectedTab.Controls.Item(0), RichTextBoxPrintCtrl).Undo()
        Dim lvi As System.Windows.Forms.ListViewItem
        lvi = Logger.ListView1.Items.Add(StringTable.Decode(120462))
        lvi.SubItems.Add(CType(DateTime.Now, String))
        lvi.SubItems.Add(StringTable.Decode(120476))
    End Sub

End Class

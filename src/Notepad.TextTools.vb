' Menu handlers for the Notepad form that edit the active document: they save a copy, insert text,
' set superscript or subscript, add or remove a line prefix, protect the selection, and change
' window opacity and toolbar layout. Most of them reach the editor the same way, taking the
' selected tab's first control and casting it to Tordalor.RichTextBoxPrintCtrl, so they rely on
' that tab layout. The prefix handlers move the caret with EM_LINEFROMCHAR and EM_LINEINDEX
' messages and then put it back at the line start.
Partial Public Class Notepad
    Inherits Form

    ''' <summary>
    ''' Stands for user32's LockWindowUpdate, which Mono lacks: the box's selection is hidden while
    ''' it is locked, so there is nothing more to hold back; it reports success.
    ''' </summary>
    Private Function LockWindowUpdate(ByVal hWnd As Integer) As Boolean
        Return True
    End Function

    Private Sub SaveCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveCopyMenuItem.Click
        Try
            Dim Itm As ListViewItem
            ' The first checked format item picks the saver. If none is checked, nothing is saved,
            ' but the log row below is still added.
            If RTFToolStripMenuItem.Checked = True Then
                Funcs.FileManipulation.SaveAsCopy(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl))
            ElseIf TXTToolStripMenuItem.Checked = True Then
                FuncsTXT.FileManipulation.SaveAsCopy(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl))
            ElseIf UniTXTToolStripMenuItem.Checked = True Then
                FuncsUniTXT.FileManipulation.SaveAsCopy(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl))
            End If
            ' Adds a row to Logger's list with decoded text, the current time as a string, and a
            ' second decoded column. An exception in the saver skips this and shows its message
            ' instead.
            Itm = Logger.ListView1.Items.Add(StringTable.Decode(160044))
            Itm.SubItems.Add(CStr(DateTime.Now))
            Itm.SubItems.Add(StringTable.Decode(160058))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DateTimeShort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimeShortMenuItem.Click
        ' Assigning SelectedText replaces the current selection, or inserts at the caret when
        ' nothing is selected, with the decoded text.
        CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectedText = StringTable.Decode(160106)
    End Sub
    Private Sub DateTimeShortReverse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimeShortReverseMenuItem.Click
        CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectedText = StringTable.Decode(160112)
    End Sub
    Private Sub DateTimeNormal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimeNormalMenuItem.Click
        CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectedText = StringTable.Decode(160118)
    End Sub
    Private Sub Superscript_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SuperToolStripMenuItem.Click
        ' Setting the other item's Checked in code does not raise its Click handler, so only this
        ' handler's offset takes effect.
        If SuperToolStripMenuItem.Checked = True Then
            SubToolStripMenuItem.Checked = False
            ' SelectionCharOffset is in pixels: 10 raises the selection above the baseline, and 0
            ' puts it back on the baseline.
            CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionCharOffset = 10
        Else
            CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionCharOffset = 0
        End If
    End Sub
    Private Sub Subscript_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubToolStripMenuItem.Click
        If SubToolStripMenuItem.Checked = True Then
            SuperToolStripMenuItem.Checked = False
            ' A negative offset of -10 pixels lowers the selection below the baseline.
            CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionCharOffset = -10
        Else
            CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionCharOffset = 0
        End If
    End Sub
    Private Sub InsertLinePrefix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmIndentSelectedText.Click
        Try
            ' An empty box is left alone. Any error in the block is caught and ignored without a
            ' message.
            If CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).TextLength > 0 Then
                ' Clears the selection so that wParam -1 in the next message gives the caret's
                ' line rather than the start of a range.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionLength = 0

                Dim Line_Number As Integer
                Line_Number = SendMessage(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)

                Dim Line_Start As Integer
                ' EM_LINEINDEX turns the line number into the character index of that line's first
                ' character. For example, with the caret at index 25 on a line that starts at 20,
                ' Line_Start is 20.
                Line_Start = SendMessage(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, Line_Number, 0)

                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionStart = Line_Start
                ' Inserts the decoded prefix at the line start, shifting the rest of the line
                ' right.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectedText = StringTable.Decode(160124)

                ' Puts the caret back at the line start (20 in the example), just before the
                ' inserted prefix.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionStart = Line_Start
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub RemoveLinePrefix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmOutdentSelectedText.Click
        Dim Line_Number, Line_Start As Integer
        Try
            Dim boxHandle As IntPtr
            If CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).TextLength > 0 Then
                ' Hides the selection while the line's first character is selected for testing, so
                ' the temporary highlight is not shown.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).HideSelection = True
                boxHandle = CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Handle
                LockWindowUpdate(boxHandle.ToInt32)
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionLength = 0

                Line_Number = SendMessage(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)

                Line_Start = SendMessage(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, Line_Number, 0)

                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionStart = Line_Start
                ' Selects exactly one character, the first on the caret's line, as the candidate
                ' prefix.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionLength = 1

                ' Compares that single character with the decoded text, ignoring case. Only on a
                ' match is it deleted. On no match, the line is left unchanged.
                If String.Compare(CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectedText, StringTable.Decode(160134), True) = 0 Then
                    CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectedText = ""
                End If

                ' Collapses the selection at the line start before the selection is shown again.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionLength = 0

                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).HideSelection = False

                LockWindowUpdate(0)
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).Focus()
            End If
        Catch ex As Exception
            ' On an error, the selection is collapsed and shown again, so the box is not left with
            ' its selection hidden.
            CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionLength = 0
            CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).HideSelection = False
        End Try
    End Sub
    Private Sub SelectionProtect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProtectTxtToolStripMenuItem.Click
        Try
            If ProtectTxtToolStripMenuItem.Checked = True Then
                ' Marks the current selection as protected, or unprotected when the item is
                ' unchecked. Errors, such as having no selected tab, are shown in a message box.
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionProtected = True
            Else
                CType(Me.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl).SelectionProtected = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TransparentMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TransparentToolStripMenuItem.Click
        If TransparentToolStripMenuItem.Checked = True Then
            ' An opacity of 0.8 makes the whole form 80 percent opaque, and 1 makes it fully
            ' opaque again.
            Me.Opacity = 0.8
        Else
            Me.Opacity = 1
        End If
    End Sub
    Private Sub CustomizeToolbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itmToolbarsRearrangeToolbars.Click
        ' Stores the DialogResult returned by the customize dialog in the ToolStripSetting
        ' setting.
        My.Settings.ToolStripSetting = customizeDialog.ShowDialog()
    End Sub
    Private Sub Unused_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class

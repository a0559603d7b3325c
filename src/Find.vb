''' <summary>
''' A Find and Replace dialog that hands every search and replace request to Funcs.Editing, passing
''' the first child control of the selected tab in Notepad's DisplayTabControl as the text to work
''' on. It also passes the search and replacement text boxes themselves, plus the match-case flag.
''' Typing in the search box turns the three action buttons on or off, help requests show fixed
''' popups, and loading the form relabels it from whichever Notepad language item is checked.
''' </summary>
Public Class Find
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' The search starts one position past Funcs.Editing.targetPosition. The selected tab must
        ' have at least one child control, since Item(0) is read without a check.
        Funcs.Editing.FindText(Funcs.Editing.targetPosition + 1, Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), txtFind, chkCase.Checked)
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        ' This uses the same start offset and target control as Find. The only difference is that
        ' the replacement text box is also passed on.
        Funcs.Editing.ReplaceText(Funcs.Editing.targetPosition + 1, Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), txtFind, chkCase.Checked, Me.txtReplace)
    End Sub

    Private Sub btnReplaceAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplaceAll.Click
        ' Unlike Find and Replace, no start position is passed here. Only the target control, the
        ' search box, the case flag and the replacement box go to Funcs.Editing.ReplaceAll.
        Funcs.Editing.ReplaceAll(Notepad.DisplayTabControl.SelectedTab.Controls.Item(0), txtFind, chkCase.Checked, Me.txtReplace)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing the form only dismisses the dialog and does not touch the document.
        Me.Close()
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        ' The three action buttons stay disabled whenever the search box is empty. For example,
        ' clearing "abc" back to "" turns all three off again, so these handlers never send an
        ' empty search to Funcs.Editing.
        If txtFind.Text <> "" Then
            btnFind.Enabled = True
            btnReplace.Enabled = True
            btnReplaceAll.Enabled = True
        ElseIf txtFind.Text = "" Then
            btnFind.Enabled = False
            btnReplace.Enabled = False
            btnReplaceAll.Enabled = False
        End If
    End Sub

    Private Sub chkCase_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles chkCase.HelpRequested
        ' WinForms raises HelpRequested when F1 is pressed while the control has focus. The popup
        ' is placed at the mouse position carried by the event.
        Help.ShowPopup(Me, "Check this box to find only text whose upper and lower case letters match exactly.", hlpevent.MousePos)
    End Sub
    Private Sub btnFind_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles btnFind.HelpRequested
        Help.ShowPopup(Me, "Finds the next occurrence of the text in the document.", hlpevent.MousePos)
    End Sub
    Private Sub btnCancel_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles btnCancel.HelpRequested
        Help.ShowPopup(Me, "Closes this dialog box without making any further changes.", hlpevent.MousePos)
    End Sub
    Private Sub txtReplace_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles txtReplace.HelpRequested
        Help.ShowPopup(Me, "Type the text that should take the place of the text you are searching for in the document.", hlpevent.MousePos)
    End Sub
    Private Sub btnReplaceAll_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles btnReplaceAll.HelpRequested
        Help.ShowPopup(Me, "Replaces every occurrence of the text you are searching for with the replacement text.", hlpevent.MousePos)
    End Sub
    Private Sub btnReplace_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles btnReplace.HelpRequested
        Help.ShowPopup(Me, "Replaces the next occurrence of the text you are searching for with the replacement text.", hlpevent.MousePos)
    End Sub
    Private Sub txtFind_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles txtFind.HelpRequested
        Help.ShowPopup(Me, "Type the text that you want to search for in the document.", hlpevent.MousePos)
    End Sub

    Private Sub Find_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The language items are tested in order, so the first checked one decides the labels. If
        ' none of the four is checked, the form keeps the text set in the designer.
        If Notepad.LanguageItem1.Checked = True Then
            Me.Text = "Find and Replace"
            btnCancel.Text = "Cancel"
            lblFind.Text = "Find What:"
            lblReplace.Text = "Replace With:"
            chkCase.Text = "Match Case"
            btnFind.Text = "Find"
            btnReplace.Text = "Replace"
            btnReplaceAll.Text = "Replace All"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.Text = "Baddal oo ka door"
            btnCancel.Text = "Iska daa"
            lblFind.Text = "Raadi wixii aad rabtaa:"
            lblReplace.Text = "Beddel la:"
            chkCase.Text = "Isku eg xarfo"
            btnFind.Text = "Raadi"
            btnReplace.Text = "Beddel"
            btnReplaceAll.Text = "Beddel Dhammaan"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.Text = "البحث و استبدال"
            btnCancel.Text = "إلغاء"
            lblFind.Text = "بحث عن:"
            lblReplace.Text = "استبدال مع:"
            chkCase.Text = "يساوي حالة"
            btnFind.Text = "بحث"
            btnReplace.Text = "استبدال"
            btnReplaceAll.Text = "استبدال الكل"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.Text = "Di qarinaanka"
            btnCancel.Text = "Ka noqo"
            lblFind.Text = "Aad Raadisay:"
            lblReplace.Text = "Ku camali:"
            chkCase.Text = "Waa kii"
            btnFind.Text = "Raadin"
            btnReplace.Text = "Daadaa"
            btnReplaceAll.Text = "Dadaal"
        End If
    End Sub
End Class

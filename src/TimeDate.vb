''' <summary>
''' Lets the user pick the current date and time in one of the culture's standard formats and append
''' it to the text box on the selected tab of the Notepad form. On load, the list is filled with the
''' format strings of the current time, sorted, and stripped of duplicates. The captions depend on
''' which Notepad language item is checked. Select appends the chosen entry and closes the dialog
''' only when the close box is checked. Enter and double-click go through the Select button, and the
''' SelectedIndexChanged handler keeps that button enabled only while an item is selected.
''' </summary>
Public Class TimeDate
    Private Sub Cancel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub TimeDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Rebuilds Now without its sub-second part, so every entry reflects a whole second.
            Dim current As New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            Dim formats As String()
            formats = current.GetDateTimeFormats
            lstFormats.Items.AddRange(formats)
            ' Sorting puts identical strings next to each other, which the duplicate pass below
            ' relies on, since it compares each item only with the nearest kept item after it.
            lstFormats.Sorted = True
            lstFormats.Refresh()
            Dim value As String

            Dim count As Integer = lstFormats.Items.Count
            'removing duplicate values
            If count > 1 Then
                'initialization
                value = lstFormats.Items(count - 1)

                ' Walks backward so RemoveAt(i) never shifts the indices still to be visited. For
                ' example, sorted A, B, B, C gives value = C; at i=2, B differs and becomes value;
                ' at i=1, B matches and is removed; at i=0, A is kept, leaving A, B, C.
                For i As Integer = count - 2 To 0 Step -1
                    If lstFormats.Items(i) = value Then

                        lstFormats.Items.RemoveAt(i)
                    Else

                        'string equals next string
                        value = lstFormats.Items(i)
                    End If
                Next

            End If
        Catch ex As Exception
            ' Any failure while filling the list is reported here and loading continues, so the
            ' captions below are still set.
            MsgBox("Sorry, There is an error in loading this dialog." & vbCrLf & "Details:", MsgBoxStyle.Exclamation, "Cannot load dialog!")
        End Try
        'Changing texts for different types of documents
        'Notepad
        If Notepad.LanguageItem1.Checked = True Then
            ' Only the branch for the first checked language item runs; if none is checked, the
            ' existing captions stay.
            Me.Text = "Time and Date"
            btnSelect.Text = "Select"
            btnCancel.Text = "Cancel"
            chkCloseSelect.Text = "Close after selection"
            lblFormats.Location = New System.Drawing.Point(9, 9)
            lblFormats.Text = "Available formats:"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.Text = "Date- Sum"
            btnSelect.Text = "Select"
            btnCancel.Text = "Cancel"
            chkCloseSelect.Text = "Close after selection"
            lblFormats.Location = New System.Drawing.Point(9, 9)
            lblFormats.Text = "Available formats:"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.Text = "Time - Secant"
            btnSelect.Text = "Select"
            btnCancel.Text = "Cancel"
            chkCloseSelect.Text = "Close after selection"
            lblFormats.Location = New System.Drawing.Point(9, 9)
            lblFormats.Text = "Available formats:"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.Text = "Date- Secant"
            btnSelect.Text = "Select"
            btnCancel.Text = "Cancel"
            chkCloseSelect.Text = "Close after selection"
            ' This branch alone places the label at x 258 rather than 9.
            lblFormats.Location = New System.Drawing.Point(258, 9)
            lblFormats.Text = "Available formats:"
        End If
    End Sub

    Private Sub InsertSelectedFormat(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Expects the first control on the selected tab to be the rich text box; the text is added
        ' at the end of its content, not at the caret.
        Dim oRichEditBox As RichTextBoxPrintCtrl = Notepad.DisplayTabControl.SelectedTab.Controls(0)
        oRichEditBox.AppendText(lstFormats.SelectedItem.ToString)
        If chkCloseSelect.Checked = True Then
            Me.Close()
        End If
    End Sub

    Private Sub lstFormats_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFormats.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the Select handler, so it also honours the close box.
            btnSelect.PerformClick()
        End If
    End Sub

    Private Sub lstFormats_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFormats.MouseDoubleClick
        btnSelect.PerformClick()
    End Sub
    Private Sub btnSelect_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles btnSelect.HelpRequested
        Help.ShowPopup(Me, "Help using this dialog, please see Dates and Time of the Technical Documentation.", hlpevent.MousePos)
    End Sub
    Private Sub chkCloseSelect_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles chkCloseSelect.HelpRequested
        Help.ShowPopup(Me, "Check this if you want the dialog to automatically close once item is clicked.", hlpevent.MousePos)

    End Sub

    Private Sub btnCancel_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles btnCancel.HelpRequested
        Help.ShowPopup(Me, "Revokes selection made.", hlpevent.MousePos)
    End Sub

    Private Sub lstFormats_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstFormats.HelpRequested
        Help.ShowPopup(Me, "Click any item to display a preview on the group box below. Press enter on a selected item to paste the same on the notepad.", hlpevent.MousePos)
    End Sub
    Private Sub lstFormats_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFormats.SelectedIndexChanged
        'enabling the Select button
        If lstFormats.SelectedItem = Nothing Then
            ' Keeps Select from running with no item, where SelectedItem.ToString would have
            ' nothing to read.
            btnSelect.Enabled = False
        Else
            btnSelect.Enabled = True
        End If
    End Sub

End Class

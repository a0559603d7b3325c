Partial Public Class Notepad
    Inherits Form
#Region " Variables "
    ''' <summary>
    ''' Slot 0 holds the line's first character index, slot 1 its line number and slot 2 its length.
    ''' The line handlers write all three, so the array must have at least three elements before any
    ''' of them run.
    ''' </summary>
    Private nIndexes() As Integer
    'Text of the current line
    Private strRTFOut As String
    'Edit control messages for line operations
    Private Const EM_LINEINDEX As Integer = 187
    Private Const EM_LINELENGTH As Integer = 193
    Private Const EM_LINEFROMCHAR As Integer = 201
#End Region
#Region " Line Operations "

    Private Sub DuplicateLine(ByVal e As Object, ByVal l As EventArgs)
        'Get the current line, its start and its length
        nIndexes(1) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        nIndexes(0) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, nIndexes(1), 0)
        ' EM_LINELENGTH takes a character index, not a line number, and returns the length of the
        ' line holding it without the line break. With SelectionStart this is the same line
        ' EM_LINEFROMCHAR found from -1.
        nIndexes(2) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        'Select the line
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = nIndexes(0)
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = nIndexes(2)
        'Bug in RichEdit control. Need to do it again...
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = nIndexes(0)
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = nIndexes(2)
        strRTFOut = CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText
        'Deselect the line
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0
        'Move to the end of the line
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = nIndexes(0) + nIndexes(2)
        ' The copy goes in with the Q.JohnSmithAndWife prefix in front of the saved line text.
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = Q.JohnSmithAndWife & strRTFOut
        ' Each log row has three columns: the action name, the current time, and a description.
        With Logger.LogList.Items.Add(Q.Find)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndMacbeth)
        End With
    End Sub

    Private Sub SortLines(ByVal e As Object, ByVal l As EventArgs)
        'Get the current line, its start and its length
        nIndexes(1) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        nIndexes(0) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, nIndexes(1), 0)
        nIndexes(2) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        ' Assigning Lines back rewrites the whole text of the control, so this sorts every line in
        ' the tab, not just the current one.
        Dim arr As String() = CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines
        ' This uses the default string comparer, which compares by the current culture rather than
        ' ordinally. Empty lines end up first.
        Array.Sort(arr)
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines = arr
        'Deselect the text
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0
        With Logger.LogList.Items.Add(Q.Long18AndBrandy)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandySoda)
        End With
    End Sub

    Private Sub SortLinesWithComparer(ByVal e As Object, ByVal l As EventArgs)
        'Get the current line, its start and its length
        nIndexes(1) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        nIndexes(0) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, nIndexes(1), 0)
        nIndexes(2) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        Dim arr As String() = CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines
        Dim myComparerClass As IComparer = New ComparerClass()
        ' The order comes entirely from ComparerClass.
        Array.Sort(arr, myComparerClass)
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Lines = arr
        'Deselect the text
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0

        With Logger.LogList.Items.Add(Q.Long18AndBrandyMix)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandyMixt)
        End With
    End Sub

    Private Sub SelectLine(ByVal e As Object, ByVal l As EventArgs)
        'Get the current line, its start and its length
        nIndexes(1) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEFROMCHAR, -1, 0)
        nIndexes(0) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINEINDEX, nIndexes(1), 0)
        nIndexes(2) = SendMessage(CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Handle, EM_LINELENGTH, CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart, 0)
        'Select the line
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionStart = nIndexes(0)
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = nIndexes(2)
        With Logger.LogList.Items.Add(Q.Text152508)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Text152522)
        End With
    End Sub
#End Region
    Private Sub EraseSelectedText(ByVal e As Object, ByVal l As EventArgs)
        CType(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = ""
    End Sub
    Private Sub ShowLineNumbersToolStripMenuItem_Click(ByVal e As Object, ByVal l As EventArgs)
        If ShowLineNumbersToolStripMenuItem.Checked = True Then
            DirectCast(LineNumbers, Control).Visible = True
        Else
            DirectCast(LineNumbers, Control).Visible = False
        End If
        With Logger.LogList.Items.Add(Q.LongExpectation18)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandyMixture)
        End With
    End Sub
    Private Sub Ruler_HooverValue(ByVal sender As Object, ByVal e As Lyquidity.UtilityLibrary.Controls.RulerControl.HooverValueEventArgs)
        ' "F2" gives two decimals in the current culture, e.g. 3.14159 becomes "3.14".
        lblPosition.Text = Q.Long18AndBrandyMixtureOfMagic & e.Value.ToString("F2")
    End Sub
    Private Sub ToolStripMenuItem_Click(ByVal e As Object, ByVal l As EventArgs)
        If ShowRulersToolStripMenuItem.Checked = True Then
            HorizontalRuler.Visible = True
            VerticalRuler.Visible = True
        Else
            HorizontalRuler.Visible = False
            VerticalRuler.Visible = False
        End If
        With Logger.LogList.Items.Add(Q.Long18AndBrandyMixtureE)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Long18AndBrandyMixtureEc)
        End With
    End Sub
    Private Sub ToolStripMenuItem_Click_1(ByVal e As Object, ByVal l As EventArgs)
        If ShowRulersToolStripMenuItem1.Checked = True Then
            RulerControl1.Visible = True
            lblPosition.Visible = True
        Else
            RulerControl1.Visible = False
            lblPosition.Visible = False
        End If
        With Logger.LogList.Items.Add(Q.Id197233)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219210)
        End With
    End Sub
    Private Sub ToolStripMenuItem_Click_2(ByVal e As Object, ByVal l As EventArgs)
        If VerticalNumbersOfLinesToolStripMenuItem.Checked = True Then
            LineNumbers.VerticalNumbers = True
        Else
            LineNumbers.VerticalNumbers = False
        End If
        With Logger.LogList.Items.Add(Q.Enough219219)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219255)
        End With
    End Sub
    Private Sub ToolStripMenuItem_Click_3(ByVal e As Object, ByVal l As EventArgs)
        RulerPreferences.ShowDialog()
        With Logger.LogList.Items.Add(Q.Enough219259)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219267)
        End With
    End Sub
    Private Sub ToolStripMenuItem_Click_4(ByVal e As Object, ByVal l As EventArgs)
        TabsAppearance.ShowDialog()
        With Logger.LogList.Items.Add(Q.Enough219273)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219295)
        End With
    End Sub
    Private Sub ExpertSettingsToolStripMenuItem_Click(ByVal e As Object, ByVal l As EventArgs)
        AppSetts.ShowDialog()
        With Logger.LogList.Items.Add(Q.Enough219301)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219311)
        End With
    End Sub
    Private Sub MenuItem44_Click(ByVal e As Object, ByVal l As EventArgs)
        ' Clipboard.SetText throws on an empty string, so the selected tab needs a non-empty title
        ' here.
        My.Computer.Clipboard.SetText(rtb.SelectedTab.Text)
        With Logger.LogList.Items.Add(Q.Enough219316)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Enough219340)
        End With
    End Sub
    Private Sub CopyFindText_Click(ByVal e As Object, ByVal l As EventArgs)
        Try
            ' An empty find box makes SetText throw, which lands in the handler below.
            My.Computer.Clipboard.SetText(FIN.txtFind.Text)
            With Logger.LogList.Items.Add(Q.Enough219345)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Enough219356)
            End With
        Catch ex As Exception
            MsgBox(Q.Corn77Of, MsgBoxStyle.Exclamation, Q.ThereIsAProblemWith)
            With Logger.LogList.Items.Add(Q.Enough219387)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Enough219394)
            End With
        End Try
    End Sub
    Private Sub CopyReplaceText_Click(ByVal e As Object, ByVal l As EventArgs)
        Try
            My.Computer.Clipboard.SetText(FIN.txtReplace.Text)
            With Logger.LogList.Items.Add(Q.Expression219397)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Expression219420)
            End With
        Catch ex As Exception
            MsgBox(Q.Expression219424, MsgBoxStyle.Exclamation, Q.Expression219488)
            With Logger.LogList.Items.Add(Q.Expression219504)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Expression219512)
            End With
        End Try
    End Sub
    Private Sub TextDictionaryOption_Click(ByVal e As Object, ByVal l As EventArgs)
        ' Clearing the other two options keeps exactly one spell mode checked.
        DefaultSpellOption.Checked = False
        TextDictionaryOption.Checked = True
        NetSpellOption.Checked = False
        SpellCheckToolStripMenuItem.Enabled = False
        CustomDictToolStripMenuItem.Enabled = False
        SpellCheckAsYouTypeToolStripMenuItem.Enabled = False
        SpellCheckWordsToolStripMenuItem.Enabled = False
        IgnoreUppercaseWordToolStripMenuItem.Enabled = False
        SuggestWordsinMainDictionariesToolStripMenuItem.Enabled = False
        AllowMixedCaseWordsToolStripMenuItem.Enabled = False
        SuggestPhoneticallyToolStripMenuItem.Enabled = False
        IgnoreWordsWithDigitsToolStripMenuItem.Enabled = False
        IgnoreHtmlToolStripMenuItem.Enabled = False
        ' This only affects the tab that is selected now; other tabs keep their DetectUrls
        ' setting.
        DirectCast(rtb.SelectedTab.Controls(0), RichTextBoxPrintCtrl).DetectUrls = False
        With Logger.LogList.Items.Add(Q.Expression219629)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Expression219641)
        End With
    End Sub
    Private Sub OpenWebsite_Click(ByVal e As Object, ByVal l As EventArgs)
        Try
            ' Process.Start throws if no program is registered for the target, so the failure goes
            ' to the message box instead of crashing the form.
            System.Diagnostics.Process.Start(Q.ApplicationData219404)
            With Logger.LogList.Items.Add(Q.Expression219740)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Expression219750)
            End With
        Catch ex As Exception
            MsgBox(Q.Expression219790, MsgBoxStyle.Exclamation, Q.Ready219846)
            With Logger.LogList.Items.Add(Q.Ready219866)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Ready219876)
            End With
        End Try
    End Sub
    Private Sub OpenHelpProject_Click(ByVal e As Object, ByVal l As EventArgs)
        Try
            System.Diagnostics.Process.Start(Q.HelpProject219932)
            With Logger.LogList.Items.Add(Q.Ready219954)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Ready219970)
            End With
        Catch ex As Exception
            MsgBox(Q.Ready219998, MsgBoxStyle.Exclamation, Q.UnsupportedWithin220056)
            With Logger.LogList.Items.Add(Q.Ready220088)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.UnsupportedWithin220098)
            End With
        End Try
    End Sub
    Private Sub OpenWebLink_Click(ByVal e As Object, ByVal l As EventArgs)
        Try
            System.Diagnostics.Process.Start(Q.Lka229CP)
            With Logger.LogList.Items.Add(Q.Method219202KKInve)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Method219202KKInven)
            End With
        Catch ex As Exception
            MsgBox(Q.Ready220154, MsgBoxStyle.Exclamation, Q.Ready220208)
            With Logger.LogList.Items.Add(Q.Ready220224)
                .SubItems.Add(Date.Now)
                .SubItems.Add(Q.Ready220234)
            End With
        End Try
    End Sub
    Private Sub RichText_LinkClicked(ByVal e As Object, ByVal l As LinkClickedEventArgs)
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(l.LinkText, UriKind.Absolute, target) Then
            If l.LinkText Is Nothing OrElse Not l.LinkText.StartsWith("www.", StringComparison.OrdinalIgnoreCase) OrElse
               Not Uri.TryCreate("http://" & l.LinkText, UriKind.Absolute, target) Then
                Return
            End If
        End If
        If IsWebLink(target) Then
            System.Diagnostics.Process.Start(target.AbsoluteUri)
        End If
    End Sub
    Private Shared Function IsWebLink(ByVal target As Uri) As Boolean
        ' Uri.Scheme is always lower case, so comparing against the constants is enough. Schemes
        ' outside these four, such as file, are never opened.
        Return target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps OrElse
               target.Scheme = Uri.UriSchemeFtp OrElse target.Scheme = Uri.UriSchemeMailto
    End Function
    Private Sub RepasteText_Click(ByVal e As Object, ByVal l As EventArgs)
        For Each ctl As Object In rtb.SelectedTab.Controls
            If TypeOf ctl Is RichTextBoxPrintCtrl Then
                ' Copy puts only the current selection on the clipboard; with nothing selected the
                ' clipboard keeps what it held. Clear then empties the whole control, not just the
                ' selection.
                ctl.Copy()
                ctl.Paste()
                ctl.Clear()
            End If
        Next
        ' The second paste runs after this click, so whatever the clipboard holds at that point is
        ' what comes back into the tab.
        WordPress.PerformClick()
        For Each ctl2 As Object In rtb.SelectedTab.Controls
            If TypeOf ctl2 Is RichTextBoxPrintCtrl Then
                ctl2.Paste()
            End If
        Next
        With Logger.LogList.Items.Add(Q.Ready220238)
            .SubItems.Add(Date.Now)
            .SubItems.Add(Q.Ready220302)
        End With
    End Sub
#Region " Drop image in RichTextBox "
    Private Sub DropImage(ByVal sender As Object, ByVal e As EventArgs)
        ' A dropped image goes through the same path as the image menu command.
        ImgToolStripMenuItem.PerformClick()
    End Sub
    Private Sub RichText_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        ' Only file drops are accepted; text or other data gets no drop effect, so the cursor
        ' shows the drop as refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
#End Region
End Class

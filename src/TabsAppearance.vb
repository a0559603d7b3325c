''' <summary>
''' Lets the user choose how the main Notepad form shows its file tabs and its toolbar items. Each
''' style is applied to Notepad as soon as its radio button changes and is also written into
''' My.Settings in memory. Apply writes those settings to storage and then disables itself until the
''' next change; Done closes the form without saving. On load, the stored flags are copied into the
''' radio buttons, which reapplies the stored styles through the same handlers, and the captions are
''' then set to match the language chosen in Notepad's menu.
''' </summary>
Public Class TabsAppearance
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' Save stores every user setting at once, including the flags written by the
            ' CheckedChanged handlers below, not only those changed since the last Apply.
            My.Settings.Save()
            ' Disabling only after a successful save means a failed save leaves Apply enabled, so
            ' the user can try again.
            btnApply.Enabled = False
        Catch ex As Exception
            ' The error is reported but not rethrown, so the form stays open and the styles
            ' already applied to Notepad remain.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Closing does not undo anything. Styles already pushed to Notepad stay for this session
        ' even if Apply was never pressed.
        Me.Close()
    End Sub

    Private Sub rdBtnNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnNormal.CheckedChanged
        ' CheckedChanged fires when a button is checked and also when it is unchecked, so any
        ' switch between tab styles enables Apply.
        btnApply.Enabled = True
        Notepad.DisplayTabControl.Appearance = TabAppearance.Normal
        ' The flag stores this button's own Checked value, so it turns False when another tab
        ' style is picked. Taken together, the TAnormal, TAbuttons and TAflatbuttons flags record
        ' which style is selected.
        My.Settings.TAnormal = rdBtnNormal.Checked
    End Sub

    Private Sub rdBtnButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnButtons.CheckedChanged
        btnApply.Enabled = True
        Notepad.DisplayTabControl.Appearance = TabAppearance.Buttons
        ' Same pattern as the Normal handler. TAbuttons becomes True when this button is checked
        ' and False when it is unchecked.
        My.Settings.TAbuttons = rdBtnButtons.Checked
    End Sub

    Private Sub rdBtnFlatButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnFlatButtons.CheckedChanged
        btnApply.Enabled = True
        Notepad.DisplayTabControl.Appearance = TabAppearance.FlatButtons
        ' Same pattern for the flat-buttons style, kept in TAflatbuttons.
        My.Settings.TAflatbuttons = rdBtnFlatButtons.Checked
    End Sub

    Private Sub TabsAppearance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning Checked raises CheckedChanged only when the value actually changes. In that
        ' case the handler pushes the stored style to Notepad and writes the same flag back to
        ' settings.
        rdBtnNormal.Checked = My.Settings.TAnormal
        rdBtnButtons.Checked = My.Settings.TAbuttons
        rdBtnFlatButtons.Checked = My.Settings.TAflatbuttons
        ' The toolbar pair is restored the same way. A change fires the matching handler, which
        ' sets every listed toolbar item to Image or Text.
        rdBtnText.Checked = My.Settings.TBtext
        rdBtnImage.Checked = My.Settings.TBimage
        ' Those handlers enable Apply; nothing has been changed yet.
        btnApply.Enabled = False

        ' Only the first checked language item in the order 1 to 4 is used. If none of them is
        ' checked, the captions keep the values set in the designer.
        If Notepad.LanguageItem1.Checked = True Then
            Me.grpTabs.Text = "Tabs advancement"
            Me.grpToolbar.Text = "Toolbox options"
            Me.Text = "File tabs appearance"
            Me.btnApply.Text = "Apply"
            Me.btnDone.Text = "Done"
            Me.rdBtnImage.Text = "Image"
            Me.rdBtnText.Text = "Text"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.grpTabs.Text = "Αvancement"
            Me.grpToolbar.Text = "Επιλογές εργαλειοθήκης"
            Me.Text = "Εμφάνιση καρτελών αρχείων"
            Me.btnApply.Text = "Εφαρμογή"
            Me.btnDone.Text = "Ολοκλήρωση"
            Me.rdBtnImage.Text = "Εικόνα"
            Me.rdBtnText.Text = "Κείμενο"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.grpTabs.Text = "Αvancement"
            Me.grpToolbar.Text = "Optionen der Symbolleisten"
            Me.Text = "Tabs Anzeigen"
            Me.btnApply.Text = "Anwenden"
            Me.btnDone.Text = "Sich beeilen"
            Me.rdBtnImage.Text = "Imagem"
            Me.rdBtnText.Text = "Text"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.grpTabs.Text = "Pokroky"
            Me.grpToolbar.Text = "Možnosti panela s nástrojmi"
            Me.Text = "Zobrazení súborov na záložke"
            Me.btnApply.Text = "Použiť"
            Me.btnDone.Text = "Urob sa"
            Me.rdBtnImage.Text = "Obrázok"
            Me.rdBtnText.Text = "Text"
        End If


    End Sub

    ''' <summary>
    ''' This list of toolbar items must match the one in rdBtnText_CheckedChanged, or an item
    ''' keeps its old display style after switching.
    ''' </summary>
    Private Sub rdBtnImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnImage.CheckedChanged
        ' Apply is enabled on uncheck as well as check, so switching between Image and Text always
        ' marks the form as changed.
        btnApply.Enabled = True
        ' Each item on Notepad is set one by one. Any toolbar item not named here keeps whatever
        ' display style it already had.
        Notepad.NewFileButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iOpen.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.SaveFileButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.UndoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.RedoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.CutToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.CopyToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.PasteToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.BoldB.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.ItalicB.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.UnderlineB.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iLargerFont.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iSmallerFont.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iString.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iColor.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iQuoteImagesIcon.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iNumber.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.iSpecialCharacter.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.WordCountToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.AlignLeftButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.AlignCenterButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.AlignRightButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.UndoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.CopyToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.PasteToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.RedoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.FindToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.AlignLeftButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        Notepad.SearchToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Image
        ' Like the tab flags, TBimage stores this button's own Checked state. Together with TBtext
        ' it records the toolbar mode that Load restores.
        My.Settings.TBimage = rdBtnImage.Checked
    End Sub

    ''' <summary>
    ''' Sets the same toolbar items as rdBtnImage_CheckedChanged; keep the two lists in step.
    ''' </summary>
    Private Sub rdBtnText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnText.CheckedChanged
        ' Runs both when Text is chosen and when it is unchecked because Image was chosen, so the
        ' most recent handler call decides each item's style.
        btnApply.Enabled = True
        Notepad.NewFileButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iOpen.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.SaveFileButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.UndoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.RedoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.CutToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.CopyToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.PasteToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.BoldB.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.ItalicB.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.UnderlineB.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iLargerFont.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iSmallerFont.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iString.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iColor.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iQuoteImagesIcon.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iNumber.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.iSpecialCharacter.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.WordCountToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.AlignLeftButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.AlignCenterButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.AlignRightButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.UndoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.CopyToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.PasteToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.RedoToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.FindToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.AlignLeftButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Notepad.SearchToolstrip.DisplayStyle = ToolStripItemDisplayStyle.Text
        ' TBtext is True only while Text is the selected option. It is written to storage only
        ' when Apply calls Save.
        My.Settings.TBtext = rdBtnText.Checked
    End Sub


End Class

Public Class TabsAppearance
    ''' <summary>
    ''' Writes the in-memory settings to disk; the radio handlers have already changed them.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            My.Settings.Save()
            ' Apply stays enabled if saving throws, so the user can try again after the message.
            Button1.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing saves nothing itself; the looks already applied to the main window stay.
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so each handler runs for the button losing
    ''' the check as well as the one gaining it.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Button1.Enabled = True
        Notepad.DisplayTabControl.Appearance = TabAppearance.Normal
        ' Storing Checked rather than True means an uncheck writes False, so only the selected
        ' style's flag stays set.
        My.Settings.TAnormal = RadioButton1.Checked
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Button1.Enabled = True
        Notepad.DisplayTabControl.Appearance = TabAppearance.Buttons
        My.Settings.TAbuttons = RadioButton2.Checked
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Button1.Enabled = True
        Notepad.DisplayTabControl.Appearance = TabAppearance.FlatButtons
        My.Settings.TAflatbuttons = RadioButton3.Checked
    End Sub

    Private Sub TabsAppearance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning Checked raises CheckedChanged whenever the value differs, so loading reruns
        ' the handlers below and applies the stored look to the main window.
        RadioButton1.Checked = My.Settings.TAnormal
        RadioButton2.Checked = My.Settings.TAbuttons
        RadioButton3.Checked = My.Settings.TAflatbuttons
        RadioButton5.Checked = My.Settings.TBtext
        RadioButton6.Checked = My.Settings.TBimage
        ' Those handlers enable Apply; nothing has been changed yet.
        Button1.Enabled = False

        ' Only the first checked language applies; if none is checked, the designer texts stay.
        If Notepad.LanguageItem1.Checked = True Then
            Me.GroupBox1.Text = "Tabs advancement"
            Me.GroupBox2.Text = "Toolbox options"
            Me.Text = "File tabs appearance"
            Me.Button1.Text = "Apply"
            Me.Button2.Text = "Done"
            Me.RadioButton6.Text = "Image"
            Me.RadioButton5.Text = "Text"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.GroupBox1.Text = "Αvancement"
            Me.GroupBox2.Text = "Επιλογές εργαλειοθήκης"
            Me.Text = "Εμφάνιση καρτελών αρχείων"
            Me.Button1.Text = "Εφαρμογή"
            Me.Button2.Text = "Ολοκλήρωση"
            Me.RadioButton6.Text = "Εικόνα"
            Me.RadioButton5.Text = "Κείμενο"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.GroupBox1.Text = "Αvancement"
            Me.GroupBox2.Text = "Optionen der Symbolleisten"
            Me.Text = "Tabs Anzeigen"
            Me.Button1.Text = "Anwenden"
            Me.Button2.Text = "Sich beeilen"
            Me.RadioButton6.Text = "Imagem"
            Me.RadioButton5.Text = "Text"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.GroupBox1.Text = "Pokroky"
            Me.GroupBox2.Text = "Možnosti panela s nástrojmi"
            Me.Text = "Zobrazení súborov na záložke"
            Me.Button1.Text = "Použiť"
            Me.Button2.Text = "Urob sa"
            Me.RadioButton6.Text = "Obrázok"
            Me.RadioButton5.Text = "Text"
        End If


    End Sub

    ''' <summary>
    ''' This list of toolbar items must match the one in RadioButton5_CheckedChanged, or an item
    ''' keeps its old display style after switching.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        Button1.Enabled = True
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
        ' Stored as Checked, so the uncheck when Text is picked writes False here.
        My.Settings.TBimage = RadioButton6.Checked
    End Sub

    ''' <summary>
    ''' Sets the same toolbar items as RadioButton6_CheckedChanged; keep the two lists in step.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Button1.Enabled = True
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
        ' Stored as Checked, so the uncheck when Image is picked writes False here.
        My.Settings.TBtext = RadioButton5.Checked
    End Sub


End Class

Imports App = Tordalor.My

' Notepad.LanguageItem2.vb / Notepad.LanguageItems.vb: the Language menu's items pick the window's language.
<Collection("Program")>
Public Class LanguageTests

    ''' <summary>Chooses the item as a user does: only it is left ticked, one log row is written, the captions are blanked where the item sets them.</summary>
    Private Shared Sub Choose(ByVal item As ToolStripMenuItem, Optional ByVal relabels As Boolean = True)
        Dim n = App.Forms.Notepad
        n.creatorToolStripMenuItem.Text = "Creator"
        Dim rows = App.Forms.Logger.ListView1.Items.Count
        item.PerformClick()
        For Each i As ToolStripMenuItem In n.menuLanguage.DropDownItems
            Assert.Equal(i Is item, i.Checked)
        Next
        Assert.Equal(rows + 1, App.Forms.Logger.ListView1.Items.Count)
        Assert.Equal(If(relabels, "", "Creator"), n.creatorToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub Item2IsChosenAlone()
        Choose(App.Forms.Notepad.LanguageItem4)
        Choose(App.Forms.Notepad.LanguageItem2)
    End Sub

    <Fact>
    Public Sub Item4IsChosenAlone()
        Choose(App.Forms.Notepad.LanguageItem2)
        Choose(App.Forms.Notepad.LanguageItem4)
    End Sub

    <Fact>
    Public Sub Items1And3AreChosenAloneAndKeepTheCaptions()
        Choose(App.Forms.Notepad.LanguageItem4)
        Choose(App.Forms.Notepad.LanguageItem3, False)
        Choose(App.Forms.Notepad.LanguageItem1, False)
    End Sub

End Class

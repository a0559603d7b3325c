Imports App = Tordalor.My

' Notepad.7.vb / Notepad.8.vb: the Language menu's items 2 and 4 pick the window's language.
<Collection("Program")>
Public Class LanguageTests

    ''' <summary>Chooses the item as a user does: only it is left ticked, one log row is written, the captions are blanked.</summary>
    Private Shared Sub Choose(ByVal item As ToolStripMenuItem)
        Dim n = App.Forms.Notepad
        n.creatorToolStripMenuItem.Text = "Creator"
        Dim rows = App.Forms.Logger.ListView1.Items.Count
        item.PerformClick()
        For Each i As ToolStripMenuItem In n.menuLanguage.DropDownItems
            Assert.Equal(i Is item, i.Checked)
        Next
        Assert.Equal(rows + 1, App.Forms.Logger.ListView1.Items.Count)
        Assert.Equal("", n.creatorToolStripMenuItem.Text)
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

End Class

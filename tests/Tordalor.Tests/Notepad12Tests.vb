Imports System.IO
Imports App = Tordalor.My

' The jobs of Notepad.TextTools.vb, each used from its control in the main window.
<Collection("Program")>
Public Class Notepad12Tests

    Private Shared ReadOnly Property Window As Tordalor.Notepad
        Get
            Return App.Forms.Notepad
        End Get
    End Property

    ''' <summary>The selected tab's editor, holding the given text, the caret at the given place.</summary>
    Private Shared Function Editor(ByVal text As String, Optional ByVal caret As Integer = 0) As Tordalor.RichTextBoxPrintCtrl
        Dim box = CType(Window.DisplayTabControl.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        box.Text = text
        box.Select(caret, 0)
        Return box
    End Function

    ''' <summary>Opens the toolbar customiser from its menu item and runs the steps on it once it shows.</summary>
    Private Shared Sub Customize(ByVal steps As Action(Of Tordalor.CustomizeDialog))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.OfType(Of Tordalor.CustomizeDialog)().FirstOrDefault()
                               If f Is Nothing OrElse Not f.Visible Then Return
                               t.Stop()
                               steps(f)
                           End Sub
        t.Start()
        Window.itmToolbarsRearrangeToolbars.PerformClick()
    End Sub

    ''' <summary>Selects the entry and presses the button.</summary>
    Private Shared Sub Press(ByVal item As ListViewItem, ByVal button As Button)
        item.Selected = True
        button.PerformClick()
    End Sub

    ''' <summary>The toolbar's shown items in order, a separator as "separator".</summary>
    Private Shared Function Shown() As String()
        Return Window.ToolbarDocumentsVertical.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available).Select(Function(i) If(TypeOf i Is ToolStripSeparator, "separator", i.Name)).ToArray()
    End Function

    ' The plain-text copy's dialog gets a hidden filter, which the dialog refuses: it ends at its error box.
    <Fact>
    Public Sub SaveACopyWritesTheCheckedFormat()
        Editor("copy text")
        Dim title = Window.DisplayTabControl.SelectedTab.Text
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")
        Try
            Dialogs.Expect(DialogResult.OK, file)
            Window.SaveCopyMenuItem.PerformClick()
            Assert.StartsWith("{\rtf", IO.File.ReadAllText(file))
            Dim rows = App.Forms.Logger.ListView1.Items
            Assert.Equal("160044", rows(rows.Count - 1).Text)
            Window.TXTToolStripMenuItem.PerformClick()
            Dialogs.Expect(DialogResult.OK)
            Window.SaveCopyMenuItem.PerformClick()
            Assert.Equal({"Save a Copy", "19372"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
            Window.RTFToolStripMenuItem.PerformClick()
            Window.DisplayTabControl.SelectedTab.Text = title
        End Try
    End Sub

    <Fact>
    Public Sub ShortDateItemsInsertTheirHiddenTexts()
        Dim box = Editor("")
        Window.DateTimeShortMenuItem.PerformClick()
        Window.DateTimeShortReverseMenuItem.PerformClick()
        Window.DateTimeNormalMenuItem.PerformClick()
        Assert.Equal("160106160112160118", box.Text)
    End Sub

    ' Mono's RichTextBox reads SelectionCharOffset back as 0: the marks the handlers keep are tested.
    <Fact>
    Public Sub SuperscriptClearsTheSubscriptMark()
        Editor("text").SelectAll()
        Window.SubToolStripMenuItem.Checked = True
        Window.SuperToolStripMenuItem.PerformClick()
        Assert.True(Window.SuperToolStripMenuItem.Checked)
        Assert.False(Window.SubToolStripMenuItem.Checked)
        Window.SuperToolStripMenuItem.PerformClick()
        Assert.False(Window.SuperToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub SubscriptClearsTheSuperscriptMark()
        Editor("text").SelectAll()
        Window.SuperToolStripMenuItem.Checked = True
        Window.SubToolStripMenuItem.PerformClick()
        Assert.True(Window.SubToolStripMenuItem.Checked)
        Assert.False(Window.SuperToolStripMenuItem.Checked)
        Window.SubToolStripMenuItem.PerformClick()
        Assert.False(Window.SubToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub InsertPrefixPutsItAtTheCaretLineStart()
        Dim box = Editor("one" & vbLf & "two", 6)
        Window.itmIndentSelectedText.PerformClick()
        Assert.Equal("one" & vbLf & "160124two", box.Text)
        Assert.Equal(4, box.SelectionStart)
    End Sub

    ' The prefix it removes is a hidden text of more than one character, never equal to the one taken.
    <Fact>
    Public Sub RemovePrefixLooksAtTheCaretLineStart()
        Dim box = Editor("one" & vbLf & "two", 6)
        Window.itmOutdentSelectedText.PerformClick()
        Assert.Equal("one" & vbLf & "two", box.Text)
        Assert.Equal(4, box.SelectionStart)
        Assert.Equal(0, box.SelectionLength)
        Assert.False(box.HideSelection)
    End Sub

    ' Mono's RichTextBox reads SelectionProtected back as False: the item's mark that the handler follows is tested.
    <Fact>
    Public Sub ProtectIsACheckItem()
        Editor("text").SelectAll()
        Window.ProtectTxtToolStripMenuItem.PerformClick()
        Assert.True(Window.ProtectTxtToolStripMenuItem.Checked)
        Window.ProtectTxtToolStripMenuItem.PerformClick()
        Assert.False(Window.ProtectTxtToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub TransparentTogglesTheOpacity()
        Window.TransparentToolStripMenuItem.PerformClick()
        Assert.Equal(0.8, Window.Opacity, 2)
        Window.TransparentToolStripMenuItem.PerformClick()
        Assert.Equal(1.0, Window.Opacity)
    End Sub

    ' The default layout is a hidden key that names no button: reset hides them all.
    <Fact>
    Public Sub CustomizeRearrangesTheToolbarAndKeepsTheLayout()
        Try
            Customize(Sub(f)
                          Dialogs.Expect(DialogResult.Yes)
                          f.ResetButton.PerformClick()
                      End Sub)
            Assert.Empty(Shown())
            Customize(Sub(f)
                          For Each name In {"toolsbuttonSaveSchema", "toolsbuttonRichText", "toolsbuttonNewSchema"}
                              Press(f.AvailableListView.Items(name), f.AddButton)
                          Next
                          Press(f.AvailableListView.Items(0), f.AddButton)
                          Press(f.CurrentListView.Items(3), f.MoveUpButton)
                          Press(f.CurrentListView.Items("toolsbuttonRichText"), f.RemoveButton)
                          f.OKButton.PerformClick()
                      End Sub)
            Dim layout = {"toolsbuttonSaveSchema", "separator", "toolsbuttonNewSchema"}
            Assert.Equal(layout, Shown())
            Assert.Equal("|" & String.Join("|", layout), App.Settings.ToolStripSetting)
            Customize(Sub(f)
                          Press(f.CurrentListView.Items(0), f.RemoveButton)
                          f.CancelButton.PerformClick()
                      End Sub)
            Assert.Equal(layout, Shown())
            Assert.Equal("|" & String.Join("|", layout), App.Settings.ToolStripSetting)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

End Class

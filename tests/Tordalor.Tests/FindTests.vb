Imports App = Tordalor.My

''' <summary>
''' Sharing the "Program" collection with DocumentsTests makes xUnit run these tests one at a time,
''' not in parallel; they all use the one Notepad and Find forms.
''' </summary>
<Collection("Program")>
Public Class FindTests

    ''' <summary>Puts the text into the selected tab's editor (adding a tab if there is none) and opens Find on it.</summary>
    Private Shared Function Open(ByVal text As String, ByVal find As String, ByVal matchCase As Boolean, Optional ByVal replace As String = "") As Tordalor.RichTextBoxPrintCtrl
        Dim tabs = App.Forms.Notepad.DisplayTabControl
        App.Forms.Notepad.Show()
        If tabs.TabCount = 0 Then
            tabs.TabPages.Add(New TabPage)
            tabs.TabPages(0).Controls.Add(New Tordalor.RichTextBoxPrintCtrl)
        End If
        Dim editor = CType(tabs.SelectedTab.Controls(0), Tordalor.RichTextBoxPrintCtrl)
        editor.Text = text
        ' This is reset so each Open starts a new search; the first FindNext in every test expects
        ' the first match in the text.
        Tordalor.Funcs.Editing.targetPosition = -1
        With App.Forms.Find
            .Show()
            .txtFind.Text = find
            .txtReplace.Text = replace
            .chkCase.Checked = matchCase
        End With
        Return editor
    End Function

    Private Shared Function FindNext(ByVal editor As RichTextBox) As Integer
        App.Forms.Find.btnFind.PerformClick()
        ' Every match in these tests is three characters long, so any other selection length means
        ' there was no match or the wrong one.
        Assert.Equal(3, editor.SelectionLength)
        Return editor.SelectionStart
    End Function

    <Fact>
    Public Sub FindWalksThroughTheMatches()
        Dim editor = Open("Cat cat CAT cat", "cat", False)
        ' Ignoring case finds all four words. The second Open reuses the same editor, and matching
        ' case then finds only the lowercase ones at 4 and 12.
        Assert.Equal(New Integer() {0, 4, 8, 12}, {FindNext(editor), FindNext(editor), FindNext(editor), FindNext(editor)})
        Assert.False(editor.HideSelection)
        Open("Cat cat CAT cat", "cat", True)
        Assert.Equal(New Integer() {4, 12}, {FindNext(editor), FindNext(editor)})
    End Sub

    <Fact>
    Public Sub FindSaysWhenThereIsNoMatch()
        Dim editor = Open("cat cat", "dog", False)
        Try
            Dialogs.Expect(DialogResult.OK)
            App.Forms.Find.btnFind.PerformClick()
            ' Seen holds exactly one caption: the no-match box, and nothing else.
            Assert.Equal({"Find and Replace"}, Dialogs.Seen)
            Assert.Equal(0, editor.SelectionLength)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub FindStartsAgainAtTheTopAfterTheLastMatch()
        Dim editor = Open("cat cat", "cat", False)
        Try
            FindNext(editor)
            FindNext(editor)
            ' After the last match, one more Find shows a single box. The next Find then starts
            ' again from the top, at 0.
            Dialogs.Expect(DialogResult.OK)
            App.Forms.Find.btnFind.PerformClick()
            Assert.Equal(1, Dialogs.Seen.Count)
            Assert.Equal(0, FindNext(editor))
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub ReplaceChangesOneMatchAndMovesOn()
        Dim editor = Open("cat cat cat", "cat", False, "dog")
        App.Forms.Find.btnReplace.PerformClick()
        Assert.Equal("dog cat cat", editor.Text)
        ' Replace changes the selected match and is expected to move the selection to the next
        ' match, at 4.
        Assert.Equal(4, editor.SelectionStart)
        App.Forms.Find.btnReplace.PerformClick()
        Assert.Equal("dog dog cat", editor.Text)
    End Sub

    <Fact>
    Public Sub ReplaceAllChangesEveryMatch()
        Dim editor = Open("cat Cat cat", "cat", True, "cats")
        App.Forms.Find.btnReplaceAll.PerformClick()
        ' With case matched, "Cat" stays. The longer replacement shifts the later match, and it is
        ' still replaced.
        Assert.Equal("cats Cat cats", editor.Text)
    End Sub

End Class

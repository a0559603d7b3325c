' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: the set of bookmarked lines of one editor (zero-based line numbers).
Namespace FastColoredTextBoxNS

    Public Class Bookmarks
        Friend ReadOnly Lines As New SortedSet(Of Integer)

        Public Sub Add(lineIndex As Integer)
            Lines.Add(lineIndex)
        End Sub

        Public Sub Remove(lineIndex As Integer)
            Lines.Remove(lineIndex)
        End Sub
    End Class

End Namespace

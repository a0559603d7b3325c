' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: the set of bookmarked lines of one editor (zero-based line numbers), each shown in colour.
Namespace FastColoredTextBoxNS

    Public Class Bookmarks
        Friend ReadOnly Lines As New SortedSet(Of Integer)
        Private ReadOnly tb As FastColoredTextBox

        Friend Sub New(tb As FastColoredTextBox)
            Me.tb = tb
        End Sub

        ''' <summary>The line's text turns blue (Mono's RichTextBox draws no SelectionBackColor).</summary>
        Public Sub Add(lineIndex As Integer)
            Lines.Add(lineIndex)
            tb.ColorLine(lineIndex, Color.Blue)
        End Sub

        Public Sub Remove(lineIndex As Integer)
            Lines.Remove(lineIndex)
            tb.ColorLine(lineIndex, tb.ForeColor)
        End Sub

        Public Sub Clear()
            For Each lineIndex As Integer In Lines.ToArray()
                Remove(lineIndex)
            Next
        End Sub
    End Class

End Namespace

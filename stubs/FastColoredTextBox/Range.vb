' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: Place (a line and a column) and Range, a live view of the editor's selection.
Namespace FastColoredTextBoxNS

    ''' <summary>A position in the text: zero-based line and column.</summary>
    Public Structure Place
        Friend iChar As Integer
        Public iLine As Integer

        Friend Sub New(iChar As Integer, iLine As Integer)
            Me.iChar = iChar
            Me.iLine = iLine
        End Sub
    End Structure

    ''' <summary>The editor's selection: reading and writing it reads and moves the editor's selection.</summary>
    Public Class Range
        Private ReadOnly tb As FastColoredTextBox

        Friend Sub New(tb As FastColoredTextBox)
            Me.tb = tb
        End Sub

        ''' <summary>Where the selection begins. Setting it keeps End, so Start = End collapses it to its end.</summary>
        Public Property Start As Place
            Get
                Return tb.PlaceOf(tb.SelectionStart)
            End Get
            Set(value As Place)
                Dim a As Integer = tb.IndexOfPlace(value)
                Dim b As Integer = tb.SelectionStart + tb.SelectionLength
                tb.Select(Math.Min(a, b), Math.Abs(b - a))
            End Set
        End Property

        ''' <summary>Where the selection ends.</summary>
        Public ReadOnly Property [End] As Place
            Get
                Return tb.PlaceOf(tb.SelectionStart + tb.SelectionLength)
            End Get
        End Property

        ''' <summary>The selected text.</summary>
        Public ReadOnly Property Text As String
            Get
                Return tb.SelectedText
            End Get
        End Property

        ''' <summary>Widens the selection to whole lines, from the start of its first line to the end of its last.</summary>
        Public Sub Expand()
            Dim first, last As Integer
            tb.SelectedBlock(first, last)
            tb.Select(first, last - first)
        End Sub
    End Class

End Namespace

' A stand-in for the outside library NetSpell (NetSpell.SpellChecker), written from its callers:
' the arguments of the Spelling events that Notepad's handlers take.
Namespace NetSpell.SpellChecker

    ''' <summary>A word of Spelling.Text and where it starts in that text.</summary>
    Public Class SpellingEventArgs
        Inherits EventArgs

        Public Sub New(word As String, textIndex As Integer)
            Me.Word = word
            Me.TextIndex = textIndex
        End Sub

        ''' <summary>Index of the word's first character in Spelling.Text.</summary>
        Public ReadOnly Property TextIndex As Integer
        Public ReadOnly Property Word As String
    End Class

    ''' <summary>A word of Spelling.Text and the word that replaces it.</summary>
    Public Class ReplaceWordEventArgs
        Inherits SpellingEventArgs

        Public Sub New(replacementWord As String, word As String, textIndex As Integer)
            MyBase.New(word, textIndex)
            Me.ReplacementWord = replacementWord
        End Sub

        Public ReadOnly Property ReplacementWord As String
    End Class

End Namespace

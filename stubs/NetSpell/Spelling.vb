' A stand-in for the outside library NetSpell (NetSpell.SpellChecker.Spelling), written from its callers. It walks the
' words of Text and asks its WordDictionary (a Hunspell dictionary through WeCantSpell.Hunspell) about each.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports NetSpell.SpellChecker.Dictionary

Namespace NetSpell.SpellChecker

    Public Class Spelling
        Inherits Component

        ''' <summary>Raised by SpellCheck for each word the dictionary does not know.</summary>
        Public Event MisspelledWord(sender As Object, e As SpellingEventArgs)
        ''' <summary>Raised when a word is replaced. Nothing in this stand-in replaces words (no caller asks it to),
        ''' so it is never raised; it is there for the handler that expects it.</summary>
        Public Event ReplacedWord(sender As Object, e As ReplaceWordEventArgs)
        ''' <summary>Raised by SpellCheck when the walk reaches the end of Text (TextIndex = Text.Length, Word = "").</summary>
        Public Event EndOfText(sender As Object, e As SpellingEventArgs)
        ''' <summary>Raised by SpellCheck last, after EndOfText and the alert (when AlertComplete is set).</summary>
        Public Event Finished(sender As Object, e As SpellingEventArgs)

        ' A word: letters and digits, with apostrophes inside (don't, it's).
        Private Shared ReadOnly WordPattern As New Regex("[\p{L}\p{M}\p{Nd}]+(?:['’][\p{L}\p{M}\p{Nd}]+)*")
        Private Shared ReadOnly HtmlTag As New Regex("<[^>]*>")

        Private _text As String = ""

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Dictionary As WordDictionary
        Public Property AlertComplete As Boolean
        Public Property IgnoreAllCapsWords As Boolean
        Public Property IgnoreHtml As Boolean
        Public Property IgnoreWordsWithDigits As Boolean

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
            End Set
        End Property

        ''' <summary>Checks every word of Text: MisspelledWord for each unknown word, then EndOfText, the alert
        ''' "Spell check complete." when AlertComplete is set, and Finished.</summary>
        Public Sub SpellCheck()
            If Dictionary Is Nothing Then Dictionary = New WordDictionary()
            Dim text As String = _text
            ' Tags become blanks of the same length, so the indexes still point into Text.
            Dim scanned As String = If(IgnoreHtml, HtmlTag.Replace(text, Function(m) New String(" "c, m.Length)), text)

            For Each m As Match In WordPattern.Matches(scanned)
                Dim word As String = m.Value
                If Not Skip(word) AndAlso Not Dictionary.Contains(word) Then
                    RaiseEvent MisspelledWord(Me, New SpellingEventArgs(word, m.Index))
                End If
            Next

            RaiseEvent EndOfText(Me, New SpellingEventArgs("", text.Length))
            If AlertComplete Then MessageBox.Show("Spell check complete.", "Spell Check")
            RaiseEvent Finished(Me, New SpellingEventArgs("", text.Length))
        End Sub

        Private Function Skip(word As String) As Boolean
            Dim hasLetter As Boolean = word.Any(Function(c) Char.IsLetter(c))
            Dim hasDigit As Boolean = word.Any(Function(c) Char.IsDigit(c))
            If Not hasLetter Then Return True ' a number
            If IgnoreWordsWithDigits AndAlso hasDigit Then Return True
            If IgnoreAllCapsWords AndAlso word = word.ToUpperInvariant() Then Return True
            Return False
        End Function

    End Class

End Namespace

' A stand-in for the outside library NetSpell (NetSpell.SpellChecker.Dictionary.WordDictionary), written from its
' callers. The words come from a Hunspell dictionary (by default Debian's hunspell-en-us), read by the NuGet package
' WeCantSpell.Hunspell.
Imports System.ComponentModel
Imports System.IO
Imports WeCantSpell.Hunspell

Namespace NetSpell.SpellChecker.Dictionary

    Public Class WordDictionary
        Inherits Component

        ''' <summary>Where Debian's hunspell-* packages put their dictionaries.</summary>
        Public Const SystemFolder As String = "/usr/share/hunspell"

        Private _dictionaryFile As String = "en-US.dic"
        Private _dictionaryFolder As String = ""
        Private _words As WordList

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The dictionary's file name, e.g. "en-US.dic": it is looked for as en_US.dic with en_US.aff
        ''' (and under the name as given) in DictionaryFolder, then in /usr/share/hunspell.</summary>
        Public Property DictionaryFile As String
            Get
                Return _dictionaryFile
            End Get
            Set(value As String)
                _dictionaryFile = value
                _words = Nothing
            End Set
        End Property

        Public Property DictionaryFolder As String
            Get
                Return _dictionaryFolder
            End Get
            Set(value As String)
                _dictionaryFolder = value
                _words = Nothing
            End Set
        End Property

        ''' <summary>True when the dictionary knows the word. The dictionary is read on the first call.</summary>
        Friend Function Contains(word As String) As Boolean
            If _words Is Nothing Then _words = Load()
            Return _words.Check(word)
        End Function

        Private Function Load() As WordList
            Dim name As String = Path.GetFileNameWithoutExtension(If(_dictionaryFile, ""))
            For Each folder As String In {_dictionaryFolder, SystemFolder}
                If String.IsNullOrEmpty(folder) Then Continue For
                For Each baseName As String In {name.Replace("-"c, "_"c), name}
                    Dim dic As String = Path.Combine(folder, baseName & ".dic")
                    Dim aff As String = Path.Combine(folder, baseName & ".aff")
                    If File.Exists(dic) AndAlso File.Exists(aff) Then Return WordList.CreateFromFiles(dic, aff)
                Next
            Next
            Throw New FileNotFoundException("No Hunspell dictionary (.dic and .aff) for """ & _dictionaryFile &
                                            """ in """ & _dictionaryFolder & """ or " & SystemFolder &
                                            " (Debian: apt-get install hunspell-en-us).", _dictionaryFile)
        End Function

    End Class

End Namespace

''' <summary>
''' The script editor's texts (LangWrite.TabsAndToolbar.vb), read as JSMessages.X or JSWriteClass.JSMessages.X. The texts
''' are hidden: each gives its own key, except where the key says its text.
''' </summary>
Public Module JSWriteClass

    Public Class JSMessages
        ''' <summary>
        ''' Only ExitQuestion, Quit and DeuxPoints hold display text: a question, a caption and a
        ''' colon.
        ''' </summary>
        Public Const ExitQuestion As String = "Do you want to exit?"
        Public Const Quit As String = "Quit"
        Public Const DeuxPoints As String = ":"
        ''' <summary>
        ''' From here on, each value equals its own name, so whatever shows one displays the key
        ''' itself. FilleName and FilleExt are spelled as they stand.
        ''' </summary>
        Public Const Anew As String = "Anew"
        Public Const AnewString As String = "AnewString"
        Public Const FirstTab As String = "FirstTab"
        Public Const ATten As String = "ATten"
        Public Const ATTdefault As String = "ATTdefault"
        Public Const EqualsHtml As String = "EqualsHtml"
        Public Const EqualsHfrs As String = "EqualsHfrs"
        Public Const registercode As String = "registercode"
        Public Const ChangeCode As String = "ChangeCode"
        Public Const FilleName As String = "FilleName"
        Public Const FilleExt As String = "FilleExt"
        Public Const htmepdebug As String = "htmepdebug"
        ''' <summary>
        ''' The es series covers 720 to 727 and 730 to 736, fifteen constants. es728 and es729 are
        ''' not defined, so a reference to either fails to compile.
        ''' </summary>
        Public Const es720 As String = "es720"
        Public Const es721 As String = "es721"
        Public Const es722 As String = "es722"
        Public Const es723 As String = "es723"
        Public Const es724 As String = "es724"
        Public Const es725 As String = "es725"
        Public Const es726 As String = "es726"
        Public Const es727 As String = "es727"
        Public Const es730 As String = "es730"
        Public Const es731 As String = "es731"
        Public Const es732 As String = "es732"
        Public Const es733 As String = "es733"
        Public Const es734 As String = "es734"
        Public Const es735 As String = "es735"
        Public Const es736 As String = "es736"
    End Class

End Module

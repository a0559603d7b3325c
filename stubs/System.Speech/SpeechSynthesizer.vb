' Stand-in for the speech device of System.Speech (absent on Mono), written from its callers:
' it hands each text that would be spoken to standard output, where a user can see it.
Namespace System.Speech.Synthesis

    Public Class SpeechSynthesizer

        Public Property Volume As Integer = 100

        Public Sub SpeakAsync(ByVal textToSpeak As String)
            Console.WriteLine("[speech, volume " & Volume & "] " & textToSpeak)
        End Sub

    End Class

End Namespace

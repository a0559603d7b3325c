''' <summary>
''' Holder of the hidden texts that FuncsTXT and FuncsUniTXT look up by number: each is given as its
''' key.
''' </summary>
Public Class ORMLanguage

    Public Shared Function GetText(ByVal key As Integer) As String
        Return key.ToString()
    End Function

End Class

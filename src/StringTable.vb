''' <summary>
''' Holder of the hidden texts the main window looks up by number: each is given as its key.
''' </summary>
Public Class StringTable

    Public Shared Function Decode(ByVal key As Integer) As String
        Return key.ToString()
    End Function

End Class

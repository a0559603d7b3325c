Namespace BrariLio

    ''' <summary>
    ''' Holder of the hidden texts that MRUMenu looks up by number: each is given as its key.
    ''' </summary>
    Friend Class MruStrings

        Public Shared Function GetString(ByVal key As Integer) As String
            Return key.ToString()
        End Function

    End Class

End Namespace

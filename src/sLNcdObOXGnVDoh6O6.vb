Namespace sLNcdObOXGnVDoh6O6

    ''' <summary>
    ''' Holder of the hidden texts that Notepad.LoadAndToolbar.vb looks up by number: each is given as its key.
    ''' </summary>
    Public Class Qij8gFwpG1nEyEmpf1

        Public Shared Function kRaCvZWEj2(ByVal key As Integer) As String
            Return key.ToString()
        End Function

    End Class

End Namespace

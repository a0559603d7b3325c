Namespace Global.Vikon.Classes.Resource
    ''' <summary>
    ''' Holder of the hidden texts that Notepad.MenuCommands.vb looks up by key in Vikon.lang.txt: each is given
    ''' as its key.
    ''' </summary>
    Public Class ResManager

        Public Sub New(ByVal name As String, ByVal assembly As System.Reflection.Assembly)
        End Sub

        Public Function GetString(ByVal key As String) As String
            Return key
        End Function

    End Class
End Namespace

' Stand-in until issue 4's Funcs.vb joins the build (it holds the real FileManipulation): only what Notepad.5.vb calls.
Public Class Funcs

    Public Class FileManipulation

        Public Shared Sub SaveUserSettings()
            My.Settings.Save()
        End Sub

    End Class

End Class

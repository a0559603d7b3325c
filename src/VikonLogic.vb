' The look-up Notepad.EditAndView.vb reaches through Imports VikonLogic: its texts are hidden, so each key comes back as it is.
Namespace Global.VikonLogic

    Public Class language

        Public Class FunctionObjects

            Public Shared Function Signature(ByVal key As String) As String
                Return key
            End Function

        End Class

    End Class

End Namespace

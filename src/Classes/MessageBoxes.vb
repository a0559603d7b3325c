' Shows a modal message box whose icon and default caption follow the chosen MessageType. A
' caption passed by the caller overrides the default, and the buttons argument is passed through
' unchanged.
Imports Tordalor
Namespace Global.Classes
Partial Module MessageBoxes
    Public Sub ShowMessage(ByVal NyaMeddelandet As String, Optional ByVal RubrikenTyp As MessageType = MessageType.Felmeddelande, Optional ByVal Rubrik As String = Nothing, Optional ByVal Knapparna As MessageBoxButtons = MessageBoxButtons.OK)
        Select Case RubrikenTyp
            Case MessageType.Felmeddelande
                ' In VB, comparing a String with = Nothing is true for both Nothing and an empty
                ' string, so an empty caption also gets the default.
                If Rubrik = Nothing Then
                    Rubrik = "Fel"
                End If
                MessageBox.Show(NyaMeddelandet, Rubrik, Knapparna, MessageBoxIcon.Error)

            Case MessageType.Varning
                If Rubrik = Nothing Then
                    Rubrik = "Varning"
                End If
                MessageBox.Show(NyaMeddelandet, Rubrik, Knapparna, MessageBoxIcon.Warning)

            Case MessageType.Information
                If Rubrik = Nothing Then
                    Rubrik = "Information"
                End If
                MessageBox.Show(NyaMeddelandet, Rubrik, Knapparna, MessageBoxIcon.Information)
        End Select
    End Sub
End Module

Public Enum MessageType
    Felmeddelande
    Varning
    Information
End Enum
End Namespace

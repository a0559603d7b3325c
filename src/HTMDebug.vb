''' <summary>
''' Declares no members, so it holds no state or behavior here.
''' </summary>
Public Class HTMDebug
End Class

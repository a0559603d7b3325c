''' <summary>
''' Declares a public class with no members, so its instances hold no state and have no behavior.
''' </summary>
Public Class HTMLTable

End Class

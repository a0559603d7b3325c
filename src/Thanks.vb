''' <summary>
''' The credits.
''' </summary>
Public Class Thanks

End Class

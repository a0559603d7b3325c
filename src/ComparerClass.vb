''' <summary>
''' Orders two values with late-bound &gt; and &lt;, returning 1, -1 or 0 for sorting.
''' </summary>
Public Class ComparerClass
    Implements System.Collections.IComparer

#Region " IComparer Members "

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Return If(x > y, 1, If(x < y, -1, 0))
    End Function


#End Region
End Class

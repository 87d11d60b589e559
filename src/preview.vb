''' <summary>
''' Declares an empty class with no members or behavior in its body.
''' </summary>
Public Class preview

End Class

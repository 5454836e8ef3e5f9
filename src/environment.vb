''' <summary>
''' Declares the environment class, which adds no members or behaviour here.
''' </summary>
Public Class environment

End Class

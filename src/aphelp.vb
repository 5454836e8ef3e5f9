''' <summary>
''' Declares the aphelp class, which adds no members or behaviour here.
''' </summary>
Public Class aphelp

End Class

''' <summary>
''' Declares the consola form class, with no members or handlers.
''' </summary>
Public Class consola

End Class

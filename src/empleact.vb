''' <summary>
''' Declares the empleact form class, with no members or handlers.
''' </summary>
Public Class empleact

End Class

''' <summary>
''' Declares the fichemp form class, with no members or handlers.
''' </summary>
Public Class fichemp

End Class

Public Class Cumpleaños

End Class

Public Class intro_puntos

End Class

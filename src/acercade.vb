Public Class acercade

End Class

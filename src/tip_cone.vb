Public Class tip_cone

End Class

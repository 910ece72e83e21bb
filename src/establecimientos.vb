Public Class establecimientos

End Class

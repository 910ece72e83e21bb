Public Class asociar

End Class

Public Class ALTA_PROVINCIA

End Class

Public Class cat_catalogo

End Class

Public Class empresas

End Class

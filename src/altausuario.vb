Public Class altausuario

End Class

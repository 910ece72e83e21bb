Public Class configuracion_correo

End Class

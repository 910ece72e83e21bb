Public Class DNI_desco

End Class

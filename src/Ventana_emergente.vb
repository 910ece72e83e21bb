Public Class Ventana_emergente

End Class

Public Class etiquetas_Vales

End Class

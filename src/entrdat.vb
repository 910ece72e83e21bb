Public Class entrdat

    ''' <summary>
    ''' 1: el numero escrito es un DNI; 0: es un numero de tarjeta.
    ''' </summary>
    Public TIPO As Integer

End Class

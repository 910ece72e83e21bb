''' <summary>
''' Plain holder with no checks: Código, Valor and Patrón keep whatever is assigned, including
''' Nothing or negative values.
''' </summary>
Friend Class C128
    Private mvarCódigo As String
    Private mvarValor As Short
    Private mvarPatrón As String

    Public Property Patrón() As String
        Get
            Patrón = mvarPatrón
        End Get
        Set(ByVal Value As String)
            mvarPatrón = Value
        End Set
    End Property
    Public Property Valor() As Short
        Get
            Valor = mvarValor
        End Get
        Set(ByVal Value As Short)
            mvarValor = Value
        End Set
    End Property
    Public Property Código() As String
        Get
            Código = mvarCódigo
        End Get
        Set(ByVal Value As String)
            mvarCódigo = Value
        End Set
    End Property

    ''' <summary>
    ''' Anchos de barra y espacio (en modulos) de los valores 0 a 106 de Code 128: 103-105 son los
    ''' inicios A, B y C, 106 la parada.
    ''' </summary>
    Private Const PATRONES As String = "212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 112232 122132 122231 113222 123122 123221 " &
        "223211 221132 221231 213212 223112 312131 311222 321122 321221 312212 322112 322211 212123 212321 232121 111323 131123 131321 " &
        "112313 132113 132311 211313 231113 231311 112133 112331 132131 113123 113321 133121 313121 211331 231131 213113 213311 213131 " &
        "311123 311321 331121 312113 312311 332111 314111 221411 431111 111224 111422 121124 121421 141122 141221 112214 112412 122114 " &
        "122411 142112 142211 241211 221114 413111 241112 134111 111242 121142 121241 114212 124112 124211 411212 421112 421211 212141 " &
        "214121 412121 111143 111341 131141 114113 114311 411113 411311 113141 114131 311141 411131 211412 211214 211232 2331112"

    ''' <summary>
    ''' La tabla de Code 128: Valor, su Patrón y, en el juego B, el carácter (Código) que representa.
    ''' </summary>
    Public Shared Function Tabla() As C128()
        Dim p() As String = PATRONES.Split(" "c)
        Dim t(106) As C128
        For i As Short = 0 To 106
            t(i) = New C128 With {.Valor = i, .Patrón = p(i), .Código = If(i < 96, ChrW(32 + i), "")}
        Next
        Return t
    End Function

    ''' <summary>
    ''' Dibuja texto en Code 128 B dentro de zona: inicio B, un símbolo por carácter de la tabla (los
    ''' que no están se omiten), control módulo 103 y parada, con las barras a todo lo alto.
    ''' </summary>
    Public Shared Sub Dibujar(ByVal g As Graphics, ByVal texto As String, ByVal zona As RectangleF)
        Dim t() As C128 = Tabla()
        Dim valores As New List(Of Integer) From {104}
        For Each c As Char In texto
            Dim r As C128 = t.FirstOrDefault(Function(fila) fila.Código = c)
            If r IsNot Nothing Then valores.Add(r.Valor)
        Next
        Dim suma As Integer = 104
        For i As Integer = 1 To valores.Count - 1
            suma += i * valores(i)
        Next
        valores.Add(suma Mod 103)
        valores.Add(106)
        Dim modulo As Single = zona.Width / (valores.Count * 11 + 2)
        Dim x As Single = zona.X
        For Each v As Integer In valores
            For i As Integer = 0 To t(v).Patrón.Length - 1
                Dim ancho As Single = Val(t(v).Patrón(i)) * modulo
                If i Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, zona.Y, ancho, zona.Height)
                x += ancho
            Next
        Next
    End Sub
End Class

Public Class Cumpleaños

    ''' <summary>
    ''' Se usa el texto de la caja: bajo Mono, Value aun no recoge lo tecleado al pulsar el boton.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.cargar_datos_cumples(dias.Text)
    End Sub

    ''' <summary>
    ''' Se abre con ShowDialog: Close la oculta sin destruirla (ver altausuario.Button3_Click).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class

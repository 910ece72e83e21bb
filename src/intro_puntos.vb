''' <summary>
''' Customer panel shown after a card read. OK stores the typed purchase amount in Form1 and, unless
''' Form1 is in redemption mode, records the visit for the current card, then forgets the card. The
''' redeem button switches Form1 to redemption mode and hands the customer to Canjeo_PUNTOS.
''' </summary>
Public Class intro_puntos

    ''' <summary>
    ''' Sin lector automatico: anota la visita como al retirar la tarjeta (Form1.leer_tarjeta) y
    ''' deja de mostrar al cliente.
    ''' </summary>
    Private Sub b_ok_na_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok_na.Click
        ' An empty amount becomes "0" before it reaches IMPORTE_COMPRA.
        If TextBox1.Text = "" Then TextBox1.Text = "0"
        Form1.IMPORTE_COMPRA = TextBox1.Text
        If (Form1.id_tarj <> 0) And Form1.MODO <> "Canjeo" Then
            Form1.anotar_fichaje(Form1.id_tarj)
        End If
        Form1.id_tarj = 0
        Form1.tarjeta_en_uso = ""
        Button16_Click(sender, e)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        TextBox1.Text = ""
        Form1.GroupBox7.Visible = False
        Me.Hide()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Form1.showgridart_Canjeo()
        Form1.llenarCATEGORIAS_Canjeo()
        Form1.MODO = "Canjeo"
        With Canjeo_PUNTOS
            .nombre.Text = nombre.Text
            .apellidos.Text = apellidos.Text
            .socio.Text = socio.Text
            .ids.Text = id.Text
            .puntos.Text = puntos.Text
            .tarjeta.Text = tarjeta.Text
        End With
        ' Hides this panel before the redemption dialog opens modally.
        Button16_Click(sender, e)
        Canjeo_PUNTOS.ShowDialog()
    End Sub

End Class

Public Class asociar

    ''' <summary>
    ''' Une este equipo a la base de datos que CrearBD hizo en otro: la referencia (sufijo de las
    ''' tablas) y el password deben coincidir con la fila 5 de su CONFIGURACION. Se guardan como los
    ''' guarda CrearBD.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim valor As Object = Nothing
        Try
            If Form1.DBCon IsNot Nothing Then
                Form1.DBCon.Close()
            End If
            Form1.DBCon.Open()
            Dim cmd As New MySqlCommand("SELECT VALOR FROM `velnenix_SISFI_NET`.`CONFIGURACION" & Replace(ttabla.Text, "`", "``") & "` WHERE ID = @id;", Form1.DBCon)
            cmd.Parameters.AddWithValue("@id", 5)
            valor = cmd.ExecuteScalar()
            Form1.DBCon.Close()
        Catch ex As Exception

        End Try

        If valor Is Nothing OrElse valor.ToString <> pass.Text Then
            MsgBox("Referencia o password erroneo")
            Exit Sub
        End If

        My.Settings.pass = pass.Text
        My.Settings.server = ttabla.Text
        My.Settings.Save()
        tip_cone.guardar_dp("pass.dp", My.Settings.pass)
        tip_cone.guardar_dp("serv.dp", My.Settings.server)
        Form1.Conexion()

        MsgBox("Proceso Finalizado, es preciso reiniciar el programa")
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class

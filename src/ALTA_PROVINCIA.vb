Public Class ALTA_PROVINCIA

    ''' <summary>
    ''' El pais lo pone altausuario; PROVINCIAS.cod_pais guarda su id sin ceros, como CrearBD.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If prov.Text = "" Then
            MsgBox("Por favor introduzca una descripcion.")
            Exit Sub
        End If
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim ComandoSQL As New MySqlCommand("INSERT INTO `PROVINCIAS" & Replace(Form1.server.Text, "`", "``") & "` (descripcion, cod_pais) values(@descripcion, @cod_pais)", Form1.DBCon)
        ComandoSQL.Parameters.AddWithValue("@descripcion", prov.Text)
        ComandoSQL.Parameters.AddWithValue("@cod_pais", Val(cod_pais.Text))
        ComandoSQL.ExecuteNonQuery()
        Form1.DBCon.Close()
        MsgBox("Datos Guardados")
        Form1.llenar_provincias_alta_clie(Val(cod_pais.Text))
        Me.Hide()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Hide()
    End Sub

End Class

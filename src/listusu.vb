''' <summary>
''' Listado de Clientes: la lista la llena Form1.showgridbus; un clic en una fila muestra el cliente,
''' Modificar deja cambiarlo y Guardar lo graba. Las fechas se escriben Año/Mes/Dia.
''' </summary>
Public Class listusu

    ''' <summary>id del cliente mostrado ("" si ninguno).</summary>
    Private id_cliente As String = ""

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Se abre con ShowDialog: Close la oculta sin destruirla (ver altausuario.Button3_Click).
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Refills DataGrid1 through Form1, using the text in bus as the search.
        Form1.showgridbus(bus.Text)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Hands the grid, as shown, to Form1.Exportar.
        Form1.Exportar(DataGrid1)
    End Sub

    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Return
        End If
        ' The row is read from its bound DataRowView, so columns come by name from the data, not
        ' from grid cells.
        Dim fila As DataRowView = DataGrid1.Rows(e.RowIndex).DataBoundItem
        ' Kept for guar_Click and Button2_Click, which both target this id.
        id_cliente = fila("id")
        ' Appending "" turns a DBNull column into an empty string instead of failing.
        socio.Text = fila("socio") & ""
        n_tarjeta.Text = fila("n_tarjeta") & ""
        nombre.Text = fila("nombre") & ""
        apellidos.Text = fila("apellidos") & ""
        telefono.Text = fila("telefono") & ""
        ' Dates are shown Año/Mes/Dia, the same text guar_Click writes back: 25 Dec 1980 shows as
        ' "1980/12/25". NULL shows empty.
        fechaalta.Text = If(IsDBNull(fila("fechaalta")), "", Format(fila("fechaalta"), "yyyy/MM/dd"))
        email.Text = fila("email") & ""
        anacimiento.Text = If(IsDBNull(fila("anacimiento")), "", Format(fila("anacimiento"), "yyyy/MM/dd"))
        cargo.Text = fila("cargo") & ""
        infoextra.Text = fila("infoextra") & ""
        dni.Text = fila("dni") & ""
        direccion.Text = fila("direccion") & ""
        ' Only "H" or "M" checks a button. Any other value leaves both clear.
        RadioButton1.Checked = (fila("sexo") & "" = "H")
        RadioButton2.Checked = (fila("sexo") & "" = "M")
        Activo.Checked = (fila("activo") & "" = "1")
        ' Fields stay locked until Modificar. modi and delete only become available once a client
        ' is loaded.
        editar(False)
        modi.Enabled = True
        Button2.Enabled = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Unlike the new-client form, this passes the stored id to the card printout.
        Form1.imprimir_tarjeta_cliente(id_cliente, nombre.Text, apellidos.Text, socio.Text, fechaalta.Text, email.Text, telefono.Text, cargo.Text)
    End Sub

    Private Sub modi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modi.Click
        editar(True)
    End Sub

    Private Sub guar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guar.Click
        ' Closing first lets Open succeed even if the shared connection was left open.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        ' The table suffix is escaped by doubling backticks inside the quoted name. pais,
        ' provincia and puntos are not in SET, so they keep their values.
        Dim cmd As New MySqlCommand("UPDATE `USUARIOS" & Replace(Form1.server.Text, "`", "``") & "` SET socio = @socio, n_Tarjeta = @n_tarjeta, nombre = @nombre, apellidos = @apellidos, telefono = @telefono, fechaalta = @fechaalta, email = @email, anacimiento = @anacimiento, cargo = @cargo, infoextra = @infoextra, dni = @dni, direccion = @direccion, sexo = @sexo, activo = @activo WHERE id = @id;", Form1.DBCon)
        cmd.Parameters.AddWithValue("@socio", socio.Text)
        cmd.Parameters.AddWithValue("@n_tarjeta", n_tarjeta.Text)
        cmd.Parameters.AddWithValue("@nombre", nombre.Text)
        cmd.Parameters.AddWithValue("@apellidos", apellidos.Text)
        cmd.Parameters.AddWithValue("@telefono", telefono.Text)
        ' An empty date is stored as NULL. Otherwise the Año/Mes/Dia text is sent as written.
        cmd.Parameters.AddWithValue("@fechaalta", If(fechaalta.Text = "", DBNull.Value, fechaalta.Text))
        cmd.Parameters.AddWithValue("@email", email.Text)
        cmd.Parameters.AddWithValue("@anacimiento", If(anacimiento.Text = "", DBNull.Value, anacimiento.Text))
        cmd.Parameters.AddWithValue("@cargo", cargo.Text)
        cmd.Parameters.AddWithValue("@infoextra", infoextra.Text)
        cmd.Parameters.AddWithValue("@dni", dni.Text)
        cmd.Parameters.AddWithValue("@direccion", direccion.Text)
        cmd.Parameters.AddWithValue("@sexo", If(RadioButton1.Checked, "H", If(RadioButton2.Checked, "M", "")))
        cmd.Parameters.AddWithValue("@activo", If(Activo.Checked, "1", "0"))
        ' guar is only enabled through modi, which needs a loaded row, so id_cliente is set here.
        cmd.Parameters.AddWithValue("@id", id_cliente)
        cmd.ExecuteNonQuery()
        Form1.DBCon.Close()
        ' Locks the fields again and reloads the grid with the same search so the change shows.
        editar(False)
        Form1.showgridbus(bus.Text)
        MsgBox("Datos Guardados")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox("¿ Desea borrar el cliente " & nombre.Text & " " & apellidos.Text & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Form1.DBCon IsNot Nothing Then
                Form1.DBCon.Close()
            End If
            Form1.DBCon.Open()
            Dim cmd As New MySqlCommand("DELETE FROM `USUARIOS" & Replace(Form1.server.Text, "`", "``") & "` WHERE id = @id;", Form1.DBCon)
            cmd.Parameters.AddWithValue("@id", id_cliente)
            cmd.ExecuteNonQuery()
            Form1.DBCon.Close()
            ' Forgetting the id and disabling modi and delete stops later clicks from targeting
            ' the removed row. The fields keep the old text.
            id_cliente = ""
            editar(False)
            modi.Enabled = False
            Button2.Enabled = False
            Form1.showgridbus(bus.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables every editable field together with guar, so saving is possible only in
    ''' edit mode.
    ''' </summary>
    Private Sub editar(ByVal si As Boolean)
        For Each c As Control In New Control() {socio, n_tarjeta, nombre, apellidos, telefono, fechaalta, email, anacimiento, cargo, infoextra, dni, direccion, RadioButton1, RadioButton2, Activo, guar}
            c.Enabled = si
        Next
    End Sub

End Class

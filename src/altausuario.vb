''' <summary>
''' Alta de Cliente. Los codigos de pais y provincia son los id de PAISES y PROVINCIAS, mostrados con
''' cuatro cifras ("0000" = ninguno); PROVINCIAS.cod_pais guarda el id del pais sin ceros.
''' </summary>
Public Class altausuario

    ''' <summary>
    ''' Se abre con ShowDialog: Close la oculta sin destruirla y, bajo Mono, vuelve a habilitar las
    ''' ventanas que el dialogo deshabilito (Hide las dejaria deshabilitadas).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Al ocultarse (Cerrar o la X) se vacian los datos del cliente, para que el siguiente alta
    ''' empiece en blanco salvo lo que se rellene antes de abrirla (DNI o tarjeta desconocidos).
    ''' </summary>
    Private Sub altausuario_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then
            For Each caja As TextBox In New TextBox() {socio, ntarj_mifare, nombre, apellidos, telefono, email, dni, anacimiento, cargo, infoextra, direccion}
                caja.Text = ""
            Next
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            CheckBox2.Checked = False
            puntos.Text = "0"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If nombre.Text = "" Then
            MsgBox("Introduzca el Nombre del Cliente, por favor")
            Exit Sub
        End If
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim cmd As New MySqlCommand("INSERT INTO `USUARIOS" & Replace(Form1.server.Text, "`", "``") & "` (socio, n_Tarjeta, nombre, apellidos, telefono, fechaalta, email, dni, anacimiento, cargo, infoextra, direccion, pais, provincia, sexo, activo, puntos) VALUES (@socio, @n_tarjeta, @nombre, @apellidos, @telefono, @fechaalta, @email, @dni, @anacimiento, @cargo, @infoextra, @direccion, @pais, @provincia, @sexo, @activo, @puntos);", Form1.DBCon)
        cmd.Parameters.AddWithValue("@socio", socio.Text)
        cmd.Parameters.AddWithValue("@n_tarjeta", ntarj_mifare.Text)
        cmd.Parameters.AddWithValue("@nombre", nombre.Text)
        cmd.Parameters.AddWithValue("@apellidos", apellidos.Text)
        cmd.Parameters.AddWithValue("@telefono", telefono.Text)
        cmd.Parameters.AddWithValue("@fechaalta", falta.Value.Date)
        cmd.Parameters.AddWithValue("@email", email.Text)
        cmd.Parameters.AddWithValue("@dni", dni.Text)
        ' Año/Mes/Dia, p. ej. 1980/12/25; vacio = sin fecha.
        cmd.Parameters.AddWithValue("@anacimiento", If(anacimiento.Text = "", DBNull.Value, anacimiento.Text))
        cmd.Parameters.AddWithValue("@cargo", cargo.Text)
        cmd.Parameters.AddWithValue("@infoextra", infoextra.Text)
        cmd.Parameters.AddWithValue("@direccion", direccion.Text)
        cmd.Parameters.AddWithValue("@pais", cod_pais.Text)
        cmd.Parameters.AddWithValue("@provincia", cod_prov.Text)
        cmd.Parameters.AddWithValue("@sexo", If(RadioButton1.Checked, "H", If(RadioButton2.Checked, "M", "")))
        cmd.Parameters.AddWithValue("@activo", If(CheckBox1.Checked, "1", "0"))
        cmd.Parameters.AddWithValue("@puntos", If(CheckBox2.Checked, Val(puntos.Text), 0))
        cmd.ExecuteNonQuery()
        Form1.DBCon.Close()
        MsgBox("Datos Guardados")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.imprimir_tarjeta_cliente("", nombre.Text, apellidos.Text, socio.Text, falta.Value.ToShortDateString, email.Text, telefono.Text, cargo.Text)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        puntos.Enabled = CheckBox2.Checked
    End Sub

    Private Sub cod_pais_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cod_pais.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cod_pais.Text = Format(Val(cod_pais.Text), "0000")
            Form1.busqu_pais_alta_Clie(Val(cod_pais.Text))
        End If
    End Sub

    ''' <summary>
    ''' La lista tiene "Seleccione Pais" y los paises por orden de id: el indice es el codigo. Si el
    ''' codigo ya es el elegido (busqu_pais_alta_Clie acaba de elegirlo) no se busca otra vez.
    ''' </summary>
    Private Sub pais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pais.SelectedIndexChanged
        If pais.SelectedIndex > 0 And Val(cod_pais.Text) <> pais.SelectedIndex Then
            cod_pais.Text = Format(pais.SelectedIndex, "0000")
            Form1.busqu_pais_alta_Clie(pais.SelectedIndex)
        End If
    End Sub

    Private Sub prov_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles prov.SelectedIndexChanged
        If prov.SelectedIndex > 0 Then
            cod_prov.Text = Format(consulta("PROVINCIAS", "SELECT id FROM {0} WHERE descripcion = @v AND cod_pais = @cod_pais;", prov.Text), "0000")
        End If
    End Sub

    Private Sub BUS_PRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUS_PRO.Click
        Dim provincia As Object = consulta("PROVINCIAS", "SELECT descripcion FROM {0} WHERE id = @v AND cod_pais = @cod_pais;", Val(cod_prov.Text))
        If provincia Is Nothing Then
            MsgBox("Codigo de Provincia desconocido")
        Else
            prov.Text = provincia
        End If
    End Sub

    ''' <summary>
    ''' alta_pais y ALTA_PROVINCIA se abren sin ShowDialog porque se cierran con Hide, que bajo Mono
    ''' dejaria esta ventana deshabilitada. Muestran el codigo que tendra el nuevo pais o provincia.
    ''' </summary>
    Private Sub N_PAIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_PAIS.Click
        alta_pais.cod_pais.Text = Format(Val(Form1.siguiente_id("PAISES")), "0000")
        alta_pais.pais.Text = ""
        alta_pais.Show()
    End Sub

    Private Sub N_PROV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles N_PROV.Click
        If prov.Enabled = False Then
            MsgBox("Seleccione Pais")
            Exit Sub
        End If
        With ALTA_PROVINCIA
            .cod_pais.Text = cod_pais.Text
            .pais.Text = pais.Text
            .cod_prov.Text = Format(Val(Form1.siguiente_id("PROVINCIAS")), "0000")
            .prov.Text = ""
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Un valor de la tabla (PAISES o PROVINCIAS, con el sufijo, en {0}) con @v y @cod_pais = el
    ''' pais elegido. Nothing si no hay fila.
    ''' </summary>
    Private Function consulta(ByVal tabla As String, ByVal sql As String, ByVal valor As Object) As Object
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim cmd As New MySqlCommand(String.Format(sql, "`" & tabla & Replace(Form1.server.Text, "`", "``") & "`"), Form1.DBCon)
        cmd.Parameters.AddWithValue("@v", valor)
        cmd.Parameters.AddWithValue("@cod_pais", Val(cod_pais.Text))
        consulta = cmd.ExecuteScalar
        Form1.DBCon.Close()
    End Function

End Class


''' <summary>
''' Menu Clientes: alta, listado (buscar, modificar, borrar, exportar), busqueda por DNI, DNI y
''' tarjeta desconocidos, cumpleaños, paises y provincias.
''' </summary>
Public Class ClientesTests

    ''' <summary>
    ''' This is the exception thrown inside a modal handler registered by Atender. Each Atender call
    ''' resets it, and every handler registered before the window opens writes to this one field.
    ''' Hecho rethrows it.
    ''' </summary>
    Private Shared fallo As Exception

    Private Shared Function Usuarios() As String
        Return "velnenix_SISFI_NET.USUARIOS" & Sufijo()
    End Function

    Private Shared Function NuevoCliente(ByVal nombre As String, ByVal apellidos As String, ByVal dni As String, ByVal tarjeta As String, Optional ByVal nacimiento As Object = Nothing) As String
        Ejecutar(ServidorPropio, "INSERT INTO " & Usuarios() & " (nombre, apellidos, socio, puntos, n_Tarjeta, email, telefono, dni, activo, anacimiento, fechaalta) VALUES (@p0, @p1, 'S-1', '0', @p3, 'c@e.es', '600', @p2, '1', @p4, '2020-01-02')", nombre, apellidos, dni, tarjeta, If(nacimiento, DBNull.Value))
        Return Consultar(ServidorPropio, "SELECT MAX(id) FROM " & Usuarios()).Rows(0)(0).ToString
    End Function

    ''' <summary>Enter pulsado en la caja, como lo teclea el usuario o el lector.</summary>
    Private Shared Sub Intro(ByVal caja As TextBox)
        ' KeyPress is raised with character 13, so handlers that react to Enter in the box run as
        ' if the key were typed.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(caja, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    Private Shared Sub ClicFila(ByVal grid As DataGridView, ByVal fila As Integer)
        ' Column 1 of row fila is clicked. fila is the position in the grid as currently shown, so
        ' 0 is the first row left after a search.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, fila)})
    End Sub

    ''' <summary>
    ''' Atiende una ventana modal como Formularios; si algo falla la cierra, para que la prueba no se
    ''' quede esperando, y Hecho() lanza el fallo.
    ''' </summary>
    Private Shared Sub Atender(ByVal nombre As String, ByVal accion As Action(Of Form))
        fallo = Nothing
        ' Setting DialogResult on a form shown with ShowDialog closes it. A failing action
        ' therefore ends the modal wait and the menu click returns, and Hecho reports the failure.
        Formularios(nombre) = Sub(f)
                                  Try
                                      accion(f)
                                  Catch ex As Exception
                                      fallo = ex
                                      f.DialogResult = DialogResult.Cancel
                                  End Try
                              End Sub
    End Sub

    Private Shared Sub Hecho()
        ' Clearing all handlers keeps later modal windows from being answered by this test's
        ' actions. The failure is wrapped, and the original stays as InnerException.
        Formularios.Clear()
        If fallo IsNot Nothing Then Throw New Exception("Ventana modal", fallo)
    End Sub

    <Fact>
    Public Sub AltaDeClienteSeGuardaYSeEncuentraPorNombreDniYTarjeta()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim tras As String = Nothing
                   Atender("altausuario", Sub(f)
                                              Dim a = DirectCast(f, altausuario)
                                              ' Saving the empty form first must give the name
                                              ' warning, which is the first of the two expected
                                              ' messages.
                                              Pulsar(a.Button2)
                                              a.socio.Text = "S-500"
                                              a.nombre.Text = "Lucia"
                                              a.apellidos.Text = "Alta Menu"
                                              a.ntarj_mifare.Text = "TARJ-ALTA"
                                              a.dni.Text = "11111111A"
                                              a.anacimiento.Text = "1980/12/25"
                                              a.cod_pais.Text = "1"
                                              ' Enter on country code "1" loads that country's
                                              ' provinces, so MADRID can be found in prov
                                              ' afterwards.
                                              Intro(a.cod_pais)
                                              a.prov.SelectedIndex = a.prov.Items.IndexOf("MADRID")
                                              a.RadioButton2.Checked = True
                                              a.CheckBox2.Checked = True
                                              a.puntos.Text = "25"
                                              Pulsar(a.Button2)
                                              Pulsar(a.Button3)
                                              ' tras is read after both buttons. The expected
                                              ' empty string means that saving or closing clears
                                              ' the name and DNI fields.
                                              tras = a.nombre.Text & a.dni.Text
                                          End Sub)
                   Forms.Form1.AltaDeUsuarioToolStripMenuItem.PerformClick()
                   Hecho()
                   Assert.Equal({"Introduzca el Nombre del Cliente, por favor", "Datos Guardados"}, Mensajes.ToArray())
                   Assert.Equal("", tras)
                   Dim fila = Consultar(ServidorPropio, "SELECT * FROM " & Usuarios() & " WHERE nombre = 'Lucia'").Rows.Cast(Of Data.DataRow).Single()
                   Dim madrid = Consultar(ServidorPropio, "SELECT id FROM velnenix_SISFI_NET.PROVINCIAS" & Sufijo() & " WHERE descripcion = 'MADRID'").Rows(0)(0)
                   ' Country and province are stored as four-digit codes (1 gives "0001").
                   ' RadioButton2 gives sexo "M", CheckBox2 gives activo "1", and the empty email
                   ' and phone are stored as "".
                   Assert.Equal({"S-500", "Alta Menu", "TARJ-ALTA", "0001", Format(madrid, "0000"), "M", "1", "25", "", ""},
                                {fila("socio"), fila("apellidos"), fila("n_Tarjeta"), fila("pais"), fila("provincia"), fila("sexo"), fila("activo"), fila("puntos"), fila("email"), fila("telefono")})
                   Assert.Equal(New Date(1980, 12, 25), fila("anacimiento"))
                   Assert.Equal(Date.Today, fila("fechaalta"))
                   ' After the save the new client must be found three ways: by the name prefix
                   ' "Luc" in listusu, and by DNI and by card through the Form1 lookups. The
                   ' lookups return the id as text and put the name in intro_puntos.
                   Forms.Form1.showgridbus("Luc")
                   Assert.Equal("11111111A", Forms.listusu.DataGrid1.Rows.Cast(Of DataGridViewRow).Single().DataBoundItem("dni"))
                   Assert.Equal(fila("id").ToString, Forms.Form1.UserIdentifdni("11111111A"))
                   Assert.Equal(fila("id").ToString, Forms.Form1.UserIdentifytarjeta("TARJ-ALTA"))
                   Assert.Equal("Lucia", Forms.intro_puntos.nombre.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ListadoBuscaModificaYBorraTrasConfirmar()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim id = NuevoCliente("Marta", "Listado Borrar", "22222222B", "TARJ-LISTA")
                   Dim vistos As New List(Of String)
                   Dim guardado As Data.DataRow = Nothing
                   Atender("listusu", Sub(f)
                                          Dim l = DirectCast(f, listusu)
                                          ' The first count is taken before any search. It only
                                          ' has to be non-zero and is left out of the sequence
                                          ' checked after Hecho.
                                          vistos.Add(l.DataGrid1.Rows.Count.ToString)
                                          l.bus.Text = "Listado B"
                                          Pulsar(l.Button4)
                                          vistos.Add(l.DataGrid1.Rows.Count.ToString)
                                          ClicFila(l.DataGrid1, 0)
                                          ' After a row click the fields show the client, and
                                          ' fechaalta is shown as yyyy/MM/dd ("2020/01/02").
                                          ' nombre and guar stay disabled until modi is pressed,
                                          ' which gives "FalseFalse".
                                          vistos.Add(l.nombre.Text & "|" & l.dni.Text & "|" & l.fechaalta.Text & "|" & l.nombre.Enabled & l.guar.Enabled)
                                          Pulsar(l.modi)
                                          l.telefono.Text = "699"
                                          l.anacimiento.Text = "1975/03/04"
                                          l.RadioButton1.Checked = True
                                          l.Activo.Checked = False
                                          Pulsar(l.guar)
                                          vistos.Add(l.telefono.Enabled.ToString)
                                          ' The saved row is read here, inside the window, because
                                          ' the later "Yes" answer deletes it.
                                          guardado = Consultar(ServidorPropio, "SELECT * FROM " & Usuarios() & " WHERE id = @p0", id).Rows(0)
                                          ' Botones answers the next confirmation. "No" keeps the
                                          ' client (1 row), and the following "Yes" removes it (0
                                          ' rows).
                                          Botones.Enqueue("No")
                                          Pulsar(l.Button2)
                                          vistos.Add(l.DataGrid1.Rows.Count.ToString)
                                          Botones.Enqueue("Yes")
                                          Pulsar(l.Button2)
                                          vistos.Add(l.DataGrid1.Rows.Count.ToString)
                                          Pulsar(l.Button1)
                                      End Sub)
                   Forms.Form1.ListadoDeUSUARIOSToolStripMenuItem.PerformClick()
                   Hecho()
                   Assert.NotEqual("0", vistos(0))
                   Assert.Equal({"1", "Marta|22222222B|2020/01/02|FalseFalse", "False", "1", "0"}, vistos.Skip(1).ToArray())
                   Assert.Equal({"699", "H", "0", "Marta", "S-1"}, {guardado("telefono"), guardado("sexo"), guardado("activo"), guardado("nombre"), guardado("socio")})
                   Assert.Equal(New Date(1975, 3, 4), guardado("anacimiento"))
                   ' Only the first two messages are checked: the save and the first delete
                   ' question. The question for the "Yes" answer would follow.
                   Assert.Equal({"Datos Guardados", "¿ Desea borrar el cliente Marta Listado Borrar ?"}, Mensajes.Take(2).ToArray())
                   Assert.Equal(0, Consultar(ServidorPropio, "SELECT * FROM " & Usuarios() & " WHERE id = @p0", id).Rows.Count)
                   Assert.True(Forms.Form1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportarEscribeLaListaEnUnCsv()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   NuevoCliente("Elena", "Exportada", "", "")
                   ' Existing "Informe - " files are listed first, so the file added by the export
                   ' is the single one not in antes.
                   Dim antes = Directory.GetFiles(".").Where(Function(a) a.Contains("Informe - ")).ToList()
                   Forms.Form1.showgridbus("Exportada")
                   Pulsar(Forms.listusu.Button5)
                   Pulsar(Forms.listusu.Button1)
                   Dim csv = File.ReadAllText(Directory.GetFiles(".").Single(Function(a) a.Contains("Informe - ") And Not antes.Contains(a)))
                   ' Any leading U+FEFF is removed before checking the header. The fields are
                   ' separated by ";" and start with id, NOMBRE, APELLIDOS.
                   Assert.StartsWith("id;NOMBRE;APELLIDOS;", csv.TrimStart(ChrW(&HFEFF)))
                   Assert.Contains("Elena;Exportada;", csv)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImprimirTarjetaSacaLaDelClienteConElDisenoGuardado()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim marca = CStr(Now.Ticks Mod 100000000)
                   NuevoCliente("Tarjeta" & marca, "Impresa", "", "")
                   ' The card settings are set directly in Ajustes: name shown at (30,40),
                   ' surnames hidden. The PDF must then lack "Impresa", and the name label must
                   ' end at that position.
                   Ajustes.visi_nom = True
                   Ajustes.visi_apell = False
                   Ajustes.nom_x = "30" : Ajustes.nom_y = "40"
                   Ajustes.impresora = "PDF"
                   Dim desde = Now.AddSeconds(-1)
                   Forms.Form1.showgridbus("Tarjeta" & marca)
                   ClicFila(Forms.listusu.DataGrid1, 0)
                   Pulsar(Forms.listusu.Button3)
                   Pulsar(Forms.listusu.Button1)
                   ' Single requires exactly one PDF since desde that contains this run's unique
                   ' name.
                   Dim pdf = Impresos(desde, "Tarjeta" & marca).Single()
                   Assert.DoesNotContain("Impresa", Correr("pdftotext", """" & pdf & """ -"))
                   Assert.Equal(New System.Drawing.Point(30, 40), Forms.dise_tarj.Nombre.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub BuscarPorDniConocidoMuestraAlClienteYDesconocidoOfreceElAlta()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   NuevoCliente("Diego", "Por Dni", "33333333C", "TARJ-DNI")
                   Forms.Form1.BuscarPorDNIToolStripMenuItem.PerformClick()
                   ' The menu opens entrdat in DNI mode (TIPO 1). A DNI that is found loads the
                   ' client into Form1 and intro_puntos, resets TIPO to 0 and hides entrdat.
                   Assert.Equal(1, Forms.entrdat.TIPO)
                   Forms.entrdat.TextBox1.Text = "33333333C"
                   Intro(Forms.entrdat.TextBox1)
                   Assert.Equal({"Diego", "TARJ-DNI", "Diego", "0"}, {Forms.Form1.nombre.Text, Forms.Form1.tarjeta.Text, Forms.intro_puntos.nombre.Text, Forms.entrdat.TIPO.ToString})
                   Assert.False(Forms.entrdat.Visible)

                   Forms.Form1.BuscarPorDNIToolStripMenuItem.PerformClick()
                   Forms.entrdat.TextBox1.Text = "99999999Z"
                   Intro(Forms.entrdat.TextBox1)
                   ' An unknown DNI opens DNI_desco. Its Button1 opens the client form as a modal
                   ' window with that DNI filled in, and after the cancel both the window and its
                   ' DNI box are left empty.
                   Assert.True(Forms.DNI_desco.Visible)
                   Dim dni As String = Nothing
                   Atender("altausuario", Sub(f)
                                              dni = DirectCast(f, altausuario).dni.Text
                                              f.DialogResult = DialogResult.Cancel
                                          End Sub)
                   Pulsar(Forms.DNI_desco.Button1)
                   Hecho()
                   Assert.Equal("99999999Z", dni)
                   Assert.False(Forms.DNI_desco.Visible)
                   Assert.Equal("", Forms.altausuario.dni.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TarjetaDesconocidaOfreceElAltaConSuNumero()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim tarjeta As String = Nothing
                   ' For an unknown card, TARj_DESCO's Button1 leads to the client form with the
                   ' card number filled in. Both handlers are registered before the lookup that
                   ' opens them.
                   Atender("TARj_DESCO", Sub(f) Pulsar(DirectCast(f, TARj_DESCO).Button1))
                   Atender("altausuario", Sub(f)
                                              tarjeta = DirectCast(f, altausuario).ntarj_mifare.Text
                                              Pulsar(DirectCast(f, altausuario).Button3)
                                          End Sub)
                   Forms.Form1.UserIdentifytarjeta("TARJ-NUEVA")
                   Hecho()
                   Assert.Equal("TARJ-NUEVA", tarjeta)
                   tarjeta = Nothing
                   ' Hecho removed the client-form handler, so here only TARj_DESCO is answered.
                   ' Button2 declines, the client form never opens, and tarjeta stays Nothing.
                   Atender("TARj_DESCO", Sub(f) Pulsar(DirectCast(f, TARj_DESCO).Button2))
                   Forms.Form1.UserIdentifytarjeta("TARJ-OTRA")
                   Hecho()
                   Assert.Null(tarjeta)
                   Assert.False(Forms.TARj_DESCO.Visible)
                   Assert.True(Forms.Form1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CumpleañosListaSoloLosDeLosProximosDias()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   ' The three clients have birthdays today (turning 30), in 20 days, and
                   ' yesterday. Yesterday's next birthday is about 364 days away, at age 31.
                   NuevoCliente("Hoy", "Cumple", "", "", Date.Today.AddYears(-30))
                   NuevoCliente("Luego", "Cumple", "", "", Date.Today.AddDays(20).AddYears(-30))
                   NuevoCliente("Ayer", "Cumple", "", "", Date.Today.AddDays(-1).AddYears(-30))
                   Dim clientes As New List(Of String)
                   Atender("Cumpleaños", Sub(f)
                                             Dim c = DirectCast(f, Cumpleaños)
                                             ' Each pass sets the window in days, refreshes
                                             ' DataGrid4 with Button1 and records "days:name|age".
                                             ' The 7-day list must include today's birthday but
                                             ' not the one in 20 days, and the 365-day list must
                                             ' include yesterday's at age 31.
                                             For Each dias In {"7", "365"}
                                                 c.dias.Text = dias
                                                 Pulsar(c.Button1)
                                                 For Each fila As DataGridViewRow In c.DataGrid4.Rows
                                                     clientes.Add(dias & ":" & fila.Cells("Cliente").Value & "|" & fila.Cells("anos_cumple").Value)
                                                 Next
                                             Next
                                             Pulsar(c.Button2)
                                         End Sub)
                   Forms.Form1.CumpleañosDeClientesToolStripMenuItem.PerformClick()
                   Hecho()
                   Assert.Contains("7:Hoy Cumple|30", clientes)
                   Assert.DoesNotContain("7:Luego Cumple|30", clientes)
                   Assert.Contains("365:Ayer Cumple|31", clientes)
               End Sub)
    End Sub

    <Fact>
    Public Sub PaisYProvinciaNuevosAparecenEnElAltaYCodigoDesconocidoAvisa()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim a = Forms.altausuario
                   ' The country list of the client form is filled before a country is added, so
                   ' the new one must be appended last.
                   Forms.Form1.llenar_paises_paises()
                   Pulsar(a.N_PAIS)
                   Forms.alta_pais.pais.Text = "PORTUGAL"
                   ' Button5 saves the country, closes alta_pais and adds the name to the combo.
                   ' Its index doubles as its code: index 3 gives cod_pais "0003".
                   Pulsar(Forms.alta_pais.Button5)
                   Dim indice = a.pais.Items.IndexOf("PORTUGAL")
                   Assert.Equal(a.pais.Items.Count - 1, indice)
                   Assert.False(Forms.alta_pais.Visible)
                   a.pais.SelectedIndex = indice
                   Assert.Equal(Format(indice, "0000"), a.cod_pais.Text)
                   Assert.True(a.prov.Enabled)
                   Pulsar(a.N_PROV)
                   Forms.ALTA_PROVINCIA.prov.Text = "LISBOA"
                   Pulsar(Forms.ALTA_PROVINCIA.Button5)
                   ' The new country has only LISBOA after the placeholder, so the province list
                   ' is filtered by the selected country.
                   Assert.Equal({"Seleccione Provincia", "LISBOA"}, a.prov.Items.Cast(Of String).ToArray())
                   a.prov.SelectedIndex = 1
                   Dim lisboa = Consultar(ServidorPropio, "SELECT id, cod_pais FROM velnenix_SISFI_NET.PROVINCIAS" & Sufijo() & " WHERE descripcion = 'LISBOA'").Rows(0)
                   ' In PROVINCIAS the country is stored without padding ("3"), while the form
                   ' shows the province id padded to four digits.
                   Assert.Equal(indice.ToString, lisboa("cod_pais"))
                   Assert.Equal(Format(lisboa("id"), "0000"), a.cod_prov.Text)

                   ' The unknown code 0999 gives a warning, resets the code to "0000" and the
                   ' combo to its placeholder, and disables the province list.
                   a.cod_pais.Text = "0999"
                   Intro(a.cod_pais)
                   Assert.Equal({"Datos Guardados", "Datos Guardados", "Codigo de Pais desconocido"}, Mensajes.ToArray())
                   Assert.Equal({"0000", "Seleccione Pais"}, {a.cod_pais.Text, a.pais.Text})
                   Assert.False(a.prov.Enabled)
                   Pulsar(a.Button3)
               End Sub)
    End Sub

End Class

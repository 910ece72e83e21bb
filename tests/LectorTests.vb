''' <summary>
''' Checks the program's loyalty-card flow against the shared MySQL database. Each test runs on the
''' UI thread through Ui.Run and first calls Preparar for a company and an establishment that give
''' one point per 10 euros. It then adds a client with a fresh card, drives the program's forms and
''' dialogs, and reads back the stored points and MOVIMIENTOS rows. Every query builds its table
''' name from the database prefix, the table and Sufijo(). Tests that change settings or register
''' dialog handlers undo them in Finally blocks, so later tests start from the same state.
''' </summary>
Public Class LectorTests

    ''' <summary>
    ''' Database prefix, dot included; a full table name is this, then the table, then Sufijo().
    ''' </summary>
    Private Const Bd As String = "velnenix_SISFI_NET."
    ''' <summary>
    ''' Ids of the single company and establishment that every test shares. They stay Nothing until
    ''' the first Preparar creates them, and being Shared, later tests reuse them.
    ''' </summary>
    Private Shared empresa, establecimiento As String

    ''' <summary>Una fila nueva con el id siguiente (los ids quedan 1..n, como en las listas).</summary>
    Private Shared Function Nuevo(ByVal tabla As String, ByVal columnas As String, ByVal valores As String, ParamArray p() As Object) As String
        ' The id is computed in the same statement. An INSERT ... SELECT with MAX over the same
        ' table yields one row even when the table is empty, so COALESCE gives the first row id 1,
        ' and with ids 1..3 the new row gets 4. The extra values travel as @p0, @p1...
        Dim t = Bd & tabla & Sufijo()
        Ejecutar(ServidorPropio, "INSERT INTO " & t & " (id, " & columnas & ") SELECT COALESCE(MAX(id), 0) + 1, " & valores & " FROM " & t, p)
        ' Returns the new id as text, read back as the highest id, so callers can pass it as @p0
        ' to a dependent row.
        Return Consultar(ServidorPropio, "SELECT MAX(id) FROM " & t).Rows(0)(0).ToString
    End Function

    ''' <summary>Base de datos, y una empresa con un establecimiento de 10 euros por punto escogidos.</summary>
    Private Shared Sub Preparar()
        ' After the first call this returns at once when the current folder is the one the
        ' database was built in.
        ConBaseDeDatos()
        If empresa Is Nothing Then
            ' Its id then becomes @p0 for the establishment's N_EMPRESA.
            empresa = Nuevo("EMPRESAS", "NOMBRE, CIF, PASSWORD", "'Empresa Lector', 'B000', ''")
            ' IMPORTE_PARA_1_PUNTO of 10 is the rate every sum below assumes: 25 euros earn 2.5
            ' points before rounding or truncation.
            establecimiento = Nuevo("ESTABLECIMIENTOS", "N_EMPRESA, NOMBRE, POBLACION, IMPORTE_PARA_1_PUNTO", "@p0, 'Tienda Lector', 'Soria', '10'", empresa)
        End If
        ' The settings are written on every call because Reiniciar and ConBaseDeDatos may reload
        ' or reset them. The establishment data is loaded only after both settings are in place.
        Ajustes.numero_empresa = empresa
        Ajustes.numero_establecimiento = establecimiento
        Forms.Form1.cargar_datos_establecimiento()
    End Sub

    ''' <summary>El UID de una tarjeta nueva, como lo da el lector ("04 A1 B2 C3 ").</summary>
    Private Shared Function Uid() As String
        ' Takes four bytes of a new Guid as uppercase two-digit hex joined by spaces, with a
        ' trailing space: bytes 4, 161, 178, 195 give "04 A1 B2 C3 ". A fresh value per call keeps
        ' each test's client and movements apart.
        Return String.Join(" ", Guid.NewGuid().ToByteArray().Take(4).Select(Function(b) b.ToString("X2"))) & " "
    End Function

    Private Shared Function Cliente(ByVal tarjeta As String, ByVal puntos As String) As Integer
        ' The surname is "Ruiz " plus the trimmed card, so a test can find its own client in
        ' forms, rows and printed text.
        Ejecutar(ServidorPropio, "INSERT INTO " & Bd & "USUARIOS" & Sufijo() & " (NOMBRE, APELLIDOS, socio, PUNTOS, n_Tarjeta, dni, EMAIL, TELEFONO, PASSWORD) VALUES ('Ana', @p0, '77', @p1, @p2, '', '', '', '')", "Ruiz " & tarjeta.Trim(), puntos, tarjeta)
        ' The id is looked up by card number; Rows(0) throws if no row was inserted.
        Return CInt(Consultar(ServidorPropio, "SELECT id FROM " & Bd & "USUARIOS" & Sufijo() & " WHERE n_Tarjeta = @p0", tarjeta).Rows(0)(0))
    End Function

    Private Shared Function Puntos(ByVal id As Integer) As String
        ' Returned as text so tests compare it with strings such as "13".
        Return Consultar(ServidorPropio, "SELECT PUNTOS FROM " & Bd & "USUARIOS" & Sufijo() & " WHERE id = @p0", id).Rows(0)(0).ToString
    End Function

    Private Shared Function Movimientos(ByVal id As Integer) As System.Data.DataTable
        ' Ordered by id, so Rows(0), Rows(1) follow the order the assertions expect.
        Return Consultar(ServidorPropio, "SELECT * FROM " & Bd & "MOVIMIENTOS" & Sufijo() & " WHERE ID_USUARIO = @p0 ORDER BY id", id)
    End Function

    <Fact>
    Public Sub LectorAutomaticoAnotaLaVisitaAlRetirarLaTarjeta()
        Ui.Run(Sub()
                   Preparar()
                   Dim tarjeta = Uid()
                   Dim id = Cliente(tarjeta, "10")
                   ' The n_auto.dp file and the No_Automatico setting both get "0" before the
                   ' restart below. The Finally block sets both back to "1" for the other tests.
                   EscribirDp("n_auto.dp", "0")
                   Ajustes.No_Automatico = "0"
                   Try
                       Reiniciar()
                       ' The card is shown to the program by writing its UID to lector.txt in the
                       ' working folder. Esperar keeps pumping messages so the program's timers
                       ' run while this code holds the UI thread.
                       File.WriteAllText("lector.txt", tarjeta)
                       Esperar(2500)
                       Assert.Equal(tarjeta, Forms.Form1.tarjeta_en_uso)
                       Assert.True(Forms.intro_puntos.Visible)
                       ' In this mode the window hides b_ok_na; the visit is recorded by removing
                       ' the card below.
                       Assert.False(Forms.intro_puntos.b_ok_na.Visible)
                       Assert.Equal("Ruiz " & tarjeta.Trim(), Forms.intro_puntos.apellidos.Text)
                       Assert.Equal("10", Forms.intro_puntos.puntos.Text)
                       Forms.intro_puntos.TextBox1.Text = "25"
                       ' Deleting the file takes the card away. The 3 s wait lets the program
                       ' record the 25 euros typed just before.
                       File.Delete("lector.txt")
                       Esperar(3000)
                   Finally
                       ' Deleted again in case an assertion failed before the first delete;
                       ' File.Delete does nothing if the file is gone.
                       File.Delete("lector.txt")
                       EscribirDp("n_auto.dp", "1")
                       Ajustes.No_Automatico = "1"
                   End Try
                   ' 25 euros a 10 por punto: 2,5 redondea a 3
                   Assert.Equal("13", Puntos(id))
                   Dim m = Movimientos(id)
                   ' A single row shows the visit was recorded once: 25 euros, 3 points, and a
                   ' balance of 10 + 3 = 13.
                   Assert.Equal(1, m.Rows.Count)
                   Dim fila = m.Rows(0)
                   Assert.Equal({empresa, "Empresa Lector", establecimiento, "Tienda Lector", "Ana Ruiz " & tarjeta.Trim(), "Compra", "25", "3", "13"},
                                {fila("ID_EMPRESA"), fila("EMPRESA"), fila("ID_ESTABLECIMIENTO"), fila("ESTABLECIMIENTO"), fila("USUARIO"), fila("TIPO_OPERACION"), fila("IMPORTE_COMPRA"), fila("PUNTOS_OBTENIDOS"), fila("SALDO_ACTUAL")})
                   ' Only the date part is compared with today.
                   Assert.Equal(Date.Today, CDate(fila("FECHA")))
                   Assert.False(Forms.intro_puntos.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub SinNoRedondeoSeRedondeaYConElSeTrunca()
        Ui.Run(Sub()
                   Preparar()
                   Dim id = Cliente(Uid(), "0")
                   Try
                       ' An empty no_redondeo rounds: 15 euros at 10 per point is 1.5, giving 2.
                       Ajustes.no_redondeo = ""
                       ' anotar_fichaje takes the amount from IMPORTE_COMPRA, so it is set before
                       ' each call.
                       Forms.Form1.IMPORTE_COMPRA = 15
                       Forms.Form1.anotar_fichaje(id)
                       ' With "1" the points are truncated: 19 euros is 1.9, giving 1, and the
                       ' balance goes 2 + 1 = 3.
                       Ajustes.no_redondeo = "1"
                       Forms.Form1.IMPORTE_COMPRA = 19
                       Forms.Form1.anotar_fichaje(id)
                   Finally
                       ' Reset even on failure, so other tests get rounding.
                       Ajustes.no_redondeo = ""
                   End Try
                   Dim m = Movimientos(id)
                   Assert.Equal({"2", "1"}, m.Rows.Cast(Of System.Data.DataRow).Select(Function(r) r("PUNTOS_OBTENIDOS").ToString))
                   Assert.Equal({"2", "3"}, m.Rows.Cast(Of System.Data.DataRow).Select(Function(r) r("SALDO_ACTUAL").ToString))
                   Assert.Equal("3", Puntos(id))
               End Sub)
    End Sub

    <Fact>
    Public Sub SinLectorBOkNaAnotaElImporteVacioComoCeroYCerrarNoAnota()
        Ui.Run(Sub()
                   Preparar()
                   Dim tarjeta = Uid()
                   Dim id = Cliente(tarjeta, "5")
                   ' lo que hace entrdat con el numero tecleado
                   Forms.Form1.UserIdentifytarjeta(tarjeta)
                   ' The window shows the client found by card.
                   Assert.Equal("Ana", Forms.intro_puntos.nombre.Text)
                   Forms.intro_puntos.TextBox1.Text = ""
                   ' An empty amount through b_ok_na is stored as 0 euros and 0 points, leaving
                   ' the balance at 5.
                   Pulsar(Forms.intro_puntos.b_ok_na)
                   Assert.False(Forms.intro_puntos.Visible)
                   ' Form1's card id is back to 0 after the visit.
                   Assert.Equal(0, Forms.Form1.id_tarj)
                   Forms.Form1.UserIdentifytarjeta(tarjeta)
                   Forms.intro_puntos.TextBox1.Text = "50"
                   ' Button16 must leave no movement: the 50 typed before it is dropped, which the
                   ' single row below shows.
                   Pulsar(Forms.intro_puntos.Button16)
                   Assert.False(Forms.intro_puntos.Visible)
                   Dim m = Movimientos(id)
                   Assert.Equal(1, m.Rows.Count)
                   Assert.Equal({"0", "0", "5"}, {m.Rows(0)("IMPORTE_COMPRA"), m.Rows(0)("PUNTOS_OBTENIDOS"), m.Rows(0)("SALDO_ACTUAL")})
                   Assert.Equal("5", Puntos(id))
               End Sub)
    End Sub

    <Fact>
    Public Sub CanjeoRestaLosPuntosYRechazaSiNoLlegan()
        Ui.Run(Sub()
                   Preparar()
                   ' The article costs 4 points, so 2 units take 8 of the client's 10.
                   Dim categoria = Nuevo("CATEGORIAS", "DESCRIPCION", "'Regalos Lector'")
                   Nuevo("ARTICULOS", "CATEGORIA, REFERENCIA, DESCRIPCION, DESCRIPCION_EXTENDIDA, COSTE_PUNTOS", "@p0, 'R-TAZA', 'Taza', '', '4'", categoria)
                   Dim tarjeta = Uid()
                   Dim id = Cliente(tarjeta, "10")
                   Forms.Form1.UserIdentifytarjeta(tarjeta)
                   Dim vistos As New List(Of String)
                   ' Runs when Dialogos finds Canjeo_PUNTOS modal, and records into vistos what
                   ' the window shows at each step.
                   Formularios("Canjeo_PUNTOS") = Sub(f)
                                                      Dim c = DirectCast(f, Canjeo_PUNTOS)
                                                      ' Read while the window is open, where "Canjeo" is
                                                      ' expected; after it closes, MODO is "" again.
                                                      vistos.Add(Forms.Form1.MODO)
                                                      ' The category is chosen by its list text: the id, "
                                                      ' - ", then the description.
                                                      c.nempresa.SelectedIndex = c.nempresa.Items.IndexOf(categoria & " - Regalos Lector")
                                                      ' Units are emptied first, so tecla2 leaves "2": one
                                                      ' grid row, a total of 8 and 2 remaining.
                                                      c.unidades.Text = ""
                                                      Pulsar(c.tecla2)
                                                      vistos.AddRange({c.DataGrid1.RowCount.ToString, c.total.Text, c.restantes.Text})
                                                      ' Confirms the first exchange; the points box then
                                                      ' reads 2.
                                                      Pulsar(c.Button16)
                                                      vistos.Add(c.puntos.Text)
                                                      ' The second exchange asks for 1 unit, 4 points
                                                      ' against 2 left. Its Button16 raises the message
                                                      ' box that Dialogos answers and keeps for Ultimo(),
                                                      ' and Button1 then closes the window.
                                                      Pulsar(c.teclaC)
                                                      Pulsar(c.tecla1)
                                                      Pulsar(c.Button16)
                                                      Pulsar(c.Button1)
                                                  End Sub
                   Try
                       ' Pulsar returns only after the handler has closed the modal window.
                       Pulsar(Forms.intro_puntos.Button15)
                   Finally
                       ' Removed even on failure, so no later Canjeo_PUNTOS window runs this
                       ' test's handler.
                       Formularios.Remove("Canjeo_PUNTOS")
                   End Try
                   Assert.Equal({"Canjeo", "1", "8", "2", "2"}, vistos)
                   Assert.Equal("El cliente no tiene puntos suficientes para este cambio", Ultimo())
                   Assert.Equal("", Forms.Form1.MODO)
                   ' 10 - 8 = 2; only the first exchange was stored.
                   Assert.Equal("2", Puntos(id))
                   Dim m = Movimientos(id)
                   Assert.Equal(1, m.Rows.Count)
                   Assert.Equal({"Canjeo", "R-TAZA", "Taza", "2", "8", "2"},
                                {m.Rows(0)("TIPO_OPERACION"), m.Rows(0)("REF_CANJEO"), m.Rows(0)("DESCRIPCION_Canjeo"), m.Rows(0)("CANTIDAD_Canjeo"), m.Rows(0)("PUNTOS_RESTADOS"), m.Rows(0)("SALDO_ACTUAL")})
               End Sub)
    End Sub

    <Fact>
    Public Sub ListadoDeMovimientosFiltraYSuma()
        Ui.Run(Sub()
                   Preparar()
                   ' A random user name keeps rows from earlier runs out of the filter.
                   Dim nombre = "Lista" & Guid.NewGuid().ToString("N").Substring(0, 8)
                   ' Four rows: March 10 (5 gained) and March 20 (4 used) for this company, April
                   ' 1 outside the dates, and March 15 for company 99. Only the first two should
                   ' pass.
                   For Each v In {({empresa, "2020-03-10", "5", "0"}), ({empresa, "2020-03-20", "0", "4"}), ({empresa, "2020-04-01", "7", "0"}), ({"99", "2020-03-15", "9", "0"})}
                       Ejecutar(ServidorPropio, "INSERT INTO " & Bd & "MOVIMIENTOS" & Sufijo() & " (ID_EMPRESA, USUARIO, FECHA, PUNTOS_OBTENIDOS, PUNTOS_RESTADOS) VALUES (@p0, @p1, @p2, @p3, @p4)", v(0), "Luis " & nombre, v(1), v(2), v(3))
                   Next
                   Dim visto As String() = Nothing
                   Formularios("listfich") = Sub(f)
                                                 Dim l = DirectCast(f, listfich)
                                                 l.Id_usu.Text = nombre
                                                 l.id_empre.Text = empresa
                                                 l.id_esta.Text = ""
                                                 l.fechalistados1.Text = "2020-03-01"
                                                 l.fechalistados2.Text = "2020-03-31"
                                                 Pulsar(l.Button1)
                                                 ' Read inside the handler, while the window is still
                                                 ' open.
                                                 visto = {l.DataGrid4.RowCount.ToString, l.n_vales.Text, l.n_puntos.Text, l.p_usados.Text}
                                                 ' no con su Cerrar (Hide): en Mono, ocultar un dialogo modal deja Form1 deshabilitado
                                                 l.Close()
                                             End Sub
                   Try
                       ' The menu item shows listfich modally; this call returns once the handler
                       ' closes it.
                       Forms.Form1.ListadoDeFichaesToolStripMenuItem.PerformClick()
                   Finally
                       Formularios.Remove("listfich")
                   End Try
                   ' Two rows, 5 points gained and 4 used.
                   Assert.Equal({"2", "2 Movimientos", "5", "4"}, visto)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConImprimirTicketLaVisitaSaleEnLaImpresoraDeTickets()
        Ui.Run(Sub()
                   Preparar()
                   Dim tarjeta = Uid()
                   Dim id = Cliente(tarjeta, "0")
                   ' One second earlier, so a PDF written in the same second still counts.
                   Dim desde = Now.AddSeconds(-1)
                   Try
                       Ajustes.impresora_ticket = "PDF"
                       ' The first visit prints no ticket: 30 euros, 3 points.
                       Forms.Form1.IMPORTE_COMPRA = 30
                       Forms.Form1.anotar_fichaje(id)
                       ' Only the second visit prints: 20 euros, 2 points, balance 3 + 2 = 5.
                       Ajustes.imprimir_ticket = True
                       Forms.Form1.IMPORTE_COMPRA = 20
                       Forms.Form1.anotar_fichaje(id)
                   Finally
                       Ajustes.imprimir_ticket = False
                   End Try
                   Dim marca = "Ana Ruiz " & tarjeta.Trim()
                   ' The first call waits up to 30 s for a ticket. The pause after it gives any
                   ' second ticket time to appear before the count.
                   Impresos(desde, marca)
                   Esperar(2000)
                   Dim tickets = Impresos(desde, marca).Select(Function(f) Correr("pdftotext", """" & f & """ -")).ToList()
                   ' Exactly one ticket, so the visit made without imprimir_ticket printed
                   ' nothing.
                   Assert.Equal(1, tickets.Count)
                   Assert.Contains("Importe compra: 20", tickets(0))
                   Assert.Contains("Puntos obtenidos: 2", tickets(0))
                   Assert.Contains("Saldo de puntos: 5", tickets(0))
               End Sub)
    End Sub

End Class

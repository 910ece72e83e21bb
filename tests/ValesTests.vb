''' <summary>
''' Drives the voucher features end to end through the main menu against the program's own database
''' server. It covers the access-code gate on both voucher menus, queuing and printing labels that
''' become VALES rows, filtering, totalling and exporting the voucher list, and setting up mail and
''' sending it to customers. T builds every table name from the fixed schema and the current suffix.
''' NuevaEmpresa adds a company with one shop under ids above every existing one, so each test's
''' rows stand apart. Tests share settings in Ajustes and files on disk, so several of them check
''' values again after Reiniciar.
''' </summary>
Public Class ValesTests

    Private Shared Function T(ByVal nombre As String) As String
        ' Prefixes the fixed schema and appends Sufijo, so T("VALES") names the suffixed VALES
        ' table that the running program uses.
        Return "velnenix_SISFI_NET." & nombre & Sufijo()
    End Function

    ''' <summary>Una empresa nueva (id MAX+1, como la da el programa) con un establecimiento: sus ids.</summary>
    Private Shared Function NuevaEmpresa() As Integer()
        ' IFNULL makes an empty table give 1; otherwise the result is one past the highest id, so
        ' with a highest id of 7 the new company gets 8.
        Dim empresa = CInt(Consultar(ServidorPropio, "SELECT IFNULL(MAX(id), 0) + 1 FROM " & T("EMPRESAS")).Rows(0)(0))
        Ejecutar(ServidorPropio, "INSERT INTO " & T("EMPRESAS") & " (id, NOMBRE, CIF, PASSWORD) VALUES (@p0, @p1, 'B1', 'x')", empresa, "Vales " & empresa)
        Ejecutar(ServidorPropio, "INSERT INTO " & T("ESTABLECIMIENTOS") & " (N_EMPRESA, NOMBRE, POBLACION, IMPORTE_PARA_1_PUNTO) VALUES (@p0, 'Tienda', 'Sevilla', '1')", empresa)
        ' The shop's id is read back as the highest id in the table, which is the row just
        ' inserted.
        Dim local = CInt(Consultar(ServidorPropio, "SELECT MAX(id) FROM " & T("ESTABLECIMIENTOS")).Rows(0)(0))
        Return {empresa, local}
    End Function

    <Fact>
    Public Sub LosMenusDeValesPidenElCodigoDeAcceso()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   ' A wrong code and a cancelled prompt (Nothing) are both refused: each menu
                   ' shows the restricted message once and opens no form.
                   Entradas.Enqueue("1234")
                   Forms.Form1.EtiquetasToolStripMenuItem.PerformClick()
                   Entradas.Enqueue(Nothing)
                   Forms.Form1.ListadoDeValesToolStripMenuItem.PerformClick()
                   Assert.Equal({"¡¡Menu Restringido!!", "¡¡Menu Restringido!!"}, Mensajes)
                   Assert.Empty(Abiertos)
               End Sub)
    End Sub

    <Fact>
    Public Sub LasEtiquetasDeLaColaSeImprimenYQuedanEnVales()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim ids = NuevaEmpresa()
                   ' Emptying the print queue first makes the label counter start at 0.
                   Ejecutar(ServidorPropio, "DELETE FROM " & T("cola_impresion"))
                   Entradas.Enqueue("CODIGO_DE_ACCESO")
                   Forms.Form1.EtiquetasToolStripMenuItem.PerformClick()
                   Assert.Equal({"etiquetas_Vales"}, Abiertos)
                   Dim v = Forms.etiquetas_Vales
                   Assert.Equal("0", v.n_Eti.Text)

                   ' A dialog with an empty name is answered by pressing its OK button. The
                   ' handler is removed right after, so it can't act on later dialogs.
                   Formularios("") = Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                   Pulsar(v.Button3)
                   Formularios.Remove("")
                   ' The PDF choice shows on the form, in settings and in imp_f.dp. The setting is
                   ' checked again after the restart.
                   Assert.Equal("PDF", Ajustes.impresora_facturas)
                   Assert.Equal("PDF", v.n_impre.Text)
                   Assert.Equal("PDF", LeerDp("imp_f.dp"))
                   ' Each track bar mirrors its value into its text box: M_sup, m_izq and
                   ' seo_entr_eti.
                   v.TrackBar1.Value = 12
                   v.TrackBar2.Value = 8
                   v.TrackBar3.Value = 40
                   Assert.Equal({"12", "8", "40"}, {v.M_sup.Text, v.m_izq.Text, v.seo_entr_eti.Text})

                   ' The company combo is indexed by company id, so SelectedIndex = ids(0) picks
                   ' the new company and fills the shop list, whose entry 1 reads "id - Tienda".
                   v.nempresa.SelectedIndex = ids(0)
                   Assert.Equal(ids(1) & " - Tienda", v.nestablecimiento.Items(1))
                   Pulsar(v.Button1)
                   Assert.Equal("Escoja empresa, establecimiento y puntos.", Ultimo())
                   v.nestablecimiento.SelectedIndex = 1
                   ' Two labels are queued, for 50 and 25 points, so the counter reads 2.
                   v.n_puntos.Text = "50"
                   Pulsar(v.Button1)
                   v.n_puntos.Text = "25"
                   Pulsar(v.Button1)
                   Assert.Equal("2", v.n_Eti.Text)

                   ' One second before the print; it is the earliest time passed to Impresos.
                   Dim desde = Now.AddSeconds(-1)
                   ' Printing empties the queue, so the counter is back to 0, and stores one VALES
                   ' row per label. ORDER BY id returns them in queue order, 50 then 25.
                   Pulsar(v.Button2)
                   Assert.Equal("0", v.n_Eti.Text)
                   Dim vales = Consultar(ServidorPropio, "SELECT * FROM " & T("VALES") & " WHERE ID_EMPRESA = @p0 ORDER BY id", ids(0))
                   Assert.Equal({"50", "25"}, vales.Rows.Cast(Of Data.DataRow).Select(Function(r) CStr(r("IMPORTE_PUNTOS"))))
                   For Each r As Data.DataRow In vales.Rows
                       Assert.Equal(CStr(ids(1)), r("ID_LOCAL"))
                       Assert.Equal(Date.Today, r("FECHA_CREACION"))
                       ' The voucher number is the row id zero-padded to eight digits, so id 42 is
                       ' stored as "00000042".
                       Assert.Equal(CInt(r("id")).ToString("00000000"), r("NUMERO_VALE"))
                   Next
                   ' The first label's printed text has three lines: its voucher number, "company
                   ' name - shop" and its points.
                   Dim etiquetas = "VALE Nº " & vales.Rows(0)("NUMERO_VALE") & vbLf & "Vales " & ids(0) & " - Tienda" & vbLf & "50 Puntos"
                   Assert.NotEmpty(Impresos(desde, etiquetas))
                   v.Hide()

                   Reiniciar()
                   Assert.Equal({"PDF", "12", "8", "40"}, {Ajustes.impresora_facturas, Ajustes.m_sup, Ajustes.m_izq, Ajustes.seo_entr_eti})
               End Sub)
    End Sub

    <Fact>
    Public Sub ElListadoDeValesFiltraYSuma()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim empresa = CStr(NuevaEmpresa()(0))
                   Dim ayer = Date.Today.AddDays(-1)
                   ' Voucher A: shop 1, 30 points, created six days ago. Voucher B: shop 2, 12
                   ' points, created yesterday.
                   Ejecutar(ServidorPropio, "INSERT INTO " & T("VALES") & " (NUMERO_VALE, ID_EMPRESA, ID_LOCAL, IMPORTE_PUNTOS, FECHA_CREACION) VALUES ('A', @p0, '1', '30', @p1), ('B', @p0, '2', '12', @p2)", empresa, ayer.AddDays(-5), ayer)
                   ' Only A is marked used, yesterday, by client 77.
                   Ejecutar(ServidorPropio, "UPDATE " & T("VALES") & " SET FECHA_UTILIZACION = @p1, VALE_USADO_POR_ID_CLIENTE = '77', VALE_USADO_POR_NOMBRE_APELLIDOS_CLIENTE = 'Ana Vales Ruiz' WHERE ID_EMPRESA = @p0 AND NUMERO_VALE = 'A'", empresa, ayer)
                   Entradas.Enqueue("CODIGO_DE_ACCESO")
                   Forms.Form1.ListadoDeValesToolStripMenuItem.PerformClick()
                   Assert.Equal({"list_vales"}, Abiertos)
                   Dim l = Forms.list_vales
                   Dim numeros = Function() l.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NUMERO_VALE").Value)).ToArray()
                   l.id_empre.Text = empresa
                   ' CheckBox1 is already ticked when the form opens, so with CheckBox2 ticked too
                   ' both vouchers show, counted as "2 vales", with 30 + 12 = 42 points.
                   l.CheckBox2.Checked = True
                   Pulsar(l.Button1)
                   Assert.Equal({"A", "B"}, numeros())
                   Assert.Equal({"2 vales", "42"}, {l.n_vales.Text, l.n_puntos.Text})

                   ' CheckBox1 keeps used vouchers and CheckBox2 unused ones: dropping the first
                   ' leaves B, and dropping the second leaves A.
                   l.CheckBox1.Checked = False
                   Pulsar(l.Button1)
                   Assert.Equal({"B"}, numeros())
                   l.CheckBox1.Checked = True
                   l.CheckBox2.Checked = False
                   Pulsar(l.Button1)
                   Assert.Equal({"A"}, numeros())
                   l.CheckBox2.Checked = True

                   l.id_esta.Text = "2"
                   Pulsar(l.Button1)
                   Assert.Equal({"B"}, numeros())
                   l.id_esta.Text = ""
                   ' The name filter matches part of the client's full name regardless of case, so
                   ' "vales" finds A's client.
                   l.n_usu.Text = "vales"
                   Pulsar(l.Button1)
                   Assert.Equal({"A"}, numeros())
                   l.n_usu.Text = ""
                   ' Client id 78 matches nothing, since A's client is 77 and B has none.
                   l.id_usu.Text = "78"
                   Pulsar(l.Button1)
                   Assert.Empty(numeros())
                   l.id_usu.Text = ""

                   ' A one-day range on yesterday filters by creation date and gives B. CheckBox3
                   ' switches the filter to the date of use, giving A alone, counted as 1 voucher
                   ' and 30 points.
                   l.fechalistados1.Text = ayer.ToString("yyyy-MM-dd")
                   l.fechalistados2.Text = ayer.ToString("yyyy-MM-dd")
                   Pulsar(l.Button1)
                   Assert.Equal({"B"}, numeros())
                   l.CheckBox3.Checked = True
                   Pulsar(l.Button1)
                   Assert.Equal({"A"}, numeros())
                   Assert.Equal({"1 vales", "30"}, {l.n_vales.Text, l.n_puntos.Text})

                   ' Report files are listed before and after Button2. The difference must be
                   ' exactly one new CSV, holding the column header and A's number between
                   ' semicolons.
                   Dim informes = Function() Directory.GetFiles(".", "c:\Informes\Informe - *.csv")
                   Dim antes = informes()
                   Pulsar(l.Button2)
                   Dim csv = informes().Except(antes).Single()
                   Assert.Contains("NUMERO_VALE", File.ReadAllText(csv))
                   Assert.Contains(";A;", File.ReadAllText(csv))
                   l.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub ElCorreoSeConfiguraYLlegaALosClientes()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   ' A GUID mark keeps these customers' addresses, the subject and the attachment
                   ' name apart from those of any earlier run in the shared mail log.
                   Dim marca = Guid.NewGuid().ToString("N")
                   Ejecutar(ServidorPropio, "INSERT INTO " & T("USUARIOS") & " (NOMBRE, APELLIDOS, EMAIL) VALUES ('Ana', 'Uno', @p0), ('Luis', 'Dos', @p1)", "ana" & marca & "@clientes.example", "luis" & marca & "@clientes.example")
                   ' With no mail server set, Button8 opens configuracion_correo. The handler
                   ' fills it with a local server and port 2525, then saves.
                   Ajustes.smpt_serv = ""
                   Ajustes.correo_desde = "tienda@sisfi.example"
                   Forms.Form1.DatosDeCorreoToolStripMenuItem.PerformClick()
                   Dim c2 = Forms.correo
                   Assert.Equal("tienda@sisfi.example", c2.correo_desde.Text)
                   Formularios("configuracion_correo") = Sub(f)
                                                             Dim c = DirectCast(f, configuracion_correo)
                                                             c.servi_smpt.Text = "127.0.0.1"
                                                             c.port_smpt.Text = "2525"
                                                             c.Button1.PerformClick()
                                                         End Sub
                   Pulsar(c2.Button8)
                   Formularios.Remove("configuracion_correo")
                   Assert.Equal({"correo", "configuracion_correo"}, Abiertos)
                   ' Saving stores the server and port in settings and marks credentials as not
                   ' needed.
                   Assert.Equal({"127.0.0.1", "2525", "False"}, {Ajustes.smpt_serv, Ajustes.smpt_port, Ajustes.necesita_credencial})

                   ' Button7 and then Button9 append each customer's address to txtEmail, each one
                   ' after a semicolon.
                   Pulsar(c2.Button7)
                   Pulsar(c2.Button9)
                   Assert.EndsWith(";ana" & marca & "@clientes.example;luis" & marca & "@clientes.example", c2.txtEmail.Text)
                   Dim adjunto = Path.GetFullPath("adjunto" & marca & ".txt")
                   File.WriteAllText(adjunto, "vale de regalo")
                   c2.lvArchivos.Items.Add(New ListViewItem With {.Text = adjunto})
                   c2.txtSubject.Text = "Asunto " & marca
                   c2.txtBody.Text = "Hola " & marca
                   Pulsar(c2.btnEnviar)
                   Assert.Equal("Mensaje enviado satisfactoriamente", c2.Label8.Text)

                   ' The log's folder comes from SISFI_VAR when that variable is set. The log is
                   ' polled every 300 ms for up to 15 seconds until a message naming the
                   ' attachment appears. That message is cut from the last "MESSAGE FOLLOWS"
                   ' marker before its subject line.
                   Dim registro = If(Environment.GetEnvironmentVariable("SISFI_VAR"), "/var/lib/sisfi") & "/correo.log"
                   Dim mensaje As String = ""
                   Dim fin = Now.AddSeconds(15)
                   Do While Not mensaje.Contains("adjunto" & marca) AndAlso Now < fin
                       Esperar(300)
                       Dim todo = File.ReadAllText(registro)
                       Dim i = todo.IndexOf("Subject: Asunto " & marca)
                       If i > 0 Then mensaje = todo.Substring(todo.LastIndexOf("---------- MESSAGE FOLLOWS", i))
                   Loop
                   Assert.Contains("Hola " & marca, mensaje)
                   Assert.Contains("adjunto" & marca & ".txt", mensaje)
                   ' The attachment's content must appear Base64-encoded, as MIME sends it.
                   Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("vale de regalo")), mensaje)

                   ' Una ultima direccion mala para el envio y se dice.
                   c2.txtEmail.Text = ";ana" & marca & "@clientes.example;malo"
                   Pulsar(c2.btnEnviar)
                   Assert.StartsWith("ERROR: malo - ", c2.Label8.Text)

                   ' Port 1 makes the send fail, and the form reports this with the ERROR prefix.
                   Ajustes.smpt_port = "1"
                   Pulsar(c2.btnEnviar)
                   Assert.StartsWith("ERROR: ", c2.Label8.Text)
                   Pulsar(c2.Button1)
               End Sub)
    End Sub
End Class

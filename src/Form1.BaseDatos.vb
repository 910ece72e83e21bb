Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Conexion y configuracion"

    ''' <summary>
    ''' Prepara las cuatro conexiones a la base de datos del programa, sin abrirlas: el servidor de
    ''' VelneNix (tp_p_si_o_no = False) o el servidor propio de Tipo de Conexion (True).
    ''' </summary>
    Public Sub Conexion()
        If My.Settings.tp_p_si_o_no = True Then
            constr = "server=" & My.Settings.tp_p_servidor & ";uid=" & My.Settings.tp_p_usuario & ";password=" & My.Settings.tp_p_password & ";database=velnenix_SISFI_NET"
        Else
            constr = "server=fidelidad-db.example;uid=app_owner;password=CHANGE_ME;database=velnenix_SISFI_NET"
        End If
        DBCon = New MySqlConnection(constr)
        dbcon2 = New MySqlConnection(constr)
        dbcon3 = New MySqlConnection(constr)
        dbcon4 = New MySqlConnection(constr)
    End Sub

    ''' <summary>
    ''' Prepara, sin abrirla, la conexion con el servidor de VelneNix (I.A.D., licencias, versiones).
    ''' </summary>
    Public Sub Conexion_ext()
        constr_ext = "server=fidelidad-db.example;uid=app_owner;password=CHANGE_ME;database=velnenix_SISFI_NET"
        dbCon_ext = New MySqlConnection(constr_ext)
    End Sub

    ''' <summary>
    ''' Deja en tvalor el VALOR de la fila id de CONFIGURACION: "0" si no hay fila o la lectura
    ''' falla, "" si es NULL. Filas: 4 version de la base de datos, 5 password BD.NET, 6 codigo de
    ''' administrador, 26 ultima tarjeta o DNI desconocido.
    ''' </summary>
    Public Sub recuperar_configuracion(ByVal id As Integer)
        tvalor = "0"
        Try
            DBCon.Close()
            DBCon.Open()
            Dim cmd As New MySqlCommand("SELECT VALOR FROM " & TablaServidor("CONFIGURACION") & " WHERE ID = @id;", DBCon)
            cmd.Parameters.AddWithValue("@id", id)
            Dim valor As Object = cmd.ExecuteScalar()
            If valor IsNot Nothing Then tvalor = If(IsDBNull(valor), "", valor.ToString)
            DBCon.Close()
        Catch
        End Try
    End Sub

    Public Sub UPDATE_CONFIGURACION(ByVal valor As String, ByVal id As Integer)
        DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("UPDATE " & TablaServidor("CONFIGURACION") & " SET VALOR = @valor WHERE ID = @id;", DBCon)
        cmd.Parameters.AddWithValue("@valor", valor)
        cmd.Parameters.AddWithValue("@id", id)
        cmd.ExecuteNonQuery()
        DBCon.Close()
    End Sub

    Private Sub CrearBaseDeDatosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrearBaseDeDatosToolStripMenuItem.Click
        CrearBD.ShowDialog()
    End Sub

#End Region

#Region "Licencia y servidor de VelneNix"

    ''' <summary>
    ''' Pregunta al servidor de VelneNix por una licencia con estos cuatro datos. Si existe guarda su
    ''' id (My.Settings.id_licencia, ID_L e ID_L.dp) y devuelve True; si no, o sin conexion, False.
    ''' </summary>
    Public Function EXISTE_licencia(ByVal n_maquina As String, ByVal n_serie As String, ByVal email As String, ByVal empresa As String) As Boolean
        Conexion_ext()
        Try
            dbCon_ext.Open()
            Dim cmd As New MySqlCommand("SELECT id FROM n_licenciabdc946111b3 WHERE n_maquina = @n_maquina AND n_serie = @n_serie AND email = @email AND empresa = @empresa;", dbCon_ext)
            cmd.Parameters.AddWithValue("@n_maquina", n_maquina)
            cmd.Parameters.AddWithValue("@n_serie", n_serie)
            cmd.Parameters.AddWithValue("@email", email)
            cmd.Parameters.AddWithValue("@empresa", empresa)
            Dim id As Object = cmd.ExecuteScalar()
            dbCon_ext.Close()
            If id Is Nothing Then Return False
            My.Settings.id_licencia = id.ToString
            ID_L.Text = My.Settings.id_licencia
            My.Settings.Save()
            System.IO.File.WriteAllText("c:\infoSISFI_NET\configuracion\ID_L.dp", New encriptador().EncriptarCadena(My.Settings.id_licencia))
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Con licencia de DactilKey: vuelve a activar con los datos de esta maquina si el servidor de
    ''' licencias lo confirma; si no, muestra registro.
    ''' </summary>
    Private Sub regenerar_DK()
        If EXISTE_licencia(registro.nmaquina.Text, registro.Label9.Text, My.Settings.email, My.Settings.n_empresa) = False Then
            registro.ShowDialog()
            Exit Sub
        End If
        My.Settings.n_maquina = registro.nmaquina.Text
        My.Settings.N_serie = registro.Label9.Text
        My.Settings.registrado = "1"
        regi = "1"
        My.Settings.Save()
        Dim er As New encriptador
        System.IO.File.WriteAllText("c:\infoSISFI_NET\configuracion\n_maq.dp", er.EncriptarCadena(My.Settings.n_maquina))
        System.IO.File.WriteAllText("c:\infoSISFI_NET\configuracion\n_s.dp", er.EncriptarCadena(My.Settings.N_serie))
        System.IO.File.WriteAllText("c:\infoSISFI_NET\configuracion\reg.dp", er.EncriptarCadena(My.Settings.registrado))
    End Sub

    ''' <summary>
    ''' Anota en la licencia ID_L la MAC de este equipo (x = "1" al arrancar) y pone en marcha
    ''' Timer6, que cierra el programa si otro equipo la anota despues.
    ''' </summary>
    Private Sub enviar_mac_uso(ByVal x As String)
        Timer6.Enabled = True
        If dbCon_ext IsNot Nothing Then dbCon_ext.Close()
        dbCon_ext.Open()
        Dim cmd As New MySqlCommand("UPDATE n_licenciabdc946111b3 SET MAC = @mac WHERE id = @id;", dbCon_ext)
        cmd.Parameters.AddWithValue("@mac", tip_cone.mac.Text)
        cmd.Parameters.AddWithValue("@id", ID_L.Text)
        cmd.ExecuteNonQuery()
        dbCon_ext.Close()
    End Sub

    Private Sub salir()
        NotifyIcon1.Visible = False
        My.Settings.Save()
    End Sub

    Private Function GenerarCadena(ByVal n As Integer) As String
        Dim letras As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        Dim azar As New Random
        Dim cadena As String = ""
        For i As Integer = 1 To n
            cadena &= letras(azar.Next(letras.Length))
        Next
        Return cadena
    End Function

    ''' <summary>
    ''' Si el servidor de VelneNix ofrece una version de SISFI .NET mas nueva que versiondcpr,
    ''' muestra P_Act y deja sus datos en Actualizacion. Los fallos de red se ignoran.
    ''' </summary>
    Private Sub revisar_Actualizacion()
        If dbCon_ext IsNot Nothing Then dbCon_ext.Close()
        Try
            dbCon_ext.Open()
            Dim cmd As New MySqlCommand("SELECT * FROM actualizaciones WHERE software = 'SISFI .NET' ORDER BY id DESC LIMIT 1;", dbCon_ext)
            Dim reader As IDataReader = cmd.ExecuteReader()
            If reader.Read() AndAlso New Version(CStr(reader("version"))) > New Version(versiondcpr) Then
                Actualizacion.software.Text = reader("software")
                Actualizacion.version.Text = reader("version")
                Actualizacion.fecha.Text = CDate(reader("fecha")).ToShortDateString
                Actualizacion.mejoras.Text = reader("mejoras")
                Actualizacion.archivo = reader("archivo")
                P_Act.Visible = True
            End If
            reader.Close()
            dbCon_ext.Close()
        Catch
        End Try
    End Sub

#End Region

#Region "Empresas, establecimientos y categorias"

    ''' <summary>
    ''' Llena una rejilla con el resultado de una consulta (la id en la columna 0) y lo devuelve.
    ''' </summary>
    Private Function llenar_rejilla(ByVal rejilla As DataGridView, ByVal cmd As MySqlCommand) As DataTable
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        cmd.Connection = DBCon
        Dim da As New MySqlDataAdapter(cmd)
        Dim ds As New DataSet()
        da.Fill(ds)
        DBCon.Close()
        rejilla.DataSource = ds.Tables(0).DefaultView
        Return ds.Tables(0)
    End Function

    ''' <summary>
    ''' La id que tendra la proxima fila de la tabla: MAX(id)+1, 1 si esta vacia.
    ''' </summary>
    Public Function siguiente_id(ByVal nombre As String) As String
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT IFNULL(MAX(id), 0) + 1 FROM " & TablaServidor(nombre), DBCon)
        siguiente_id = cmd.ExecuteScalar().ToString
        DBCon.Close()
    End Function

    Public Sub showgrid2()
        llenar_rejilla(empresas.DataGrid1, New MySqlCommand("SELECT * FROM " & TablaServidor("EMPRESAS")))
    End Sub

    ''' <summary>
    ''' Los establecimientos de la empresa escogida en la parte de alta (N_EMPRESA = su indice).
    ''' </summary>
    Public Sub showgrid3()
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("ESTABLECIMIENTOS") & " WHERE N_EMPRESA = @n_empresa")
        cmd.Parameters.AddWithValue("@n_empresa", establecimientos.nempresa.SelectedIndex.ToString)
        llenar_rejilla(establecimientos.DataGrid1, cmd)
    End Sub

    ''' <summary>
    ''' Lista en select_establecimiento los establecimientos de la empresa escogida ("id - NOMBRE").
    ''' </summary>
    Public Sub llenarESTABLECIMIENTOS()
        select_establecimiento.nestablecimiento.Items.Clear()
        select_establecimiento.nestablecimiento.Items.Add("Escoja Establecimiento")
        select_establecimiento.nestablecimiento.SelectedIndex = 0
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("ESTABLECIMIENTOS") & " WHERE N_EMPRESA = @n_empresa", DBCon)
        cmd.Parameters.AddWithValue("@n_empresa", select_establecimiento.nempresa.SelectedIndex.ToString)
        Dim dbreader As IDataReader = cmd.ExecuteReader()
        Do While dbreader.Read
            select_establecimiento.nestablecimiento.Items.Add(dbreader("id") & " - " & dbreader("NOMBRE"))
        Loop
        DBCon.Close()
    End Sub

    Public Sub ultid2()
        empresas.coddepartamento.Text = siguiente_id("EMPRESAS")
    End Sub

    Public Sub ultid3()
        establecimientos.codseccion.Text = siguiente_id("ESTABLECIMIENTOS")
    End Sub

    Public Sub showgridcategorias()
        llenar_rejilla(cat_catalogo.DataGrid1, New MySqlCommand("SELECT * FROM " & TablaServidor("CATEGORIAS")))
    End Sub

    Public Sub ultid_cAT__CATALOGO()
        cat_catalogo.coddepartamento.Text = siguiente_id("CATEGORIAS")
    End Sub

    Private Sub ejecutar_orden(ByVal cmd As MySqlCommand)
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        cmd.Connection = DBCon
        cmd.ExecuteNonQuery()
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Las altas guardan la id que muestra el formulario (ultid2, ultid3, ultid_cAT__CATALOGO).
    ''' </summary>
    Public Sub nuevaEMPRESA()
        Dim cmd As New MySqlCommand("INSERT INTO " & TablaServidor("EMPRESAS") & " (id, NOMBRE, CIF, PASSWORD) VALUES (@ID, @NOMBRE, @CIF, @PASSWORD)")
        cmd.Parameters.AddWithValue("@ID", empresas.coddepartamento.Text)
        cmd.Parameters.AddWithValue("@NOMBRE", empresas.nempresa.Text)
        cmd.Parameters.AddWithValue("@CIF", empresas.cif_empresa.Text)
        cmd.Parameters.AddWithValue("@PASSWORD", empresas.pwa1_empresa.Text)
        ejecutar_orden(cmd)
    End Sub

    Public Sub nuevoESTABLECIMIENTO()
        Dim cmd As New MySqlCommand("INSERT INTO " & TablaServidor("ESTABLECIMIENTOS") & " (id, N_EMPRESA, NOMBRE, POBLACION, IMPORTE_PARA_1_PUNTO) VALUES (@ID, @N_EMPRESA, @NOMBRE, @POBLACION, @IMPORTE)")
        cmd.Parameters.AddWithValue("@ID", establecimientos.codseccion.Text)
        cmd.Parameters.AddWithValue("@N_EMPRESA", establecimientos.nempresa.SelectedIndex.ToString)
        cmd.Parameters.AddWithValue("@NOMBRE", establecimientos.nestablecimiento.Text)
        cmd.Parameters.AddWithValue("@POBLACION", establecimientos.poblacion_Establecimiento.Text)
        cmd.Parameters.AddWithValue("@IMPORTE", establecimientos.euro_punto.Text)
        ejecutar_orden(cmd)
    End Sub

    Public Sub nuevaCATEGORIA()
        Dim cmd As New MySqlCommand("INSERT INTO " & TablaServidor("CATEGORIAS") & " (id, DESCRIPCION) VALUES (@ID, @DESCRIPCION)")
        cmd.Parameters.AddWithValue("@ID", cat_catalogo.coddepartamento.Text)
        cmd.Parameters.AddWithValue("@DESCRIPCION", cat_catalogo.nempresa.Text)
        ejecutar_orden(cmd)
    End Sub

#End Region

#Region "Articulos y diseño de tarjeta"

    ''' <summary>
    ''' Articulos de la categoria escogida en art_catalogo.nempresa (su SelectedIndex es el id) en
    ''' DataGrid3, el ID en la primera columna; la imagen no se lista.
    ''' </summary>
    Public Sub showgridart()
        Dim cmd As New MySqlCommand("SELECT ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS, DESCRIPCION_EXTENDIDA FROM " & TablaServidor("ARTICULOS") & " WHERE CATEGORIA = @categoria")
        cmd.Parameters.AddWithValue("@categoria", CStr(art_catalogo.nempresa.SelectedIndex))
        llenar_rejilla(art_catalogo.DataGrid3, cmd)
    End Sub

    Public Sub ultidART_CATALOGO()
        art_catalogo.codseccion.Text = siguiente_id("ARTICULOS")
    End Sub

    ''' <summary>
    ''' Da de alta el articulo del lado "Añadir" de art_catalogo con el id que muestra el formulario,
    ''' con las columnas que guardarARTICULOS actualiza; la miniatura (nom2) se sube como alli.
    ''' </summary>
    Public Sub nuevoART(ByVal id As String, ByVal archivo As String)
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        DBCommand.CommandText = "insert into " & TablaServidor("ARTICULOS") & " (ID, DESCRIPCION_EXTENDIDA, FILENAME, DESCRIPCION, CATEGORIA, REFERENCIA, COSTE_PUNTOS) values (@id, @desc_ext, @filename, @descripcion, @categoria, @referencia, @coste)"
        DBCommand.Parameters.AddWithValue("@id", id)
        DBCommand.Parameters.AddWithValue("@desc_ext", art_catalogo.desc_Ext.Text)
        DBCommand.Parameters.AddWithValue("@filename", id & ".JPG")
        DBCommand.Parameters.AddWithValue("@descripcion", art_catalogo.nestablecimiento.Text)
        DBCommand.Parameters.AddWithValue("@categoria", CStr(art_catalogo.nempresa.SelectedIndex))
        DBCommand.Parameters.AddWithValue("@referencia", art_catalogo.REF_aRT.Text)
        DBCommand.Parameters.AddWithValue("@coste", art_catalogo.eur_punt.Text)
        DBCommand.Connection = DBCon
        DBCommand.ExecuteNonQuery()
        If art_catalogo.nom2.Text <> "---" Then
            imagenByte = imagen_Bytes(art_catalogo.nom2.Text)
            If UpdateBD("UPDATE " & TablaServidor("articulos") & " SET imagen = ?archivo WHERE id=" & CInt(id), imagenByte) = "1" Then
                MsgBox("Archivo guardado")
            Else
                MsgBox("Archivo no se guardó")
            End If
        End If
        DBCon.Close()
    End Sub

    Public Function imagen_Bytes(ByVal ruta As String) As Byte()
        Return System.IO.File.ReadAllBytes(ruta)
    End Function

    ''' <summary>
    ''' Ejecuta sql sobre DBCon ya abierta con los bytes como parametro ?archivo; devuelve el numero de
    ''' filas afectadas como texto.
    ''' </summary>
    Public Function UpdateBD(ByVal sql As String, ByVal archivo() As Byte) As String
        Dim cmd As New MySqlCommand(sql, DBCon)
        cmd.Parameters.AddWithValue("?archivo", archivo)
        Return cmd.ExecuteNonQuery().ToString
    End Function

    Public Sub Bytes_imagen(ByVal imagen() As Byte, ByVal nombre As String, ByVal destino As PictureBox)
        destino.Image = Image.FromStream(New System.IO.MemoryStream(imagen))
    End Sub

    ''' <summary>
    ''' Guarda el diseño de tarjeta actual como fila nueva de D_TAR (id MAX+1, nombre N_N_DISE): la
    ''' fila se crea con su nombre y guardardiseno le escribe los ajustes.
    ''' </summary>
    Public Sub nuevODISENO()
        Dim id As String = siguiente_id("D_TAR")
        Dim cmd As New MySqlCommand("INSERT INTO " & TablaServidor("D_TAR") & " (ID, NOMBRE) VALUES (@ID, @NOMBRE)")
        cmd.Parameters.AddWithValue("@ID", id)
        cmd.Parameters.AddWithValue("@NOMBRE", dise_tarj.N_N_DISE.Text)
        ejecutar_orden(cmd)
        guardardiseno(id)
    End Sub

#End Region

#Region "Clientes"

    ''' <summary>
    ''' Llena la lista de paises de altausuario: "Seleccione Pais" y los paises por orden de id, de
    ''' modo que el indice es el codigo del pais. Se mantiene el pais que estaba elegido.
    ''' </summary>
    Public Sub llenar_paises_paises()
        Dim elegido As String = altausuario.pais.Text
        altausuario.pais.Items.Clear()
        altausuario.pais.Items.Add("Seleccione Pais")
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT descripcion FROM " & TablaServidor("PAISES") & " ORDER BY id;", DBCon)
        Dim reader As IDataReader = cmd.ExecuteReader
        While reader.Read
            altausuario.pais.Items.Add(reader.Item("descripcion"))
        End While
        DBCon.Close()
        altausuario.pais.SelectedIndex = Math.Max(altausuario.pais.Items.IndexOf(elegido), 0)
    End Sub

    Private Sub AltaDeUsuarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltaDeUsuarioToolStripMenuItem.Click
        llenar_paises_paises()
        altausuario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Imprime la tarjeta de un cliente con el diseño guardado (dise_tarj), con sus datos y los de la
    ''' empresa y el establecimiento de este PC. El tipo de cliente es su cargo.
    ''' </summary>
    Public Sub imprimir_tarjeta_cliente(ByVal id As String, ByVal nombre As String, ByVal apellidos As String, ByVal socio As String, ByVal f_alta As String, ByVal email As String, ByVal telefono As String, ByVal tipo As String)
        With dise_tarj
            .cargar_posiciones()
            .Nombre.Text = nombre
            .Apellidos.Text = apellidos
            .id_cliente.Text = id
            .n_socio.Text = socio
            .f_alta.Text = f_alta
            .email.Text = email
            .telefono.Text = telefono
            .t_cliente.Text = tipo
            .empresa.Text = EMPRESA.Text
            .establecimiento.Text = ESTABLECIMIENTO.Text
            .imprimir_tarjeta()
        End With
    End Sub

    Private Sub ListadoDeUSUARIOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeUSUARIOSToolStripMenuItem.Click
        showgridbus("")
        listusu.ShowDialog()
    End Sub

#End Region

#Region "Lector, puntos y movimientos"

    ''' <summary>
    ''' Anota la visita del cliente: IMPORTE_COMPRA / ExP puntos (ExP = euros para 1 punto del
    ''' establecimiento). Con no_redondeo = "1" se trunca (9 euros a 10 por punto dan 0); si no, se
    ''' redondea al entero mas proximo y los medios hacia arriba (5 euros a 10 por punto dan 1).
    ''' </summary>
    Public Sub anotar_fichaje(ByVal id_usuario As Integer)
        Dim puntos_obtenidos As Double = IMPORTE_COMPRA / CDbl(ExP.Text)
        If My.Settings.no_redondeo = "1" Then
            puntos_obtenidos = Fix(puntos_obtenidos)
        Else
            puntos_obtenidos = Math.Round(puntos_obtenidos, MidpointRounding.AwayFromZero)
        End If
        Dim usuario As String = ""
        Dim saldo As Double = anotar_movimiento(id_usuario, "Compra", IMPORTE_COMPRA, puntos_obtenidos, "", "", "", 0, usuario)
        If My.Settings.imprimir_ticket = True Then
            Dim ticket As New System.Drawing.Printing.PrintDocument
            ticket.PrinterSettings.PrinterName = My.Settings.impresora_ticket
            AddHandler ticket.PrintPage, Sub(s As Object, ev As System.Drawing.Printing.PrintPageEventArgs)
                                             ev.Graphics.DrawString(EMPRESA.Text & vbCrLf & ESTABLECIMIENTO.Text & vbCrLf & Now.ToString & vbCrLf & vbCrLf & _
                                                 "Cliente: " & usuario & vbCrLf & "Importe compra: " & IMPORTE_COMPRA & vbCrLf & _
                                                 "Puntos obtenidos: " & puntos_obtenidos & vbCrLf & "Saldo de puntos: " & saldo, _
                                                 New Font("Arial", 10), Brushes.Black, 10, 10)
                                         End Sub
            ticket.Print()
        End If
    End Sub

    ''' <summary>
    ''' Suma obtenidos y resta restados a los PUNTOS del cliente y anota la operacion en
    ''' MOVIMIENTOS con el saldo que queda, que devuelve; usuario recibe nombre y apellidos.
    ''' </summary>
    Public Function anotar_movimiento(ByVal id_usuario As Integer, ByVal tipo As String, ByVal importe As Double, ByVal obtenidos As Double, ByVal referencia As String, ByVal descripcion As String, ByVal cantidad As String, ByVal restados As Double, ByRef usuario As String) As Double
        Dim saldo As Double
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("USUARIOS") & " WHERE id = @id;", DBCon)
        cmd.Parameters.AddWithValue("@id", id_usuario)
        Dim reader As IDataReader = cmd.ExecuteReader
        Do While reader.Read
            usuario = reader("NOMBRE") & " " & reader("APELLIDOS")
            saldo = Val(reader("PUNTOS").ToString)
        Loop
        reader.Close()
        saldo = saldo + obtenidos - restados
        cmd = New MySqlCommand("UPDATE " & TablaServidor("USUARIOS") & " SET PUNTOS = @puntos WHERE id = @id;", DBCon)
        cmd.Parameters.AddWithValue("@puntos", saldo)
        cmd.Parameters.AddWithValue("@id", id_usuario)
        cmd.ExecuteNonQuery()
        cmd = New MySqlCommand("INSERT INTO " & TablaServidor("MOVIMIENTOS") & " (ID_EMPRESA, EMPRESA, ID_ESTABLECIMIENTO, ESTABLECIMIENTO, ID_USUARIO, USUARIO, FECHA, HORA, TIPO_OPERACION, IMPORTE_COMPRA, PUNTOS_OBTENIDOS, REF_CANJEO, DESCRIPCION_Canjeo, CANTIDAD_Canjeo, PUNTOS_RESTADOS, SALDO_ACTUAL) " & _
            "VALUES (@id_empresa, @empresa, @id_establecimiento, @establecimiento, @id_usuario, @usuario, @fecha, @hora, @tipo, @importe, @obtenidos, @referencia, @descripcion, @cantidad, @restados, @saldo);", DBCon)
        cmd.Parameters.AddWithValue("@id_empresa", id_EMPRESA.Text)
        cmd.Parameters.AddWithValue("@empresa", EMPRESA.Text)
        cmd.Parameters.AddWithValue("@id_establecimiento", ID_ESTABLECIMIENTO.Text)
        cmd.Parameters.AddWithValue("@establecimiento", ESTABLECIMIENTO.Text)
        cmd.Parameters.AddWithValue("@id_usuario", id_usuario)
        cmd.Parameters.AddWithValue("@usuario", usuario)
        cmd.Parameters.AddWithValue("@fecha", Now.Date)
        cmd.Parameters.AddWithValue("@hora", Now.ToString("HH:mm:ss"))
        cmd.Parameters.AddWithValue("@tipo", tipo)
        cmd.Parameters.AddWithValue("@importe", importe)
        cmd.Parameters.AddWithValue("@obtenidos", obtenidos)
        cmd.Parameters.AddWithValue("@referencia", referencia)
        cmd.Parameters.AddWithValue("@descripcion", descripcion)
        cmd.Parameters.AddWithValue("@cantidad", cantidad)
        cmd.Parameters.AddWithValue("@restados", restados)
        cmd.Parameters.AddWithValue("@saldo", saldo)
        cmd.ExecuteNonQuery()
        DBCon.Close()
        Return saldo
    End Function

    ''' <summary>
    ''' Articulos de la categoria escogida en Canjeo_PUNTOS (su id es el indice de la lista).
    ''' </summary>
    Public Sub showgridart_Canjeo()
        Dim cmd As New MySqlCommand("SELECT ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS FROM " & TablaServidor("ARTICULOS") & " WHERE CATEGORIA = @categoria;")
        cmd.Parameters.AddWithValue("@categoria", CStr(Canjeo_PUNTOS.nempresa.SelectedIndex))
        llenar_rejilla(Canjeo_PUNTOS.DataGrid1, cmd)
    End Sub

    ''' <summary>
    ''' MOVIMIENTOS en listfich: nombre (parte del nombre o apellidos), empresa, establecimiento y
    ''' fechas de listfich; en blanco no filtran. Pie: cuantos, puntos obtenidos y usados.
    ''' </summary>
    Public Sub showgrid4(ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("MOVIMIENTOS") & " WHERE USUARIO LIKE @nombre AND (@empresa = '' OR ID_EMPRESA = @empresa) AND (@establecimiento = '' OR ID_ESTABLECIMIENTO = @establecimiento) " & _
            "AND (@desde = '' OR FECHA >= @desde) AND (@hasta = '' OR FECHA <= @hasta) ORDER BY FECHA, HORA;")
        cmd.Parameters.AddWithValue("@nombre", "%" & nombre & "%")
        cmd.Parameters.AddWithValue("@empresa", id_empresa)
        cmd.Parameters.AddWithValue("@establecimiento", id_establecimiento)
        cmd.Parameters.AddWithValue("@desde", listfich.fechalistados1.Text)
        cmd.Parameters.AddWithValue("@hasta", listfich.fechalistados2.Text)
        Dim movimientos As DataTable = llenar_rejilla(listfich.DataGrid4, cmd)
        Dim obtenidos, usados As Double
        For Each fila As DataRow In movimientos.Rows
            obtenidos = obtenidos + Val(fila("PUNTOS_OBTENIDOS").ToString)
            usados = usados + Val(fila("PUNTOS_RESTADOS").ToString)
        Next
        listfich.n_vales.Text = movimientos.Rows.Count & " Movimientos"
        listfich.n_puntos.Text = obtenidos
        listfich.p_usados.Text = usados
    End Sub

    Private Sub ListadoDeFichaesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichaesToolStripMenuItem.Click
        listfich.ShowDialog()
    End Sub

#End Region

#Region "Vales y correo"

    ''' <summary>
    ''' VALES en list_vales.DataGrid4: un filtro vacio no filtra; las fechas van sobre la creacion o,
    ''' con CheckBox3, sobre la utilizacion; usado = con fecha de utilizacion. Totales en n_vales y
    ''' n_puntos.
    ''' </summary>
    Public Sub showgrid_vales(ByVal id_cliente As String, ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
        Dim fecha As String = "FECHA_CREACION"
        If list_vales.CheckBox3.Checked Then fecha = "FECHA_UTILIZACION"
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("VALES") & " WHERE (@cliente = '' OR VALE_USADO_POR_ID_CLIENTE = @cliente)" &
            " AND (@nombre = '' OR VALE_USADO_POR_NOMBRE_APELLIDOS_CLIENTE LIKE CONCAT('%', @nombre, '%'))" &
            " AND (@empresa = '' OR ID_EMPRESA = @empresa) AND (@local = '' OR ID_LOCAL = @local)" &
            " AND (@desde = '' OR " & fecha & " >= @desde) AND (@hasta = '' OR " & fecha & " <= @hasta)" &
            " AND ((@usados AND FECHA_UTILIZACION IS NOT NULL) OR (@no_usados AND FECHA_UTILIZACION IS NULL));")
        cmd.Parameters.AddWithValue("@cliente", id_cliente)
        cmd.Parameters.AddWithValue("@nombre", nombre)
        cmd.Parameters.AddWithValue("@empresa", id_empresa)
        cmd.Parameters.AddWithValue("@local", id_establecimiento)
        cmd.Parameters.AddWithValue("@desde", list_vales.fechalistados1.Text)
        cmd.Parameters.AddWithValue("@hasta", list_vales.fechalistados2.Text)
        cmd.Parameters.AddWithValue("@usados", list_vales.CheckBox1.Checked)
        cmd.Parameters.AddWithValue("@no_usados", list_vales.CheckBox2.Checked)
        Dim vales As DataTable = llenar_rejilla(list_vales.DataGrid4, cmd)
        Dim puntos As Double = 0
        For Each fila As DataRow In vales.Rows
            puntos += Val(fila("IMPORTE_PUNTOS") & "")
        Next
        list_vales.n_vales.Text = vales.Rows.Count & " vales"
        list_vales.n_puntos.Text = puntos
    End Sub

    ''' <summary>
    ''' Los clientes en correo.DataGrid1, con el e-mail en la columna 1.
    ''' </summary>
    Public Sub llenarclientes_correo()
        llenar_rejilla(correo.DataGrid1, New MySqlCommand("SELECT id, EMAIL, NOMBRE, APELLIDOS FROM " & TablaServidor("USUARIOS") & ";"))
    End Sub

#End Region

End Class

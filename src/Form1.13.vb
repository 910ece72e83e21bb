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

#End Region

#Region "Licencia y servidor de VelneNix"

    Public Function EXISTE_licencia(ByVal n_maquina As String, ByVal n_serie As String, ByVal email As String, ByVal empresa As String) As Boolean
        Return False
    End Function

    Private Sub regenerar_DK()
    End Sub

    Private Sub enviar_mac_uso(ByVal x As String)
    End Sub

    Private Sub salir()
    End Sub

    Private Function GenerarCadena(ByVal n As Integer) As String
        Return ""
    End Function

    Private Sub revisar_Actualizacion()
    End Sub

#End Region

#Region "Empresas, establecimientos y categorias"

    Public Sub showgrid2()
    End Sub

    Public Sub ultid2()
    End Sub

    Public Sub ultid3()
    End Sub

    Public Sub showgridcategorias()
    End Sub

    Public Sub ultid_cAT__CATALOGO()
    End Sub

#End Region

#Region "Articulos y diseño de tarjeta"

    ''' <summary>
    ''' Articulos de la categoria escogida en art_catalogo.nempresa (su SelectedIndex es el id) en
    ''' DataGrid3, el ID en la primera columna; la imagen no se lista.
    ''' </summary>
    Public Sub showgridart()
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS, DESCRIPCION_EXTENDIDA FROM " & tabla("ARTICULOS") & " WHERE CATEGORIA = @categoria", DBCon)
        cmd.Parameters.AddWithValue("@categoria", CStr(art_catalogo.nempresa.SelectedIndex))
        Dim ds As New DataSet
        Dim da As New MySqlDataAdapter(cmd)
        da.Fill(ds)
        DBCon.Close()
        art_catalogo.DataGrid3.DataSource = ds.Tables(0).DefaultView
    End Sub

    Public Sub ultidART_CATALOGO()
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT IFNULL(MAX(ID), 0) + 1 FROM " & tabla("ARTICULOS"), DBCon)
        art_catalogo.codseccion.Text = cmd.ExecuteScalar().ToString
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Da de alta el articulo del lado "Añadir" de art_catalogo con el id que muestra el formulario,
    ''' con las columnas que guardarARTICULOS actualiza; la miniatura (nom2) se sube como alli.
    ''' </summary>
    Public Sub nuevoART(ByVal id As String, ByVal archivo As String)
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        DBCommand.CommandText = "insert into " & tabla("ARTICULOS") & " (ID, DESCRIPCION_EXTENDIDA, FILENAME, DESCRIPCION, CATEGORIA, REFERENCIA, COSTE_PUNTOS) values (@id, @desc_ext, @filename, @descripcion, @categoria, @referencia, @coste)"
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
            If UpdateBD("UPDATE " & tabla("articulos") & " SET imagen = ?archivo WHERE id=" & CInt(id), imagenByte) = "1" Then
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
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT IFNULL(MAX(ID), 0) + 1 FROM " & TablaServidor("D_TAR"), DBCon)
        Dim id As String = cmd.ExecuteScalar().ToString
        cmd = New MySqlCommand("INSERT INTO " & TablaServidor("D_TAR") & " (ID, NOMBRE) VALUES (@ID, @NOMBRE)", DBCon)
        cmd.Parameters.AddWithValue("@ID", id)
        cmd.Parameters.AddWithValue("@NOMBRE", dise_tarj.N_N_DISE.Text)
        cmd.ExecuteNonQuery()
        DBCon.Close()
        guardardiseno(id)
    End Sub

#End Region

#Region "Clientes"

    Public Sub llenar_paises_paises()
    End Sub

#End Region

#Region "Lector, puntos y movimientos"

    Public Sub anotar_fichaje(ByVal id_usuario As Integer)
    End Sub

    Public Sub showgridart_Canjeo()
    End Sub

    Public Sub showgrid4(ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
    End Sub

#End Region

#Region "Vales y correo"

    Public Sub showgrid_vales(ByVal id_cliente As String, ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
    End Sub

    Public Sub llenarclientes_correo()
    End Sub

#End Region

End Class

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

    ''' <summary>
    ''' Llena una rejilla con el resultado de una consulta (la id en la columna 0).
    ''' </summary>
    Private Sub llenar_rejilla(ByVal rejilla As DataGridView, ByVal cmd As MySqlCommand)
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        cmd.Connection = DBCon
        Dim da As New MySqlDataAdapter(cmd)
        Dim ds As New DataSet()
        da.Fill(ds)
        DBCon.Close()
        rejilla.DataSource = ds.Tables(0).DefaultView
    End Sub

    ''' <summary>
    ''' La id que tendra la proxima fila de la tabla: MAX(id)+1, 1 si esta vacia.
    ''' </summary>
    Private Function siguiente_id(ByVal nombre As String) As String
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

    Public Sub showgridart()
    End Sub

    Public Sub ultidART_CATALOGO()
    End Sub

    Public Sub nuevoART(ByVal id As String, ByVal archivo As String)
    End Sub

    Public Function imagen_Bytes(ByVal ruta As String) As Byte()
        Return Nothing
    End Function

    Public Function UpdateBD(ByVal sql As String, ByVal archivo() As Byte) As String
        Return "0"
    End Function

    Public Sub Bytes_imagen(ByVal imagen() As Byte, ByVal nombre As String, ByVal destino As PictureBox)
    End Sub

    Public Sub nuevODISENO()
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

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

    ''' <summary>
    ''' VALES en list_vales.DataGrid4: un filtro vacio no filtra; las fechas van sobre la creacion o,
    ''' con CheckBox3, sobre la utilizacion; usado = con fecha de utilizacion. Totales en n_vales y
    ''' n_puntos.
    ''' </summary>
    Public Sub showgrid_vales(ByVal id_cliente As String, ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
        Dim fecha As String = "FECHA_CREACION"
        If list_vales.CheckBox3.Checked Then fecha = "FECHA_UTILIZACION"
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("VALES") & " WHERE (@cliente = '' OR VALE_USADO_POR_ID_CLIENTE = @cliente)" &
            " AND (@nombre = '' OR VALE_USADO_POR_NOMBRE_APELLIDOS_CLIENTE LIKE CONCAT('%', @nombre, '%'))" &
            " AND (@empresa = '' OR ID_EMPRESA = @empresa) AND (@local = '' OR ID_LOCAL = @local)" &
            " AND (@desde = '' OR " & fecha & " >= @desde) AND (@hasta = '' OR " & fecha & " <= @hasta)" &
            " AND ((@usados AND FECHA_UTILIZACION IS NOT NULL) OR (@no_usados AND FECHA_UTILIZACION IS NULL));", DBCon)
        cmd.Parameters.AddWithValue("@cliente", id_cliente)
        cmd.Parameters.AddWithValue("@nombre", nombre)
        cmd.Parameters.AddWithValue("@empresa", id_empresa)
        cmd.Parameters.AddWithValue("@local", id_establecimiento)
        cmd.Parameters.AddWithValue("@desde", list_vales.fechalistados1.Text)
        cmd.Parameters.AddWithValue("@hasta", list_vales.fechalistados2.Text)
        cmd.Parameters.AddWithValue("@usados", list_vales.CheckBox1.Checked)
        cmd.Parameters.AddWithValue("@no_usados", list_vales.CheckBox2.Checked)
        Dim ds As New DataSet()
        Dim da As New MySqlDataAdapter(cmd)
        da.Fill(ds)
        DBCon.Close()
        list_vales.DataGrid4.DataSource = ds.Tables(0).DefaultView
        Dim puntos As Double = 0
        For Each fila As DataRow In ds.Tables(0).Rows
            puntos += Val(fila("IMPORTE_PUNTOS") & "")
        Next
        list_vales.n_vales.Text = ds.Tables(0).Rows.Count & " vales"
        list_vales.n_puntos.Text = puntos
    End Sub

    ''' <summary>
    ''' Los clientes en correo.DataGrid1, con el e-mail en la columna 1.
    ''' </summary>
    Public Sub llenarclientes_correo()
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim da As New MySqlDataAdapter("SELECT id, EMAIL, NOMBRE, APELLIDOS FROM " & TablaServidor("USUARIOS") & ";", DBCon)
        Dim ds As New DataSet()
        da.Fill(ds)
        DBCon.Close()
        correo.DataGrid1.DataSource = ds.Tables(0).DefaultView
    End Sub

#End Region

End Class

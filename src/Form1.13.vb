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

    Private Sub ListadoDeUSUARIOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeUSUARIOSToolStripMenuItem.Click
        showgridbus("")
        listusu.ShowDialog()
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

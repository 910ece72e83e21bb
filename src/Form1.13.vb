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
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS FROM " & TablaServidor("ARTICULOS") & " WHERE CATEGORIA = @categoria;", DBCon)
        cmd.Parameters.AddWithValue("@categoria", CStr(Canjeo_PUNTOS.nempresa.SelectedIndex))
        Dim da As New MySqlDataAdapter(cmd)
        Dim ds As New DataSet()
        da.Fill(ds)
        DBCon.Close()
        Canjeo_PUNTOS.DataGrid1.DataSource = ds.Tables(0).DefaultView
    End Sub

    ''' <summary>
    ''' MOVIMIENTOS en listfich: nombre (parte del nombre o apellidos), empresa, establecimiento y
    ''' fechas de listfich; en blanco no filtran. Pie: cuantos, puntos obtenidos y usados.
    ''' </summary>
    Public Sub showgrid4(ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
        If DBCon IsNot Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT * FROM " & TablaServidor("MOVIMIENTOS") & " WHERE USUARIO LIKE @nombre AND (@empresa = '' OR ID_EMPRESA = @empresa) AND (@establecimiento = '' OR ID_ESTABLECIMIENTO = @establecimiento) " & _
            "AND (@desde = '' OR FECHA >= @desde) AND (@hasta = '' OR FECHA <= @hasta) ORDER BY FECHA, HORA;", DBCon)
        cmd.Parameters.AddWithValue("@nombre", "%" & nombre & "%")
        cmd.Parameters.AddWithValue("@empresa", id_empresa)
        cmd.Parameters.AddWithValue("@establecimiento", id_establecimiento)
        cmd.Parameters.AddWithValue("@desde", listfich.fechalistados1.Text)
        cmd.Parameters.AddWithValue("@hasta", listfich.fechalistados2.Text)
        Dim da As New MySqlDataAdapter(cmd)
        Dim ds As New DataSet()
        da.Fill(ds)
        DBCon.Close()
        Dim obtenidos, usados As Double
        For Each fila As DataRow In ds.Tables(0).Rows
            obtenidos = obtenidos + Val(fila("PUNTOS_OBTENIDOS").ToString)
            usados = usados + Val(fila("PUNTOS_RESTADOS").ToString)
        Next
        listfich.DataGrid4.DataSource = ds.Tables(0).DefaultView
        listfich.n_vales.Text = ds.Tables(0).Rows.Count & " Movimientos"
        listfich.n_puntos.Text = obtenidos
        listfich.p_usados.Text = usados
    End Sub

    Private Sub ListadoDeFichaesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichaesToolStripMenuItem.Click
        listfich.ShowDialog()
    End Sub

#End Region

#Region "Vales y correo"

    Public Sub showgrid_vales(ByVal id_cliente As String, ByVal nombre As String, ByVal id_empresa As String, ByVal id_establecimiento As String)
    End Sub

    Public Sub llenarclientes_correo()
    End Sub

#End Region

End Class

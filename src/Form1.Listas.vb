Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the console dialog only when the typed code matches a value derived from the current
    ''' date and hour, so the accepted code changes every hour and again at midnight.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        Dim clave As String

        Dim ahora As String
        ' Joins the date's string form with the hour, so the result follows the machine's date
        ' format; removing the slashes next leaves a digit string for Hex to convert.
        ahora = Now.Date & Now.Hour
        ahora = Replace(ahora, "/", "")
        ' Hex treats the digit string as a number and returns its uppercase hexadecimal text,
        ' which is what the user must type.
        ahora = Hex(ahora)

        ' With a language value other than 0 or 1 no prompt is shown, clave stays Nothing, and the
        ' comparison below fails, so the error message appears.
        Select Case idioma
            Case 0
                clave = InputBox("Por favor introduzca el codigo de acceso a la Consola." & vbCrLf & "Solicitelo a Velnenix si no lo tiene.", "Codigo de Acceso a Consola")
            Case 1
                clave = InputBox("Please enter the confirmation code", "Password")
        End Select
        If clave = ahora Then
            ' The console log is replaced rather than appended, so each opening starts with just
            ' these two timestamped lines.
            consola.TextBox2.Text = Now.ToString & " -> Consola Iniciada"
            consola.TextBox2.Text = consola.TextBox2.Text + vbCrLf & Now.ToString & " -> Esperando comando..."
            ' ShowDialog blocks this handler until the console is closed.
            consola.ShowDialog()
        Else
            MsgBox("Codigo de Acceso a Consola Erroneo")
        End If
    End Sub

    ''' <summary>
    ''' Counts ticks in the shared tiempo field and switches the timer off once the count has
    ''' reached 3, resetting it to 0; starting from 0, the timer stops on its fourth tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If tiempo = 3 Then
            Timer3.Enabled = False
            tiempo = 0
        Else
            tiempo = tiempo + 1
        End If
    End Sub

    ''' <summary>
    ''' Calls leer_tarjeta with "fichaje" on each tick, except while the shared en_ello flag is
    ''' True.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If en_ello = False Then
            leer_tarjeta("fichaje")
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Disabling and re-enabling Timer3 restarts its interval; tiempo is not reset here, so the
        ' tick count carries on from its current value.
        Timer3.Enabled = False
        ' SelectAll before Copy puts the whole UID text on the clipboard, not just any partial
        ' selection.
        UIDText.SelectAll()
        UIDText.Copy()
        Timer3.Enabled = True
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        UIDText.Text = ""
    End Sub

    Private Sub DepartametosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartametosToolStripMenuItem.Click
        showgrid2()
        ultid2()
        empresas.ShowDialog()
    End Sub

    ''' <summary>
    ''' The company lists are refilled before the modal dialog opens, so they reflect the table at
    ''' that moment.
    ''' </summary>
    Private Sub SECCIONESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SECCIONESToolStripMenuItem.Click
        llenarEMPRESAS()
        ultid3()
        establecimientos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reloads the company list into four combo boxes on three forms from one query. Each list gets
    ''' a placeholder at index 0, so the first company read sits at index 1; llenar_DATOS_EMPRESA
    ''' and guardarESTABLECIMIENTO use the selected index itself as the company ID.
    ''' </summary>
    Private Sub llenarEMPRESAS()
        establecimientos.nempresa.Items.Clear()
        establecimientos.nempresan.Items.Clear()
        select_establecimiento.nempresa.Items.Clear()
        etiquetas_Vales.nempresa.Items.Clear()
        establecimientos.nempresa.Items.Add("Escoja Empresa")
        establecimientos.nempresan.Items.Add("Escoja Empresa")
        select_establecimiento.nempresa.Items.Add("Escoja Empresa")
        etiquetas_Vales.nempresa.Items.Add("Escoja Empresa")
        establecimientos.nempresa.SelectedIndex = 0
        establecimientos.nempresan.SelectedIndex = 0
        select_establecimiento.nempresa.SelectedIndex = 0
        etiquetas_Vales.nempresa.SelectedIndex = 0
        ' Closing first means Open always starts from a closed connection, whatever state an
        ' earlier call left it in.
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        Dim dbreader As IDataReader
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM " & TablaServidor("EMPRESAS")
        DBCommand.CommandType = CommandType.Text
        Try
            ' On failure the error is shown and the method exits, leaving the lists with only the
            ' placeholder.
            dbreader = DBCommand.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try
        Do While dbreader.Read
            ' Each item reads "id - NOMBRE", e.g. id 4 gives "4 - " followed by the name.
            establecimientos.nempresa.Items.Add(dbreader("id") & " - " & dbreader("NOMBRE"))
            establecimientos.nempresan.Items.Add(dbreader("id") & " - " & dbreader("NOMBRE"))
            etiquetas_Vales.nempresa.Items.Add(dbreader("id") & " - " & dbreader("NOMBRE"))
            select_establecimiento.nempresa.Items.Add(dbreader("id") & " - " & dbreader("NOMBRE"))
            ' PASS is overwritten on every row, so after the loop it holds the password of the
            ' last company returned.
            select_establecimiento.PASS.Text = dbreader("PASSWORD")
        Loop
        dbreader = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Looks up one company's name by ID and writes it into the given label; formi and labe are
    ''' also kept in the shared forma and lab fields. labe is late-bound, so any object with a Text
    ''' property works.
    ''' </summary>
    Public Sub buscar_por_id_empresa(id As String, formi As Object, labe As Object)
        Dim dbreader As IDataReader
        Try
            forma = formi
            lab = labe
            Dim DBCommand As New MySqlCommand

            ' This default stays visible when the query returns no row, since only a matching row
            ' overwrites it.
            labe.Text = "No se encontro ninguna empresa con esa ID"

            If Not DBCon Is Nothing Then DBCon.Close()
            DBCon.Open()
            DBCommand.Connection = DBCon
            DBCommand.CommandText = "SELECT * FROM " & TablaServidor("EMPRESAS") & " where id = ?id;"
            ' The ID is bound as a parameter rather than concatenated into the SQL.
            DBCommand.Parameters.AddWithValue("?id", id)
            DBCommand.CommandType = CommandType.Text
            ' A failing ExecuteReader is swallowed here, leaving dbreader Nothing; the Read call
            ' below then throws and the outer Catch shows "Error".
            Try
                dbreader = DBCommand.ExecuteReader()
            Catch

            End Try
            Do While dbreader.Read
                ' If several rows share the ID, the last one read wins.
                labe.text = dbreader("NOMBRE")
            Loop
            dbreader = Nothing
            DBCon.Close()
        Catch
            labe.Text = "Error"
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as buscar_por_id_empresa, against the establishments table, with its own
    ''' not-found message.
    ''' </summary>
    Public Sub buscar_por_id_establecimiento(id As String, formi As Object, labe As Object)
        Dim dbreader As IDataReader
        Try
            forma = formi
            lab = labe
            Dim DBCommand As New MySqlCommand

            labe.Text = "No se encontro ningun establecimiento con esa ID"

            If Not DBCon Is Nothing Then DBCon.Close()
            DBCon.Open()
            DBCommand.Connection = DBCon
            DBCommand.CommandText = "SELECT * FROM " & TablaServidor("ESTABLECIMIENTOS") & " where id = ?id;"
            DBCommand.Parameters.AddWithValue("?id", id)
            DBCommand.CommandType = CommandType.Text
            Try
                dbreader = DBCommand.ExecuteReader()
            Catch

            End Try
            Do While dbreader.Read
                labe.text = dbreader("NOMBRE")
            Loop
            dbreader = Nothing
            DBCon.Close()
        Catch
            labe.Text = "Error"
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup pattern against the users table; a found row shows NOMBRE and APELLIDOS joined
    ''' by a space.
    ''' </summary>
    Public Sub buscar_por_id_cliente(id As String, formi As Object, labe As Object)
        Dim dbreader As IDataReader
        Try
            forma = formi
            lab = labe
            Dim DBCommand As New MySqlCommand

            labe.Text = "No se encontro ningun cliente con esa ID"

            If Not DBCon Is Nothing Then DBCon.Close()
            DBCon.Open()
            DBCommand.Connection = DBCon
            DBCommand.CommandText = "SELECT * FROM " & TablaServidor("USUARIOS") & " where id = ?id;"
            DBCommand.Parameters.AddWithValue("?id", id)
            DBCommand.CommandType = CommandType.Text
            Try
                dbreader = DBCommand.ExecuteReader()
            Catch

            End Try
            Do While dbreader.Read
                labe.text = dbreader("NOMBRE") & " " & dbreader("APELLIDOS")
            Loop
            dbreader = Nothing
            DBCon.Close()
        Catch
            labe.Text = "Error"
        End Try
    End Sub

    ''' <summary>
    ''' Reloads both category lists of art_catalogo with a placeholder at index 0, so the selected
    ''' index equals the position in the query result; guardarARTICULOS stores that index as
    ''' CATEGORIA.
    ''' </summary>
    Private Sub llenarCATEGORIAS()
        art_catalogo.nempresa.Items.Clear()
        art_catalogo.nempresan.Items.Clear()
        art_catalogo.nempresa.Items.Add("Escoja Categoria")
        art_catalogo.nempresan.Items.Add("Escoja Categoria")
        art_catalogo.nempresa.SelectedIndex = 0
        art_catalogo.nempresan.SelectedIndex = 0
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        Dim dbreader As IDataReader
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM " & TablaServidor("CATEGORIAS")
        DBCommand.CommandType = CommandType.Text
        Try
            dbreader = DBCommand.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try
        Do While dbreader.Read
            art_catalogo.nempresa.Items.Add(dbreader("id") & " - " & dbreader("DESCRIPCION"))
            art_catalogo.nempresan.Items.Add(dbreader("id") & " - " & dbreader("DESCRIPCION"))
        Loop
        dbreader = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Refills the design list in dise_tarj with a placeholder first, then one "id - NOMBRE" entry
    ''' per row.
    ''' </summary>
    Public Sub llenardiseños()
        dise_tarj.disenos.Items.Clear()
        dise_tarj.disenos.Items.Add("Escoja Diseño")
        dise_tarj.disenos.SelectedIndex = 0
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        Dim dbreader As IDataReader
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM " & TablaServidor("D_TAR")
        DBCommand.CommandType = CommandType.Text
        Try
            dbreader = DBCommand.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try
        Do While dbreader.Read
            dise_tarj.disenos.Items.Add(dbreader("id") & " - " & dbreader("NOMBRE"))
        Loop
        dbreader = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Fills the single category list of Canjeo_PUNTOS the same way llenarCATEGORIAS fills
    ''' art_catalogo.
    ''' </summary>
    Public Sub llenarCATEGORIAS_Canjeo()
        Canjeo_PUNTOS.nempresa.Items.Clear()
        Canjeo_PUNTOS.nempresa.Items.Add("Escoja Categoria")
        Canjeo_PUNTOS.nempresa.SelectedIndex = 0
        Dim DBCommand As New MySqlCommand
        Dim dbreader As IDataReader
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM " & TablaServidor("CATEGORIAS")
        DBCommand.CommandType = CommandType.Text
        Try
            dbreader = DBCommand.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try
        Do While dbreader.Read
            Canjeo_PUNTOS.nempresa.Items.Add(dbreader("id") & " - " & dbreader("DESCRIPCION"))
        Loop
        dbreader = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Loads the password of the company chosen in select_establecimiento into its PASS box.
    ''' </summary>
    Public Sub llenar_DATOS_EMPRESA()
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        Dim dbreader As IDataReader
        DBCommand.Connection = DBCon
        ' The selected index is used directly as the ID, e.g. index 3 gives WHERE ID= '3'; with
        ' the placeholder at index 0 the query looks for ID 0 and, if no row matches, PASS keeps
        ' its previous text.
        DBCommand.CommandText = "SELECT * FROM " & TablaServidor("EMPRESAS") & " WHERE ID" & "= '" & select_establecimiento.nempresa.SelectedIndex & "';"
        DBCommand.CommandType = CommandType.Text
        Try
            dbreader = DBCommand.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try
        Do While dbreader.Read
            select_establecimiento.PASS.Text = dbreader("PASSWORD")
        Loop
        dbreader = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Writes the edited fields of the establecimientos form back to the row whose ID is in
    ''' codseccionn.
    ''' </summary>
    Public Sub guardarESTABLECIMIENTO()
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        ' N_EMPRESA is the selected index of nempresan, which llenarEMPRESAS laid out with a
        ' placeholder at 0, so choosing the first listed company stores 1; the other values are
        ' bound as parameters.
        DBCommand.CommandText = "update " & TablaServidor("ESTABLECIMIENTOS") & "  set NOMBRE= ?nombre, N_EMPRESA= '" & establecimientos.nempresan.SelectedIndex & "', POBLACION= ?poblacion, IMPORTE_PARA_1_PUNTO= ?importe Where ID = ?id"
        DBCommand.Parameters.AddWithValue("?nombre", establecimientos.nestablecimienton.Text)
        DBCommand.Parameters.AddWithValue("?poblacion", establecimientos.poblacion_Establecimienton.Text)
        DBCommand.Parameters.AddWithValue("?importe", establecimientos.euro_punton.Text)
        DBCommand.Parameters.AddWithValue("?id", establecimientos.codseccionn.Text)
        DBCommand.CommandType = CommandType.Text
        DBCommand.Connection = DBCon
        ' The count of affected rows is not checked, so an ID absent from the table updates
        ' nothing without any message.
        DBCommand.ExecuteNonQuery()
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Saves the article fields from art_catalogo, then, unless condicion is "No", uploads the
    ''' chosen image file. The field update targets the ID in codseccionn, while the image update
    ''' uses the ID argument, so both must refer to the same article for the image to land on the
    ''' edited row.
    ''' </summary>
    Public Sub guardarARTICULOS(ByVal ID As Integer, ByVal nombre As String, ByVal condicion As String)
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim DBCommand As New MySqlCommand
        DBCommand.CommandText = "update " & TablaServidor("ARTICULOS") & "  set DESCRIPCION_EXTENDIDA = ?desc_ext, FILENAME= ?filename, DESCRIPCION= ?descripcion, CATEGORIA= '" & art_catalogo.nempresan.SelectedIndex & "', REFERENCIA= ?referencia, COSTE_PUNTOS= ?coste Where ID = ?id"
        DBCommand.Parameters.AddWithValue("?desc_ext", art_catalogo.desc_Extn.Text)
        ' The stored file name is the article code plus ".JPG", e.g. code 17 gives "17.JPG".
        DBCommand.Parameters.AddWithValue("?filename", art_catalogo.codseccionn.Text & ".JPG")
        DBCommand.Parameters.AddWithValue("?descripcion", art_catalogo.nestablecimienton.Text)
        DBCommand.Parameters.AddWithValue("?referencia", art_catalogo.REF_aRTN.Text)
        DBCommand.Parameters.AddWithValue("?coste", art_catalogo.euro_punton.Text)
        DBCommand.Parameters.AddWithValue("?id", art_catalogo.codseccionn.Text)
        DBCommand.CommandType = CommandType.Text
        DBCommand.Connection = DBCon
        DBCommand.ExecuteNonQuery()
        DBCon.Close()

        ' "No" skips the image step entirely; any other value goes on to the upload.
        If condicion = "No" Then
            Exit Sub
        End If

        Dim resultado As String
        Dim ruta As String
        With art_catalogo
            Try
                ' The picture box image is kept in the shared ms field before the upload.
                ms = .imagenred.Image
                ruta = .nom2.Text
                If Not DBCon Is Nothing Then DBCon.Close()
                DBCon.Open()
                ' "---" in nom2 marks that no file was picked, so nothing is uploaded.
                If ruta = "---" Then
                    Exit Sub
                End If
                ' The file at ruta is read into the shared imagenByte field and passed to UpdateBD
                ' together with SQL that names ?archivo.
                imagenByte = imagen_Bytes(ruta)
                resultado = Me.UpdateBD("UPDATE " & TablaServidor("articulos") & " SET imagen = ?archivo WHERE id='" & ID & "'", imagenByte)
                ' A result of "1" is treated as success; any other value reports the file as not
                ' saved.
                If resultado = "1" Then
                    MsgBox("Archivo guardado")
                Else
                    MsgBox("Archivo no se guardó")
                End If
                DBCon.Close()
            Catch ex As Exception
                MsgBox("Archivo no se guardó. " & ex.Message)
            End Try
        End With
    End Sub
End Class

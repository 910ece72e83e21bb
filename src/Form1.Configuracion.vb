Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading
Imports System.Web
Imports MySql.Data.MySqlClient
Imports System.Data.Sql
Imports System.Security.Cryptography
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one quoted MySQL table name from a prefix plus the suffix typed in server. Backticks
    ''' inside are doubled before the outer pair is added, so the result stays a single identifier.
    ''' For example, prefix "usuarios" with server text "01" gives `usuarios01`, and a dot in the
    ''' suffix stays part of the name instead of choosing a schema. The queries in both files build
    ''' their table names here, so changing server.Text retargets them together.
    ''' </summary>
    Private Function TablaServidor(ByVal prefijo As String) As String
        Return "`" & (prefijo & server.Text).Replace("`", "``") & "`"
    End Function
    ''' <summary>
    ''' Writes each card-layout setting from My.Settings into the D_TAR row whose ID is id_diseno.
    ''' Nothing catches errors here. A failure in Open or ExecuteNonQuery propagates to the caller,
    ''' and the confirmation message is not shown.
    ''' </summary>
    Public Sub guardardiseno(ByVal id_diseno As String)


        ' Close comes first because Open on a connection that is already open throws. There is no
        ' Conexion() retry here, so a DBCon of Nothing makes Open throw.
        If DBCon IsNot Nothing Then

            DBCon.Close()

        End If
        DBCon.Open()

        Dim cmd As New MySqlCommand

        ' The parameters are matched by name, so the AddWithValue calls below need not follow the
        ' SET order. Each @name must still appear in both places.
        cmd.CommandText = "update " + TablaServidor("D_TAR") + "  set VISI_C_B_NS= @VISI_C_B_NS, C_B_NS_X= @C_B_NS_X, C_B_NS_Y= @C_B_NS_Y, VISI_NOM= @VISI_NOM, T_FUEN_NOM= @T_FUEN_NOM, TAMA_FUEN_NOM= @TAMA_FUEN_NOM, NOM_X= @NOM_X, NOM_Y= @NOM_Y, VISI_APELL= @VISI_APELL, T_FUEN_APELL= @T_FUEN_APELL, TAMA_FUEN_APELL= @TAMA_FUEN_APELL, APELL_X= @APELL_X, APELL_Y= @APELL_Y, VISI_ID_CLI = @VISI_ID_CLI, T_FUEN_ID_CLI= @T_FUEN_ID_CLI, TAMA_FUEN_ID_CLI= @TAMA_FUEN_ID_CLI, ID_CLI_X= @ID_CLI_X, ID_CLI_Y= @ID_CLI_Y, VISI_N_SOC= @VISI_N_SOC, T_FUEN_N_SOC= @T_FUEN_N_SOC, TAMA_FUEN_N_SOC= @TAMA_FUEN_N_SOC, N_SOC_X= @N_SOC_X, N_SOC_Y= @N_SOC_Y, VISI_F_ALTA= @VISI_F_ALTA, T_FUEN_F_ALTA= @T_FUEN_F_ALTA, TAMA_FUEN_F_ALTA= @TAMA_FUEN_F_ALTA, F_ALTA_X= @F_ALTA_X, F_ALTA_Y= @F_ALTA_Y, VISI_EMAIL= @VISI_EMAIL, T_FUEN_EMAIL= @T_FUEN_EMAIL, TAMA_FUEN_EMAIL= @TAMA_FUEN_EMAIL, EMAIL_X= @EMAIL_X, EMAIL_Y= @EMAIL_Y, VISI_TELE= @VISI_TELE, T_FUEN_TELE= @T_FUEN_TELE, TAMA_FUEN_TELE= @TAMA_FUEN_TELE, TELE_X= @TELE_X, TELE_Y= @TELE_Y, VISI_T_CLI= @VISI_T_CLI, T_FUEN_T_CLI= @T_FUEN_T_CLI, TAMA_FUEN_T_CLI= @TAMA_FUEN_T_CLI, T_CLI_X= @T_CLI_X, T_CLI_Y= @T_CLI_Y, VISI_EMPRE= @VISI_EMPRE, T_FUEN_EMPRE= @T_FUEN_EMPRE, TAMA_FUEN_EMPRE= @TAMA_FUEN_EMPRE, EMPRE_X= @EMPRE_X, EMPRE_Y= @EMPRE_Y, VISI_ESTA= @VISI_ESTA, T_FUEN_ESTA= @T_FUEN_ESTA, TAMA_FUEN_ESTA= @TAMA_FUEN_ESTA, ESTA_X= @ESTA_X, ESTA_Y= @ESTA_Y Where ID = @ID"
        ' CStr sends the visibility flags as text. The positions, font names and sizes keep the
        ' types their settings have.
        cmd.Parameters.AddWithValue("@VISI_C_B_NS", CStr(My.Settings.visi_c_b_ns))
        cmd.Parameters.AddWithValue("@C_B_NS_X", My.Settings.c_b_ns_x)
        cmd.Parameters.AddWithValue("@C_B_NS_Y", My.Settings.c_b_ns_y)
        cmd.Parameters.AddWithValue("@VISI_NOM", CStr(My.Settings.visi_nom))
        cmd.Parameters.AddWithValue("@T_FUEN_NOM", My.Settings.t_fuen_nom)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_NOM", My.Settings.tama_fuen_nom)
        cmd.Parameters.AddWithValue("@NOM_X", My.Settings.nom_x)
        cmd.Parameters.AddWithValue("@NOM_Y", My.Settings.nom_y)
        cmd.Parameters.AddWithValue("@VISI_APELL", CStr(My.Settings.visi_apell))
        cmd.Parameters.AddWithValue("@T_FUEN_APELL", My.Settings.t_fuen_apell)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_APELL", My.Settings.tama_fuen_apell)
        cmd.Parameters.AddWithValue("@APELL_X", My.Settings.apell_x)
        cmd.Parameters.AddWithValue("@APELL_Y", My.Settings.apell_y)
        cmd.Parameters.AddWithValue("@VISI_ID_CLI", CStr(My.Settings.visi_id_cli))
        cmd.Parameters.AddWithValue("@T_FUEN_ID_CLI", My.Settings.t_fuen_id_cli)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_ID_CLI", My.Settings.tama_fuen_id_cli)
        cmd.Parameters.AddWithValue("@ID_CLI_X", My.Settings.id_cli_x)
        cmd.Parameters.AddWithValue("@ID_CLI_Y", My.Settings.id_cli_y)
        cmd.Parameters.AddWithValue("@VISI_N_SOC", CStr(My.Settings.visi_n_soc))
        cmd.Parameters.AddWithValue("@T_FUEN_N_SOC", My.Settings.t_fuen_n_soc)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_N_SOC", My.Settings.tama_fuen_n_soc)
        cmd.Parameters.AddWithValue("@N_SOC_X", My.Settings.n_soc_x)
        cmd.Parameters.AddWithValue("@N_SOC_Y", My.Settings.n_soc_y)
        cmd.Parameters.AddWithValue("@VISI_F_ALTA", CStr(My.Settings.visi_f_alta))
        cmd.Parameters.AddWithValue("@T_FUEN_F_ALTA", My.Settings.t_fuen_f_Alta)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_F_ALTA", My.Settings.tama_fuen_f_alta)
        cmd.Parameters.AddWithValue("@F_ALTA_X", My.Settings.f_alta_x)
        cmd.Parameters.AddWithValue("@F_ALTA_Y", My.Settings.f_Alta_Y)
        cmd.Parameters.AddWithValue("@VISI_EMAIL", CStr(My.Settings.visi_email))
        cmd.Parameters.AddWithValue("@T_FUEN_EMAIL", My.Settings.t_fuen_email)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_EMAIL", My.Settings.tama_fuen_email)
        cmd.Parameters.AddWithValue("@EMAIL_X", My.Settings.email_x)
        cmd.Parameters.AddWithValue("@EMAIL_Y", My.Settings.email_y)
        cmd.Parameters.AddWithValue("@VISI_TELE", CStr(My.Settings.visi_tele))
        cmd.Parameters.AddWithValue("@T_FUEN_TELE", My.Settings.t_fuen_tele)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_TELE", My.Settings.tama_fuen_tele)
        cmd.Parameters.AddWithValue("@TELE_X", My.Settings.tele_x)
        cmd.Parameters.AddWithValue("@TELE_Y", My.Settings.tele_y)
        cmd.Parameters.AddWithValue("@VISI_T_CLI", CStr(My.Settings.visi_t_cli))
        cmd.Parameters.AddWithValue("@T_FUEN_T_CLI", My.Settings.t_fuen_t_cli)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_T_CLI", My.Settings.tama_fuen_t_cli)
        cmd.Parameters.AddWithValue("@T_CLI_X", My.Settings.t_cli_x)
        cmd.Parameters.AddWithValue("@T_CLI_Y", My.Settings.t_cli_y)
        cmd.Parameters.AddWithValue("@VISI_EMPRE", CStr(My.Settings.visi_Empre))
        cmd.Parameters.AddWithValue("@T_FUEN_EMPRE", My.Settings.t_fuen_empre)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_EMPRE", My.Settings.tama_fuen_empre)
        cmd.Parameters.AddWithValue("@EMPRE_X", My.Settings.empre_x)
        cmd.Parameters.AddWithValue("@EMPRE_Y", My.Settings.empre_y)
        cmd.Parameters.AddWithValue("@VISI_ESTA", CStr(My.Settings.visi_Esta))
        cmd.Parameters.AddWithValue("@T_FUEN_ESTA", My.Settings.t_fuen_esta)
        cmd.Parameters.AddWithValue("@TAMA_FUEN_ESTA", My.Settings.tama_fuen_Esta)
        cmd.Parameters.AddWithValue("@ESTA_X", My.Settings.esta_x)
        cmd.Parameters.AddWithValue("@ESTA_Y", My.Settings.esta_y)
        ' ID is the only filter. If no row has this ID, the UPDATE changes nothing and raises no
        ' error, and "Cambios Guardados" still appears.
        cmd.Parameters.AddWithValue("@ID", id_diseno)

        cmd.CommandType = CommandType.Text

        cmd.Connection = DBCon


        cmd.ExecuteNonQuery()

        DBCon.Close()





        MsgBox("Cambios Guardados")


    End Sub
    ''' <summary>
    ''' Copies the company name, CIF and password typed in the empresas form into the EMPRESAS row
    ''' whose ID is in its coddepartamenton box. The password is stored as typed.
    ''' </summary>
    Public Sub guardarEMPRESA()


        If DBCon IsNot Nothing Then

            DBCon.Close()

        End If
        DBCon.Open()

        Dim cmd As New MySqlCommand

        cmd.CommandText = "update " + TablaServidor("EMPRESAS") + "  set NOMBRE= @NOMBRE, CIF= @CIF, PASSWORD = @PASSWORD Where ID = @ID"
        cmd.Parameters.AddWithValue("@NOMBRE", empresas.nempresan.Text)
        cmd.Parameters.AddWithValue("@CIF", empresas.cif_empresan.Text)
        cmd.Parameters.AddWithValue("@PASSWORD", empresas.pwa1_empresan.Text)
        cmd.Parameters.AddWithValue("@ID", empresas.coddepartamenton.Text)

        cmd.CommandType = CommandType.Text

        cmd.Connection = DBCon


        cmd.ExecuteNonQuery()

        DBCon.Close()


        ' Runs only after DBCon is closed, so showgrid2 finds the connection free. If the UPDATE
        ' threw, this line is never reached.
        showgrid2()

    End Sub
    ''' <summary>
    ''' Follows the same steps as guardarEMPRESA for CATEGORIAS. Only DESCRIPCION changes, taken
    ''' from cat_catalogo, for the ID in its coddepartamenton box.
    ''' </summary>
    Public Sub guardarCATEGORIA()


        If DBCon IsNot Nothing Then

            DBCon.Close()

        End If
        DBCon.Open()

        Dim cmd As New MySqlCommand

        cmd.CommandText = "update " + TablaServidor("CATEGORIAS") + "  set DESCRIPCION= @DESCRIPCION Where ID = @ID"
        cmd.Parameters.AddWithValue("@DESCRIPCION", cat_catalogo.nempresan.Text)
        cmd.Parameters.AddWithValue("@ID", cat_catalogo.coddepartamenton.Text)

        cmd.CommandType = CommandType.Text

        cmd.Connection = DBCon


        cmd.ExecuteNonQuery()

        DBCon.Close()


        showgridcategorias()

    End Sub
    Private Sub SeleccionEmpresaEstablecimientoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionEmpresaEstablecimientoToolStripMenuItem.Click


        ' The company list is filled before the dialog opens. ShowDialog then blocks until the
        ' user closes it.
        llenarEMPRESAS()

        select_establecimiento.ShowDialog()
    End Sub
    ''' <summary>
    ''' Animates by stepping img through indexes 0 to 5 of ImageList1 and showing the same frame in
    ''' both picture boxes. img is a field, so it keeps its place between ticks. At 5 it shows frame
    ''' 5, becomes 6 and is reset to 0. ImageList1 needs at least six images or the lookup throws.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        PictureBox2.Image = ImageList1.Images(img)
        intro_puntos.PictureBox2.Image = ImageList1.Images(img)
        img = img + 1
        If img = 6 Then img = 0
    End Sub


    Private Sub GroupBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.Enter

    End Sub

    ''' <summary>
    ''' Drives the points-entry window from GroupBox7's visibility. When shown, the animation starts
    ''' and intro_puntos comes up on top, with the manual buttons if No_Automatico is "1". When
    ''' hidden in automatic mode (No_Automatico "0" or empty) and not coming from the DNI search,
    ''' the animation stops and intro_puntos hides. The main form also hides if estado_vent is
    ''' False. Any other hidden case only shows the manual buttons. leer_tarjeta hides GroupBox7 on
    ''' each failed read, which fires this handler.
    ''' </summary>
    Private Sub GroupBox7_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox7.VisibleChanged

        If GroupBox7.Visible = True Then
            Timer5.Enabled = True
            intro_puntos.TopMost = True
            intro_puntos.Visible = True
            If My.Settings.No_Automatico = "1" Then
                intro_puntos.b_ok_na.Visible = True
                intro_puntos.Button15.Visible = True
                intro_puntos.Button16.Visible = True

            End If

            intro_puntos.Show()

        ElseIf (My.Settings.No_Automatico = "0" Or My.Settings.No_Automatico = "") And viene_de_dni = False Then
            If estado_vent = False Then
                ' Opacity is set back to 1 before hiding, so the form is fully opaque when it is
                ' next shown.
                Opacity = 1
                Me.Visible = False
            End If
            Timer5.Enabled = False
            intro_puntos.TopMost = False
            intro_puntos.Visible = False
            intro_puntos.Hide()
        Else
            intro_puntos.b_ok_na.Visible = True
            intro_puntos.Button15.Visible = True
            intro_puntos.Button16.Visible = True
        End If


    End Sub

    Private Sub socio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles socio.Click

    End Sub

    Private Sub CategoriasCatalogoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoriasCatalogoToolStripMenuItem.Click


        ' The categories grid and ultid_cAT__CATALOGO both run before the modal dialog opens.
        showgridcategorias()
        ultid_cAT__CATALOGO()
        cat_catalogo.ShowDialog()

    End Sub

    Private Sub ArticulosCatalogoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArticulosCatalogoToolStripMenuItem.Click

        llenarCATEGORIAS()
        ultidART_CATALOGO()
        art_catalogo.ShowDialog()
    End Sub

    Private Sub RegistrarIncidenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrarIncidenciaToolStripMenuItem.Click
        ' Runs the same steps as CanjeoDePuntosToolStripMenuItem_Click below. MODO becomes
        ' "Canjeo" and nothing here sets it back after the dialog closes. While it holds "Canjeo",
        ' leer_tarjeta does not record visits with anotar_fichaje.
        showgridart_Canjeo()

        llenarCATEGORIAS_Canjeo()


        MODO = "Canjeo"

        Canjeo_PUNTOS.ShowDialog()

    End Sub
    Private Sub CanjeoDePuntosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanjeoDePuntosToolStripMenuItem.Click
        showgridart_Canjeo()

        llenarCATEGORIAS_Canjeo()


        MODO = "Canjeo"

        Canjeo_PUNTOS.ShowDialog()
    End Sub

    Private Sub ConfiguracionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguracionToolStripMenuItem.Click


    End Sub

    Private Sub DepartamentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartamentosToolStripMenuItem.Click
    End Sub

    Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub DiseñoTarjetaClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiseñoTarjetaClientesToolStripMenuItem.Click
        ' Designs are loaded first. Then the designer form reads its positions and fonts, and only
        ' then is it shown modally.
        llenardiseños()

        dise_tarj.cargar_posiciones()
        dise_tarj.cargar_fuentes()
        dise_tarj.ShowDialog()
    End Sub


    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub




    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim codigo As String
        ' The generated text is only displayed. It is not stored or passed anywhere.
        codigo = GenerarCadena(24)
        MsgBox(codigo)

    End Sub

    ''' <summary>
    ''' Copies the connection settings into tip_cone before showing it. The checkbox is ticked only
    ''' when No_Automatico is exactly "1", so an empty or any other value unticks it. When
    ''' tp_p_si_o_no is True, RadioButton2 is selected, and otherwise RadioButton1.
    ''' </summary>
    Private Sub TipoDeConexionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDeConexionToolStripMenuItem.Click

        If My.Settings.No_Automatico = "1" Then
            tip_cone.CheckBox1.Checked = True
        Else
            tip_cone.CheckBox1.Checked = False
        End If



        If My.Settings.tp_p_si_o_no = True Then
            tip_cone.RadioButton1.Checked = False
            tip_cone.RadioButton2.Checked = True
        Else
            tip_cone.RadioButton1.Checked = True
            tip_cone.RadioButton2.Checked = False


        End If
        tip_cone.pass.Text = My.Settings.tp_p_password
        tip_cone.serv.Text = My.Settings.tp_p_servidor
        tip_cone.usu.Text = My.Settings.tp_p_usuario
        tip_cone.ShowDialog()
    End Sub

    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Two empty boxes count as a match, so an empty code can be stored.
        If pwy1.Text = pwu2.Text Then




            ' Settings are updated and saved before the file is written. If the file step throws,
            ' the new code is already kept in settings.
            My.Settings.Cod_usu = pwu2.Text
            pass_usu.Text = pwu2.Text
            GroupBox8.Visible = False
            My.Settings.Save()
            Dim ce As New encriptador
            Dim rutaf As String = "c:\infoSISFI_NET\configuracion\c_u.dp"
            ' The old file is removed first because OpenOrCreate does not shorten an existing
            ' file, so a shorter new text would leave old bytes after it. A failed delete is
            ' ignored and the write still runs.
            If File.Exists(rutaf) Then
                Try
                    File.Delete(rutaf)
                Catch ex As Exception

                End Try

            End If
            Dim enc_arc1 As String = ce.EncriptarCadena(My.Settings.Cod_usu)
            ' File.Open throws if the folder does not exist, and the "Memorizado" message is then
            ' not shown.
            Dim fs As FileStream = File.Open(rutaf, FileMode.OpenOrCreate, FileAccess.Write)

            ' Closing sw below also flushes it and closes fs.
            Dim sw As New StreamWriter(fs)

            sw.Write(enc_arc1)

            ' cierra archivos
            sw.Close()
            MsgBox("Memorizado")
        Else

            MsgBox("Los passwords no coinciden")
        End If

    End Sub

    Private Sub BuscarPorDNIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPorDNIToolStripMenuItem.Click


        ' TIPO and Opacity are set before Show, so entrdat opens in that mode and fully visible.
        ' Show is modeless and returns at once.
        entrdat.TIPO = 1
        entrdat.Opacity = 1
        entrdat.TextBox1.Focus()
        entrdat.Show()
    End Sub

    ''' <summary>
    ''' Keeps the main form hidden while counting ticks in the field tt. Ticks with tt from 0 to 49
    ''' hide the form and add one. The 51st tick finds 50, hides DAT, stops the timer, shows the
    ''' form and resets tt for the next run. The wait is therefore 50 times Timer9's interval.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        If tt = 50 Then

            DAT.Hide()
            Timer9.Enabled = False
            Me.Show()

            tt = 0
        Else
            Me.Hide()
            tt = tt + 1
        End If

    End Sub
    ''' <summary>
    ''' Looks up a country's description by ID for the new-member form, and the last matching row
    ''' read wins. An unknown ID, or an empty description, counts as not found. The message then
    ''' appears, both codes reset to "0000" and the province controls are disabled. Otherwise the
    ''' controls are enabled and filled for that country.
    ''' </summary>
    Sub busqu_pais_alta_Clie(ByVal id As String)
        Dim cmd As New MySqlCommand
        Dim reader As IDataReader
        Dim nombre_pais As String = ""
        If DBCon IsNot Nothing Then

            DBCon.Close()
        End If
        DBCon.Open()
        cmd.Connection = DBCon


        cmd.CommandText = "SELECT * FROM " + TablaServidor("paises") + " WHERE `ID`=@ID;"
        cmd.Parameters.AddWithValue("@ID", id)

        cmd.CommandType = CommandType.Text

        reader = cmd.ExecuteReader

        While reader.Read
            nombre_pais = reader.Item("descripcion")

        End While

        ' Closing DBCon also ends the reader, which is not closed on its own.
        DBCon.Close()
        With altausuario
            If nombre_pais = "" Then
                MsgBox("Codigo de Pais desconocido")
                .cod_pais.Text = "0000"
                .pais.Text = "Seleccione Pais"
                .cod_prov.Enabled = False
                .BUS_PRO.Enabled = False
                .prov.Enabled = False

                .cod_prov.Text = "0000"
                .prov.Text = "Seleccione Provincia"
            Else
                .cod_prov.Enabled = True
                .BUS_PRO.Enabled = True
                .prov.Enabled = True
                .pais.Text = nombre_pais
                llenar_provincias_alta_clie(id)
            End If

        End With
    End Sub
    Sub llenar_provincias_alta_clie(ByVal cod_pais As String)

        With altausuario
            .prov.Items.Clear()
            ' The placeholder goes in at index 0 before any province. SelectedIndex 0 below is
            ' therefore valid even when the country has no provinces, and the list always ends on
            ' "Seleccione Provincia" with code "0000".
            .prov.Items.Add("Seleccione Provincia")
        End With

        Dim cmd As New MySqlCommand
        Dim reader As IDataReader

        If DBCon IsNot Nothing Then

            DBCon.Close()
        End If
        DBCon.Open()
        cmd.Connection = DBCon

        cmd.CommandText = "SELECT * FROM " + TablaServidor("provincias") + " where cod_pais =@cod_pais;"
        cmd.Parameters.AddWithValue("@cod_pais", cod_pais)

        cmd.CommandType = CommandType.Text
        cmd.Connection = DBCon
        reader = cmd.ExecuteReader
        ' Provinces are added in the order the query returns them, since no ORDER BY is given.
        ' Only the description is kept in the list.
        While reader.Read
            altausuario.prov.Items.Add(reader.Item("descripcion"))

        End While
        DBCon.Close()
        With altausuario
            .prov.SelectedIndex = 0
            .cod_prov.Text = "0000"
        End With
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EtiquetasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetasToolStripMenuItem.Click

        ' The menu opens only when the typed text equals the fixed code. InputBox returns an empty
        ' string on Cancel, which is refused like a wrong code.
        Dim contra As String = InputBox("Necesita un permiso especial para acceder a este menu." + vbNewLine + "Necesita un codigo de seguridad, Menu Restringido.", "Codigo de Acceso a Menu especial.")
        If contra = "CODIGO_DE_ACCESO" Then
            llenarEMPRESAS()
            showgrid_cola_impre()
            ' A TrackBar throws when given a Value outside its Minimum to Maximum range. The saved
            ' margins must therefore lie within the ranges set on the form.
            etiquetas_Vales.TrackBar1.Value = My.Settings.m_sup
            etiquetas_Vales.TrackBar2.Value = My.Settings.m_izq
            etiquetas_Vales.TrackBar3.Value = My.Settings.seo_entr_eti
            etiquetas_Vales.M_sup.Text = My.Settings.m_sup
            etiquetas_Vales.m_izq.Text = My.Settings.m_izq
            etiquetas_Vales.seo_entr_eti.Text = My.Settings.seo_entr_eti

            ' An empty setting leaves the printer name the form already shows.
            If My.Settings.impresora_facturas <> "" Then
                etiquetas_Vales.n_impre.Text = My.Settings.impresora_facturas
            End If


            etiquetas_Vales.ShowDialog()
        Else

            MsgBox("¡¡Menu Restringido!!")

        End If
    End Sub
    ''' <summary>
    ''' Loads the print queue into the etiquetas_Vales grid, with no Try around any step.
    ''' </summary>
    Sub showgrid_cola_impre()
        Dim cmd As New MySqlCommand


        If DBCon IsNot Nothing Then

            DBCon.Close()

        End If

        DBCon.Open()
        cmd.Connection = DBCon

        cmd.CommandText = "SELECT * FROM " + TablaServidor("cola_impresion")



        cmd.CommandType = CommandType.Text

        cmd.Connection = DBCon
        Dim da As New MySqlDataAdapter(cmd)
        Dim ds As New DataSet()
        ' The DataSet holds the rows after Fill without needing the connection, so DBCon can close
        ' before the grid is bound.
        da.Fill(ds)
        DBCon.Close()
        etiquetas_Vales.DataGrid1.DataSource = ds.Tables(0).DefaultView


        ' These settings assume at least four columns. The first is squeezed to 5 pixels.
        etiquetas_Vales.DataGrid1.Columns(0).Width = 5
        etiquetas_Vales.DataGrid1.Columns(1).Width = 70
        etiquetas_Vales.DataGrid1.Columns(2).Width = 100
        etiquetas_Vales.DataGrid1.Columns(3).Width = 60
        ' RowCount includes the blank new row when the grid allows adding rows, so the count can
        ' be one above the number of queued rows.
        etiquetas_Vales.n_Eti.Text = etiquetas_Vales.DataGrid1.RowCount

    End Sub
    ''' <summary>
    ''' Adds one row to the print queue for the given company, branch and points, passed as text
    ''' parameters. A failure propagates to the caller.
    ''' </summary>
    Public Sub añadir_a_lista_impresion(ByVal id_empresa As String, ByVal id_establecimiento As String, ByVal n_puntos As String)

        If DBCon IsNot Nothing Then

            DBCon.Close()
        End If
        DBCon.Open()

        Dim cmd As New MySqlCommand

        cmd.CommandText = "INSERT INTO " + TablaServidor("cola_impresion") + " (id_empresa,id_establecimiento,n_puntos) values(@id_empresa,@id_establecimiento,@n_puntos)"
        cmd.Parameters.AddWithValue("@id_empresa", id_empresa)
        cmd.Parameters.AddWithValue("@id_establecimiento", id_establecimiento)
        cmd.Parameters.AddWithValue("@n_puntos", n_puntos)


        cmd.CommandType = CommandType.Text

        cmd.Connection = DBCon


        cmd.ExecuteNonQuery()

        DBCon.Close()
    End Sub

    Private Sub ListadoDeValesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeValesToolStripMenuItem.Click
        Dim contra As String = InputBox("Necesita un permiso especial para acceder a este menu." + vbNewLine + "Necesita un codigo de seguridad, Menu Restringido.", "Codigo de Acceso a Menu especial.")
        ' Uses the same fixed-code check as the labels menu, here guarding the vouchers list.
        If contra = "CODIGO_DE_ACCESO" Then
            list_vales.ShowDialog()
        Else

            MsgBox("¡¡Menu Restringido!!")

        End If
    End Sub



    Private Sub BaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseDeDatosToolStripMenuItem.Click

    End Sub

    Private Sub DatosDeCorreoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatosDeCorreoToolStripMenuItem.Click
        correo.TextBox2.Text = My.Settings.correo_desde
        correo.TextBox1.Text = My.Settings.nombre_correo_desde
        ' The second pair of boxes copies the first, so both show the same saved sender address
        ' and name.
        correo.correo_desde.Text = correo.TextBox2.Text
        correo.correo_de.Text = correo.TextBox1.Text
        If My.Settings.imprimir_ticket = True Then
            correo.CheckBox1.Checked = True
        Else
            correo.CheckBox1.Checked = False
        End If



        correo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Blinks iad by flipping its visibility on each tick, so one full on-off cycle takes two
    ''' ticks.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If iad.Visible Then
            iad.Visible = False
        Else
            iad.Visible = True

        End If
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        ' The four click handlers, on PictureBox13, Label23, Label22 and P_Act, run the same two
        ' steps. revisar_Actualizacion runs first, then Actualizacion is shown modelessly, so the
        ' handler returns while that form stays open.
        revisar_Actualizacion()
        Actualizacion.Show()
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        revisar_Actualizacion()
        Actualizacion.Show()
    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        revisar_Actualizacion()
        Actualizacion.Show()

    End Sub

    Private Sub P_Act_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Act.Click
        revisar_Actualizacion()
        Actualizacion.Show()
    End Sub

    Private Sub P_Act_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub


End Class

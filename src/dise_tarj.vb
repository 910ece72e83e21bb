' A Windows Forms editor for the layout of a printed client card. Ten text labels and a barcode
' picture box sit on the card; each can be dragged, shown or hidden, and given a font family and
' size from the toolbar menus. Every such choice is written to My.Settings and saved at once, and
' those settings are the shared state: cargar_posiciones applies them back to the controls,
' PrintDocument1_PrintPage reads them to decide what goes on paper, and the load handler restores
' the printer and the current design. A design stored as a row of a MySQL table can be copied into
' the settings and applied, while creating and saving designs on the server is handed to Form1. A
' drag only moves the control, so the save-positions button must run before a design is saved or
' reapplied, or the new positions are lost.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer-generated constructor; InitializeComponent creates the labels, menus and print
    ''' components that every handler below refers to.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' components is Nothing when the designer added no container-owned components, so the
            ' check avoids calling Dispose on Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to these menu and picture-box events.
    ''' </summary>
    Friend WithEvents disenos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CargarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevoNombreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The name typed here is required by GuardarToolStripMenuItem_Click before a new design is
    ''' created.
    ''' </summary>
    Friend WithEvents N_N_DISE As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents GuardarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A checkable menu item whose Checked state mirrors visi_c_b_ns; its click handler and aplicar
    ''' keep the two in step.
    ''' </summary>
    Friend WithEvents CodigoDeBarrasDelNºDeSocioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Holds the on-screen barcode image drawn in fondo_Paint; its Bounds are also the rectangle
    ''' used for the printed barcode.
    ''' </summary>
    Friend WithEvents Codigo_barras_n_socio As System.Windows.Forms.PictureBox

#Region " hacer mover controles "
    ''' <summary>
    ''' The mouse offset inside the control at the moment the left button went down, kept between
    ''' MouseDown and MouseMove so a dragged control does not jump to put its corner under the
    ''' cursor.
    ''' </summary>
    Dim DX, DY As Integer

#End Region

#Region " hacer redimensionar controles "
    Private Declare Function GetWindowLong Lib "user32" Alias _
 "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As _
Integer

    Private Declare Function SetWindowLong Lib "user32" Alias _
    "SetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal _
    dwNewLong As Integer) As Integer

    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As _
        Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As _
        Integer, ByVal cX As Integer, ByVal cY As Integer, ByVal wFlags As _
        Integer) As Integer

    Const GWL_STYLE As Integer = -16
    Const WS_THICKFRAME As Integer = &H40000

    Const SWP_DRAWFRAME As Integer = &H20
    Const SWP_NOMOVE As Integer = &H2
    Const SWP_NOSIZE As Integer = &H1
    Const SWP_NOZORDER As Integer = &H4

    Private n_campos As Integer

#End Region

    Private Sub ToolStripComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox13.SelectedIndexChanged
        ' Index 0 of the family combos is the "Escoja Fuente" prompt added by cargar_fuentes, so
        ' it is skipped and never stored as a font name. The setting is saved before the font is
        ' built, so a value that cannot form a font stays in the settings while the label keeps
        ' its old font.
        If ToolStripComboBox13.SelectedIndex <> 0 Then
            My.Settings.t_fuen_tele = ToolStripComboBox13.SelectedItem.ToString()
            My.Settings.Save()
            Try
                ' The Font constructor needs a numeric size; the size setting is converted
                ' implicitly, and a value that does not convert throws here and is swallowed.
                telefono.Font = New System.Drawing.Font(My.Settings.t_fuen_tele, My.Settings.tama_fuen_tele)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox14.Click
    End Sub

    Private Sub ToolStripComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox14.SelectedIndexChanged
        ' The size combo also skips index 0. Picking "14" stores the text "14", and the font is
        ' rebuilt from the saved family with size 14.
        If ToolStripComboBox14.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_tele = ToolStripComboBox14.SelectedItem.ToString()
            My.Settings.Save()
            Try
                telefono.Font = New System.Drawing.Font(My.Settings.t_fuen_tele, My.Settings.tama_fuen_tele)
            Catch
            End Try
        Else
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' Checked is the source of truth for the toggle: the menu, the label's Visible and
        ' visi_t_cli are flipped together, and the setting is what printing and cargar_posiciones
        ' later read.
        If ToolStripMenuItem8.Checked Then
            ToolStripMenuItem8.Checked = False
            t_cliente.Visible = False
            My.Settings.visi_t_cli = False
        Else
            ToolStripMenuItem8.Checked = True
            t_cliente.Visible = True
            My.Settings.visi_t_cli = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox15.Click
    End Sub

    Private Sub ToolStripComboBox15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox15.SelectedIndexChanged
        ' Same pattern as the phone-number font: store the family name, save, then try to rebuild
        ' the client-type label's font with the saved size.
        If ToolStripComboBox15.SelectedIndex <> 0 Then
            My.Settings.t_fuen_t_cli = ToolStripComboBox15.SelectedItem.ToString()
            My.Settings.Save()
            Try
                t_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_t_cli, My.Settings.tama_fuen_t_cli)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox16.Click
    End Sub

    Private Sub ToolStripComboBox16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox16.SelectedIndexChanged
        ' The size is stored as the item's text and converted only when the Font is built, so an
        ' unconvertible entry is saved but leaves the label unchanged.
        If ToolStripComboBox16.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_t_cli = ToolStripComboBox16.SelectedItem.ToString()
            My.Settings.Save()
            Try
                t_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_t_cli, My.Settings.tama_fuen_t_cli)
            Catch
            End Try
        Else
        End If
    End Sub

    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        ' Toggles the company label; because aplicar also sets this Checked value from visi_Empre,
        ' a click after loading a design flips from the loaded state.
        If ToolStripMenuItem23.Checked Then
            ToolStripMenuItem23.Checked = False
            empresa.Visible = False
            My.Settings.visi_Empre = False
        Else
            ToolStripMenuItem23.Checked = True
            empresa.Visible = True
            My.Settings.visi_Empre = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox17.Click
    End Sub

    Private Sub ToolStripComboBox17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox17.SelectedIndexChanged
        ' Family change for the company label; the current size setting is reused, so only one
        ' half of the font changes per selection.
        If ToolStripComboBox17.SelectedIndex <> 0 Then
            My.Settings.t_fuen_empre = ToolStripComboBox17.SelectedItem.ToString()
            My.Settings.Save()
            Try
                empresa.Font = New System.Drawing.Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox18.Click
    End Sub

    Private Sub ToolStripComboBox18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox18.SelectedIndexChanged
        ' Size change for the company label; the family comes from t_fuen_empre as last saved.
        If ToolStripComboBox18.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_empre = ToolStripComboBox18.SelectedItem.ToString()
            My.Settings.Save()
            Try
                empresa.Font = New System.Drawing.Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Catch
            End Try
        Else
        End If
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ' Toggles the establishment label and persists visi_Esta immediately, so the next print
        ' reflects the choice even if the form is hidden.
        If ToolStripMenuItem10.Checked Then
            ToolStripMenuItem10.Checked = False
            establecimiento.Visible = False
            My.Settings.visi_Esta = False
        Else
            ToolStripMenuItem10.Checked = True
            establecimiento.Visible = True
            My.Settings.visi_Esta = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox19.Click
    End Sub

    Private Sub ToolStripComboBox19_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox19.SelectedIndexChanged
        ' Family change for the establishment label. The size setting is spelled tama_fuen_Esta,
        ' and the family setting is t_fuen_esta.
        If ToolStripComboBox19.SelectedIndex <> 0 Then
            My.Settings.t_fuen_esta = ToolStripComboBox19.SelectedItem.ToString()
            My.Settings.Save()
            Try
                establecimiento.Font = New System.Drawing.Font(My.Settings.t_fuen_esta, My.Settings.tama_fuen_Esta)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox20.Click
    End Sub

    Private Sub ToolStripComboBox20_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox20.SelectedIndexChanged
        ' Size change for the establishment label, stored and saved before the font attempt.
        If ToolStripComboBox20.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_Esta = ToolStripComboBox20.SelectedItem.ToString()
            My.Settings.Save()
            Try
                establecimiento.Font = New System.Drawing.Font(My.Settings.t_fuen_esta, My.Settings.tama_fuen_Esta)
            Catch
            End Try
        Else
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Only an OK from the dialog changes anything. The chosen PrinterSettings go to the print
        ' document for this session, and the printer name goes to the settings so that
        ' imprimir_tarjeta and the load handler can restore it later.
        If prtDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings
            My.Settings.impresora = prtDialog.PrinterSettings.PrinterName
            impre.Text = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()

        End If
    End Sub

    Private Sub GuardarComoNuevoDiseñoDeTarjetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CargarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargarToolStripMenuItem.Click
        ' cargar diseño

        Dim Command As MySql.Data.MySqlClient.MySqlCommand
        Dim Reader As IDataReader
        Dim ok As Boolean = True

        ' Closing first lets the following Open start from a closed connection even if an earlier
        ' operation left it open.
        If Not Form1.DBCon Is Nothing Then
            Form1.DBCon.Close()

        End If

        Form1.DBCon.Open()
        Command = New MySql.Data.MySqlClient.MySqlCommand
        Command.Connection = Form1.DBCon

        ' The table name is "D_TAR" followed by the server box text, with any backtick doubled so
        ' the name stays one quoted identifier; for example, a server text of a`b gives
        ' `D_TARa``b`. The ID matched is the zero-based position of the entry in the disenos
        ' combo, so the third entry loads the row whose ID is '2'.
        Command.CommandText = "SELECT * FROM `D_TAR" + Form1.server.Text.Replace("`", "``") & "` WHERE `ID`='" & disenos.SelectedIndex & "';"
        Command.CommandType = CommandType.Text

        ' An error from the query itself shows its message, and the connection is closed below.
        Try
            Reader = Command.ExecuteReader()
            ' Every matching row is applied in turn, so if several rows share the ID the last one
            ' read wins.
            While Reader.Read()
                Try
                    ' Copying the ID and name into the settings lets the load handler show this
                    ' design again next time; id_d_t.Text is what
                    ' GuardarDiseñoDeTarjetaToolStripMenuItem_Click later passes to
                    ' Form1.guardardiseno.
                    My.Settings.id_d_T = Reader("ID")
                    My.Settings.n_d_t = Reader("NOMBRE")
                    id_d_t.Text = My.Settings.id_d_T
                    n_d_t.Text = My.Settings.n_d_t

                    My.Settings.visi_nom = Reader("VISI_NOM")
                    My.Settings.t_fuen_nom = Reader("T_FUEN_NOM")
                    ' Val reads the leading number of the text and gives 0 when there is none; for
                    ' example, "12.5" gives 12.5 and "abc" gives 0.
                    My.Settings.tama_fuen_nom = Val(Reader("TAMA_FUEN_NOM"))
                    My.Settings.nom_x = Reader("NOM_X")
                    My.Settings.nom_y = Reader("NOM_Y")

                    My.Settings.visi_apell = Reader("VISI_APELL")
                    My.Settings.t_fuen_apell = Reader("T_FUEN_APELL")
                    My.Settings.tama_fuen_apell = Val(Reader("TAMA_FUEN_APELL"))
                    My.Settings.apell_x = Reader("APELL_X")
                    My.Settings.apell_y = Reader("APELL_Y")

                    My.Settings.visi_id_cli = Reader("VISI_ID_CLI")
                    My.Settings.t_fuen_id_cli = Reader("T_FUEN_ID_CLI")
                    My.Settings.tama_fuen_id_cli = Val(Reader("TAMA_FUEN_ID_CLI"))
                    My.Settings.id_cli_x = Reader("ID_CLI_X")
                    My.Settings.id_cli_y = Reader("ID_CLI_Y")

                    My.Settings.visi_n_soc = Reader("VISI_N_SOC")
                    My.Settings.t_fuen_n_soc = Reader("T_FUEN_N_SOC")
                    My.Settings.tama_fuen_n_soc = Val(Reader("TAMA_FUEN_N_SOC"))
                    My.Settings.n_soc_x = Reader("N_SOC_X")
                    My.Settings.n_soc_y = Reader("N_SOC_Y")

                    My.Settings.visi_f_alta = Reader("VISI_F_ALTA")
                    My.Settings.t_fuen_f_Alta = Reader("T_FUEN_F_ALTA")
                    My.Settings.tama_fuen_f_alta = Val(Reader("TAMA_FUEN_F_ALTA"))
                    My.Settings.f_alta_x = Reader("F_ALTA_X")
                    My.Settings.f_Alta_Y = Reader("F_ALTA_Y")

                    My.Settings.visi_email = Reader("VISI_EMAIL")
                    My.Settings.t_fuen_email = Reader("T_FUEN_EMAIL")
                    My.Settings.tama_fuen_email = Val(Reader("TAMA_FUEN_EMAIL"))
                    My.Settings.email_x = Reader("EMAIL_X")
                    My.Settings.email_y = Reader("EMAIL_Y")

                    My.Settings.visi_tele = Reader("VISI_TELE")
                    My.Settings.t_fuen_tele = Reader("T_FUEN_TELE")
                    My.Settings.tama_fuen_tele = Val(Reader("TAMA_FUEN_TELE"))
                    My.Settings.tele_x = Reader("TELE_X")
                    My.Settings.tele_y = Reader("TELE_Y")

                    My.Settings.visi_t_cli = Reader("VISI_T_CLI")
                    My.Settings.t_fuen_t_cli = Reader("T_FUEN_T_CLI")
                    My.Settings.tama_fuen_t_cli = Val(Reader("TAMA_FUEN_T_CLI"))
                    My.Settings.t_cli_x = Reader("T_CLI_X")
                    My.Settings.t_cli_y = Reader("T_CLI_Y")

                    My.Settings.visi_Empre = Reader("VISI_EMPRE")
                    My.Settings.t_fuen_empre = Reader("T_FUEN_EMPRE")
                    My.Settings.tama_fuen_empre = Val(Reader("TAMA_FUEN_EMPRE"))
                    My.Settings.empre_x = Reader("EMPRE_X")
                    My.Settings.empre_y = Reader("EMPRE_Y")

                    My.Settings.visi_Esta = Reader("VISI_ESTA")
                    My.Settings.t_fuen_esta = Reader("T_FUEN_ESTA")
                    My.Settings.tama_fuen_Esta = Val(Reader("TAMA_FUEN_ESTA"))
                    My.Settings.esta_x = Reader("ESTA_X")
                    My.Settings.esta_y = Reader("ESTA_Y")

                    ' The barcode has only visibility and position columns; it has no font, which
                    ' matches the empty font arguments cargar_posiciones passes for it.
                    My.Settings.visi_c_b_ns = Reader("VISI_C_B_NS")
                    My.Settings.c_b_ns_x = Reader("C_B_NS_X")
                    My.Settings.c_b_ns_y = Reader("C_B_NS_Y")

                    ' The row is saved as a whole before it is applied, so the persisted settings
                    ' and the controls agree after each row.
                    My.Settings.Save()
                    ' Applies visibility, menu checks, positions and fonts from the settings just
                    ' written.
                    cargar_posiciones()

                Catch ex As Exception
                    ' On a failing column, the columns already read are in My.Settings in memory
                    ' but this row's Save is not reached; the handler closes the connection and
                    ' exits without reading further rows.
                    MessageBox.Show(ex.Message)
                    Form1.DBCon.Close()
                    Exit Sub
                End Try
            End While

        Catch ex As Exception
            ' Any other failure, from opening the reader onward, shows its message and falls
            ' through to the Close below.
            MessageBox.Show(ex.Message)
        End Try
        Form1.DBCon.Close()

    End Sub

    Private Sub GuardarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarToolStripMenuItem.Click
        ' An empty name stops here, before Form1 is asked to create anything.
        If N_N_DISE.Text = "" Then
            MsgBox("Introduzca nombre para el nuevo diseño de Tarjeta de Cliente")
            Exit Sub
        End If

        ' Creation comes first and the design list is refilled afterwards, so the new design can
        ' appear in the list.
        Form1.nuevODISENO()
        Form1.llenardiseños()

    End Sub

    Private Sub n_d_t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_d_t.Click
        ' The save item is enabled only when a real design is shown; "Ninguno" and an empty name
        ' both disable it. This check runs when the label is clicked.
        If n_d_t.Text = "Ninguno" Or n_d_t.Text = "" Then
            GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False
        Else
            GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
        End If
    End Sub


    Private Sub GuardarDiseñoDeTarjetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarDiseñoDeTarjetaToolStripMenuItem.Click
        ' Saves under the ID currently displayed, which comes from the load handler or from the
        ' last design loaded.
        Form1.guardardiseno(id_d_t.Text)
    End Sub

    Private Sub CodigoDeBarrasDelNºDeSocioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Click
        ' Shows or hides the barcode picture box; visi_c_b_ns also decides whether PrintPage draws
        ' the barcode.
        If CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked Then
            CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked = False
            Codigo_barras_n_socio.Visible = False
            My.Settings.visi_c_b_ns = False
        Else
            CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked = True
            Codigo_barras_n_socio.Visible = True
            My.Settings.visi_c_b_ns = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripDropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.Click

    End Sub

    Private Sub dise_tarj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' An empty printer setting leaves the label as designed, matching imprimir_tarjeta, which
        ' then keeps the document's own printer.
        If My.Settings.impresora <> "" Then impre.Text = My.Settings.impresora
        ' The design name is restored only together with a non-empty ID, so both labels come from
        ' the same saved design.
        If My.Settings.id_d_T <> "" Then
            id_d_t.Text = My.Settings.id_d_T
            n_d_t.Text = My.Settings.n_d_t
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Toggles the first-name label; visi_nom is the setting PrintPage checks for this field.
        If ToolStripMenuItem2.Checked Then
            ToolStripMenuItem2.Checked = False
            Nombre.Visible = False
            My.Settings.visi_nom = False
        Else
            ToolStripMenuItem2.Checked = True
            Nombre.Visible = True
            My.Settings.visi_nom = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Toggles the surname label and persists visi_apell.
        If ToolStripMenuItem1.Checked Then
            ToolStripMenuItem1.Checked = False
            Apellidos.Visible = False
            My.Settings.visi_apell = False
        Else
            ToolStripMenuItem1.Checked = True
            Apellidos.Visible = True
            My.Settings.visi_apell = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Toggles the client ID label and persists visi_id_cli.
        If ToolStripMenuItem3.Checked Then
            ToolStripMenuItem3.Checked = False
            id_cliente.Visible = False
            My.Settings.visi_id_cli = False
        Else
            ToolStripMenuItem3.Checked = True
            id_cliente.Visible = True
            My.Settings.visi_id_cli = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Toggles the member-number label. Hiding it does not affect the barcode, which has its
        ' own setting and keeps being drawn from n_socio.Text.
        If ToolStripMenuItem4.Checked Then
            ToolStripMenuItem4.Checked = False
            n_socio.Visible = False
            My.Settings.visi_n_soc = False
        Else
            ToolStripMenuItem4.Checked = True
            n_socio.Visible = True
            My.Settings.visi_n_soc = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        ' Toggles the f_alta label and persists visi_f_alta.
        If ToolStripMenuItem5.Checked Then
            ToolStripMenuItem5.Checked = False
            f_alta.Visible = False
            My.Settings.visi_f_alta = False
        Else
            ToolStripMenuItem5.Checked = True
            f_alta.Visible = True
            My.Settings.visi_f_alta = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ' Toggles the email label and persists visi_email.
        If ToolStripMenuItem6.Checked Then
            ToolStripMenuItem6.Checked = False
            email.Visible = False
            My.Settings.visi_email = False
        Else
            ToolStripMenuItem6.Checked = True
            email.Visible = True
            My.Settings.visi_email = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        ' Toggles the phone label and persists visi_tele.
        If ToolStripMenuItem15.Checked Then
            ToolStripMenuItem15.Checked = False
            telefono.Visible = False
            My.Settings.visi_tele = False
        Else
            ToolStripMenuItem15.Checked = True
            telefono.Visible = True
            My.Settings.visi_tele = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' Family change for the first-name label; index 0 is the prompt and is ignored.
        If ToolStripComboBox2.SelectedIndex <> 0 Then
            My.Settings.t_fuen_nom = ToolStripComboBox2.SelectedItem.ToString()
            My.Settings.Save()
            Try
                Nombre.Font = New System.Drawing.Font(My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Size change for the first-name label, rebuilt with the saved t_fuen_nom.
        If ToolStripComboBox1.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_nom = ToolStripComboBox1.SelectedItem.ToString()
            My.Settings.Save()
            Try
                Nombre.Font = New System.Drawing.Font(My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3.SelectedIndexChanged
        ' Family change for the surname label.
        If ToolStripComboBox3.SelectedIndex <> 0 Then
            My.Settings.t_fuen_apell = ToolStripComboBox3.SelectedItem.ToString()
            My.Settings.Save()
            Try
                Apellidos.Font = New System.Drawing.Font(My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4.SelectedIndexChanged
        ' Size change for the surname label.
        If ToolStripComboBox4.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_apell = ToolStripComboBox4.SelectedItem.ToString()
            My.Settings.Save()
            Try
                Apellidos.Font = New System.Drawing.Font(My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5.SelectedIndexChanged
        ' Family change for the client ID label.
        If ToolStripComboBox5.SelectedIndex <> 0 Then
            My.Settings.t_fuen_id_cli = ToolStripComboBox5.SelectedItem.ToString()
            My.Settings.Save()
            Try
                id_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox6.SelectedIndexChanged
        ' Size change for the client ID label.
        If ToolStripComboBox6.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_id_cli = ToolStripComboBox6.SelectedItem.ToString()
            My.Settings.Save()
            Try
                id_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox7.SelectedIndexChanged
        ' Family change for the member-number label. The printed barcode does not use this font,
        ' only the label's text.
        If ToolStripComboBox7.SelectedIndex <> 0 Then
            My.Settings.t_fuen_n_soc = ToolStripComboBox7.SelectedItem.ToString()
            My.Settings.Save()
            Try
                n_socio.Font = New System.Drawing.Font(My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox8.SelectedIndexChanged
        ' Size change for the member-number label.
        If ToolStripComboBox8.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_n_soc = ToolStripComboBox8.SelectedItem.ToString()
            My.Settings.Save()
            Try
                n_socio.Font = New System.Drawing.Font(My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox9.SelectedIndexChanged
        ' Family change for the f_alta label; its settings are spelled t_fuen_f_Alta and f_Alta_Y
        ' with a capital A.
        If ToolStripComboBox9.SelectedIndex <> 0 Then
            My.Settings.t_fuen_f_Alta = ToolStripComboBox9.SelectedItem.ToString()
            My.Settings.Save()
            Try
                f_alta.Font = New System.Drawing.Font(My.Settings.t_fuen_f_Alta, My.Settings.tama_fuen_f_alta)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox10.SelectedIndexChanged
        ' Size change for the f_alta label.
        If ToolStripComboBox10.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_f_alta = ToolStripComboBox10.SelectedItem.ToString()
            My.Settings.Save()
            Try
                f_alta.Font = New System.Drawing.Font(My.Settings.t_fuen_f_Alta, My.Settings.tama_fuen_f_alta)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox11.SelectedIndexChanged
        ' Family change for the email label.
        If ToolStripComboBox11.SelectedIndex <> 0 Then
            My.Settings.t_fuen_email = ToolStripComboBox11.SelectedItem.ToString()
            My.Settings.Save()
            Try
                email.Font = New System.Drawing.Font(My.Settings.t_fuen_email, My.Settings.tama_fuen_email)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox12.SelectedIndexChanged
        ' Size change for the email label.
        If ToolStripComboBox12.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_email = ToolStripComboBox12.SelectedItem.ToString()
            My.Settings.Save()
            Try
                email.Font = New System.Drawing.Font(My.Settings.t_fuen_email, My.Settings.tama_fuen_email)
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' "Guardar Posiciones": la posicion de cada campo y del codigo de barras en la tarjeta queda en los
    ''' ajustes, de donde la toman cargar_posiciones, guardardiseno y nuevODISENO.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Left and Top are relative to each control's container, which is the same frame aplicar
        ' restores into and PrintPage uses as the drawing offset.
        My.Settings.nom_x = Nombre.Left
        My.Settings.nom_y = Nombre.Top
        My.Settings.apell_x = Apellidos.Left
        My.Settings.apell_y = Apellidos.Top
        My.Settings.id_cli_x = id_cliente.Left
        My.Settings.id_cli_y = id_cliente.Top
        My.Settings.n_soc_x = n_socio.Left
        My.Settings.n_soc_y = n_socio.Top
        My.Settings.f_alta_x = f_alta.Left
        My.Settings.f_Alta_Y = f_alta.Top
        My.Settings.email_x = email.Left
        My.Settings.email_y = email.Top
        My.Settings.tele_x = telefono.Left
        My.Settings.tele_y = telefono.Top
        My.Settings.t_cli_x = t_cliente.Left
        My.Settings.t_cli_y = t_cliente.Top
        My.Settings.empre_x = empresa.Left
        My.Settings.empre_y = empresa.Top
        My.Settings.esta_x = establecimiento.Left
        My.Settings.esta_y = establecimiento.Top
        My.Settings.c_b_ns_x = Codigo_barras_n_socio.Left
        My.Settings.c_b_ns_y = Codigo_barras_n_socio.Top
        My.Settings.Save()
        MsgBox("Posiciones Guardadas")
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Hiding rather than closing keeps this form instance and its controls alive, so
        ' imprimir_tarjeta can still print from them while the window is not shown.
        Me.Hide()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        imprimir_tarjeta()
    End Sub

    ''' <summary>
    ''' Imprime una tarjeta en la impresora de los ajustes (la de "Impresora"; si no hay, la
    ''' predeterminada) con el texto que tengan ahora las etiquetas de los campos.
    ''' </summary>
    Public Sub imprimir_tarjeta()
        ' The saved name is applied only when one exists; otherwise the document keeps whatever
        ' printer it already has.
        If My.Settings.impresora <> "" Then PrintDocument1.PrinterSettings.PrinterName = My.Settings.impresora
        ' Print raises PrintPage once. HasMorePages is never set there, so each call produces a
        ' single page.
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Los campos marcados como visibles en los ajustes, en su posicion (pixeles de la tarjeta en
    ''' pantalla = centesimas de pulgada en papel) y fuente, y el codigo de barras del Nº de socio.
    ''' Se miran los ajustes y no Visible, que es False mientras la ventana esta oculta.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The two arrays are parallel, and their order must match: index 6, for example, pairs
        ' telefono with visi_tele.
        Dim campos() As Label = {Nombre, Apellidos, id_cliente, n_socio, f_alta, email, telefono, t_cliente, empresa, establecimiento}
        Dim visibles() As Boolean = {My.Settings.visi_nom, My.Settings.visi_apell, My.Settings.visi_id_cli, My.Settings.visi_n_soc, My.Settings.visi_f_alta, My.Settings.visi_email, My.Settings.visi_tele, My.Settings.visi_t_cli, My.Settings.visi_Empre, My.Settings.visi_Esta}
        For i As Integer = 0 To campos.Length - 1
            ' Each label prints in black with its current font at its on-screen Left and Top,
            ' whatever colour it has on screen.
            If visibles(i) Then e.Graphics.DrawString(campos(i).Text, campos(i).Font, Brushes.Black, campos(i).Left, campos(i).Top)
        Next
        ' The printed barcode is fitted into the picture box's Bounds, so it lands at the same
        ' place and size as on the card, encoding the current member-number text.
        If My.Settings.visi_c_b_ns Then C128.Dibujar(e.Graphics, n_socio.Text, Codigo_barras_n_socio.Bounds)
    End Sub

    ''' <summary>
    ''' La imagen del codigo de barras en pantalla se dibuja con el Nº de socio de la tarjeta.
    ''' </summary>
    Private Sub fondo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles fondo.Paint
        ' A new bitmap the size of the picture box is made on each repaint of fondo, so the image
        ' follows both the member number and any resize.
        Dim b As New Bitmap(Codigo_barras_n_socio.Width, Codigo_barras_n_socio.Height)
        Using g As Graphics = Graphics.FromImage(b)
            ' A new bitmap starts fully transparent, so it is cleared to white before the barcode
            ' is drawn into its full area.
            g.Clear(Color.White)
            C128.Dibujar(g, n_socio.Text, New RectangleF(0, 0, b.Width, b.Height))
        End Using
        Codigo_barras_n_socio.Image = b
    End Sub

    ''' <summary>
    ''' Los campos se arrastran por la tarjeta con el boton izquierdo; la barra de estado muestra el
    ''' campo y su posicion.
    ''' </summary>
    Private Sub campo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Nombre.MouseDown, Apellidos.MouseDown, id_cliente.MouseDown, n_socio.MouseDown, f_alta.MouseDown, email.MouseDown, telefono.MouseDown, t_cliente.MouseDown, empresa.MouseDown, establecimiento.MouseDown, Codigo_barras_n_socio.MouseDown
        ' e.X and e.Y are relative to the control, so this records where inside the label or
        ' picture box the grab happened.
        DX = e.X
        DY = e.Y
    End Sub

    Private Sub campo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Nombre.MouseMove, Apellidos.MouseMove, id_cliente.MouseMove, n_socio.MouseMove, f_alta.MouseMove, email.MouseMove, telefono.MouseMove, t_cliente.MouseMove, empresa.MouseMove, establecimiento.MouseMove, Codigo_barras_n_socio.MouseMove
        ' Only a left-button move drags; plain hovering passes through without effect.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim campo As Control = DirectCast(sender, Control)
            ' Adding the mouse movement minus the grab offset keeps the grab point under the
            ' cursor. For example, with the control at (100,50) grabbed at (10,5), a move reported
            ' at (14,8) places it at (104,53).
            campo.Location = New Point(campo.Left + e.X - DX, campo.Top + e.Y - DY)
            ' The status bar shows the control's Name and its new position, the values the
            ' save-positions button would store.
            lblStatus.Text = campo.Name
            coord.Text = "(" & campo.Left & "," & campo.Top & ")"
        End If
    End Sub

    ''' <summary>
    ''' Aplica el diseño de los ajustes: visibilidad (y marca del menu), fuente y posicion de cada
    ''' campo y del codigo de barras. Una posicion o fuente que no se puede aplicar deja la que habia.
    ''' </summary>
    Public Sub cargar_posiciones()
        ' Each field gets its label, its menu item and its five settings. The call order does not
        ' matter, because each call touches only its own control and menu item.
        aplicar(Nombre, ToolStripMenuItem2, My.Settings.visi_nom, My.Settings.nom_x, My.Settings.nom_y, My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)
        aplicar(Apellidos, ToolStripMenuItem1, My.Settings.visi_apell, My.Settings.apell_x, My.Settings.apell_y, My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)
        aplicar(id_cliente, ToolStripMenuItem3, My.Settings.visi_id_cli, My.Settings.id_cli_x, My.Settings.id_cli_y, My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)
        aplicar(n_socio, ToolStripMenuItem4, My.Settings.visi_n_soc, My.Settings.n_soc_x, My.Settings.n_soc_y, My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)
        aplicar(f_alta, ToolStripMenuItem5, My.Settings.visi_f_alta, My.Settings.f_alta_x, My.Settings.f_Alta_Y, My.Settings.t_fuen_f_Alta, My.Settings.tama_fuen_f_alta)
        aplicar(email, ToolStripMenuItem6, My.Settings.visi_email, My.Settings.email_x, My.Settings.email_y, My.Settings.t_fuen_email, My.Settings.tama_fuen_email)
        aplicar(telefono, ToolStripMenuItem15, My.Settings.visi_tele, My.Settings.tele_x, My.Settings.tele_y, My.Settings.t_fuen_tele, My.Settings.tama_fuen_tele)
        aplicar(t_cliente, ToolStripMenuItem8, My.Settings.visi_t_cli, My.Settings.t_cli_x, My.Settings.t_cli_y, My.Settings.t_fuen_t_cli, My.Settings.tama_fuen_t_cli)
        aplicar(empresa, ToolStripMenuItem23, My.Settings.visi_Empre, My.Settings.empre_x, My.Settings.empre_y, My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
        aplicar(establecimiento, ToolStripMenuItem10, My.Settings.visi_Esta, My.Settings.esta_x, My.Settings.esta_y, My.Settings.t_fuen_esta, My.Settings.tama_fuen_Esta)
        ' The barcode is passed empty font values, so its font step fails inside aplicar and the
        ' picture box keeps its font.
        aplicar(Codigo_barras_n_socio, CodigoDeBarrasDelNºDeSocioToolStripMenuItem, My.Settings.visi_c_b_ns, My.Settings.c_b_ns_x, My.Settings.c_b_ns_y, "", "")
    End Sub

    Private Sub aplicar(ByVal campo As Control, ByVal menu As ToolStripMenuItem, ByVal visible As Boolean, ByVal x As String, ByVal y As String, ByVal fuente As String, ByVal tamano As String)
        ' Visible and the menu check are set from the same value, because the toggle handlers
        ' decide from Checked; a mismatch would make the next click invert the wrong state.
        campo.Visible = visible
        menu.Checked = visible
        Try
            ' The x and y strings are converted to Integer. For example, "120" and "45" give
            ' Point(120,45), while a value that does not convert throws and the control stays
            ' where it was.
            campo.Location = New Point(x, y)
        Catch
        End Try
        Try
            ' A size that does not convert to a number throws and is swallowed, leaving the
            ' previous font; visibility and position have already been applied by then.
            campo.Font = New System.Drawing.Font(fuente, tamano)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Las fuentes instaladas en los diez combos de fuente; el indice 0 no es ninguna.
    ''' </summary>
    Public Sub cargar_fuentes()
        ' Only the ten family combos are filled; the size combos are left as they are.
        For Each combo As ToolStripComboBox In {ToolStripComboBox2, ToolStripComboBox3, ToolStripComboBox5, ToolStripComboBox7, ToolStripComboBox9, ToolStripComboBox11, ToolStripComboBox13, ToolStripComboBox15, ToolStripComboBox17, ToolStripComboBox19}
            ' Clearing first lets this method run again without duplicating entries, and re-adding
            ' the prompt keeps index 0 as the entry the SelectedIndexChanged handlers skip.
            combo.Items.Clear()
            combo.Items.Add("Escoja Fuente")
            ' InstalledFontCollection lists the font families installed on this machine, so names
            ' saved on one computer may be missing from the list on another.
            For Each familia As FontFamily In New System.Drawing.Text.InstalledFontCollection().Families
                combo.Items.Add(familia.Name)
            Next
        Next
    End Sub
End Class

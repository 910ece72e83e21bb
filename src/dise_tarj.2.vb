Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox13.SelectedIndexChanged
        ' Index 0 is never applied, so picking it leaves the stored font and the label as they
        ' were.
        If ToolStripComboBox13.SelectedIndex <> 0 Then
            ' The name is saved before the font is built. If the Font constructor throws, the name
            ' stays stored while the label keeps its old font.
            My.Settings.t_fuen_tele = ToolStripComboBox13.SelectedItem.ToString()
            My.Settings.Save()
            Try
                telefono.Font = New System.Drawing.Font(My.Settings.t_fuen_tele, My.Settings.tama_fuen_tele)
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox14.Click
    End Sub

    Private Sub ToolStripComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox14.SelectedIndexChanged
        If ToolStripComboBox14.SelectedIndex <> 0 Then
            ' The size text is saved as chosen. The Font constructor throws on a size of zero or
            ' less, and the empty Catch then leaves the label's previous font in place.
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
        ' The check mark, the label's visibility and the stored flag are flipped together so they
        ' stay in step. Settings are saved on both paths.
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
        ' Nothing changes unless the dialog returns OK. The printer name is stored so it can be
        ' reused later, and it is shown in the impre status label.
        If prtDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings
            My.Settings.impresora = prtDialog.PrinterSettings.PrinterName
            impre.Text = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()

        End If
    End Sub

    Private Sub GuardarComoNuevoDiseñoDeTarjetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CargarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' cargar diseño

        Dim Command As MySql.Data.MySqlClient.MySqlCommand
        Dim Reader As IDataReader
        Dim ok As Boolean = True

        ' Open throws if the connection is already open, so a connection left open elsewhere is
        ' closed first.
        If Not Form1.DBCon Is Nothing Then
            Form1.DBCon.Close()

        End If

        Form1.DBCon.Open()
        Command = New MySql.Data.MySqlClient.MySqlCommand
        Command.Connection = Form1.DBCon

        ' The table name is D_TAR followed by the server box text, with backticks doubled so that
        ' text stays inside one quoted identifier. The ID matched is the position of the selected
        ' entry in disenos, not a value read from the item, so the list must be filled in the same
        ' order as the IDs.
        Command.CommandText = "SELECT * FROM `D_TAR" + Form1.server.Text.Replace("`", "``") & "` WHERE `ID`='" & disenos.SelectedIndex & "';"
        Command.CommandType = CommandType.Text

        ' Errors from the query itself are swallowed here. The connection is then closed below
        ' with no message shown.
        Try
            Reader = Command.ExecuteReader()
            While Reader.Read()
                ' An error on any column shows its message and stops the whole load. Settings
                ' assigned before that column keep their new values in memory, but Save is never
                ' reached for them.
                Try
                    My.Settings.id_d_T = Reader("ID")
                    My.Settings.n_d_t = Reader("NOMBRE")
                    id_d_t.Text = My.Settings.id_d_T
                    n_d_t.Text = My.Settings.n_d_t

                    My.Settings.visi_nom = Reader("VISI_NOM")
                    My.Settings.t_fuen_nom = Reader("T_FUEN_NOM")
                    ' Val reads only the leading number and gives 0 when there is none. For
                    ' example, "12.5pt" becomes 12.5 and "abc" becomes 0. A size of 0 later makes
                    ' the Font constructor throw.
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

                    ' The barcode has no font or size columns, only visibility and position.
                    My.Settings.visi_c_b_ns = Reader("VISI_C_B_NS")
                    My.Settings.c_b_ns_x = Reader("C_B_NS_X")
                    My.Settings.c_b_ns_y = Reader("C_B_NS_Y")

                    My.Settings.Save()
                    ' Everything is saved before cargar_posiciones runs, so it applies the row
                    ' that was just read. Only a single row is expected, because the query matches
                    ' on one ID.
                    cargar_posiciones()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While

        Catch
        End Try
        Form1.DBCon.Close()

    End Sub

    Private Sub GuardarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An empty name stops the save before any Form1 call is made.
        If N_N_DISE.Text = "" Then
            MsgBox("Introduzca nombre para el nuevo diseño de Tarjeta de Cliente")
            Exit Sub
        End If

        Form1.nuevODISENO()
        ' The design list is refilled right after the insert, so the new layout can be chosen at
        ' once.
        Form1.llenardiseños()

    End Sub

    Private Sub n_d_t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_d_t.Click
        ' "Ninguno" or an empty name means no layout is loaded, so saving over an existing one is
        ' disabled. This check runs only when the status label is clicked.
        If n_d_t.Text = "Ninguno" Or n_d_t.Text = "" Then
            GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False
        Else
            GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
        End If
    End Sub


    Private Sub GuardarDiseñoDeTarjetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarDiseñoDeTarjetaToolStripMenuItem.Click
        ' The ID saved is the one shown from the last load, which the load path sets from the
        ' row's ID column.
        Form1.guardardiseno(id_d_t.Text)
    End Sub

    Private Sub CodigoDeBarrasDelNºDeSocioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This follows the same toggle pattern as the labels, and drives the barcode picture and
        ' visi_c_b_ns.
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

    Public Sub cargar_posiciones()
    End Sub

    Public Sub cargar_fuentes()
    End Sub
End Class

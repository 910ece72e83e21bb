''' <summary>
''' Form for the connection and ticket options. Button1 copies the controls into My.Settings and
''' saves them. It then writes each value again through guardar_dp as an encrypted .dp file. Only
''' after that does it call Form1.Conexion, so the rebuilt connection sees the new values. Button3
''' fills impre from a printer dialog, and Button2 goes back to CrearBD or opens it.
''' </summary>
Public Class tip_cone

    ''' <summary>
    ''' Guarda el tipo de conexion y las opciones en My.Settings y en los .dp que Form1_Load lee al
    ''' arrancar, y vuelve a preparar las conexiones.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.tp_p_si_o_no = RadioButton2.Checked
        My.Settings.tp_p_servidor = serv.Text
        My.Settings.tp_p_usuario = usu.Text
        My.Settings.tp_p_password = pass.Text
        ' Two check boxes are kept as the strings "1" or "0" and the other as a Boolean. CStr
        ' turns that Boolean into "True" or "False" for its .dp file.
        My.Settings.No_Automatico = If(CheckBox1.Checked, "1", "0")
        My.Settings.imprimir_ticket = CheckBox2.Checked
        My.Settings.no_redondeo = If(CheckBox3.Checked, "1", "0")
        My.Settings.impresora_ticket = impre.Text
        My.Settings.Save()

        guardar_dp("tp_p_s_n.dp", CStr(My.Settings.tp_p_si_o_no))
        guardar_dp("tp_p_serv.dp", My.Settings.tp_p_servidor)
        guardar_dp("tp_p_usu.dp", My.Settings.tp_p_usuario)
        guardar_dp("tp_p_pass.dp", My.Settings.tp_p_password)
        guardar_dp("n_auto.dp", My.Settings.No_Automatico)
        guardar_dp("imp_t_s_n.dp", CStr(My.Settings.imprimir_ticket))
        guardar_dp("imp_t.dp", My.Settings.impresora_ticket)
        guardar_dp("n_r.dp", My.Settings.no_redondeo)

        Form1.Conexion()
    End Sub

    ''' <summary>
    ''' The old file is deleted first because OpenOrCreate does not truncate, so a shorter value
    ''' written over it would leave the old tail. A failed delete is ignored. File.Open throws if
    ''' the configuration folder does not exist.
    ''' </summary>
    Friend Shared Sub guardar_dp(ByVal archivo As String, ByVal valor As String)
        Dim encript As New encriptador
        Dim dire_fich As String = "c:\infoSISFI_NET\configuracion\" & archivo
        If System.IO.File.Exists(dire_fich) Then
            Try
                System.IO.File.Delete(dire_fich)
            Catch ex As Exception

            End Try
        End If
        Dim fichero As System.IO.FileStream = System.IO.File.Open(dire_fich, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
        Dim sw As New System.IO.StreamWriter(fichero)
        sw.Write(encript.EncriptarCadena(valor))
        sw.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Abierta desde CrearBD (su boton Button2), vuelve a ella.
        If CrearBD.Visible Then Me.Close() Else CrearBD.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim prtDialog As New PrintDialog
        ' Cancelling the dialog leaves the printer name as it was.
        If prtDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            impre.Text = prtDialog.PrinterSettings.PrinterName
        End If
    End Sub
End Class

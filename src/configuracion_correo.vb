Public Class configuracion_correo

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.smpt_serv = servi_smpt.Text
        My.Settings.smpt_port = port_smpt.Text
        My.Settings.smpt_usu = usu_smpt.Text
        My.Settings.smpt_pass = pass_smpt.Text
        My.Settings.necesita_credencial = CheckBox1.Checked
        My.Settings.Save()
        ' Se muestra siempre con ShowDialog: el resultado la oculta (con Hide, Mono deja deshabilitada
        ' la ventana que la abrio).
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class

''' <summary>
''' Escoge la empresa y el establecimiento de este PC: la lista de establecimientos se llena solo
''' cuando el password escrito es el de la empresa (PASS, puesto por llenar_DATOS_EMPRESA).
''' </summary>
Public Class select_establecimiento

    Private Sub nempresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nempresa.SelectedIndexChanged
        nestablecimiento.Items.Clear()
        Form1.llenar_DATOS_EMPRESA()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If nempresa.SelectedIndex < 1 Then
            MsgBox("Seleccione Empresa, por favor")
        ElseIf pwa_empresa.Text <> PASS.Text Then
            nestablecimiento.Items.Clear()
            MsgBox("Password incorrecto")
        Else
            Form1.llenarESTABLECIMIENTOS()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If nempresa.SelectedIndex < 1 Then
            MsgBox("Seleccione Empresa, por favor")
        ElseIf nestablecimiento.SelectedIndex < 1 Then
            MsgBox("Seleccione Establecimiento, por favor")
        Else
            My.Settings.numero_empresa = nempresa.SelectedIndex.ToString
            My.Settings.numero_establecimiento = Split(nestablecimiento.Text, " - ")(0)
            My.Settings.Save()
            Form1.cargar_datos_establecimiento()
            pwa_empresa.Text = ""
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Close oculta el formulario abierto con ShowDialog (no lo destruye); con Hide, Mono deja
    ''' deshabilitada la ventana principal.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class

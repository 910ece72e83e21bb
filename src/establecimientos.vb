''' <summary>
''' Alta (izquierda, sin "n") y modificacion (campos acabados en "n") de establecimientos. La
''' rejilla muestra los de la empresa escogida en el alta; N_EMPRESA guarda el indice del combo.
''' </summary>
Public Class establecimientos

    ''' <summary>
    ''' Close oculta el formulario abierto con ShowDialog (no lo destruye); con Hide, Mono deja
    ''' deshabilitada la ventana principal.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub nempresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nempresa.SelectedIndexChanged
        Form1.showgrid3()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If nempresa.SelectedIndex < 1 Then
            MsgBox("Seleccione Empresa, por favor")
        ElseIf nestablecimiento.Text = "" Then
            MsgBox("Introduzca Nombre del Establecimiento, por favor")
        Else
            Form1.nuevoESTABLECIMIENTO()
            nestablecimiento.Text = ""
            poblacion_Establecimiento.Text = ""
            euro_punto.Text = ""
            Form1.showgrid3()
            Form1.ultid3()
        End If
    End Sub

    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Return
        End If
        With DataGrid1.Rows(e.RowIndex)
            codseccionn.Text = .Cells("id").Value.ToString
            nempresan.SelectedIndex = Val(.Cells("N_EMPRESA").Value.ToString)
            nestablecimienton.Text = .Cells("NOMBRE").Value.ToString
            poblacion_Establecimienton.Text = .Cells("POBLACION").Value.ToString
            euro_punton.Text = .Cells("IMPORTE_PARA_1_PUNTO").Value.ToString
        End With
    End Sub

    Private Sub guarsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guarsec.Click
        If nempresan.SelectedIndex < 1 Then
            MsgBox("Seleccione Empresa, por favor")
        ElseIf nestablecimienton.Text = "" Then
            MsgBox("Introduzca Nombre del Establecimiento, por favor")
        Else
            Form1.guardarESTABLECIMIENTO()
            Form1.showgrid3()
        End If
    End Sub
End Class

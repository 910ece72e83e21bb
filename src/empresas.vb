''' <summary>
''' Alta (izquierda, sin "n") y modificacion (campos acabados en "n") de empresas, como art_catalogo.
''' </summary>
Public Class empresas

    ''' <summary>
    ''' Close oculta el formulario abierto con ShowDialog (no lo destruye); con Hide, Mono deja
    ''' deshabilitada la ventana principal.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If nempresa.Text = "" Then
            MsgBox("Introduzca Nombre de la Empresa, por favor")
        Else
            Form1.nuevaEMPRESA()
            nempresa.Text = ""
            cif_empresa.Text = ""
            pwa1_empresa.Text = ""
            Form1.showgrid2()
            Form1.ultid2()
        End If
    End Sub

    ''' <summary>
    ''' La rejilla lleva el PASSWORD para la parte de modificacion, pero no lo muestra.
    ''' </summary>
    Private Sub DataGrid1_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGrid1.DataBindingComplete
        DataGrid1.Columns("PASSWORD").Visible = False
    End Sub

    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Return
        End If
        With DataGrid1.Rows(e.RowIndex)
            coddepartamenton.Text = .Cells("id").Value.ToString
            nempresan.Text = .Cells("NOMBRE").Value.ToString
            cif_empresan.Text = .Cells("CIF").Value.ToString
            pwa1_empresan.Text = .Cells("PASSWORD").Value.ToString
        End With
    End Sub

    Private Sub guarsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guarsec.Click
        If nempresan.Text = "" Then
            MsgBox("Introduzca Nombre de la Empresa, por favor")
        Else
            Form1.guardarEMPRESA()
        End If
    End Sub
End Class

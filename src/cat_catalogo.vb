''' <summary>
''' Alta (izquierda, sin "n") y modificacion (campos acabados en "n") de categorias del catalogo.
''' </summary>
Public Class cat_catalogo

    ''' <summary>
    ''' Close oculta el formulario abierto con ShowDialog (no lo destruye); con Hide, Mono deja
    ''' deshabilitada la ventana principal.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If nempresa.Text = "" Then
            MsgBox("Introduzca Descripcion de la Categoria, por favor")
        Else
            Form1.nuevaCATEGORIA()
            nempresa.Text = ""
            Form1.showgridcategorias()
            Form1.ultid_cAT__CATALOGO()
        End If
    End Sub

    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Return
        End If
        coddepartamenton.Text = DataGrid1.Rows(e.RowIndex).Cells("id").Value.ToString
        nempresan.Text = DataGrid1.Rows(e.RowIndex).Cells("DESCRIPCION").Value.ToString
    End Sub

    Private Sub guarsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guarsec.Click
        If nempresan.Text = "" Then
            MsgBox("Introduzca Descripcion de la Categoria, por favor")
        Else
            Form1.guardarCATEGORIA()
        End If
    End Sub
End Class

Public Class DNI_desco

    ''' <summary>
    ''' UserIdentifdni ya puso el DNI en altausuario.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        Form1.llenar_paises_paises()
        altausuario.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

End Class

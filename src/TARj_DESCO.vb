Public Class TARj_DESCO

    ''' <summary>
    ''' UserIdentifytarjeta la abre con ShowDialog, por eso Close (ver altausuario.Button3_Click).
    ''' UserIdentifytarjeta ya puso el numero de tarjeta en altausuario.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Form1.llenar_paises_paises()
        altausuario.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class

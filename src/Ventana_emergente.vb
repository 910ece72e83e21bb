Public Class Ventana_emergente

    ' Como el clic en el icono de la bandeja (Form1.NotifyIcon1_Click).
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        entrdat.Opacity = 1
        entrdat.TextBox1.Focus()
        entrdat.Show()
    End Sub

End Class

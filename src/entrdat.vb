Public Class entrdat

    ''' <summary>
    ''' 1: el numero escrito es un DNI; 0: es un numero de tarjeta.
    ''' </summary>
    Public TIPO As Integer

    ''' <summary>
    ''' Intro busca el numero escrito (o el que teclea un lector emulador de teclado). La ventana se
    ''' oculta antes, porque la busqueda puede abrir otras ventanas.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Dim numero As String = TextBox1.Text
            TextBox1.Text = ""
            Me.Hide()
            If TIPO = 1 Then
                Form1.UserIdentifdni(numero)
            Else
                Form1.UserIdentifytarjeta(numero)
            End If
            TIPO = 0
        End If
    End Sub

End Class

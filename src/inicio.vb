''' <summary>
''' Splash form that steps through loading messages on Timer1 ticks, then hands control to Form1.
''' Each tick advances the counter T, and the message language follows Form1.idioma while
''' ProgressBar1 fills by 25 per step.
''' </summary>
Public Class inicio
    ''' <summary>
    ''' Tick counter, which starts at 0 by default.
    ''' </summary>
    Dim T As Integer
    Private Sub version_Click(sender As Object, e As EventArgs) Handles version.Click
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
    End Sub
    Private Sub inicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With ProgressBar1
            ' The step values of 25 to 100 fill the bar in quarters.
            .Maximum = 100
        End With
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The test runs before the increment, and the fifth tick moves T from 4 to 5 while
        ' matching no case, so Form1 appears on the sixth tick.
        If T = 5 Then
            Form1.Show()
            Me.Hide()
            ' Stopping the timer keeps later ticks from showing Form1 again.
            Timer1.Enabled = False
        Else
            With ProgressBar1
                T = T + 1
                ' An idioma other than 0 or 1 leaves the label and bar unchanged, but T still
                ' advances, so the switch still happens.
                Select Case Form1.idioma
                    Case 0 'Español
                        Select Case T
                            Case 1 : Label8.Text = "Cargando base de datos" : .Value = 25
                            Case 2 : Label8.Text = "Cargando Configuracion" : .Value = 50
                            Case 3 : Label8.Text = "Cargando SISFI" : .Value = 75
                            Case 4 : Label8.Text = "Iniciando Aplicacion" : .Value = 100
                        End Select
                    Case 1 'Ingles
                        Select Case T
                            Case 1 : Label8.Text = "Loading Database" : .Value = 25
                            Case 2 : Label8.Text = "Loading Config" : .Value = 50
                            Case 3 : Label8.Text = "Loading SISFI" : .Value = 75
                            Case 4 : Label8.Text = "Starting Aplication" : .Value = 100
                        End Select
                End Select
            End With
        End If
    End Sub
    Private Sub Label8_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)
    End Sub
End Class

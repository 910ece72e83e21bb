Public Class Actualizacion
    ''' <summary>Direccion del instalador que ofrece el servidor de VelneNix (revisar_Actualizacion).</summary>
    Public archivo As String

    ''' <summary>
    ''' Descarga el instalador en c:\infoSISFI_NET\actualizaciones con el nombre que da el servidor
    ''' y lo ejecuta; Label7 se ve solo mientras descarga.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim destino As String = "c:\infoSISFI_NET\actualizaciones\" & Mid(archivo, InStrRev(archivo, "/") + 1)
        Label7.Visible = True
        Label7.Refresh()
        Try
            Dim descarga As New System.Net.WebClient
            descarga.DownloadFile(archivo, destino)
            Process.Start(destino)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Label7.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class

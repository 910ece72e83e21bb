''' <summary>
''' Form for adding a country: it checks the description and code, inserts the description into a
''' PAISES table named with the main form's server text as suffix, then refreshes the main form's
''' country list and hides itself.
''' </summary>
Public Class alta_pais

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If pais.Text = "" Then
            MsgBox("Por favor introduzca una descripcion.")
            Exit Sub
        End If
        Dim codigo As String = cod_pais.Text
        ' Strips up to three leading zeros one at a time, so "0012" becomes "12"; a code whose
        ' fourth remaining character is also zero, such as "0000", is rejected.
        If Mid(codigo, 1, 1) = 0 Then
            codigo = Mid(codigo, 2, 3)
            If Mid(codigo, 1, 1) = 0 Then
                codigo = Mid(codigo, 2, 2)
                If Mid(codigo, 1, 1) = 0 Then
                    codigo = Mid(codigo, 2, 1)
                    If Mid(codigo, 1, 1) = 0 Then
                        MsgBox("Introduzca un codigo de pais valido")
                        Exit Sub
                    End If
                End If
            End If
        Else
        End If

        ' Closing first lets Open below succeed even if the shared connection was left open.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()

        Dim ComandoSQL As New MySql.Data.MySqlClient.MySqlCommand
        ' Backticks in the suffix are doubled so it stays inside the quoted table name.
        ComandoSQL.CommandText = "INSERT INTO `PAISES" & Replace(Form1.server.Text, "`", "``") & "` (descripcion) values(@descripcion)"
        ComandoSQL.Parameters.AddWithValue("@descripcion", pais.Text)
        ComandoSQL.CommandType = System.Data.CommandType.Text
        ComandoSQL.Connection = Form1.DBCon
        ComandoSQL.ExecuteNonQuery()
        Form1.DBCon.Close()
        MsgBox("Datos Guardados")
        ' Reloads the main form's list so the new country shows up.
        Form1.llenar_paises_paises()
        Me.Hide()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Hide()
    End Sub
End Class

' Builds and sends one plain-text email over SMTP from the form's fields. The send button runs
' enviar_emais, which splits the semicolon-separated txtEmail and cc boxes into the shared
' mensaje's Bcc and CC lists and then calls SendMail. SendMail adds the sender, subject, body and
' the files listed in lvArchivos, and sends through the server stored in My.Settings. A grid
' filled by Form1 collects addresses into correos, which can be appended to either list. Other
' handlers save the sender identity, open the SMTP settings dialog and store the ticket-printing
' choice.
Imports System.IO
Imports System.Net
Imports System.Net.Mail


Public Class correo

    Dim obj As SmtpClient
    Dim Attachment As Attachment
    Dim Mailmsg As New MailMessage()
    ''' <summary>
    ''' One message object is reused across sends. enviar_emais clears its Bcc, CC and attachments
    ''' first, so recipients from an earlier send never carry over.
    ''' </summary>
    Dim mensaje As New MailMessage()
    Public Sub enviar_emais()
        ' The bar counts characters, not addresses. Its maximum is the text length, and each loop
        ' sets it to the current character index.
        ProgressBar1.Visible = True
        mensaje.Bcc.Clear()
        mensaje.CC.Clear()
        mensaje.Attachments.Clear()

        ' final2 counts the characters of the current part. For "a@x;b@y" (length 7), the ";" at
        ' i=4 yields Mid(1,3)="a@x" and resets ini2 to 5. At i=7 the last branch yields
        ' Mid(5,2+1)="b@y".
        Dim conta_corr As Integer = Len(txtEmail.Text)
        ProgressBar1.Maximum = conta_corr
        Dim i As Integer
        Dim emailact As String
        Dim act_dir As String

        Dim ini2 As Integer = 1
        Dim final2 As Integer

        For i = 1 To conta_corr
            act_dir = Mid(txtEmail.Text, i, 1)
            If act_dir = ";" Then
                emailact = Mid(txtEmail.Text, ini2, final2)
                Try
                    ' The main recipients all go to Bcc, so no recipient sees the others'
                    ' addresses.
                    mensaje.Bcc.Add(emailact)
                Catch ex As Exception
                    ' An empty part (a leading ";") is skipped; a wrong address stops the send.
                    If emailact <> "" Then
                        Label8.Text = "ERROR: " & emailact & " - " & ex.Message
                        ProgressBar1.Visible = False
                        Exit Sub
                    End If
                End Try

                ini2 = i + 1
                final2 = 0
            ElseIf i = conta_corr Then
                ' The last part has not been counted yet, hence final2 + 1. An invalid last
                ' address stops the send. A trailing ";" means this branch is never reached.
                emailact = Mid(txtEmail.Text, ini2, final2 + 1)
                Try
                    mensaje.Bcc.Add(emailact)
                Catch ex As Exception
                    Label8.Text = "ERROR: " & emailact & " - " & ex.Message
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
            Else
                final2 = final2 + 1
            End If
            ProgressBar1.Value = i
            ProgressBar1.Refresh()
        Next i

        ' Same scan as above, applied to the cc box and the CC list. An empty cc box skips the
        ' loop entirely.
        Dim conta_corr2 As Integer = Len(cc.Text)
        ProgressBar1.Maximum = conta_corr2

        Dim ii As Integer
        Dim emailact2 As String
        Dim act_dir2 As String

        Dim ini3 As Integer = 1
        Dim final3 As Integer

        For ii = 1 To conta_corr2
            act_dir2 = Mid(cc.Text, ii, 1)
            If act_dir2 = ";" Then
                emailact2 = Mid(cc.Text, ini3, final3)
                Try
                    mensaje.CC.Add(emailact2)
                Catch ex As Exception
                    ' An empty part (a leading ";") is skipped; a wrong address stops the send.
                    If emailact2 <> "" Then
                        Label8.Text = "ERROR: " & emailact2 & " - " & ex.Message
                        ProgressBar1.Visible = False
                        Exit Sub
                    End If
                End Try

                ini3 = ii + 1
                final3 = 0
            ElseIf ii = conta_corr2 Then
                emailact2 = Mid(cc.Text, ini3, final3 + 1)
                Try
                    mensaje.CC.Add(emailact2)
                Catch ex As Exception
                    Label8.Text = "ERROR: " & emailact2 & " - " & ex.Message
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
            Else
                final3 = final3 + 1
            End If
            ProgressBar1.Value = ii
            ProgressBar1.Refresh()
        Next ii
        Label8.Text = "Espere por favor ..."

        ' This point is reached only if every part was added. Any failure above has already shown
        ' its error and left the sub.
        SendMail()
        ProgressBar1.Visible = False
    End Sub

    Public Sub SendMail()

        Try
            ' From is built from the address box alone. The display name saved by Button3 is not
            ' used here.
            mensaje.From = New MailAddress(correo_desde.Text)
            mensaje.Subject = txtSubject.Text
            mensaje.Body = txtBody.Text
            mensaje.IsBodyHtml = False
            mensaje.Priority = MailPriority.Normal
            For i As Integer = 0 To lvArchivos.Items.Count - 1 Step 1

                ' Each path in lvArchivos is opened as an attachment. A missing or locked file
                ' throws into the Catch, and the Finally still disposes the attachments already
                ' added.
                mensaje.Attachments.Add(New System.Net.Mail.Attachment(lvArchivos.Items(i).Text))

            Next


            'Servidor SMTP
            Dim smtp As New SmtpClient

            smtp.Host = My.Settings.smpt_serv
            ' A non-numeric port setting makes CInt throw, which is reported like a failed send.
            smtp.Port = CInt(My.Settings.smpt_port)
            ' The CheckState is converted to Boolean, so both Checked and Indeterminate enable
            ' SSL.
            smtp.EnableSsl = configuracion_correo.CheckBox2.CheckState
            If My.Settings.necesita_credencial = True Then
                smtp.Credentials = New System.Net.NetworkCredential(My.Settings.smpt_usu, My.Settings.smpt_pass)
            Else

            End If

            smtp.Send(mensaje)
            Label8.Text = "Mensaje enviado satisfactoriamente"

        Catch ex As Exception
            Label8.Text = "ERROR: " & ex.Message
            ' The full exception text, not just the message, is passed to Form1 for its error
            ' reporting.
            Form1.enviar_error("SISFI  " & ex.ToString)
        Finally
            ' Clear alone leaves the attached files open.
            For Each adjunto As Attachment In mensaje.Attachments
                adjunto.Dispose()
            Next
            mensaje.Attachments.Clear()
        End Try



    End Sub

    ''' <summary>
    ''' Keeps Len(ruta)-16 characters starting at position 16. A 20-character path returns
    ''' characters 16 to 19. A 16-character path returns "", and a shorter one makes Mid throw
    ''' because the length is negative.
    ''' </summary>
    Function quitar_inicio_Cadena_origen_3(ByVal ruta As String) As String
        Dim cont As Integer = 16
        Dim largo_total = Len(ruta)
        ruta = Mid(ruta, cont, largo_total - cont)
        Return ruta
    End Function

    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        ' This is the only path that sends. SendMail is called only after both lists parse.
        enviar_emais()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The form is hidden, not closed, so its fields and the shared message remain for the next
        ' show.
        Me.Hide()
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Try
            Dim x = New OpenFileDialog
            If x.ShowDialog() = DialogResult.OK Then
                Dim y As New ListViewItem
                ' Only the path is stored. The file is opened when SendMail builds the attachment.
                y.Text = x.FileName
                lvArchivos.Items.Add(y)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        Try
            Dim item As New ListViewItem

            ' Items removed from the selection while iterating it can make the enumerator throw.
            ' The Catch reports this in a message box.
            For Each item In lvArchivos.SelectedItems
                item.Remove()
            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox1.Visible = True
        TextBox2.Visible = True
        Button3.Visible = True

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The values persist through My.Settings.Save and are copied to the visible labels. The
        ' edit boxes are then hidden again.
        My.Settings.correo_desde = TextBox2.Text
        My.Settings.nombre_correo_desde = TextBox1.Text
        My.Settings.Save()

        correo_desde.Text = TextBox2.Text
        correo_de.Text = TextBox1.Text

        TextBox1.Visible = False
        TextBox2.Visible = False
        Button3.Visible = False
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Form1 fills the grid that CellClick and Button9 read. Column 1 is the address.
        Form1.llenarclientes_correo()
        correos.Visible = True
        DataGrid1.Visible = True
        Button9.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' correos always starts with ";", so the result stays separated. For example, "a@x" &
        ' ";b@y" gives "a@x;b@y". On an empty box, the leading ";" becomes an empty part that
        ' enviar_emais skips.
        txtEmail.Text = txtEmail.Text & correos.Text
    End Sub

    Private Sub DataGrid1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        ' A negative row index is a header click and is ignored.
        If e.RowIndex < 0 Then

        Else
            Dim direccion_correo As Object = DataGrid1.Rows(e.RowIndex).Cells(1).Value
            ' Column 1 holds the address. Selecting a cell appends ";address", and deselecting it
            ' removes every whole occurrence, not the start of a longer address.
            If DataGrid1.Rows(e.RowIndex).Cells(1).Selected Then

                correos.Text = correos.Text & ";" & direccion_correo

            Else
                correos.Text = System.Text.RegularExpressions.Regex.Replace(correos.Text, System.Text.RegularExpressions.Regex.Escape(";" & direccion_correo) & "(?=;|$)", "")
            End If
        End If
    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    Private Sub DataGrid1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectionChanged

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Same append as Button4, into the CC box.
        cc.Text = cc.Text & correos.Text
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub correo_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' This check runs on every activation. Until a server is set, sending stays disabled
            ' and the settings dialog opens modally.
            If My.Settings.smpt_serv = "" Then
                btnEnviar.Enabled = False
                configuracion_correo.ShowDialog()
            Else
                btnEnviar.Enabled = True
            End If
        Catch

        End Try

    End Sub

    Private Sub correo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The settings form is loaded with the stored values before being shown, so it opens with
        ' the current configuration.
        configuracion_correo.servi_smpt.Text = My.Settings.smpt_serv
        configuracion_correo.port_smpt.Text = My.Settings.smpt_port
        configuracion_correo.usu_smpt.Text = My.Settings.smpt_usu
        configuracion_correo.pass_smpt.Text = My.Settings.smpt_pass
        Try
            If My.Settings.necesita_credencial = True Then
                configuracion_correo.CheckBox1.Checked = True
            Else
                configuracion_correo.CheckBox1.Checked = False
            End If
        Catch

        End Try
        configuracion_correo.ShowDialog()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim conta_filas As Integer = DataGrid1.RowCount

        If conta_filas = 0 Then
        Else
            For i As Integer = 0 To conta_filas - 1

                Dim actual As Object = DataGrid1.Rows(i).Cells(1).Value
                ' Each non-empty address is appended with a leading ";". Starting from an empty
                ' txtEmail, the first part parsed is empty and is skipped when sending.
                If actual.ToString <> "" Then
                    txtEmail.Text = txtEmail.Text & ";" & actual

                Else

                End If
            Next
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Settings.imprimir_ticket = True
        Else
            My.Settings.imprimir_ticket = False
        End If
        My.Settings.Save()
        Dim encript As New encriptador
        ' The choice is kept both in My.Settings and, encrypted, in this fixed file.
        Dim dire_fich As String = "c:\infoSISFI_NET\configuracion\imp_t_s_n.dp"
        If System.IO.File.Exists(dire_fich) Then
            Try
                ' The old file is deleted first because OpenOrCreate does not truncate. A shorter
                ' new text would otherwise leave old bytes at the end.
                System.IO.File.Delete(dire_fich)
            Catch ex As Exception

            End Try

        End If

        ' CStr of the Boolean gives "True" or "False", and that text is what gets encrypted.
        Dim codificado As String = encript.EncriptarCadena(CStr(My.Settings.imprimir_ticket))
        Dim fichero As IO.FileStream = IO.File.Open(dire_fich, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
        Dim sw As New IO.StreamWriter(fichero)
        sw.Write(codificado)
        ' Closing the writer also closes the underlying FileStream.
        sw.Close()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub
End Class

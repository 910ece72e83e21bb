' Lets the user either register the program or start a trial, and stores the result both in
' My.Settings and as files encrypted with encriptador under the configuracion folder. Registration
' needs all three main fields, a serial number equal to the text of Label9, and a positive answer
' from Form1.EXISTE_licencia. The trial path records a flag and today's date instead. Form1 stays
' hidden while this form is open and is shown again when either path finishes. enviar_Email sends
' a plain-text notice over SMTP and keeps a pending copy in settings when sending fails.
Imports System.IO

Public Class registro
    Dim obj As System.Web.Mail.SmtpMail, Attachment As System.Web.Mail.MailAttachment
    ''' <summary>
    ''' Mailmsg is created once per form and reused, so each call to enviar_Email overwrites its To,
    ''' From, Subject and Body.
    ''' </summary>
    Dim Mailmsg As New System.Web.Mail.MailMessage
    ''' <summary>
    ''' The End statement stops the whole application at once, not just this form, so the hidden
    ''' Form1 never comes back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub


    Private Sub registro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 is hidden so this form is the only one in use until a handler below shows Form1
        ' again.
        Form1.Hide()
        Form1.VolumeSerialNumber()

    End Sub
    ''' <summary>
    ''' tema becomes the subject and tema2 the body after the "D-TPV - " prefix.
    ''' </summary>
    Public Sub enviar_Email(tema As String, tema2 As String)
        Try

            ''''''''''''''''''''''cuerpo email''''''''''''''''''''''
            ''Get the SMTP Address
            System.Web.Mail.SmtpMail.SmtpServer = "smtp.velnenix.example"
            'Get the TO Address
            Mailmsg.To = "info@velnenix.example"
            'Get the From Address
            If email.Text = "" Then
                ' An empty email field is filled in on the form itself, so the user sees the
                ' fallback address afterwards.
                email.Text = "automatico@velnenix.example"
            End If
            Mailmsg.From = "\" + registradoa.Text + " - " + email.Text + "\ < registro@velnenix.example >"
            'get the Subject
            Mailmsg.BodyFormat = Web.Mail.MailFormat.Text
            Mailmsg.Subject = tema
            Mailmsg.Body = "D-TPV - " + tema2
            System.Web.Mail.SmtpMail.Send(Mailmsg)

            ' The result goes in enviado_email so a later check can tell whether a send is still
            ' owed.
            My.Settings.enviado_email = True

        Catch ex As Exception
            My.Settings.enviado_email = False ''por si no hay internet recordamos que tenemos que enviar el email
            ' Any exception, including having no network, stores the message as "subject - body",
            ' for example "Alta" and "X" become "Alta - X".
            My.Settings.email_pendiente = tema + " - " + tema2
        End Try
        ' Settings are saved on both the success and the failure path.
        My.Settings.Save()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Email is not required here, only serial, machine and company.
        If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then MsgBox("Por favor, rellene todos los campos."): Exit Sub

        If nserie.Text = Label9.Text Then
            ' A False result shows the error in the language chosen by Form1.idioma and leaves
            ' before any setting or file is written.
            If Form1.EXISTE_licencia(nmaquina.Text, nserie.Text, email.Text, registradoa.Text) = False Then
                ' "0" and any unknown value show Spanish, "1" English, "2" French.
                Select Case Form1.idioma
                    Case "0"
                        MsgBox("Por favor revise los datos introducidos como Empresa, Numero de Serie, Email." + vbCrLf + vbCrLf + "No coinciden con ninguna de las licencias generadas." + vbCrLf + vbCrLf + " Necesita Conexion a Internet para ACTIVAR la licencia")
                    Case "2"
                        MsgBox("S'il vous plaît vérifier votre saisie et de la société, numéro de série, e-mail." + vbCrLf + vbCrLf + "ne correspond à aucun des licences générés." + vbCrLf + vbCrLf + "Connexion à Internet requise pour activer la licence")
                    Case "1"
                        MsgBox("Please check your input and Company, Serial Number, Email." + vbCrLf + vbCrLf + "do not match any of the licenses generated." + vbCrLf + vbCrLf + "Internet connection required to activate the license")
                    Case Else
                        MsgBox("Por favor revise los datos introducidos como Empresa, Numero de Serie, Email." + vbCrLf + vbCrLf + "No coinciden con ninguna de las licencias generadas." + vbCrLf + vbCrLf + " Necesita Conexion a Internet para ACTIVAR la licencia")
                End Select
                Exit Sub


            End If

            ' These settings are saved at the next Save call, before any file is written.
            My.Settings.n_empresa = registradoa.Text
            My.Settings.n_maquina = nmaquina.Text
            My.Settings.N_serie = nserie.Text
            My.Settings.email = email.Text
            My.Settings.registrado = "1"
            MsgBox("Programa Registrado, Gracias.")
            My.Settings.Save()

            Dim er As New encriptador
            Dim filepath As String
            Dim info As FileStream
            Dim sw As StreamWriter
            Dim log As String

            ''=======================================N_empresa ==================================================
            filepath = "c:\infoSISFI_NET\configuracion\n_emp.dp"


            ' Deleting first makes the new file start empty. A failed delete is ignored, and the
            ' write below still runs.
            If IO.File.Exists(filepath) = True Then
                Try 'Borramos el antiguo log y escribimos el nuevo
                    IO.File.Delete(filepath)
                Catch ex As Exception

                End Try
            End If

            ' Each file holds only the encrypted text of one setting, and the file name says which
            ' setting it is.
            log = er.EncriptarCadena(My.Settings.n_empresa)
            info = IO.File.Open(filepath, FileMode.OpenOrCreate, FileAccess.Write)
            sw = New StreamWriter(info)
            'Write the log message
            sw.Write(log)
            ' Closing the StreamWriter flushes the text and also closes the FileStream under it.
            sw.Close()


            ''=======================================N_maquina ==================================================
            filepath = "c:\infoSISFI_NET\configuracion\n_maq.dp"


            If IO.File.Exists(filepath) = True Then
                Try 'Borramos el antiguo log y escribimos el nuevo
                    IO.File.Delete(filepath)
                Catch ex As Exception

                End Try
            End If

            log = er.EncriptarCadena(My.Settings.n_maquina)
            info = IO.File.Open(filepath, FileMode.OpenOrCreate, FileAccess.Write)
            sw = New StreamWriter(info)
            'Write the log message
            sw.Write(log)
            sw.Close()

            ''=======================================registrado ==================================================
            filepath = "c:\infoSISFI_NET\configuracion\reg.dp"


            If IO.File.Exists(filepath) = True Then
                Try 'Borramos el antiguo log y escribimos el nuevo
                    IO.File.Delete(filepath)
                Catch ex As Exception

                End Try
            End If

            log = er.EncriptarCadena(My.Settings.registrado)
            info = IO.File.Open(filepath, FileMode.OpenOrCreate, FileAccess.Write)
            sw = New StreamWriter(info)
            'Write the log message
            sw.Write(log)
            sw.Close()
            ''=======================================email ==================================================
            filepath = "c:\infoSISFI_NET\configuracion\ema.dp"

            log = er.EncriptarCadena(My.Settings.email)
            info = IO.File.Open(filepath, FileMode.OpenOrCreate, FileAccess.Write)
            sw = New StreamWriter(info)
            'Write the log message
            sw.Write(log)
            sw.Close()

            ' Form1 comes back into view, and this form is closed, not just hidden.
            Form1.Show()
            Form1.Focus()
            Me.Close()


        Else

            ' A mismatch with Label9 stops here, so EXISTE_licencia is never called.
            MsgBox("Numero de serie incorrecto.")
        End If




    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The checks run in order and stop at the first failure: empty email, then empty company,
        ' then the company's own address.
        If email.Text = "" Then MsgBox("Introduzca un email VALIDO, por favor."): Exit Sub
        If registradoa.Text = "" Then MsgBox("Introduzca una empresa VALIDA, por favor."): Exit Sub
        If email.Text = "info@velnenix.example" Then MsgBox("Introduzca email VALIDO, por favor. No utilice NUESTRO email."): Exit Sub


        ' e_prueba "1" marks that the trial has started, and f_prueba keeps only today's date,
        ' with no time part.
        My.Settings.e_prueba = "1"
        My.Settings.f_prueba = Now().Date
        ' This form is hidden before the files are written, so it is gone from view whether or not
        ' the writes succeed.
        Me.Hide()
        My.Settings.Save()
        Dim er As New encriptador
        Dim filepath As String
        Dim info As FileStream
        Dim sw As StreamWriter
        Dim log As String

        ''=======================================e_prueba ==================================================
        filepath = "c:\infoSISFI_NET\configuracion\e_p.dp"


        If IO.File.Exists(filepath) = True Then
            Try 'Borramos el antiguo log y escribimos el nuevo
                IO.File.Delete(filepath)
            Catch ex As Exception

            End Try
        End If

        ' The same delete-then-write pattern as in registration stores the trial flag and date
        ' encrypted in e_p.dp and f_p.dp.
        log = er.EncriptarCadena(My.Settings.e_prueba)
        info = IO.File.Open(filepath, FileMode.OpenOrCreate, FileAccess.Write)
        sw = New StreamWriter(info)
        'Write the log message
        sw.Write(log)
        sw.Close()


        ''=======================================f_prueba ==================================================
        filepath = "c:\infoSISFI_NET\configuracion\f_p.dp"


        If IO.File.Exists(filepath) = True Then
            Try 'Borramos el antiguo log y escribimos el nuevo
                IO.File.Delete(filepath)
            Catch ex As Exception

            End Try
        End If

        log = er.EncriptarCadena(My.Settings.f_prueba)
        info = IO.File.Open(filepath, FileMode.OpenOrCreate, FileAccess.Write)
        sw = New StreamWriter(info)
        'Write the log message
        sw.Write(log)
        sw.Close()
        ' The 30-day length appears only in this message, and nothing in this form counts the
        ' days.
        MsgBox("Dispone de 30 dias de prueba")
        ' Unlike registration, this path only hides the form and does not close it.
        Form1.Show()

    End Sub
End Class

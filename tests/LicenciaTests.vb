''' <summary>
''' Licence, 30-day trial and the maker's server (its stand-in: stubs/velnenix.sql, with no licence
''' table, so every licence lookup is refused). Rows put on the shared maker's server are removed.
''' </summary>
Public Class LicenciaTests

    ''' <summary>
    ''' Calls a non-public instance method of the shared Form1 instance by name, with no arguments,
    ''' and returns its result. A mistyped name makes GetMethod return Nothing, so Invoke fails. A
    ''' method that takes parameters fails on the missing arguments.
    ''' </summary>
    Private Shared Function Llamar(ByVal metodo As String) As Object
        Return GetType(Form1).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.Form1, Nothing)
    End Function

    ''' <summary>A trial begun some days ago (f_p.dp as registro writes it), then the program started again.</summary>
    Private Shared Sub PruebaEmpezadaHace(ByVal dias As Integer)
        ' The trial file is written after a first start in a fresh folder and before the restart,
        ' so only the restart reads the back-dated date. With dias = 12 it holds the date twelve
        ' days before today, in the short form CStr gives in the current culture.
        NuevaCarpeta()
        Arrancar()
        EscribirDp("f_p.dp", CStr(Date.Today.AddDays(-dias)))
        Limpiar()
        Reiniciar()
    End Sub

    ''' <summary>
    ''' A new folder whose program uses the database of ConBaseDeDatos (own server and suffix in its
    ''' .dp files), so that Form1_Load, which reads the database first, reaches the I.A.D. check-in.
    ''' </summary>
    Private Shared Sub CarpetaNuevaConBase()
        ' The suffix is taken while ConBaseDeDatos's setup is current, then written into serv.dp
        ' of the new folder, so the new program reaches the same suffixed tables.
        ConBaseDeDatos()
        Dim suf = Sufijo()
        CarpetaConServidorPropio()
        EscribirDp("serv.dp", suf)
    End Sub

    <Fact>
    Public Sub LaPruebaCuentaLosDiasDesdeSuInicio()
        Ui.Run(Sub()
                   PruebaEmpezadaHace(12)
                   ' Twelve days back counts as 12 out of 30, so the trial is still running:
                   ' registro stays closed and the main window is shown.
                   Assert.Contains("Lleva 12 de prueba de los 30 totales.", Mensajes)
                   Assert.DoesNotContain("registro", Abiertos)
                   Assert.True(Forms.Form1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub PasadosLos30DiasLaPruebaSeAcaba()
        Ui.Run(Sub()
                   ' 31 days is past the 30-day limit, so the program reports the end, opens
                   ' registro and leaves its Button3 disabled.
                   PruebaEmpezadaHace(31)
                   Assert.Contains("Fin de periodo de prueba.", Mensajes)
                   Assert.Contains("registro", Abiertos)
                   Assert.False(Forms.registro.Button3.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ActivarLoRechazaElServidorDeLicenciasYUnaSerieMalaNoLlegaAPreguntar()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   Dim r = Forms.registro
                   r.registradoa.Text = "Empresa de Prueba"
                   r.email.Text = "prueba@ejemplo.es"
                   ' Label9's text passes the local serial check, so the press reaches the licence
                   ' server, which refuses it. Nothing is marked registered and ID_L.dp keeps "0".
                   r.nserie.Text = r.Label9.Text
                   Limpiar()
                   Pulsar(r.Button1)
                   Assert.Contains("No coinciden con ninguna de las licencias generadas.", Ultimo())
                   Assert.NotEqual("1", Ajustes.registrado)
                   Assert.Equal("0", LeerDp("ID_L.dp"))
                   ' One extra character breaks the local check, so this press stops at the local
                   ' message before any question to the server.
                   r.nserie.Text = r.Label9.Text & "0"
                   Pulsar(r.Button1)
                   Assert.Equal("Numero de serie incorrecto.", Ultimo())
                   r.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub RegenerarDKPreguntaAlServidorYSinLicenciaMuestraRegistro()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   ' The machine number is kept to show that regenerating leaves it unchanged,
                   ' while the refused lookup opens only registro and writes no registration to
                   ' reg.dp.
                   Dim maquina = Ajustes.n_maquina
                   Limpiar()
                   Llamar("regenerar_DK")
                   Assert.Equal({"registro"}, Abiertos)
                   Assert.NotEqual("1", Ajustes.registrado)
                   Assert.Equal(maquina, Ajustes.n_maquina)
                   Assert.NotEqual("1", LeerDp("reg.dp"))
               End Sub)
    End Sub

    ''' <summary>Command "2" (Form1.IAD.vb): the connection data are cleared and a notice goes to incidencias.</summary>
    <Fact>
    Public Sub UnaOrdenDelIADSeRecibeSeCumpleYSeConfirma()
        Ui.Run(Sub()
                   ' A GUID-based company name makes the check-in row unique on the shared server,
                   ' so the Finally block can find it and remove it.
                   Dim empresa = "IAD " & Guid.NewGuid().ToString("N")
                   ' Starts empty so the Finally deletes still run if the test fails before the id
                   ' is read; in that case the delete by company name removes the row on its own.
                   Dim id As String = ""
                   Try
                       CarpetaNuevaConBase()
                       EscribirDp("n_emp.dp", empresa)
                       Arrancar()
                       id = Ajustes.ID_IAE
                       Assert.Equal(id, LeerDp("id_iae.dp"))
                       ' The first start must have left one row under this id carrying the
                       ' company, the program version and today's date as its last connection.
                       Dim fila = Consultar(ServidorVelnenix, "SELECT * FROM iadbdc946111b3 WHERE id = @p0", id).Rows(0)
                       Assert.Equal(empresa, fila("empresa"))
                       Assert.Equal("1.18.40", fila("version"))
                       Assert.Equal(Date.Today, fila("f_ult_cone"))
                       ' Command "2" is set on the server between the two starts, so the check-in
                       ' during the restart receives it.
                       Ejecutar(ServidorVelnenix, "UPDATE iadbdc946111b3 SET comando = '2' WHERE id = @p0", id)
                       Reiniciar()
                       ' After the restart the connection field is empty, the command is kept in
                       ' ult_com_iad and confirmed back as ult_com_rec. Exactly one notice row
                       ' must exist, since Single throws on zero rows or several.
                       Assert.Equal("", Forms.Form1.server.Text)
                       Assert.Equal("2", Ajustes.ult_com_iad)
                       Assert.Equal("2", Consultar(ServidorVelnenix, "SELECT ult_com_rec FROM iadbdc946111b3 WHERE id = @p0", id).Rows(0)(0))
                       Dim aviso = Consultar(ServidorVelnenix, "SELECT descripcion_error FROM incidencias_licenciabdc946111b3 WHERE id_licencia = @p0", id)
                       Assert.StartsWith("D-TPV - Notificado-Borrado datos-", CStr(aviso.Rows.Cast(Of Data.DataRow).Single()(0)))
                       Assert.StartsWith("Fue enviado", Forms.Form1.aviso.Text)
                   Finally
                       Ejecutar(ServidorVelnenix, "DELETE FROM incidencias_licenciabdc946111b3 WHERE id_licencia = @p0", id)
                       Ejecutar(ServidorVelnenix, "DELETE FROM iadbdc946111b3 WHERE empresa = @p0", empresa)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub UnaMacAnuladaMuestraElAviso()
        Ui.Run(Sub()
                   CarpetaNuevaConBase()
                   Arrancar()
                   Dim mac = Forms.tip_cone.mac.Text
                   ' While this handler is registered, each showing of mac_anu presses its
                   ' Button1, so the notice closes without a user.
                   Formularios("mac_anu") = Sub(f) Pulsar(DirectCast(f, mac_anu).Button1)
                   Try
                       ' Listing this machine's MAC as cancelled before the restart makes the
                       ' start-up check find it. The Finally removes the row and the handler even
                       ' when the restart throws.
                       Ejecutar(ServidorVelnenix, "INSERT INTO mac_anulada (mac) VALUES (@p0)", mac)
                       Limpiar()
                       Reiniciar()
                   Finally
                       Ejecutar(ServidorVelnenix, "DELETE FROM mac_anulada WHERE mac = @p0", mac)
                       Formularios.Remove("mac_anu")
                   End Try
                   Assert.Contains("mac_anu", Abiertos)
                   Assert.True(Forms.Form1.Visible)
                   Assert.True(Forms.Form1.Timer6.Enabled)
               End Sub)
    End Sub

    ''' <summary>Versions compare as numbers: 1.9.99 is older than 1.18.40 though greater as text.</summary>
    <Fact>
    Public Sub UnaVersionNuevaMuestraPActYSeDescarga()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   ' The installer is a local text file reached by a file URI, so the download
                   ' needs no network. The rows pointing to it are deleted in the Finally.
                   Dim instalador = Path.Combine(Directory.GetCurrentDirectory(), "sisfi-1.19.0.txt")
                   File.WriteAllText(instalador, "instalador")
                   Dim url = New Uri(instalador).AbsoluteUri
                   Try
                       Ejecutar(ServidorVelnenix, "INSERT INTO actualizaciones (software, version, fecha, mejoras, archivo) VALUES ('SISFI .NET', '1.9.99', '2030-01-01', 'Antigua', @p0)", url)
                       ' With only the older row present the update panel stays hidden. The second
                       ' row's version is newer, so the next check shows the panel.
                       Llamar("revisar_Actualizacion")
                       Assert.False(Forms.Form1.P_Act.Visible)
                       Ejecutar(ServidorVelnenix, "INSERT INTO actualizaciones (software, version, fecha, mejoras, archivo) VALUES ('SISFI .NET', '1.19.0', '2030-01-01', 'Lector nuevo', @p0)", url)
                       Llamar("revisar_Actualizacion")
                   Finally
                       Ejecutar(ServidorVelnenix, "DELETE FROM actualizaciones WHERE archivo = @p0", url)
                   End Try
                   Assert.True(Forms.Form1.P_Act.Visible)
                   Assert.Equal("1.19.0", Forms.Actualizacion.version.Text)
                   Assert.Equal("Lector nuevo", Forms.Actualizacion.mejoras.Text)
                   ' Button1 must leave a file with the same content in the fixed updates folder
                   ' under the same name, with Label7 hidden afterwards; Button2 closes the form.
                   Pulsar(Forms.Actualizacion.Button1)
                   Assert.Equal("instalador", File.ReadAllText("c:\infoSISFI_NET\actualizaciones\sisfi-1.19.0.txt"))
                   Assert.False(Forms.Actualizacion.Label7.Visible)
                   Pulsar(Forms.Actualizacion.Button2)
                   Assert.False(Forms.Actualizacion.Visible)
               End Sub)
    End Sub
End Class

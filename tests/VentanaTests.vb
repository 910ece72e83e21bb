
''' <summary>The main window's own jobs: languages, about, tray, start-up help panel, console.</summary>
Public Class VentanaTests

    <Fact>
    Public Sub InglesSigueTrasReiniciarEnTextosYMensajes()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   ' Switching to English retitles the menu at once.
                   Forms.Form1.InglesToolStripMenuItem.PerformClick()
                   Assert.Equal("Minimize to Icon", Forms.Form1.MinimizarToolStripMenuItem.Text)
                   Limpiar()
                   ' After a restart the choice is read back from idi.dp ("1" for English). It
                   ' applies to the menus, the about form and the trial message, which for a fresh
                   ' folder is on day 0.
                   Reiniciar()
                   Assert.Equal("1", LeerDp("idi.dp"))
                   Assert.Equal("Minimize to Icon", Forms.Form1.MinimizarToolStripMenuItem.Text)
                   Assert.Equal("Close", Forms.acercade.Button1.Text)
                   Assert.Contains("You are in the 0th day of the 30 test", Mensajes)
                   ' registro's refusal of a licence speaks the same language
                   Dim r = Forms.registro
                   r.Show()
                   r.nserie.Text = r.Label9.Text
                   r.registradoa.Text = "Empresa de Prueba"
                   ' The serial from Label9 passes the local check, so the refusal shown comes
                   ' from the server and is worded in English.
                   r.Button1.PerformClick()
                   Assert.StartsWith("Please check your input", Ultimo())
               End Sub)
    End Sub

    <Fact>
    Public Sub FrancesPoneCadaTituloEnSuControl()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   Dim f = Forms.Form1
                   ' Cada titulo en su control, no en el de al lado: pais, codigo de establecimiento, imprimir ticket.
                   Assert.Equal({"Pais", "Codigo establecimiento", "Imprimir Ticket"}, {Forms.altausuario.Label19.Text, Forms.establecimientos.Label7.Text, Forms.tip_cone.CheckBox2.Text})
                   ' French ticks only its own menu item, writes "2" to idi.dp and reaches other
                   ' forms such as listfich. GroupBox6 keeps its Spanish title.
                   f.FrancesToolStripMenuItem.PerformClick()
                   Assert.True(f.FrancesToolStripMenuItem.Checked)
                   Assert.False(f.EspañolToolStripMenuItem.Checked)
                   Assert.Equal("2", LeerDp("idi.dp"))
                   Assert.Equal(" Aides à lancer ", f.GroupBox9.Text)
                   Assert.Equal("Lectura de Tarjeta Mifare", f.GroupBox6.Text)
                   Assert.Equal("Exporter vers Excel", Forms.listfich.Button2.Text)
                   Assert.Equal("Fermer", Forms.listfich.Button3.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NoMostrarMasEscondeLaAyudaDeArranqueTrasReiniciar()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim f = Forms.Form1
                   f.Show()
                   Assert.True(f.GroupBox9.Visible)
                   ' Ticking CheckBox1 hides the help panel at once and stores no_mos_ayuda = "1",
                   ' which keeps the panel hidden after the restart.
                   f.CheckBox1.Checked = True
                   Assert.False(f.GroupBox9.Visible)
                   Reiniciar()
                   Forms.Form1.Show()
                   Assert.Equal("1", Ajustes.no_mos_ayuda)
                   Assert.False(Forms.Form1.GroupBox9.Visible)
                   ' Set back to "0" because the settings are shared with later tests that expect
                   ' the panel to show.
                   Ajustes.no_mos_ayuda = "0"
               End Sub)
    End Sub

    <Fact>
    Public Sub NoMostrarMasDelAvisoDeAyudaLoEscondeYGuardaNoRedondeo()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   Dim f = Forms.Form1
                   f.Show()
                   Assert.True(f.ayu.Visible)
                   ' Ticking CheckBox4 hides the help notice and the box itself, and stores
                   ' no_redondeo = "1". Reload makes the assertion read the stored value.
                   f.CheckBox4.Checked = True
                   Assert.False(f.ayu.Visible)
                   Assert.False(f.CheckBox4.Visible)
                   Ajustes.Reload()
                   Assert.Equal("1", Ajustes.no_redondeo)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConsolaSeAbreConElCodigoDeAccesoYNoConOtro()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim registroDeConsola As String = Nothing
                   ' When consola opens, its log text is captured and the form is closed, so the
                   ' test goes on without a user.
                   Formularios("consola") = Sub(c)
                                                registroDeConsola = Forms.consola.TextBox2.Text
                                                c.Close()
                                            End Sub
                   Entradas.Enqueue("1234")
                   ' A wrong code shows the error and never opens consola, so the captured text
                   ' stays Nothing.
                   Forms.Form1.ToolStripSplitButton1.PerformButtonClick()
                   Assert.Equal("Codigo de Acceso a Consola Erroneo", Ultimo())
                   Assert.Null(registroDeConsola)
                   ' the code of the day and hour: date without "/" and the hour, in hexadecimal
                   Entradas.Enqueue(Hex(Replace(Now.Date & Now.Hour, "/", "")))
                   Forms.Form1.ToolStripSplitButton1.PerformButtonClick()
                   Formularios.Remove("consola")
                   Assert.Contains(" -> Consola Iniciada", registroDeConsola)
                   Assert.Contains(" -> Esperando comando...", registroDeConsola)
                   ' The only message is the earlier error, so the right code opens the console
                   ' without showing one.
                   Assert.Single(Mensajes)
               End Sub)
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraVersionesYReferenciaYCerrarLoCierra()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim vistos As String() = Nothing
                   Dim cerrado As Boolean
                   ' The handler records the four labels and presses Close. If the form is still
                   ' visible, it sets DialogResult to end the dialog, so the test cannot hang.
                   Formularios("acercade") = Sub(a)
                                                 With Forms.acercade
                                                     vistos = {.version.Text, .versiondb.Text, .Label7.Text, .nserie.Text}
                                                     .Button1.PerformClick()
                                                     cerrado = Not .Visible
                                                     If Not cerrado Then a.DialogResult = DialogResult.Cancel
                                                 End With
                                             End Sub
                   Forms.Form1.AcercaDeDCPRetailToolStripMenuItem1.PerformClick()
                   Formularios.Remove("acercade")
                   ' The form must show the program and database versions, Sufijo and the serial
                   ' number held in settings.
                   Assert.Equal({"1.18.40", "1.33", Sufijo(), Ajustes.N_serie}, vistos)
                   Assert.True(cerrado)
               End Sub)
    End Sub

    <Fact>
    Public Sub BandejaEscondeYMuestraLaVentanaOAbreEntrdat()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim f = Forms.Form1
                   f.Show()
                   ' Minimizing to the tray hides the window, and the restore item shows it again.
                   f.MinimizarToolStripMenuItem.PerformClick()
                   Assert.False(f.Visible)
                   f.RestaurarDCPRetailToolStripMenuItem.PerformClick()
                   Assert.True(f.Visible)
                   ' The tray icon's click handler is private, so it is called by reflection with
                   ' the icon as sender.
                   Dim clic = GetType(Form1).GetMethod("NotifyIcon1_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim antes = Ajustes.No_Automatico
                   ' No_Automatico is saved and restored around the two clicks. With "0" a click
                   ' hides the window; with "1" the window stays hidden and entrdat is shown
                   ' instead.
                   Ajustes.No_Automatico = "0"
                   clic.Invoke(f, {f.NotifyIcon1, EventArgs.Empty})
                   Assert.False(f.Visible)
                   Ajustes.No_Automatico = "1"
                   clic.Invoke(f, {f.NotifyIcon1, EventArgs.Empty})
                   Ajustes.No_Automatico = antes
                   Assert.False(f.Visible)
                   Assert.True(Forms.entrdat.Visible)
                   Forms.entrdat.Hide()
               End Sub)
    End Sub
End Class


<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs what the tests do on one thread with a message loop, as the program runs: the default
''' form instances (My.Forms) belong to the thread that creates them.
''' </summary>
Public Module Ui
    Private invocador As Control

    Public Sub Run(ByVal accion As Action)
        If invocador Is Nothing Then Iniciar()
        Dim fallo As Exception = Nothing
        invocador.Invoke(New MethodInvoker(Sub()
                                               Try
                                                   accion()
                                               Catch ex As Exception
                                                   fallo = ex
                                               End Try
                                           End Sub))
        If fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fallo).Throw()
    End Sub

    ''' <summary>Lets the program's timers and windows run for a while (on the UI thread).</summary>
    Public Sub Esperar(ByVal ms As Integer)
        Dim fin As Date = Now.AddMilliseconds(ms)
        Do While Now < fin
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Private Sub Iniciar()
        Dim listo As New ManualResetEventSlim
        Dim hilo As New Thread(Sub()
                                   invocador = New Control()
                                   invocador.CreateControl()
                                   Dim t As New Windows.Forms.Timer With {.Interval = 100}
                                   AddHandler t.Tick, AddressOf Dialogos.Atender
                                   t.Start()
                                   listo.Set()
                                   Application.Run()
                               End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
        listo.Wait()
    End Sub
End Module

''' <summary>
''' Answers the program's modal windows as a user would: message boxes (their text is kept),
''' input boxes, and the program's own dialogs through a handler per window name. Other modal
''' windows are closed.
''' </summary>
Public Module Dialogos
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>Button to press on the next message boxes ("Yes", "No"...); the first one otherwise.</summary>
    Public ReadOnly Botones As New Queue(Of String)
    ''' <summary>Text for the next input boxes; Nothing presses Cancel.</summary>
    Public ReadOnly Entradas As New Queue(Of String)
    Public ReadOnly Formularios As New Dictionary(Of String, Action(Of Form))
    Public ReadOnly Abiertos As New List(Of String)
    Private ReadOnly atendidos As New HashSet(Of Form)

    Public Sub Limpiar()
        Mensajes.Clear() : Botones.Clear() : Entradas.Clear() : Abiertos.Clear()
    End Sub

    Public Function Ultimo() As String
        Return If(Mensajes.Count = 0, "", Mensajes(Mensajes.Count - 1))
    End Function

    ''' <summary>
    ''' Each window is answered from the message queue, not inside the timer's tick: an answer that
    ''' opens another modal window then still gets its ticks.
    ''' </summary>
    Friend Sub Atender(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse atendidos.Contains(f) Then Continue For
            atendidos.Add(f)
            f.BeginInvoke(New MethodInvoker(Sub() Responder(f)))
        Next
    End Sub

    Private Sub Responder(ByVal f As Form)
        Try
            Dim teclas = f.Controls.OfType(Of Button)().ToList()
            Dim texto = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If texto IsNot Nothing Then
                Mensajes.Add(CStr(texto.GetValue(f)))
                Dim quiero As String = If(Botones.Count > 0, Botones.Dequeue(), teclas(0).Text)
                teclas.First(Function(b) b.Text = quiero).PerformClick()
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox)().Any() Then
                Dim respuesta As String = If(Entradas.Count > 0, Entradas.Dequeue(), Nothing)
                If respuesta Is Nothing Then
                    teclas(1).PerformClick()
                Else
                    f.Controls.OfType(Of TextBox)().First().Text = respuesta
                    teclas(0).PerformClick()
                End If
            Else
                Abiertos.Add(f.Name)
                If Formularios.ContainsKey(f.Name) Then
                    Formularios(f.Name)(f)
                Else
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Finally
            atendidos.Remove(f)
        End Try
    End Sub
End Module

''' <summary>
''' Starts and restarts the program as a user does, in a working folder of its own where its
''' c:\ files land, and builds the database that the tests share.
''' </summary>
Friend Module Programa
    Public ReadOnly Property Forms As SISFI_NET.My.MyProject.MyForms
        Get
            Return SISFI_NET.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Ajustes As SISFI_NET.My.MySettings
        Get
            Return SISFI_NET.My.MySettings.Default
        End Get
    End Property

    Public Const Configuracion As String = "c:\infoSISFI_NET\configuracion\"
    ''' <summary>The own server: 127.0.0.1, or the address in SISFI_SERVIDOR (scripts/entorno.sh).</summary>
    Public ReadOnly Servidor As String = If(Environment.GetEnvironmentVariable("SISFI_SERVIDOR"), "127.0.0.1")
    Public ReadOnly ServidorPropio As String = "server=" & Servidor & ";uid=sisfi;password=sisfi;"
    Public Const ServidorVelnenix As String = "server=fidelidad-db.example;uid=app_owner;password=CHANGE_ME;database=velnenix_SISFI_NET;"
    Private carpetaConBase As String

    ''' <summary>A new, empty working folder and default settings: the program's first start.</summary>
    Public Sub NuevaCarpeta()
        Cerrar()
        Dim carpeta = Path.Combine(Path.GetTempPath(), "sisfi-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Directory.SetCurrentDirectory(carpeta)
        Directory.CreateDirectory("c:\infoSISFI_NET")
        Directory.CreateDirectory(Configuracion)
        Ajustes.Reset()
        Ajustes.Reload()
    End Sub

    ''' <summary>A first start in a new folder, set (its .dp files) for the own server.</summary>
    Public Sub CarpetaConServidorPropio()
        NuevaCarpeta()
        EscribirDp("tp_p_s_n.dp", "True")
        EscribirDp("tp_p_serv.dp", Servidor)
        EscribirDp("tp_p_usu.dp", "sisfi")
        EscribirDp("tp_p_pass.dp", "sisfi")
    End Sub

    Public Sub EscribirDp(ByVal archivo As String, ByVal valor As String)
        File.WriteAllText(Configuracion & archivo, New encriptador().EncriptarCadena(valor))
    End Sub

    Public Function LeerDp(ByVal archivo As String) As String
        Return New encriptador().DesEncriptarCadena(File.ReadAllLines(Configuracion & archivo).FirstOrDefault())
    End Function

    ''' <summary>
    ''' Starts the program (Form1_Load); on a first start the trial is begun from the registro window,
    ''' as a new user does.
    ''' </summary>
    Public Sub Arrancar()
        Formularios("registro") = Sub(f)
                                      Dim r = DirectCast(f, registro)
                                      If r.Button3.Enabled = False Then
                                          r.DialogResult = DialogResult.Cancel
                                          Return
                                      End If
                                      r.email.Text = "prueba@ejemplo.es"
                                      r.registradoa.Text = "Empresa de Prueba"
                                      Pulsar(r.Button3)
                                  End Sub
        Entradas.Enqueue("Empresa de Prueba")
        Forms.Form1.Show()
        Entradas.Clear()
        Formularios.Remove("registro")
    End Sub

    ''' <summary>Ends the program: settings saved as on exit, every window gone.</summary>
    Public Sub Cerrar()
        Ajustes.Save()
        For Each p In GetType(SISFI_NET.My.MyProject.MyForms).GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Dim f = TryCast(p.GetValue(Forms), Form)
            If f IsNot Nothing Then
                f.Dispose()
                p.SetValue(Forms, Nothing)
            End If
        Next
    End Sub

    Public Sub Reiniciar()
        Cerrar()
        Ajustes.Reload()
        Arrancar()
    End Sub

    ''' <summary>
    ''' The program on its own server (127.0.0.1) with a database just made by CrearBD, started
    ''' again after it, as the program asks. Built once; each test adds its own rows. After a test
    ''' that started elsewhere, the program starts again in that folder.
    ''' </summary>
    Public Sub ConBaseDeDatos()
        If carpetaConBase = Directory.GetCurrentDirectory() Then Return
        If carpetaConBase IsNot Nothing Then
            Cerrar()
            Directory.SetCurrentDirectory(carpetaConBase)
            Ajustes.Reset()
            Arrancar()
            Return
        End If
        Ejecutar(ServidorPropio, "DROP DATABASE IF EXISTS velnenix_SISFI_NET")
        CarpetaConServidorPropio()
        Arrancar()
        Forms.CrearBD.PassS1.Text = "clave"
        Forms.CrearBD.PassS2.Text = "clave"
        Pulsar(Forms.CrearBD.Button1)
        Reiniciar()
        carpetaConBase = Directory.GetCurrentDirectory()
    End Sub

    ''' <summary>A click as the user makes it: on a window that is open (PerformClick needs it).</summary>
    Public Sub Pulsar(ByVal boton As Button)
        boton.FindForm().Show()
        boton.PerformClick()
    End Sub

    ''' <summary>What a command prints on its standard output.</summary>
    Public Function Correr(ByVal programa As String, ByVal argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim salida = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return salida
    End Function

    ''' <summary>
    ''' The PDF files that CUPS's printer "PDF" wrote since desde whose text (pdftotext)
    ''' holds marca, waiting up to 30 s for the first (run on the UI thread, the program's windows
    ''' keep going meanwhile).
    ''' </summary>
    Public Function Impresos(ByVal desde As Date, ByVal marca As String) As List(Of String)
        Dim hallados As New List(Of String)
        Dim fin = Now.AddSeconds(30)
        Do
            hallados = {"/root/PDF", "/var/spool/cups-pdf/ANONYMOUS"}.Where(AddressOf Directory.Exists) _
                .SelectMany(Function(c) Directory.GetFiles(c, "*.pdf")).Where(Function(f) File.GetLastWriteTime(f) >= desde) _
                .Where(Function(f) Correr("pdftotext", """" & f & """ -").Contains(marca)).ToList()
            If hallados.Count > 0 OrElse Now > fin Then Return hallados
            Ui.Esperar(500)
        Loop
    End Function

    Public Function Sufijo() As String
        Return Ajustes.server
    End Function

    Public Function Ejecutar(ByVal servidor As String, ByVal sql As String, ParamArray valores() As Object) As Integer
        Using con As New MySqlConnection(servidor)
            con.Open()
            Dim cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Consultar(ByVal servidor As String, ByVal sql As String, ParamArray valores() As Object) As Data.DataTable
        Using con As New MySqlConnection(servidor)
            con.Open()
            Dim cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim tabla As New Data.DataTable
            tabla.Load(cmd.ExecuteReader())
            Return tabla
        End Using
    End Function
End Module

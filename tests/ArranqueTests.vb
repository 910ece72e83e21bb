
''' <summary>
''' xUnit tests of start-up, each run through Ui.Run. One checks that the .dp files written on a
''' first start in a new folder are read back unchanged on the next start. Others check that
''' Form1.Conexion reaches the velnenix_sisfi_net database and that values round-trip through
''' UPDATE_CONFIGURACION and recuperar_configuracion. The last checks that VolumeSerialNumber gives
''' registro a stable machine number and key.
''' </summary>
Public Class ArranqueTests

    ''' <summary>
    ''' recuperar_configuracion leaves its result in Form1's non-public instance field tvalor, which
    ''' is read here by reflection from the Forms.Form1 instance.
    ''' </summary>
    Private Shared Function Tvalor() As String
        Return CStr(GetType(Form1).GetField("tvalor", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Forms.Form1))
    End Function

    <Fact>
    Public Sub LosDpDelPrimerArranqueSeLeenIgualesEnElSiguiente()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   ' Snapshot of every configuration file and its text after the first start.
                   ' TrimEnd followed by & "\" gives exactly one trailing backslash whether or not
                   ' Configuracion already ends in one.
                   Dim antes = Directory.GetFiles(Configuracion.TrimEnd("\"c) & "\").ToDictionary(Function(f) f, Function(f) File.ReadAllText(f))
                   Assert.Contains("Dispone de 30 dias de prueba", Mensajes)
                   Assert.Equal("1", LeerDp("e_p.dp"))
                   Reiniciar()
                   ' Zero days have been used, because the trial date saved at the first start is
                   ' today, as checked below.
                   Assert.Contains("Lleva 0 de prueba de los 30 totales.", Mensajes)
                   For Each archivo In antes.Keys
                       Assert.Equal(antes(archivo), File.ReadAllText(archivo))
                   Next
                   Assert.Equal(Date.Today, Ajustes.f_prueba)
                   Assert.Equal("Empresa de Prueba", Ajustes.n_empresa)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConexionConServidorPropioLlegaAMariaDB()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Forms.Form1.Conexion()
                   Forms.Form1.DBCon.Open()
                   Assert.Equal("velnenix_sisfi_net", Forms.Form1.DBCon.Database.ToLower())
                   Assert.Equal(Servidor, Forms.Form1.DBCon.DataSource)
                   Forms.Form1.DBCon.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RecuperarConfiguracionLeeLoQueGuardoUpdateConfiguracion()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Forms.Form1.UPDATE_CONFIGURACION("12345678Z", 26)
                   Forms.Form1.recuperar_configuracion(26)
                   Assert.Equal("12345678Z", Tvalor())
                   Forms.Form1.recuperar_configuracion(4)
                   Assert.Equal("1.33", Tvalor())
                   ' An ID with no row leaves "0" in tvalor.
                   Forms.Form1.recuperar_configuracion(9999)
                   Assert.Equal("0", Tvalor())
               End Sub)
    End Sub

    <Fact>
    Public Sub VolumeSerialNumberDaAlRegistroLaMaquinaYSuClave()
        Ui.Run(Sub()
                   Forms.Form1.VolumeSerialNumber()
                   Dim maquina = Forms.registro.nmaquina.Text
                   Dim clave = Forms.registro.Label9.Text
                   ' The machine number is eight hyphen-joined digit groups, such as
                   ' "1-22-3-4-5-6-7-8". The second call must give exactly the same values.
                   Assert.Matches("^\d+(-\d+){7}$", maquina)
                   Assert.Matches("^SISFI_NET-[0-9A-F]+-[0-9A-F]+-[0-9A-F]+-[0-9A-F]+$", clave)
                   Forms.Form1.VolumeSerialNumber()
                   Assert.Equal(maquina, Forms.registro.nmaquina.Text)
                   Assert.Equal(clave, Forms.registro.Label9.Text)
               End Sub)
    End Sub
End Class

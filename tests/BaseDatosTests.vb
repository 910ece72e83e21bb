''' <summary>
''' Menu "Base de Datos", la actualizacion del esquema al arrancar y los codigos de administrador
''' y de usuario.
''' </summary>
Public Class BaseDatosTests

    ''' <summary>
    ''' Reads VALOR of the CONFIGURACION row with that ID in this run's suffixed table. The table
    ''' name is concatenated because SQL parameters cannot name tables. A missing row makes Rows(0)
    ''' throw.
    ''' </summary>
    Private Shared Function Fila(ByVal id As Integer) As String
        Return CStr(Consultar(ServidorPropio, "SELECT VALOR FROM velnenix_SISFI_NET.CONFIGURACION" & Sufijo() & " WHERE ID = @p0", id).Rows(0)(0))
    End Function

    <Fact>
    Public Sub TipoDeConexionGuardaEnLosDpYVuelveTrasReiniciar()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   Limpiar()
                   ' The handler stored under "tip_cone" fills every control and saves with
                   ' Button1. It then presses Button2, which opens CrearBD because CrearBD is not
                   ' visible. Setting DialogResult closes the modal form.
                   Formularios("tip_cone") = Sub(f)
                                                 Dim t = DirectCast(f, tip_cone)
                                                 t.RadioButton2.Checked = True
                                                 t.serv.Text = Servidor
                                                 t.usu.Text = "sisfi"
                                                 t.pass.Text = "sisfi"
                                                 t.CheckBox1.Checked = True
                                                 t.CheckBox2.Checked = True
                                                 t.CheckBox3.Checked = True
                                                 t.impre.Text = "PDF"
                                                 Pulsar(t.Button1)
                                                 Pulsar(t.Button2)
                                                 t.DialogResult = DialogResult.Cancel
                                             End Sub
                   Forms.Form1.TipoDeConexionToolStripMenuItem.PerformClick()
                   ' Button2 opened CrearBD, and Button1's call to Form1.Conexion has already
                   ' pointed DBCon at Servidor.
                   Assert.Contains("CrearBD", Abiertos)
                   Assert.Equal(Servidor, Forms.Form1.DBCon.DataSource)
                   For Each par In {"tp_p_s_n.dp=True", "tp_p_serv.dp=" & Servidor, "tp_p_usu.dp=sisfi", "tp_p_pass.dp=sisfi",
                                    "n_auto.dp=1", "imp_t_s_n.dp=True", "imp_t.dp=PDF", "n_r.dp=1"}
                       ' Each pair is "file=value". For example, "n_auto.dp=1" demands that
                       ' LeerDp("n_auto.dp") give "1", and the Booleans were written as "True".
                       Assert.Equal(par.Split("="c)(1), LeerDp(par.Split("="c)(0)))
                   Next

                   ' Ajustes a sus valores por defecto: solo los .dp pueden devolverlos.
                   Cerrar()
                   Ajustes.Reset()
                   Arrancar()
                   Dim visto As String = Nothing
                   ' The second opening only records what the form shows: the eight values joined
                   ' with "|", Booleans as "True", in the order of the expected string.
                   Formularios("tip_cone") = Sub(f)
                                                 Dim t = DirectCast(f, tip_cone)
                                                 visto = String.Join("|", t.RadioButton2.Checked, t.serv.Text, t.usu.Text, t.pass.Text,
                                                                     t.CheckBox1.Checked, t.CheckBox2.Checked, t.CheckBox3.Checked, t.impre.Text)
                                                 t.DialogResult = DialogResult.Cancel
                                             End Sub
                   Forms.Form1.TipoDeConexionToolStripMenuItem.PerformClick()
                   ' The handler is removed so that later tests which open tip_cone do not run it.
                   Formularios.Remove("tip_cone")
                   Assert.Equal("True|" & Servidor & "|sisfi|sisfi|True|True|True|PDF", visto)
               End Sub)
    End Sub

    <Fact>
    Public Sub CrearBaseDeDatosEnServidorVelnenixPideElCodigo()
        Ui.Run(Sub()
                   NuevaCarpeta()
                   Arrancar()
                   ' In a fresh folder, CrearBD is given a wrong code in pass but matching
                   ' passwords. Button1 must refuse and save no server.
                   Formularios("CrearBD") = Sub(f)
                                                Dim c = DirectCast(f, CrearBD)
                                                c.pass.Text = "otro"
                                                c.PassS1.Text = "clave"
                                                c.PassS2.Text = "clave"
                                                Pulsar(c.Button1)
                                                c.DialogResult = DialogResult.Cancel
                                            End Sub
                   Forms.Form1.CrearBaseDeDatosToolStripMenuItem.PerformClick()
                   Formularios.Remove("CrearBD")
                   Assert.Equal("Codigo Erroneo", Ultimo())
                   Assert.Equal("", Ajustes.server)
               End Sub)
    End Sub

    <Fact>
    Public Sub CrearBDHaceElEsquemaYElArranqueLoLlevaALaUltimaVersion()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim tablas = Consultar(ServidorPropio, "SELECT LOWER(TABLE_NAME) FROM information_schema.TABLES WHERE TABLE_SCHEMA = 'velnenix_sisfi_net'").
                       Rows.Cast(Of Data.DataRow)().Select(Function(r) CStr(r(0))).ToList()
                   ' Names are lowered so the check ignores how the server cases table names. Each
                   ' expected name gets the run's lowercased suffix appended, for example
                   ' "usuarios" plus the suffix.
                   For Each t In {"cola_impresion", "usuarios", "vales", "paises", "provincias", "d_tar", "categorias", "articulos",
                                  "empresas", "establecimientos", "configuracion", "movimientos", "lineas_pedido", "pedidos", "cumple_dias"}
                       Assert.Contains(t & Sufijo().ToLower(), tablas)
                   Next
                   ' This query is run only so that the test fails if any of these cumple_dias
                   ' columns is missing.
                   Consultar(ServidorPropio, "SELECT Cod_Cli, Cliente, Email, Telefono, Fecha_Nacimiento, anos_cumple FROM velnenix_SISFI_NET.cumple_dias" & Sufijo())
                   ' ID 4 holds the schema version and ID 5 the password given to CrearBD. serv.dp
                   ' keeps the suffix as the reference.
                   Assert.Equal("1.33", Fila(4))
                   Assert.Equal("clave", Fila(5))
                   Assert.Equal(Sufijo(), LeerDp("serv.dp"))
                   Assert.Equal("clave", LeerDp("pass.dp"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ElArranqueActualizaUnaBaseAntiguaMostrandoDAT()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   ' Marking the base as 1.31 makes the restart run the upgrade steps up to 1.33
                   ' and show their log in DAT.
                   Ejecutar(ServidorPropio, "UPDATE velnenix_SISFI_NET.CONFIGURACION" & Sufijo() & " SET VALOR = '1.31' WHERE ID = 4")
                   Reiniciar()
                   Assert.Equal("1.33", Fila(4))
                   Assert.True(Forms.DAT.Visible)
                   Assert.StartsWith("Por actualizacion de version", CStr(Forms.DAT.ListBox1.Items(0)))
                   Assert.Contains("Base de Datos Actualizada.", Forms.DAT.ListBox1.Items.Cast(Of String)())
                   Assert.Equal("Base Datos version 1.33 - Ok", Forms.Form1.checkbd.Text)
                   ' Waits over seven seconds, by which time DAT has hidden itself and Form1 is
                   ' showing.
                   Esperar(7000)
                   Assert.False(Forms.DAT.Visible)
                   Assert.True(Forms.Form1.Visible)

                   ' Cada paso anota su version: si el siguiente falla (1.29: LINEAS_PEDIDO ya existe), se sigue desde el.
                   Ejecutar(ServidorPropio, "ALTER TABLE velnenix_SISFI_NET.ARTICULOS" & Sufijo() & " DROP COLUMN DESCRIPCION_EXTENDIDA")
                   Ejecutar(ServidorPropio, "UPDATE velnenix_SISFI_NET.CONFIGURACION" & Sufijo() & " SET VALOR = '1.28' WHERE ID = 4")
                   Reiniciar()
                   Assert.Equal("1.29", Fila(4))
                   ' The upgrade stopped at 1.29, so the version is set back to 1.33 by hand and
                   ' the program is restarted.
                   Ejecutar(ServidorPropio, "UPDATE velnenix_SISFI_NET.CONFIGURACION" & Sufijo() & " SET VALOR = '1.33' WHERE ID = 4")
                   Reiniciar()
               End Sub)
    End Sub

    <Fact>
    Public Sub AsociarCompruebaElPasswordDeLaBaseDeOtroEquipo()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   ' Reference of the base made by ConBaseDeDatos, later typed into asociar.
                   Dim referencia = Sufijo()
                   CarpetaConServidorPropio()
                   Arrancar()
                   Forms.asociar.ttabla.Text = referencia
                   Forms.asociar.pass.Text = "mala"
                   Pulsar(Forms.asociar.Button1)
                   ' With the wrong password nothing is saved, neither the setting nor serv.dp.
                   Assert.Equal("Referencia o password erroneo", Ultimo())
                   Assert.Equal("", Ajustes.server)
                   Assert.Equal("", LeerDp("serv.dp"))

                   Forms.asociar.pass.Text = "clave"
                   Pulsar(Forms.asociar.Button1)
                   Assert.Equal("Proceso Finalizado, es preciso reiniciar el programa", Ultimo())
                   Assert.Equal(referencia, LeerDp("serv.dp"))
                   Assert.Equal("clave", LeerDp("pass.dp"))
                   Cerrar()
                   ' Settings are reset before restarting, so the reference seen in Form1.server
                   ' can only come from serv.dp.
                   Ajustes.Reset()
                   Arrancar()
                   Assert.Equal(referencia, Forms.Form1.server.Text)
                   Assert.Equal("Base Datos version 1.33 - Ok", Forms.Form1.checkbd.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CodigosDeAdministradorYDeUsuario()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Try
                       Dim f = Forms.Form1
                       Assert.True(f.GroupBox3.Visible)
                       ' Both entries must match before the code is stored, in plain text, as
                       ' VALOR of ID 6.
                       f.pwa1.Text = "jefe"
                       f.pwa2.Text = "otro"
                       Pulsar(f.Button4)
                       Assert.Equal("Los passwords no coinciden", Ultimo())
                       f.pwa2.Text = "jefe"
                       Pulsar(f.Button4)
                       Assert.Equal("Memorizado", Ultimo())
                       Assert.Equal("jefe", Fila(6))

                       Reiniciar()
                       f = Forms.Form1
                       ' After the restart the menu stays disabled until someone logs in with
                       ' Button3.
                       Assert.False(f.MenuStrip1.Enabled)
                       ' Rb1 selects the administrator code and Rb2 the user code. The user code
                       ' is kept in c_u.dp rather than in the database.
                       f.Rb1.Checked = True
                       f.pass_usu_Ad.Text = "malo"
                       Pulsar(f.Button3)
                       Assert.Equal("Codigo de Adminstrador erroneo", Ultimo())
                       Assert.False(f.MenuStrip1.Enabled)
                       f.pass_usu_Ad.Text = "jefe"
                       Pulsar(f.Button3)
                       Assert.True(f.MenuStrip1.Enabled)
                       Assert.Equal("Sistema de Administrador", f.est_Sis.Text)

                       f.CambiarCodigosToolStripMenuItem.PerformClick()
                       f.pwy1.Text = "caja"
                       f.pwu2.Text = "otra"
                       Pulsar(f.Button2)
                       Assert.Equal("Los passwords no coinciden", Ultimo())
                       f.pwu2.Text = "caja"
                       Pulsar(f.Button2)
                       Assert.Equal("Memorizado", Ultimo())
                       Assert.Equal("caja", LeerDp("c_u.dp"))

                       ' Button5 logs out and disables the menu again. Logging in as a user leaves
                       ' the Base de Datos menu disabled.
                       Pulsar(f.Button5)
                       Assert.False(f.MenuStrip1.Enabled)
                       f.Rb2.Checked = True
                       f.pass_usu_Ad.Text = "caja"
                       Pulsar(f.Button3)
                       Assert.Equal("Sistema de Usuario", f.est_Sis.Text)
                       Assert.False(f.BaseDeDatosToolStripMenuItem.Enabled)
                   Finally
                       ' Emptying ID 6 and restarting, even after a failure, leaves later tests a
                       ' base with no administrator code.
                       Ejecutar(ServidorPropio, "UPDATE velnenix_SISFI_NET.CONFIGURACION" & Sufijo() & " SET VALOR = '' WHERE ID = 6")
                       Reiniciar()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CrearBDSinConexionSeParaYConLaBaseYaHechaAnadeOtraReferencia()
        Ui.Run(Sub()
                   ' The database may already exist; Button1 still has to add a new reference with
                   ' its own tables.
                   Ejecutar(ServidorPropio, "CREATE DATABASE IF NOT EXISTS velnenix_SISFI_NET")
                   CarpetaConServidorPropio()
                   Arrancar()
                   Forms.CrearBD.PassS1.Text = "clave"
                   Forms.CrearBD.PassS2.Text = "clave"
                   ' A wrong server password makes the connection fail. Exactly one message must
                   ' appear and no server is saved.
                   Ajustes.tp_p_password = "mala"
                   Limpiar()
                   Pulsar(Forms.CrearBD.Button1)
                   Assert.Equal(1, Mensajes.Count)
                   Assert.Equal("", Ajustes.server)

                   Ajustes.tp_p_password = "sisfi"
                   Pulsar(Forms.CrearBD.Button1)
                   Assert.Equal("Proceso Finalizado, es preciso reiniciar el programa", Ultimo())
                   ' The new reference's USUARIOS table must exist and be empty.
                   Assert.Equal(0, Consultar(ServidorPropio, "SELECT * FROM velnenix_SISFI_NET.USUARIOS" & Sufijo()).Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub EliminarBaseDeDatosConCodigoErroneoNoBorraNada()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   ' The queued text is taken as the code the delete command asks for. A wrong
                   ' code must leave the base intact, as the version row read afterwards shows.
                   Entradas.Enqueue("codigo falso")
                   Forms.Form1.ElimiarBaseDeDatosToolStripMenuItem.PerformClick()
                   Assert.Equal("Identificacion Erronea", Ultimo())
                   Assert.Equal("1.33", Fila(4))
               End Sub)
    End Sub
End Class

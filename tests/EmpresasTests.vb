
''' <summary>
''' Empresas, establecimientos, la empresa/establecimiento de este PC y las categorias del
''' catalogo, por sus menus y formularios. La base de datos es compartida: cada prueba usa las ids
''' que el programa le muestra.
''' </summary>
Public Class EmpresasTests

    ''' <summary>
    ''' Abre una ventana por su menu, hace lo que pide la prueba en ella y la cierra con su boton
    ''' Cerrar/Cancelar (Button2); la ventana principal queda como estaba (habilitada).
    ''' </summary>
    Private Shared Sub EnVentana(ByVal nombre As String, ByVal menu As ToolStripMenuItem, ByVal accion As Action(Of Form))
        ' This local is captured by the handler, so each EnVentana call keeps its own failure.
        Dim fallo As Exception = Nothing
        ' The enabled state of the main window is recorded, so the check after closing shows that
        ' opening and closing the window left it as it was.
        Dim habilitada = Forms.Form1.Enabled
        Formularios(nombre) = Sub(f)
                                  Try
                                      accion(f)
                                  Catch ex As Exception
                                      fallo = ex
                                  End Try
                                  ' Controls("Button2") looks only among the form's direct
                                  ' children, so the close button must sit directly on the form.
                                  ' It is pressed after a failure too, so the menu click never
                                  ' stays waiting.
                                  If f.Visible Then Pulsar(DirectCast(f.Controls("Button2"), Button))
                              End Sub
        ' The menu click returns only after the window closes. Then only this handler is removed.
        menu.PerformClick()
        Formularios.Remove(nombre)
        ' The form name must appear in Abiertos, so a menu that opens nothing cannot pass with the
        ' action never run.
        Assert.Contains(nombre, Abiertos)
        Assert.Equal(habilitada, Forms.Form1.Enabled)
        ' ExceptionDispatchInfo rethrows the original exception with its own stack trace, so the
        ' failing assert inside the window is what gets reported.
        If fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fallo).Throw()
    End Sub

    ''' <summary>Un clic de raton en la fila de la rejilla cuya columna 0 vale id.</summary>
    Private Shared Sub ClicFila(ByVal rejilla As DataGridView, ByVal id As String)
        ' First throws when no row has this id in column 0. The click goes to column 1 of the
        ' found row index.
        Dim fila = rejilla.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = id)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rejilla, {New DataGridViewCellEventArgs(1, fila.Index)})
    End Sub

    Private Shared Function Filas(ByVal rejilla As DataGridView, ByVal columna As String) As String()
        ' This returns the column's values as text in grid order. A cell with no value would make
        ' ToString throw.
        Return rejilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(columna).Value.ToString).ToArray()
    End Function

    Private Shared Function Fila(ByVal tabla As String, ByVal id As String) As Data.DataRow
        Return Consultar(ServidorPropio, "SELECT * FROM velnenix_SISFI_NET." & tabla & Sufijo() & " WHERE id = @p0", id).Rows(0)
    End Function

    ''' <summary>Una empresa con un establecimiento, escritos como lo hacen las altas; da sus ids.</summary>
    Private Shared Function EmpresaConEstablecimiento(ByVal nombre As String, ByVal clave As String, ByVal tienda As String, ByVal euros As String) As Integer()
        ' Each new id is the table's highest id plus one, or 1 for an empty table because of
        ' IFNULL. The establishment gets its id the same way and stores its company id as text.
        Dim emp = CInt(Consultar(ServidorPropio, "SELECT IFNULL(MAX(id), 0) + 1 FROM velnenix_SISFI_NET.EMPRESAS" & Sufijo()).Rows(0)(0))
        Ejecutar(ServidorPropio, "INSERT INTO velnenix_SISFI_NET.EMPRESAS" & Sufijo() & " (id, NOMBRE, CIF, PASSWORD) VALUES (@p0, @p1, '', @p2)", emp, nombre, clave)
        Dim est = CInt(Consultar(ServidorPropio, "SELECT IFNULL(MAX(id), 0) + 1 FROM velnenix_SISFI_NET.ESTABLECIMIENTOS" & Sufijo()).Rows(0)(0))
        Ejecutar(ServidorPropio, "INSERT INTO velnenix_SISFI_NET.ESTABLECIMIENTOS" & Sufijo() & " (id, N_EMPRESA, NOMBRE, POBLACION, IMPORTE_PARA_1_PUNTO) VALUES (@p0, @p1, @p2, 'Vigo', @p3)", est, emp.ToString, tienda, euros)
        Return {emp, est}
    End Function

    <Fact>
    Public Sub EmpresaSeAnadeConLaIdQueMuestraYSeModifica()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim id As String = Nothing
                   EnVentana("empresas", Forms.Form1.DepartametosToolStripMenuItem,
                             Sub(f)
                                 Dim emp = DirectCast(f, empresas)
                                 ' The id shown before saving is the one the company receives.
                                 ' After the save the box shows the next id, one higher.
                                 id = emp.coddepartamento.Text
                                 Pulsar(emp.Button1)
                                 Assert.Equal("Introduzca Nombre de la Empresa, por favor", Ultimo())
                                 emp.nempresa.Text = "Bar Pepe"
                                 emp.cif_empresa.Text = "B12345678"
                                 emp.pwa1_empresa.Text = "pepe"
                                 Pulsar(emp.Button1)
                                 Assert.Contains("Bar Pepe", Filas(emp.DataGrid1, "NOMBRE"))
                                 Assert.Equal(CStr(CInt(id) + 1), emp.coddepartamento.Text)
                                 Assert.Equal("", emp.nempresa.Text)
                                 ' The PASSWORD column is hidden in the grid, yet a row click
                                 ' still loads the password into pwa1_empresan.
                                 Assert.False(emp.DataGrid1.Columns("PASSWORD").Visible)

                                 ClicFila(emp.DataGrid1, id)
                                 Assert.Equal(id, emp.coddepartamenton.Text)
                                 Assert.Equal("B12345678", emp.cif_empresan.Text)
                                 Assert.Equal("pepe", emp.pwa1_empresan.Text)
                                 ' An empty name on the edit side gives the same warning as a new
                                 ' company. The two warnings are the only messages expected at the
                                 ' end, so a successful save shows none.
                                 emp.nempresan.Text = ""
                                 Pulsar(emp.guarsec)
                                 Assert.Equal("Introduzca Nombre de la Empresa, por favor", Ultimo())
                                 emp.nempresan.Text = "Bar Pepe S.L."
                                 emp.pwa1_empresan.Text = "nueva"
                                 Pulsar(emp.guarsec)
                                 Assert.Contains("Bar Pepe S.L.", Filas(emp.DataGrid1, "NOMBRE"))
                             End Sub)
                   Dim r = Fila("EMPRESAS", id)
                   Assert.Equal("Bar Pepe S.L.", r("NOMBRE"))
                   Assert.Equal("B12345678", r("CIF"))
                   Assert.Equal("nueva", r("PASSWORD"))
                   Assert.Equal(2, Mensajes.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub EstablecimientoSeAnadeALaEmpresaEscogidaYSeModifica()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim emp = EmpresaConEstablecimiento("Panaderia Sol", "", "Obrador", "2")(0)
                   Dim id As String = Nothing
                   EnVentana("establecimientos", Forms.Form1.SECCIONESToolStripMenuItem,
                             Sub(f)
                                 Dim est = DirectCast(f, establecimientos)
                                 Assert.Equal("Escoja Empresa", est.nempresa.Items(0))
                                 ' Both company combos hold a placeholder at 0 and each company at
                                 ' the index equal to its id. Company 4 is item 4, "4 - Panaderia
                                 ' Sol".
                                 Assert.Equal(emp & " - Panaderia Sol", est.nempresa.Items(emp))
                                 Assert.Equal(emp & " - Panaderia Sol", est.nempresan.Items(emp))
                                 id = est.codseccion.Text
                                 est.nestablecimiento.Text = "Tienda Centro"
                                 Pulsar(est.Button1)
                                 ' A name alone is not enough; with no company chosen, the save
                                 ' only warns.
                                 Assert.Equal("Seleccione Empresa, por favor", Ultimo())

                                 est.nempresa.SelectedIndex = emp
                                 ' Choosing a company filters the grid to its establishments, so
                                 ' only the one created for this company is shown.
                                 Assert.Equal({"Obrador"}, Filas(est.DataGrid1, "NOMBRE"))
                                 est.poblacion_Establecimiento.Text = "Lugo"
                                 est.euro_punto.Text = "10"
                                 Pulsar(est.Button1)
                                 Assert.Equal({"Obrador", "Tienda Centro"}, Filas(est.DataGrid1, "NOMBRE"))
                                 Assert.Equal(CStr(CInt(id) + 1), est.codseccion.Text)

                                 ClicFila(est.DataGrid1, id)
                                 ' The row click selects the edit combo entry at the index equal
                                 ' to the establishment's company id.
                                 Assert.Equal(emp, est.nempresan.SelectedIndex)
                                 Assert.Equal("Lugo", est.poblacion_Establecimienton.Text)
                                 Assert.Equal("10", est.euro_punton.Text)
                                 est.nestablecimienton.Text = "Tienda Norte"
                                 est.euro_punton.Text = "7.5"
                                 Pulsar(est.guarsec)
                                 Assert.Equal({"Obrador", "Tienda Norte"}, Filas(est.DataGrid1, "NOMBRE"))
                             End Sub)
                   Dim r = Fila("ESTABLECIMIENTOS", id)
                   Assert.Equal(emp.ToString, r("N_EMPRESA"))
                   ' The amount is stored as typed, "7.5".
                   Assert.Equal("7.5", r("IMPORTE_PARA_1_PUNTO"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SeleccionConPasswordGuardaEmpresaYEstablecimientoYSeVeTrasReiniciar()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim ids = EmpresaConEstablecimiento("Cafeteria Luna", "secreta", "Luna Puerto", "5")
                   Dim antes = Ajustes.numero_empresa
                   EnVentana("select_establecimiento", Forms.Form1.SeleccionEmpresaEstablecimientoToolStripMenuItem,
                             Sub(f)
                                 Dim sel = DirectCast(f, select_establecimiento)
                                 ' Button3 checks the password and fills the establishments, and
                                 ' Button1 accepts the choice. Both warn while no company is
                                 ' chosen.
                                 Pulsar(sel.Button3)
                                 Assert.Equal("Seleccione Empresa, por favor", Ultimo())
                                 Pulsar(sel.Button1)
                                 Assert.Equal("Seleccione Empresa, por favor", Ultimo())
                                 sel.nempresa.SelectedIndex = ids(0)
                                 sel.pwa_empresa.Text = "mala"
                                 Pulsar(sel.Button3)
                                 Assert.Equal("Password incorrecto", Ultimo())
                                 ' A wrong password leaves the establishment list empty, and
                                 ' accepting then warns and leaves Ajustes.numero_empresa
                                 ' unchanged.
                                 Assert.Empty(sel.nestablecimiento.Items)
                                 Pulsar(sel.Button1)
                                 Assert.Equal("Seleccione Establecimiento, por favor", Ultimo())
                                 Assert.Equal(antes, Ajustes.numero_empresa)

                                 sel.pwa_empresa.Text = "secreta"
                                 Pulsar(sel.Button3)
                                 Assert.Equal({"Escoja Establecimiento", ids(1) & " - Luna Puerto"}, sel.nestablecimiento.Items.Cast(Of String)().ToArray())
                                 sel.nestablecimiento.SelectedIndex = 1
                                 Pulsar(sel.Button1)
                                 Assert.False(sel.Visible)
                             End Sub)
                   ' Four messages are expected: three warnings and "Password incorrecto". The
                   ' accepted selection adds none.
                   Assert.Equal(4, Mensajes.Count)
                   ' The same checks run twice, the second time after Reiniciar. The chosen
                   ' company, establishment and amount per point (ExP "5") must therefore come
                   ' back after a restart.
                   For vez = 1 To 2
                       Assert.Equal(ids(0).ToString, Ajustes.numero_empresa)
                       Assert.Equal(ids(1).ToString, Ajustes.numero_establecimiento)
                       Assert.Equal(ids(0).ToString, Forms.Form1.id_EMPRESA.Text)
                       Assert.Equal("Cafeteria Luna", Forms.Form1.EMPRESA.Text)
                       Assert.Equal("Luna Puerto", Forms.Form1.ESTABLECIMIENTO.Text)
                       Assert.Equal("5", Forms.Form1.ExP.Text)
                       If vez = 1 Then Reiniciar()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub CategoriaSeAnadeSeModificaYLlegaAlCatalogo()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Limpiar()
                   Dim id As String = Nothing
                   EnVentana("cat_catalogo", Forms.Form1.CategoriasCatalogoToolStripMenuItem,
                             Sub(f)
                                 Dim cat = DirectCast(f, cat_catalogo)
                                 id = cat.coddepartamento.Text
                                 Pulsar(cat.Button1)
                                 Assert.Equal("Introduzca Descripcion de la Categoria, por favor", Ultimo())
                                 cat.nempresa.Text = "Bebidas"
                                 Pulsar(cat.Button1)
                                 Assert.Contains("Bebidas", Filas(cat.DataGrid1, "DESCRIPCION"))
                                 ' As with companies, the shown id is the one the category
                                 ' receives, and it advances by one after the save.
                                 Assert.Equal(CStr(CInt(id) + 1), cat.coddepartamento.Text)
                                 ClicFila(cat.DataGrid1, id)
                                 Assert.Equal("Bebidas", cat.nempresan.Text)
                                 cat.nempresan.Text = "Refrescos"
                                 Pulsar(cat.guarsec)
                                 Assert.Contains("Refrescos", Filas(cat.DataGrid1, "DESCRIPCION"))
                             End Sub)
                   Assert.Equal("Refrescos", Fila("CATEGORIAS", id)("DESCRIPCION"))
                   Forms.Form1.ArticulosCatalogoToolStripMenuItem.PerformClick()
                   ' The article form's category combo holds each category at the index equal to
                   ' its id, so the renamed category is found there as "id - Refrescos".
                   Assert.Equal(id & " - Refrescos", Forms.art_catalogo.nempresa.Items(CInt(id)))
               End Sub)
    End Sub
End Class

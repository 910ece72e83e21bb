''' <summary>
''' Articulos del catalogo (art_catalogo) y diseño e impresion de la tarjeta de cliente (dise_tarj),
''' por los menus y botones del programa.
''' </summary>
Public Class CatalogoTests

    ''' <summary>
    ''' Flags that reach the protected On... event raisers of WinForms controls, which are
    ''' non-public instance methods. PulsarFila and Arrastrar call them through reflection so the
    ''' form's own handlers run as they would for a real click or drag.
    ''' </summary>
    Private Const Privado As System.Reflection.BindingFlags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance

    ''' <summary>Una foto de 320 x 240 de un color, en la carpeta de trabajo.</summary>
    Private Shared Function Foto(ByVal nombre As String, ByVal color As System.Drawing.Color) As String
        ' The photo is written to the current directory under its given name, and the returned
        ' path is what the test puts into OpenFileDialog1.FileName.
        Dim ruta = Path.Combine(Directory.GetCurrentDirectory(), nombre & ".jpg")
        Using b As New System.Drawing.Bitmap(320, 240)
            Using g = System.Drawing.Graphics.FromImage(b)
                ' Clear fills the whole 320 x 240 bitmap with one colour, so the red, blue and
                ' green photos differ only in colour and give different thumbnail bytes (mini1 and
                ' mini2).
                g.Clear(color)
            End Using
            b.Save(ruta, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Return ruta
    End Function

    ''' <summary>El clic del usuario en la fila del articulo id.</summary>
    Private Shared Sub PulsarFila(ByVal grid As DataGridView, ByVal id As String)
        ' First throws if no row's first cell matches id, so a missing article fails here and no
        ' other row is clicked. CStr compares the cell as text, so a numeric ID matches the id
        ' string that was read from codseccion.
        Dim fila = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = id)
        ' Raising CellClick on column 0 of the found row index runs the form's row-click handler,
        ' which loads that article into the edit controls.
        GetType(DataGridView).GetMethod("OnCellClick", Privado).Invoke(grid, {New DataGridViewCellEventArgs(0, fila.Index)})
    End Sub

    ''' <summary>Arrastra el control con el boton izquierdo dx, dy pixeles.</summary>
    Private Shared Sub Arrastrar(ByVal c As Control, ByVal dx As Integer, ByVal dy As Integer)
        ' The press is at (5,5) and the move at (5+dx, 5+dy) with the left button still reported
        ' down, so the move is dx, dy from the press point; for Arrastrar(d.Apellidos, 40, 30) it
        ' goes from (5,5) to (45,35). No MouseUp is raised, and the caller reads the resulting
        ' Location instead of computing it.
        GetType(Control).GetMethod("OnMouseDown", Privado).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        GetType(Control).GetMethod("OnMouseMove", Privado).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 0, 5 + dx, 5 + dy, 0)})
    End Sub

    ''' <summary>El diseño de tarjeta abierto desde su menu, como no modal para manejarlo.</summary>
    Private Shared Function AbrirDiseno() As dise_tarj
        ' The database is prepared before the menu click, because the menu handler fills the
        ' design form from it. Show then keeps the form open without blocking, so the test can set
        ' its menus and read them back.
        ConBaseDeDatos()
        Forms.Form1.DiseñoTarjetaClientesToolStripMenuItem.PerformClick()
        Forms.dise_tarj.Show()
        Return Forms.dise_tarj
    End Function

    Private Shared Sub Marcar(ByVal menu As ToolStripMenuItem, ByVal marcado As Boolean)
        ' This relies on a click flipping Checked. The item is clicked only when its state
        ' differs, so calling Marcar twice with the same value runs the item's click handler at
        ' most once.
        If menu.Checked <> marcado Then menu.PerformClick()
    End Sub

    <Fact>
    Public Sub ArticuloConImagenSeAnadeSeMuestraYSeModificaSinArrastrarLaImagenAlSiguiente()
        Ui.Run(Sub()
                   ConBaseDeDatos()
                   Dim tabla = "velnenix_SISFI_NET.ARTICULOS" & Sufijo()
                   ' INSERT IGNORE makes sure category id 1 exists without failing when an earlier
                   ' run already inserted it. The article saved below must store CATEGORIA "1".
                   Ejecutar(ServidorPropio, "INSERT IGNORE INTO velnenix_SISFI_NET.CATEGORIAS" & Sufijo() & " (id, DESCRIPCION) VALUES (1, 'Regalos')")
                   Forms.Form1.ArticulosCatalogoToolStripMenuItem.PerformClick()
                   Dim art = Forms.art_catalogo
                   art.Show()
                   ' Index 1 is the first entry after the combo's placeholder, and the items are
                   ' placed at the index equal to the category id, so this selects category 1.
                   art.nempresa.SelectedIndex = 1
                   ' codseccion shows the id that the next saved article will get. It is read
                   ' before saving so the rows can be found afterwards.
                   Dim id1 = art.codseccion.Text
                   ' Saving with no description must only show the message. The zero-row query
                   ' confirms that nothing was written for id1.
                   Pulsar(art.Button1)
                   Assert.Equal("Introduzca Descripcion del Articulo, por favor", Ultimo())
                   Assert.Equal(0, Consultar(ServidorPropio, "SELECT * FROM " & tabla & " WHERE ID = @p0", id1).Rows.Count)

                   art.nestablecimiento.Text = "Balon"
                   art.REF_aRT.Text = "B-1"
                   art.eur_punt.Text = "150"
                   art.desc_Ext.Text = "Balon de reglamento"
                   ' El dialogo de archivo se cancela: FileName se queda con la ruta puesta, como el codigo anota.
                   ' Se abre en una carpeta vacia: Mono se bloquea si se cierra mientras hace miniaturas.
                   art.OpenFileDialog1.InitialDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
                   art.OpenFileDialog1.FileName = Foto("rojo", System.Drawing.Color.Red)
                   ' Button3 builds the thumbnail from the chosen 320-pixel photo, and the
                   ' thumbnail is 200 pixels wide. nom2 then holds the path of the file whose
                   ' bytes must end up in IMAGEN.
                   Pulsar(art.Button3)
                   Assert.Equal(200, art.PictureBox2.Image.Width)
                   Dim mini1 = File.ReadAllBytes(art.nom2.Text)
                   Pulsar(art.Button1)
                   Assert.Equal("Archivo guardado", Ultimo())
                   Dim id2 = art.codseccion.Text
                   ' Each save advances codseccion by one (for example 7 to 8), so id2 is the id
                   ' given to the second article saved from the same form.
                   Assert.Equal(CInt(id1) + 1, CInt(id2))
                   art.nestablecimiento.Text = "Gorra"
                   art.eur_punt.Text = "50"
                   ' The second article is saved without choosing a photo. The check of its row
                   ' below expects IMAGEN to be NULL, so the first article's thumbnail must not be
                   ' carried over.
                   Pulsar(art.Button1)

                   Dim filas = Consultar(ServidorPropio, "SELECT * FROM " & tabla & " WHERE ID IN (@p0, @p1) ORDER BY ID", id1, id2)
                   ' FILENAME is the article id plus ".JPG" (id 7 gives "7.JPG"), not the name of
                   ' the chosen file.
                   Assert.Equal({"Balon", "B-1", "150", "Balon de reglamento", "1", id1 & ".JPG"},
                                {"DESCRIPCION", "REFERENCIA", "COSTE_PUNTOS", "DESCRIPCION_EXTENDIDA", "CATEGORIA", "FILENAME"}.Select(Function(c) CStr(filas.Rows(0)(c))))
                   Assert.Equal(mini1, DirectCast(filas.Rows(0)("IMAGEN"), Byte()))
                   Assert.True(IsDBNull(filas.Rows(1)("IMAGEN")))
                   Assert.Equal("ID", art.DataGrid3.Columns(0).Name)
                   Assert.DoesNotContain("IMAGEN", art.DataGrid3.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name.ToUpper()))
                   ' Both new articles must appear in the grid, which lists ID first and has no
                   ' IMAGEN column.
                   Assert.Equal(2, art.DataGrid3.Rows.Cast(Of DataGridViewRow)().Where(Function(r) {id1, id2}.Contains(CStr(r.Cells(0).Value))).Count())

                   ' PictureBox2 is emptied first, so the width check after the row click shows
                   ' that the image was loaded again for that row and was not left over.
                   art.PictureBox2.Image = Nothing
                   PulsarFila(art.DataGrid3, id1)
                   ' A row click fills the edit-side controls (names ending in n), not the
                   ' new-article ones.
                   Assert.Equal("Balon", art.nestablecimienton.Text)
                   Assert.Equal(200, art.PictureBox2.Image.Width)
                   art.nestablecimienton.Text = "Balon oficial"
                   art.OpenFileDialog1.FileName = Foto("azul", System.Drawing.Color.Blue)
                   Pulsar(art.Button3)
                   Dim mini2 = File.ReadAllBytes(art.nom2.Text)
                   ' guarsec saves the edit side, so id1's IMAGEN must now hold the blue thumbnail
                   ' (mini2).
                   Pulsar(art.guarsec)
                   Assert.Equal("Archivo guardado", Ultimo())
                   ' Modificar otro articulo despues no le sube la foto anterior, ni la escogida sin guardar.
                   art.OpenFileDialog1.FileName = Foto("verde", System.Drawing.Color.Green)
                   Pulsar(art.Button3)
                   ' The green photo is chosen before id2's row is clicked. Because id2's IMAGEN
                   ' must still be NULL at the end, the row click and the save must not use that
                   ' unsaved choice.
                   PulsarFila(art.DataGrid3, id2)
                   art.nestablecimienton.Text = "Gorra roja"
                   Pulsar(art.guarsec)
                   ' Un FILENAME NULL no deja la foto del articulo anterior.
                   Ejecutar(ServidorPropio, "UPDATE " & tabla & " SET FILENAME = NULL WHERE ID = @p0", id1)
                   PulsarFila(art.DataGrid3, id1)
                   Assert.Equal(200, art.PictureBox2.Image.Width)
                   art.Hide()

                   filas = Consultar(ServidorPropio, "SELECT * FROM " & tabla & " WHERE ID IN (@p0, @p1) ORDER BY ID", id1, id2)
                   Assert.Equal("Balon oficial", filas.Rows(0)("DESCRIPCION"))
                   ' DESCRIPCION_EXTENDIDA keeps its first value, because the edit changed only
                   ' the short description.
                   Assert.Equal("Balon de reglamento", filas.Rows(0)("DESCRIPCION_EXTENDIDA"))
                   Assert.Equal(mini2, DirectCast(filas.Rows(0)("IMAGEN"), Byte()))
                   Assert.Equal("Gorra roja", filas.Rows(1)("DESCRIPCION"))
                   Assert.True(IsDBNull(filas.Rows(1)("IMAGEN")))
               End Sub)
    End Sub

    <Fact>
    Public Sub DisenoGuardadoComoNuevoSeCargaConSusPosicionesVisibilidadYFuentes()
        Ui.Run(Sub()
                   Dim d = AbrirDiseno()
                   ' Item 0 of the font combos is a placeholder. Index 1 selected below is
                   ' therefore the first real font, and fuente keeps its name for the checks.
                   Assert.Equal("Escoja Fuente", d.ToolStripComboBox19.Items(0))
                   ' ToolStripMenuItem1 and ToolStripMenuItem2 are the visibility of the surname
                   ' and name labels; they come back in VISI_APELL and VISI_NOM as "True" and
                   ' "False".
                   Marcar(d.ToolStripMenuItem1, True)
                   Marcar(d.ToolStripMenuItem2, False)
                   d.ToolStripComboBox3.SelectedIndex = 1
                   Dim fuente = CStr(d.ToolStripComboBox3.Items(1))
                   d.ToolStripComboBox4.SelectedItem = "14"
                   Arrastrar(d.Apellidos, 40, 30)
                   Dim donde = d.Apellidos.Location
                   ' coord shows the dragged label's location as "(x,y)", for example "(45,35)",
                   ' built from the same X and Y.
                   Assert.Equal("(" & donde.X & "," & donde.Y & ")", d.coord.Text)
                   ' ToolStripButton1 stores the positions. Guardar then writes a new design row
                   ' under a name that is unique per run, so the query by NOMBRE finds only this
                   ' row.
                   d.ToolStripButton1.PerformClick()
                   Assert.Equal("Posiciones Guardadas", Ultimo())
                   Dim nombre = "Diseño " & Guid.NewGuid().ToString("N").Substring(0, 8)
                   d.N_N_DISE.Text = nombre
                   d.GuardarToolStripMenuItem.PerformClick()
                   Assert.Equal("Cambios Guardados", Ultimo())

                   Dim fila = Consultar(ServidorPropio, "SELECT * FROM velnenix_SISFI_NET.D_TAR" & Sufijo() & " WHERE NOMBRE = @p0", nombre).Rows(0)
                   Assert.Equal({CStr(donde.X), CStr(donde.Y), "True", "False", fuente, "14"},
                                {"APELL_X", "APELL_Y", "VISI_APELL", "VISI_NOM", "T_FUEN_APELL", "TAMA_FUEN_APELL"}.Select(Function(c) CStr(fila(c))))
                   ' The design combo holds each design at the index equal to its id, with the
                   ' text "id - name". For id 5, item 5 is "5 - Diseño ab12cd34".
                   Assert.Equal(fila("id") & " - " & nombre, d.disenos.Items(CInt(fila("id"))))

                   ' Every saved value is reversed or reset before loading, so each assert below
                   ' shows that loading restored it.
                   Marcar(d.ToolStripMenuItem1, False)
                   Marcar(d.ToolStripMenuItem2, True)
                   d.Apellidos.Location = New System.Drawing.Point(0, 0)
                   d.disenos.SelectedIndex = CInt(fila("id"))
                   d.CargarToolStripMenuItem.PerformClick()
                   d.Hide()
                   Assert.Equal(donde, d.Apellidos.Location)
                   Assert.True(d.ToolStripMenuItem1.Checked)
                   Assert.False(d.ToolStripMenuItem2.Checked)
                   ' Loading also sets Ajustes.visi_nom, so the settings used for printing follow
                   ' the loaded design.
                   Assert.False(Ajustes.visi_nom)
                   Assert.Equal(fuente, d.Apellidos.Font.Name)
                   Assert.Equal(14.0F, d.Apellidos.Font.Size)
                   Assert.Equal(CStr(fila("id")), d.id_d_t.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TarjetaDePruebaSaleEnPdfConLosCamposVisiblesYElCodigoDeBarras()
        ' The ticks modulo 100000000 give at most eight digits. They make the printed text unique
        ' to this run, so Impresos and pdftotext pick out only this card.
        Dim marca = CStr(Now.Ticks Mod 100000000)
        ' The start time is set two seconds back, so a PDF written just after this point is not
        ' missed by the time filter given to Impresos.
        Dim desde = Now.AddSeconds(-2)
        Dim barras As System.Drawing.Rectangle
        Ui.Run(Sub()
                   Dim d = AbrirDiseno()
                   Marcar(d.ToolStripMenuItem2, True)
                   Marcar(d.ToolStripMenuItem6, False)
                   Marcar(d.CodigoDeBarrasDelNºDeSocioToolStripMenuItem, True)
                   d.Nombre.Text = "Visible" & marca
                   d.email.Text = "Oculto" & marca
                   d.n_socio.Text = "123456"
                   ' The barcode bounds are taken in form coordinates before printing. The scan
                   ' below assumes the card prints each control at the same position in hundredths
                   ' of an inch.
                   barras = d.Codigo_barras_n_socio.Bounds
                   Ajustes.impresora = "PDF"
                   d.ToolStripButton3.PerformClick()
                   d.Hide()
               End Sub)

        Dim pdf As String = Nothing, texto As String = ""
        Ui.Run(Sub() pdf = Impresos(desde, "Visible" & marca).FirstOrDefault())
        ' With "-" as output, pdftotext writes the text to standard output, and Correr returns it.
        ' It runs only when a PDF was found, so a missing file is reported by Assert.NotNull.
        If pdf IsNot Nothing Then texto = Correr("pdftotext", """" & pdf & """ -")
        Assert.NotNull(pdf)
        Assert.DoesNotContain("Oculto" & marca, texto)

        ' La pagina a 300 ppp (tres pixeles por centesima de pulgada, la unidad de PrintPage): la linea
        ' media del codigo de barras cruza sus 28 barras (inicio, 6 caracteres y control de 3 barras,
        ' parada de 4).
        Dim png = Path.Combine(Path.GetTempPath(), marca)
        ' With -singlefile, pdftoppm writes png & ".png" without a page-number suffix, which is
        ' the name that is opened next.
        Correr("pdftoppm", "-r 300 -png -singlefile """ & pdf & """ " & png)
        Using pagina As New System.Drawing.Bitmap(png & ".png")
            ' This samples one pixel row at the barcode's vertical middle, scaled by 3. A barcode
            ' at Left 100 and Width 150 is scanned from x 300 to x 749, and a pixel counts as
            ' black when its brightness is below 0.5.
            Dim negro = Enumerable.Range(barras.Left * 3, barras.Width * 3).Select(Function(x) pagina.GetPixel(x, (barras.Top + barras.Height \ 2) * 3).GetBrightness() < 0.5).ToList()
            ' A bar starts at each black pixel that is the first pixel or whose left neighbour is
            ' not black. The pattern white, black, black, white, black counts 2, so wide bars are
            ' not counted twice.
            Dim barrasVistas = Enumerable.Range(0, negro.Count).Count(Function(i) negro(i) AndAlso (i = 0 OrElse Not negro(i - 1)))
            Assert.Equal(28, barrasVistas)
        End Using
        ' The PDF and the PNG are deleted, so files from this run do not stay behind for later
        ' searches by Impresos.
        File.Delete(pdf)
        File.Delete(png & ".png")
    End Sub

End Class

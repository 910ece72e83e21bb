' A WinForms form for a catalogue of articles priced in points. It checks and creates new
' articles, loads one stored article from MySQL into a second set of edit fields, and saves those
' edits. Saving and grid refreshing go through Form1, while this form reads rows itself over the
' shared Form1.DBCon connection. OpenFileDialog1.FileName marks a pending new picture: Button3
' sets it, guarsec sends it with "Si" and clears it, and each row load clears it. Label12 holds
' the picture file name of the shown row, or of the file just chosen.
Imports MySql.Data.MySqlClient.MySqlException
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing.Image
Imports System.Math
Public Class art_catalogo

    ''' <summary>
    ''' Hide keeps this form instance and whatever its fields still hold, so the next Show finds the
    ''' same state.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Index 0 of nempresa counts as no category chosen. The three checks run in order, and
        ' only the first failing one shows a message.
        If nempresa.SelectedIndex = 0 Then
            MsgBox("Seleccione Categoria, por favor")
        Else
            If nestablecimiento.Text = "" Then
                MsgBox("Introduzca Descripcion del Articulo, por favor")
            Else
                If eur_punt.Text = "" Then
                    MsgBox("Introduzca Puntos Canjeo, por favor")
                Else
                    ' The chosen picture path goes with the new article. The fields below are
                    ' cleared only after nuevoART returns.
                    Form1.nuevoART(codseccion.Text, OpenFileDialog1.FileName)
                    'GUARDO EL ARTICULO'
                    PictureBox1.Image = Nothing
                    ' Clearing FileName and resetting Label12 and nom2 leaves no picture pending
                    ' from this article for guarsec or the next article.
                    PictureBox2.Image = Nothing
                    OpenFileDialog1.FileName = ""
                    codseccion.Text = ""
                    nestablecimiento.Text = ""
                    REF_aRT.Text = ""
                    desc_Ext.Text = ""
                    Label12.Text = "---"
                    nom2.Text = "---"
                    eur_punt.Text = ""
                    ' Refreshes the grid first, then calls ultidART_CATALOGO, the same order after
                    ' each article is created.
                    Form1.showgridart()
                    Form1.ultidART_CATALOGO()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A different category choice reloads the article grid through Form1.
    ''' </summary>
    Private Sub nempresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nempresa.SelectedIndexChanged
        Form1.showgridart()
    End Sub
    ''' <summary>
    ''' Loads the clicked row's article into the edit fields. The other three grid handlers below
    ''' repeat these steps unchanged, so a change here must be made in all four.
    ''' </summary>
    Private Sub DataGrid3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellClick
        ' A negative RowIndex means the header row was clicked, which holds no article.
        If e.RowIndex < 0 Then
            Return
        End If
        ' The first cell is taken as the article ID for the query's @id parameter.
        Dim item = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        ' Dropping any picture picked for a previous row means guarsec takes its "No" branch until
        ' a new picture is chosen.
        OpenFileDialog1.FileName = ""
        nom2.Text = "---"
        Dim dr As IDataReader
        Dim cmd As MySqlCommand
        Dim bOK As Boolean = True
        ' Closing first ensures Open below does not hit a connection left open, since opening an
        ' open connection throws.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        cmd = New MySqlCommand
        cmd.Connection = Form1.DBCon
        ' The table name is ARTICULOS plus the server box text. Doubling backticks keeps that text
        ' inside the quoted identifier, so "a`b" gives `ARTICULOSa``b`.
        cmd.CommandText = ("SELECT * FROM `ARTICULOS" + Replace(Form1.server.Text, "`", "``") + "` WHERE `ID`=@id;")
        cmd.Parameters.AddWithValue("@id", item)
        cmd.CommandType = CommandType.Text
        Try
            dr = cmd.ExecuteReader
            ' If several rows share the ID, each overwrites the fields and the last one stays
            ' shown.
            Do While dr.Read()
                Try
                    codseccionn.Text = dr("ID")
                    nestablecimienton.Text = dr("DESCRIPCION")
                    REF_aRTN.Text = dr("REFERENCIA")
                    euro_punton.Text = dr("COSTE_PUNTOS")
                    desc_Extn.Text = dr("DESCRIPCION_EXTENDIDA")
                    ' Val turns CATEGORIA into a number used directly as the list index, so
                    ' category 3 selects the fourth entry.
                    nempresan.SelectedIndex = Val(dr("CATEGORIA"))

                    ' Saving edits is allowed only once a row has filled these fields.
                    guarsec.Enabled = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                ' A NULL FILENAME reads as "".
                Label12.Text = dr("FILENAME").ToString

                Try
                    ' DirectCast throws when imagen is NULL, and the catch then empties the
                    ' picture instead of showing the previous article's.
                    Dim arrImage() As Byte = DirectCast(dr("imagen"), Byte())
                    Form1.Bytes_imagen(arrImage, Label12.Text, PictureBox2)
                Catch
                    PictureBox2.Image = Nothing
                End Try
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Each load opens and closes the shared connection itself, so no reader stays attached to
        ' it.
        Form1.DBCon.Close()
    End Sub
    Private Sub DataGrid3_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim item = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        OpenFileDialog1.FileName = ""
        nom2.Text = "---"
        Dim dr As IDataReader
        Dim cmd As MySqlCommand
        Dim bOK As Boolean = True
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        cmd = New MySqlCommand
        cmd.Connection = Form1.DBCon
        cmd.CommandText = ("SELECT * FROM `ARTICULOS" + Replace(Form1.server.Text, "`", "``") + "` WHERE `ID`=@id;")
        cmd.Parameters.AddWithValue("@id", item)
        cmd.CommandType = CommandType.Text
        Try
            dr = cmd.ExecuteReader
            Do While dr.Read()
                Try
                    codseccionn.Text = dr("ID")
                    nestablecimienton.Text = dr("DESCRIPCION")
                    REF_aRTN.Text = dr("REFERENCIA")
                    euro_punton.Text = dr("COSTE_PUNTOS")
                    desc_Extn.Text = dr("DESCRIPCION_EXTENDIDA")
                    nempresan.SelectedIndex = Val(dr("CATEGORIA"))

                    guarsec.Enabled = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                ' Kept as the stored picture name, which guarsec sends back when no new picture
                ' was chosen.
                Label12.Text = dr("FILENAME").ToString

                Try
                    ' A NULL picture fails this cast, and the catch then shows no image.
                    Dim arrImage() As Byte = DirectCast(dr("imagen"), Byte())
                    Form1.Bytes_imagen(arrImage, Label12.Text, PictureBox2)
                Catch
                    PictureBox2.Image = Nothing
                End Try
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.DBCon.Close()
    End Sub

    Private Sub DataGrid3_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim item = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        OpenFileDialog1.FileName = ""
        nom2.Text = "---"
        Dim dr As IDataReader
        Dim cmd As MySqlCommand
        Dim bOK As Boolean = True
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        cmd = New MySqlCommand
        cmd.Connection = Form1.DBCon
        cmd.CommandText = ("SELECT * FROM `ARTICULOS" + Replace(Form1.server.Text, "`", "``") + "` WHERE `ID`=@id;")
        cmd.Parameters.AddWithValue("@id", item)
        cmd.CommandType = CommandType.Text
        Try
            dr = cmd.ExecuteReader
            Do While dr.Read()
                Try
                    codseccionn.Text = dr("ID")
                    nestablecimienton.Text = dr("DESCRIPCION")
                    REF_aRTN.Text = dr("REFERENCIA")
                    euro_punton.Text = dr("COSTE_PUNTOS")
                    desc_Extn.Text = dr("DESCRIPCION_EXTENDIDA")
                    nempresan.SelectedIndex = Val(dr("CATEGORIA"))

                    guarsec.Enabled = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                Label12.Text = dr("FILENAME").ToString

                Try
                    Dim arrImage() As Byte = DirectCast(dr("imagen"), Byte())
                    ' Form1.Bytes_imagen receives the bytes, the stored file name and the target
                    ' PictureBox.
                    Form1.Bytes_imagen(arrImage, Label12.Text, PictureBox2)
                Catch
                    PictureBox2.Image = Nothing
                End Try
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.DBCon.Close()
    End Sub

    Private Sub DataGrid3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim item = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        OpenFileDialog1.FileName = ""
        nom2.Text = "---"
        Dim dr As IDataReader
        Dim cmd As MySqlCommand
        Dim bOK As Boolean = True
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        cmd = New MySqlCommand
        cmd.Connection = Form1.DBCon
        cmd.CommandText = ("SELECT * FROM `ARTICULOS" + Replace(Form1.server.Text, "`", "``") + "` WHERE `ID`=@id;")
        cmd.Parameters.AddWithValue("@id", item)
        cmd.CommandType = CommandType.Text
        Try
            dr = cmd.ExecuteReader
            Do While dr.Read()
                Try
                    codseccionn.Text = dr("ID")
                    nestablecimienton.Text = dr("DESCRIPCION")
                    REF_aRTN.Text = dr("REFERENCIA")
                    euro_punton.Text = dr("COSTE_PUNTOS")
                    desc_Extn.Text = dr("DESCRIPCION_EXTENDIDA")
                    nempresan.SelectedIndex = Val(dr("CATEGORIA"))

                    guarsec.Enabled = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                ' Same FILENAME handling as in the other load handlers.
                Label12.Text = dr("FILENAME").ToString

                Try
                    Dim arrImage() As Byte = DirectCast(dr("imagen"), Byte())
                    Form1.Bytes_imagen(arrImage, Label12.Text, PictureBox2)
                Catch
                    PictureBox2.Image = Nothing
                End Try
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.DBCon.Close()
    End Sub

    Private Sub guarsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guarsec.Click
        ' Name is checked first, then points, and a message appears for the first empty one only.
        If nestablecimienton.Text = "" Then
            MsgBox("Introduzca Nombre del Articulo, por favor")
        Else
            If euro_punton.Text = "" Then
                MsgBox("Introduzca Coste de Puntos Puntos, por favor")
            Else
                ' The designer sets FileName to "OpenFileDialog1"; loading a row, Button1_Click and
                ' a picture upload below clear it, so a picture is only sent for the shown row.
                If OpenFileDialog1.FileName = "" Then
                    ' With no new picture, the row's stored file name goes back with "No".
                    Form1.guardarARTICULOS(codseccionn.Text, Label12.Text, "No")
                Else
                    ' "Si" sends the newly chosen file.
                    Form1.guardarARTICULOS(codseccionn.Text, OpenFileDialog1.FileName, "Si")
                    ' Cleared so that a second save of the same row does not send the picture
                    ' again.
                    OpenFileDialog1.FileName = ""
                    nom2.Text = "---"
                End If
                Form1.showgridart()
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Four description|pattern pairs, with JPG listed first.
        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
        ' The dialog result is not checked. After a cancel, FileName keeps its earlier value and
        ' the steps below work on that.
        OpenFileDialog1.ShowDialog()
        Try
            PictureBox2.Load(OpenFileDialog1.FileName)
            ' The preview box is fixed at 200 by 200 pixels whatever the picture size.
            PictureBox2.Width = 200
            PictureBox2.Height = 200
            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)

            Label12.Text = OpenFileDialog1.FileName
            'construimos el fichero foto
            Dim s As Integer
            s = Len(Label12.Text)
            ' Inserts "mini" before the last four characters, assumed to be a dot and a
            ' three-letter extension. "C:\f\a.jpg" (length 10) gives "C:\f\a" + "mini" + ".jpg" =
            ' "C:\f\amini.jpg".
            nom2.Text = Mid(Label12.Text, 1, s - 4) + "mini" + Mid(Label12.Text, s - 3, s)
            ' The reduced copy is written next to the original under that new name.
            imagenred.Image.Save(nom2.Text)

            ' The preview then shows the reduced copy read back from disk.
            PictureBox2.Load(nom2.Text)
        Catch ex As Exception
            ' A failure in any of the load, resize or save steps shows this one message.
            MsgBox("No se cargo la imagen")
        End Try
        ' Runs even after a failure, so Label12 always ends up holding the dialog's file name.
        Label12.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Changing the edit-side category triggers no action here.
    ''' </summary>
    Private Sub nempresan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nempresan.SelectedIndexChanged
    End Sub
End Class

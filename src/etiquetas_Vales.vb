''' <summary>
''' Prints voucher labels from a print queue. Button1 adds a company, establishment and points row
''' to the queue through Form1. Button2 loads the queue joined with the names and prints it with
''' PrintDocument1. Then it empties the queue. PrintPage walks the rows with the etiqueta index and
''' saves each one as a VALES row through guardar_vale before drawing it. The track bars set margins
''' and spacing in millimetres, which are stored in My.Settings.
''' </summary>
Public Class etiquetas_Vales

    ''' <summary>
    ''' Queue rows loaded by Button2, holding the ids, points and joined names. PrintPage reads
    ''' them, so they must be filled before Print.
    ''' </summary>
    Dim etiquetas As DataTable
    ''' <summary>
    ''' Index of the next row to draw. It lives across PrintPage calls, so a new page resumes where
    ''' the last one stopped.
    ''' </summary>
    Dim etiqueta As Integer

    Private Sub nempresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nempresa.SelectedIndexChanged
        ' The list is rebuilt on every company change, with the prompt kept at index 0, so index 0
        ' means no establishment chosen.
        nestablecimiento.Items.Clear()
        nestablecimiento.Items.Add("Escoja Establecimiento")
        nestablecimiento.SelectedIndex = 0
        If nempresa.SelectedIndex < 1 Then Exit Sub

        If Form1.DBCon IsNot Nothing Then Form1.DBCon.Close()
        Form1.DBCon.Open()
        Dim cmd As New MySqlCommand("SELECT * FROM ESTABLECIMIENTOS" & Form1.server.Text & " WHERE N_EMPRESA = @empresa", Form1.DBCon)
        ' The combo index is the company id, the same value N_EMPRESA stores: index 2 lists the
        ' establishments of company 2.
        cmd.Parameters.AddWithValue("@empresa", nempresa.SelectedIndex)
        Dim reader As IDataReader = cmd.ExecuteReader
        While reader.Read
            ' Items read "id - NOMBRE", e.g. "7 - Centro". Button1 splits the id back out of this
            ' text.
            nestablecimiento.Items.Add(reader("id") & " - " & reader("NOMBRE"))
        End While
        Form1.DBCon.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If nempresa.SelectedIndex < 1 Or nestablecimiento.SelectedIndex < 1 Or Val(n_puntos.Text) <= 0 Then
            MsgBox("Escoja empresa, establecimiento y puntos.")
            Exit Sub
        End If
        ' Splitting on " - " and keeping the first part gives the establishment id: "7 - Centro"
        ' gives "7".
        Form1.añadir_a_lista_impresion(nempresa.SelectedIndex, Split(nestablecimiento.Text, " - ")(0), n_puntos.Text)
        Form1.showgrid_cola_impre()
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' Each move is saved at once, but PrintPage reads the track bar values directly.
        My.Settings.m_sup = TrackBar1.Value
        M_sup.Text = TrackBar1.Value
        My.Settings.Save()
    End Sub

    Private Sub TrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        My.Settings.m_izq = TrackBar2.Value
        m_izq.Text = TrackBar2.Value
        My.Settings.Save()
    End Sub

    Private Sub TrackBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        My.Settings.seo_entr_eti = TrackBar3.Value
        seo_entr_eti.Text = TrackBar3.Value
        My.Settings.Save()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            My.Settings.impresora_facturas = PrintDialog1.PrinterSettings.PrinterName
            My.Settings.Save()
            n_impre.Text = My.Settings.impresora_facturas
            Dim encript As New encriptador
            ' The printer name is also kept encrypted in imp_f.dp, as a single Base64 line.
            System.IO.File.WriteAllText("c:\infoSISFI_NET\configuracion\imp_f.dp", encript.EncriptarCadena(My.Settings.impresora_facturas))
        End If
    End Sub

    ''' <summary>
    ''' Imprime una etiqueta por vale de la cola en impresora_facturas, guarda cada vale impreso en
    ''' VALES y vacia la cola.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s As String = Form1.server.Text
        If Form1.DBCon IsNot Nothing Then Form1.DBCon.Close()
        Form1.DBCon.Open()
        Dim da As New MySqlDataAdapter("SELECT c.id_empresa, c.id_establecimiento, c.n_puntos, e.NOMBRE AS empresa, l.NOMBRE AS establecimiento FROM cola_impresion" & s & " c LEFT JOIN EMPRESAS" & s & " e ON e.id = c.id_empresa LEFT JOIN ESTABLECIMIENTOS" & s & " l ON l.id = c.id_establecimiento ORDER BY c.id", Form1.DBCon)
        etiquetas = New DataTable
        da.Fill(etiquetas)
        Form1.DBCon.Close()
        If etiquetas.Rows.Count = 0 Then Exit Sub

        ' Restart at the first queued row for this print job.
        etiqueta = 0
        ' With no saved printer, the document keeps its default printer.
        If My.Settings.impresora_facturas <> "" Then PrintDocument1.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        ' Print raises PrintPage once per page. The connection was closed above because
        ' guardar_vale opens and closes it for each label.
        PrintDocument1.Print()

        Form1.DBCon.Open()
        ' Empties the whole queue after printing returns, then refreshes the queue grid.
        Dim cmd As New MySqlCommand("DELETE FROM cola_impresion" & s, Form1.DBCon)
        cmd.ExecuteNonQuery()
        Form1.DBCon.Close()
        Form1.showgrid_cola_impre()
    End Sub

    ''' <summary>
    ''' Etiquetas una debajo de otra, en puntos (1/72"), la unidad en que Mono situa el texto al
    ''' imprimir: m_sup (borde superior), m_izq (izquierdo) y seo_entr_eti (de una a la siguiente) son
    ''' milimetros; las que no caben van a otra pagina.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Points per millimetre, about 2.835: a value of 10 places the text 28.35 pt in.
        Dim mm As Single = 72 / 25.4
        Dim fuente As New Font("Arial", 10)
        Dim y As Single = TrackBar1.Value * mm
        Do While etiqueta < etiquetas.Rows.Count
            Dim fila As DataRow = etiquetas.Rows(etiqueta)
            ' The voucher is saved before it is drawn, so the label shows its stored number.
            Dim numero As String = guardar_vale(fila)
            e.Graphics.DrawString("VALE Nº " & numero & vbNewLine & fila("empresa") & " - " & fila("establecimiento") & vbNewLine & fila("n_puntos") & " Puntos" & vbNewLine & Today.ToShortDateString, fuente, Brushes.Black, TrackBar2.Value * mm, y)
            etiqueta += 1
            y += TrackBar3.Value * mm
            ' PageBounds is in hundredths of an inch, so multiplying by 0.72 gives points: an A4
            ' height of 1169 gives about 841.7. A new page starts only when rows remain and the
            ' next label would cross the bottom. On the next call, y starts again at the top
            ' margin.
            If etiqueta < etiquetas.Rows.Count And y + TrackBar3.Value * mm > e.PageBounds.Height * 0.72 Then
                e.HasMorePages = True
                Exit Sub
            End If
        Loop
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Close y no Hide: tras ShowDialog, Hide deja deshabilitada en Mono la ventana principal.
        Me.Close()
    End Sub

    Private Function guardar_vale(ByVal fila As DataRow) As String
        Dim s As String = Form1.server.Text
        Dim id As Integer = Form1.siguiente_id("VALES")
        ' Eight-digit voucher number from the new id: 42 becomes "00000042".
        Dim numero As String = id.ToString("00000000")
        Form1.DBCon.Open()
        Dim cmd As New MySqlCommand("INSERT INTO VALES" & s & " (id, NUMERO_VALE, ID_EMPRESA, ID_LOCAL, IMPORTE_PUNTOS, FECHA_CREACION) VALUES (@id, @numero, @empresa, @local, @puntos, @fecha)", Form1.DBCon)
        cmd.Parameters.AddWithValue("@id", id)
        cmd.Parameters.AddWithValue("@numero", numero)
        cmd.Parameters.AddWithValue("@empresa", fila("id_empresa"))
        cmd.Parameters.AddWithValue("@local", fila("id_establecimiento"))
        cmd.Parameters.AddWithValue("@puntos", fila("n_puntos"))
        cmd.Parameters.AddWithValue("@fecha", Today)
        cmd.ExecuteNonQuery()
        Form1.DBCon.Close()
        Return numero
    End Function

End Class

Imports System.Text.Encoding
Imports System.Data.Odbc
Imports System.Data.OleDb
Public Class list_vales
    Public Function ToOADate() As Double
    End Function


    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Clicking the box is the only way to set this date, because its KeyPress handler below
    ''' discards every typed key.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        MC1.Visible = True

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Replacing the key with ChrW(0) cancels it, so the text can change only through
        ' MC1_DateChanged.
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub fechalistados1_SystemColorsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistados1.SystemColorsChanged

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub


    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' e.Start is the first day of the picked range, written as four-digit year, then two-digit
        ' month and day joined by dashes.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        ' The calendar is shown only while in use and is hidden as soon as focus moves elsewhere.
        MC1.Visible = False
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        ' Same year-month-day text format as the first date box, so both dates read alike.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Passes the client, name, company and establishment filter text to Form1, which fills the
        ' grid.
        Call Form1.showgrid_vales(id_usu.Text, n_usu.Text, id_empre.Text, id_esta.Text)
        ' Export becomes available once a listing has been requested.
        Button2.Enabled = True
    End Sub

    Private Sub USUARIOSlistados_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub USUARIOSlistados_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call Form1.Exportar(DataGrid4)
    End Sub

    Private Sub lP_ActualizaGrid()
    End Sub

    Private Sub list_vales_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub

    Private Sub id_empre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id_empre.TextChanged

    End Sub

    Private Sub id_esta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id_esta.TextChanged

    End Sub

    Private Sub id_esta_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles id_esta.Validated
        ' An empty id means no establishment filter; Exit Sub skips the lookup, so Form1 is never
        ' called with an empty id.
        If id_esta.Text = "" Then

            establecimiento.Text = "Todos"
            Exit Sub
        End If
        ' Form1 gets this form and the label to fill with the establishment found for the id.
        Call Form1.buscar_por_id_establecimiento(id_esta.Text, Me, establecimiento)

    End Sub

    Private Sub id_empre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles id_empre.Validated
        ' With no company id the label reads "Todas" and no lookup runs.
        If id_empre.Text = "" Then

            empresa.Text = "Todas"
            Exit Sub
        End If
        Call Form1.buscar_por_id_empresa(id_empre.Text, Me, empresa)

    End Sub

    Private Sub id_usu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id_usu.TextChanged

    End Sub

    Private Sub id_usu_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles id_usu.Validated
        If id_usu.Text = "" Then

            Cliente.Text = "Todos"
            Exit Sub
        End If
        Call Form1.buscar_por_id_cliente(id_usu.Text, Me, Cliente)


    End Sub
End Class

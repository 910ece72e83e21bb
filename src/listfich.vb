''' <summary>
''' Collects filters for a listing: two date boxes filled only from the MC1 and MC2 pickers, plus
''' user, company and establishment ids. The three id texts go to Form1.showgrid4, and
''' Form1.Exportar later exports DataGrid4. Each date box reveals its picker on click, takes the
''' picked start date as yyyy-MM-dd text, and hides the picker again when the picker loses focus.
''' Keystrokes in the date boxes and in USUARIOSlistados are nulled, so typing adds nothing to them.
''' Leaving the company or establishment box shows a catch-all word when the box is empty and
''' otherwise asks Form1 to resolve the id into a label.
''' </summary>
Public Class listfich
    Inherits System.Windows.Forms.Form

    Public Function ToOADate() As Double

    End Function


    Private Sub Label3_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles Label3.Click
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                               Handles fechalistados1.Click
        ' Clicking the date box is the only way the shown code reveals MC1; MC1_LostFocus hides it
        ' again.
        MC1.Visible = True
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                  Handles fechalistados1.KeyPress
        ' Setting the character to Chr(0) discards the keystroke, so the date text comes from MC1
        ' and keeps its yyyy-MM-dd form.
        e.KeyChar = Chr(0)

    End Sub

    Private Sub fechalistados1_SystemColorsChanged(ByVal sender As Object, _
                                                   ByVal e As System.EventArgs) _
                                                   Handles fechalistados1.SystemColorsChanged
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles fechalistados1.TextChanged

    End Sub


    Private Sub MC1_DateChanged(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.DateRangeEventArgs) _
                                Handles MC1.DateChanged
        ' e.Start is the first day of the picked range. The custom format pads month and day to
        ' two digits after a four-digit year, so these strings sort in the same order as the dates
        ' they hold.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.DateRangeEventArgs) _
                                Handles MC2.DateChanged
        ' Same format as the first date box, so both boxes hold comparable text.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub fechalistados2_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                        Handles fechalistados2.KeyPress
        ' Nulls typed characters so the second date box can only be filled from MC2.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles fechalistados2.TextChanged

    End Sub


    Private Sub MC2_LostFocus(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles MC2.LostFocus
        MC2.Visible = False
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button1.Click

        ' Only the three id texts are passed here; an empty id box passes an empty string.
        Form1.showgrid4(Id_usu.Text, id_empre.Text, id_esta.Text)
        ' Export is enabled after a listing has been requested, so Button2 works on the grid this
        ' call fills.
        Button2.Enabled = True
    End Sub

    Private Sub USUARIOSlistados_KeyPress(ByVal sender As System.Object, _
                                          ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                          Handles USUARIOSlistados.KeyPress
        ' Typed characters are dropped, so keyboard input adds no text to USUARIOSlistados.
        e.KeyChar = Chr(0)

    End Sub

    Private Sub USUARIOSlistados_SelectedIndexChanged(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) _
                                                      Handles USUARIOSlistados.SelectedIndexChanged


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button2.Click
        Form1.Exportar(DataGrid4)
    End Sub

    Private Sub lP_ActualizaGrid()


    End Sub

    Private Sub listfich_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles MyBase.Load

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub tipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Id_usu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Id_usu.TextChanged

    End Sub

    Private Sub id_empre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id_empre.TextChanged

    End Sub
 
    Private Sub id_empre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles id_empre.Validated
        ' Validated fires after focus leaves the box and validation succeeds, so the label is
        ' refreshed each time the user moves on from the id.
        If id_empre.Text = "" Then
            empresa.Text = "Todas"
        Else
            ' The id text, this form and the empresa label are handed over together; what is shown
            ' for the id is left to Form1.
            Form1.buscar_por_id_empresa(id_empre.Text, Me, empresa)
        End If

    End Sub


    Private Sub id_esta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id_esta.TextChanged

    End Sub

    Private Sub id_esta_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles id_esta.Validated
        If id_esta.Text = "" Then
            establecimiento.Text = "Todos"
        Else
            Form1.buscar_por_id_establecimiento(id_esta.Text, Me, establecimiento)
        End If
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hide only makes the form invisible, so the filters already entered are still there when
        ' it is shown again.
        Me.Hide()
    End Sub

End Class

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Bajo Mono, un dialogo abierto con ShowDialog que se cierra con Hide deja deshabilitadas
        ''' las demas ventanas (en .NET vuelven a habilitarse). Se habilitan otra vez en cuanto no
        ''' queda ningun dialogo abierto.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.Idle, AddressOf HabilitarVentanas
        End Sub

        Private Sub HabilitarVentanas(ByVal sender As Object, ByVal e As EventArgs)
            Dim ventanas = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If ventanas.Any(Function(f) f.Modal AndAlso f.Visible) Then Return
            For Each f In ventanas
                If Not f.Enabled Then f.Enabled = True
            Next
        End Sub

    End Class

End Namespace

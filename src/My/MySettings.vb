Namespace My

    Partial Public NotInheritable Class MySettings

        ''' <summary>
        ''' Mono guarda vacios los ajustes que en la sesion no se leyeron ni cambiaron, y asi los
        ''' valores por defecto ("1", "5", "45"...) se pierden al arrancar otra vez. Antes de
        ''' guardar se asigna cada ajuste a si mismo, para que se guarde con su valor.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each ajuste As System.Configuration.SettingsProperty In Me.Properties
                Me(ajuste.Name) = Me(ajuste.Name)
            Next
        End Sub

    End Class

End Namespace

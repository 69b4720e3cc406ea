Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that was never assigned as an empty value, which would lift q8's cap of
        ' attempts after the first close: each loaded setting is assigned its own value before saving.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each valor As System.Configuration.SettingsPropertyValue In PropertyValues
                Me(valor.Name) = Me(valor.Name)
            Next
        End Sub
    End Class
End Namespace

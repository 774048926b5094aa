Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a string setting that still holds its default as an empty value (the next start then
        ' reads "" for IP_FIELD, SAT32_nserie ...): each value is set to itself before the save, so the
        ' file keeps it.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace

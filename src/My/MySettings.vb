Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono writes a setting that was never assigned as an empty value, so an untouched default
        ' (SEND_UID "1", VAL_MAX_COUNT 10) would come back blank at the next start. Assigning each
        ' value to itself before the save makes Mono write it out.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace

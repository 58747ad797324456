Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes an empty value for every setting that still holds its
        ''' default, and reads it back as "" or 0 at the next start (UrlHTML then is empty).
        ''' Assigning each value to itself before saving makes the provider write it.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Prop As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(Prop.Name) = Me(Prop.Name)
            Next
        End Sub

    End Class

End Namespace

Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes a user setting that still holds its default as an empty
        ''' value, which the next start reads back as "" (the NGC filter's directions then meant Smaller
        ''' and Brighter). Before each save every setting is given its value again, which Mono then
        ''' writes out, the default included.
        ''' </summary>
        Private Sub WriteDefaultsOut(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace

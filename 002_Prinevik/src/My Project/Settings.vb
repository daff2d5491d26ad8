Namespace My

    ''' <summary>
    ''' Two corrections for Mono's settings provider, which otherwise empties the user settings at the
    ''' first start: its Upgrade sets every setting to a previous version's value even when there is
    ''' none, and its Save writes an empty value for every setting still at its default.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Takes the values a previous version of the program saved, where the platform keeps them
        ''' (Mono keeps none: GetPreviousVersion is not implemented there).
        ''' </summary>
        Public Shadows Sub Upgrade()
            Try
                For Each setting As Global.System.Configuration.SettingsProperty In Properties
                    Dim previous As Object = GetPreviousVersion(setting.Name)
                    If previous IsNot Nothing Then Me(setting.Name) = previous
                Next
            Catch ex As NotImplementedException
            End Try
        End Sub

        ''' <summary>
        ''' Saves the settings, those still at their default (read or not) with their default value.
        ''' </summary>
        Public Overrides Sub Save()
            For Each setting As Global.System.Configuration.SettingsProperty In Properties
                Dim current As Object = Me(setting.Name)
                Dim value As Global.System.Configuration.SettingsPropertyValue = PropertyValues(setting.Name)
                If value.UsingDefaultValue Then value.SerializedValue = setting.DefaultValue
            Next
            MyBase.Save()
        End Sub

    End Class

End Namespace

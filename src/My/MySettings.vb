Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a setting that still holds its default as an empty value, so each one is set before saving.
        ''' </summary>
        Public Overrides Sub Save()
            For Each setting As Global.System.Configuration.SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub
    End Class

End Namespace

Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a setting that still holds its default as an empty value, which reads back
        ''' as no value at all (a blank color, for one); setting each to its own value keeps it.
        ''' </summary>
        Public Overrides Sub Save()
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub

    End Class

End Namespace

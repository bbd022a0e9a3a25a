Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Under Mono, Save writes an empty value for every setting that still has its default, and
        ''' an empty value reads back as 0 or "". Each setting is given its own value first, so that
        ''' every one is written.
        ''' </summary>
        Public Overrides Sub Save()
            For Each setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub

    End Class

End Namespace

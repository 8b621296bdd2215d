Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Under Mono, Save writes each setting not assigned in this run as an empty value, which the next run reads in
        ' place of its default (a blank connection string). Assigning every setting its own value first saves them all.
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace

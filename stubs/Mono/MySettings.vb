' Stand-in for Microsoft's settings provider behaviour, compiled only off Windows: Mono's
' provider writes every setting still at its default as an empty value, so sURL and
' serverSelect read back empty after a save. Setting each value to itself marks it as set.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Public Overrides Sub Save()
            For Each p As Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace

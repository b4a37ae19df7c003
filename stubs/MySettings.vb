' Mends ApplicationSettingsBase.Save under Mono, which writes every setting that was neither read
' from user.config nor changed as an empty value: each value is assigned again before the save.
Imports System.Configuration

Namespace My
    Partial Friend NotInheritable Class MySettings
        Public Overrides Sub Save()
            For Each value As SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace

Namespace My

    ' Mono's own settings provider drops the Homepage setting when it saves and saves a setting that still holds its
    ' default as empty, so My.Settings keep their values in a file of their own in the user's application data.
    <Global.System.Configuration.SettingsProvider(GetType(SettingsFile))>
    Partial Friend NotInheritable Class MySettings
    End Class

    Friend Class SettingsFile
        Inherits Global.System.Configuration.SettingsProvider

        Private Shared ReadOnly File As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "PelvaTro", "settings.xml")

        ' The account's password and recovery answer are stored encrypted for the user (ProtectedData), not as plain text.
        Private Shared ReadOnly Secrets As String() = {"Pass", "Answer"}

        Public Overrides Property ApplicationName As String = "PelvaTro"

        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            MyBase.Initialize("SettingsFile", config)
        End Sub

        Public Overrides Function GetPropertyValues(context As Configuration.SettingsContext, properties As Configuration.SettingsPropertyCollection) As Configuration.SettingsPropertyValueCollection
            Dim stored As Xml.Linq.XElement = If(IO.File.Exists(File), Xml.Linq.XElement.Load(File), New Xml.Linq.XElement("settings"))
            Dim values As New Configuration.SettingsPropertyValueCollection()
            For Each setting As Configuration.SettingsProperty In properties
                Dim value As New Configuration.SettingsPropertyValue(setting)
                If stored.Element(setting.Name) IsNot Nothing Then value.SerializedValue = stored.Element(setting.Name).Value
                If stored.Element(setting.Name) IsNot Nothing And Secrets.Contains(setting.Name) Then
                    Try
                        value.SerializedValue = Text.Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(value.SerializedValue), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
                    Catch ex As FormatException
                        ' A file saved before the secrets were encrypted holds them as plain text; they are encrypted at the next save.
                    Catch ex As Security.Cryptography.CryptographicException
                    End Try
                End If
                values.Add(value)
            Next
            Return values
        End Function

        Public Overrides Sub SetPropertyValues(context As Configuration.SettingsContext, values As Configuration.SettingsPropertyValueCollection)
            Dim stored As New Xml.Linq.XElement("settings")
            For Each value As Configuration.SettingsPropertyValue In values
                If Secrets.Contains(value.Name) Then
                    stored.Add(New Xml.Linq.XElement(value.Name, Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(Text.Encoding.UTF8.GetBytes(value.PropertyValue), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))))
                Else
                    stored.Add(New Xml.Linq.XElement(value.Name, value.PropertyValue))
                End If
            Next
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(File))
            stored.Save(File)
        End Sub
    End Class
End Namespace

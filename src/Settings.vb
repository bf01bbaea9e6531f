Namespace My

    ' Mono's own settings provider drops the Homepage setting when it saves and saves a setting that still holds its
    ' default as empty, so My.Settings keep their values in a file of their own in the user's application data.
    <Global.System.Configuration.SettingsProvider(GetType(SettingsFile))>
    Partial Friend NotInheritable Class MySettings
    End Class

    Friend Class SettingsFile
        Inherits Global.System.Configuration.SettingsProvider

        Private Shared ReadOnly File As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "PelvaTro", "settings.xml")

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
                values.Add(value)
            Next
            Return values
        End Function

        Public Overrides Sub SetPropertyValues(context As Configuration.SettingsContext, values As Configuration.SettingsPropertyValueCollection)
            Dim stored As New Xml.Linq.XElement("settings")
            For Each value As Configuration.SettingsPropertyValue In values
                stored.Add(New Xml.Linq.XElement(value.Name, value.PropertyValue))
            Next
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(File))
            stored.Save(File)
        End Sub
    End Class
End Namespace

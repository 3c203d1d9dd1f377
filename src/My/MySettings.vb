Imports System.Configuration

Namespace My

    <SettingsProvider(GetType(UserConfigSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
    End Class

    ''' <summary>
    ''' Keeps the user-scoped settings in the file that ConfigurationManager names for this user
    ''' (OpenExeConfiguration(PerUserRoamingAndLocal)), in its userSettings section, where the settings window's
    ''' export and import find it. Mono's own provider writes another file.
    ''' </summary>
    Friend Class UserConfigSettingsProvider
        Inherits SettingsProvider

        Public Overrides Property ApplicationName As String = GetType(MySettings).FullName

        Public Overrides Sub Initialize(name As String, config As Specialized.NameValueCollection)
            MyBase.Initialize(GetType(UserConfigSettingsProvider).Name, config)
        End Sub

        Private Shared Function UserSection(config As Configuration) As ClientSettingsSection
            Dim group As ConfigurationSectionGroup = config.GetSectionGroup("userSettings")
            If group Is Nothing Then
                group = New UserSettingsGroup
                config.SectionGroups.Add("userSettings", group)
            End If
            Dim section As ClientSettingsSection = CType(group.Sections(GetType(MySettings).FullName), ClientSettingsSection)
            If section Is Nothing Then
                section = New ClientSettingsSection
                section.SectionInformation.AllowExeDefinition = ConfigurationAllowExeDefinition.MachineToLocalUser
                group.Sections.Add(GetType(MySettings).FullName, section)
            End If
            Return section
        End Function

        Public Overrides Function GetPropertyValues(context As SettingsContext, collection As SettingsPropertyCollection) As SettingsPropertyValueCollection
            Dim section As ClientSettingsSection = UserSection(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal))
            Dim values As New SettingsPropertyValueCollection
            For Each setting As SettingsProperty In collection
                Dim value As New SettingsPropertyValue(setting)
                Dim element As SettingElement = section.Settings.Get(setting.Name)
                If element IsNot Nothing Then
                    value.SerializedValue = If(element.SerializeAs = SettingsSerializeAs.String, element.Value.ValueXml.InnerText, element.Value.ValueXml.InnerXml)
                End If
                values.Add(value)
            Next
            Return values
        End Function

        ''' <summary>A setting neither saved before nor set since is left out, so it keeps following its default.</summary>
        Public Overrides Sub SetPropertyValues(context As SettingsContext, collection As SettingsPropertyValueCollection)
            Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim section As ClientSettingsSection = UserSection(config)
            For Each value As SettingsPropertyValue In collection
                Dim saved As SettingElement = section.Settings.Get(value.Name)
                If saved IsNot Nothing Then section.Settings.Remove(saved)
                ' Reading the value first marks one that nothing loaded or set as its default.
                If value.PropertyValue Is Nothing OrElse value.UsingDefaultValue Then Continue For
                Dim element As New SettingElement(value.Name, value.Property.SerializeAs)
                Dim document As New Xml.XmlDocument
                element.Value.ValueXml = document.CreateElement("value")
                If value.Property.SerializeAs = SettingsSerializeAs.String Then
                    ' An empty text node would be written as a line break and read back as one.
                    If CStr(value.SerializedValue) <> "" Then element.Value.ValueXml.InnerText = CStr(value.SerializedValue)
                Else
                    document.LoadXml(CStr(value.SerializedValue))
                    element.Value.ValueXml.AppendChild(document.DocumentElement)
                End If
                section.Settings.Add(element)
            Next
            config.Save()
        End Sub
    End Class

End Namespace

Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Writes an application-scoped setting into the program's own .exe.config and reloads the
        ''' settings, so the next read of My.Settings.X sees the new value. Application-scoped
        ''' settings are read-only through their properties and are not written by Save; this is the
        ''' way the program changes them. p_Value is the setting's text form, as in the config file
        ''' ("True"/"False" for flags).
        ''' </summary>
        Public Sub SaveAppSettings(ByVal p_Name As String, ByVal p_Value As String)
            Dim l_SectionName As String = "applicationSettings/" & GetType(MySettings).FullName
            Dim l_Config As Global.System.Configuration.Configuration = Global.System.Configuration.ConfigurationManager.OpenExeConfiguration(Global.System.Configuration.ConfigurationUserLevel.None)
            Dim l_Section As Global.System.Configuration.ClientSettingsSection = CType(l_Config.GetSection(l_SectionName), Global.System.Configuration.ClientSettingsSection)
            Dim l_Element As Global.System.Configuration.SettingElement = l_Section.Settings.Get(p_Name)
            l_Element.Value.ValueXml.InnerText = p_Value
            ' A changed value element alone does not mark the section as modified.
            l_Section.SectionInformation.ForceSave = True
            l_Config.Save(Global.System.Configuration.ConfigurationSaveMode.Modified)

            Global.System.Configuration.ConfigurationManager.RefreshSection(l_SectionName)
            Me.Reload()
        End Sub

    End Class

End Namespace

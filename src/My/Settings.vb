Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Writes an application-scoped setting into the program's own .exe.config and reloads the
        ''' settings, so the next read of My.Settings.X sees the new value. Application-scoped
        ''' settings are read-only through their properties and are not written by Save; this is the
        ''' way the program changes them. p_Value is the setting's text form, as in the config file
        ''' ("True"/"False" for flags). A setting missing from the file is added to it.
        ''' </summary>
        Public Sub SaveAppSettings(ByVal p_Name As String, ByVal p_Value As String)
            Dim l_GroupName As String = "applicationSettings"
            Dim l_SectionName As String = l_GroupName & "/" & GetType(MySettings).FullName
            Dim l_Config As Global.System.Configuration.Configuration = Global.System.Configuration.ConfigurationManager.OpenExeConfiguration(Global.System.Configuration.ConfigurationUserLevel.None)
            Dim l_Section As Global.System.Configuration.ClientSettingsSection = CType(l_Config.GetSection(l_SectionName), Global.System.Configuration.ClientSettingsSection)
            If l_Section Is Nothing Then
                ' A config file without the section (or no config file at all) gets it declared and added.
                Dim l_Group As Global.System.Configuration.ConfigurationSectionGroup = l_Config.GetSectionGroup(l_GroupName)
                If l_Group Is Nothing Then
                    l_Group = New Global.System.Configuration.ApplicationSettingsGroup()
                    l_Config.SectionGroups.Add(l_GroupName, l_Group)
                End If
                l_Section = New Global.System.Configuration.ClientSettingsSection()
                l_Section.SectionInformation.RequirePermission = False
                l_Group.Sections.Add(GetType(MySettings).FullName, l_Section)
            End If

            Dim l_Element As Global.System.Configuration.SettingElement = l_Section.Settings.Get(p_Name)
            If l_Element Is Nothing Then
                l_Element = New Global.System.Configuration.SettingElement(p_Name, Global.System.Configuration.SettingsSerializeAs.String)
                l_Element.Value.ValueXml = New Global.System.Xml.XmlDocument().CreateElement("value")
                l_Section.Settings.Add(l_Element)
            End If
            l_Element.Value.ValueXml.InnerText = p_Value
            ' A changed value element alone does not mark the section as modified.
            l_Section.SectionInformation.ForceSave = True
            l_Config.Save(Global.System.Configuration.ConfigurationSaveMode.Modified)

            Global.System.Configuration.ConfigurationManager.RefreshSection(l_SectionName)
            Me.Reload()
        End Sub

    End Class

End Namespace

Namespace CESTY
<HideModuleName()>
Module CESTY

    ''' <summary>
    ''' Stays empty by default; CommonData adds it as an extra subfolder only when it is not empty.
    ''' </summary>
    Private lcExtraPath As String = ""

    Friend Property ExtraPath As String
        Get
            Return lcExtraPath
        End Get
        Set(ByVal value As String)
            lcExtraPath = value
        End Set
    End Property

    'Pracovní adresář pro dočasné soubory
    Friend ReadOnly Property Temp() As String
        Get
            ' Returns a per-company folder under the system temp path, creating it on first read
            ' if it is missing.
            Return lsCheckPath(IO.Path.GetTempPath() & Application.CompanyName & "\")
        End Get
    End Property

    'Adresář aplikace (EXE)
    Friend ReadOnly Property AppPath() As String
        Get
            Return IO.Path.GetDirectoryName(Application.ExecutablePath)
        End Get
    End Property

    'Adresář pro Common Data sdílené systémem
    Friend ReadOnly Property CommonData() As String
        Get
            ' Removes the "\<ProductVersion>" segment so the data folder stays the same across
            ' versions, then appends "\" & ExtraPath when ExtraPath is set; the folder is created
            ' if missing.
            Return lsCheckPath(Application.CommonAppDataPath.Replace("\" + Application.ProductVersion, "") + IIf(lcExtraPath <> "", "\" + lcExtraPath, ""))
        End Get
    End Property

    'Adresář pro Local (Roaming) User data
    Friend ReadOnly Property LocalData() As String
        Get
            ' Removes the version segment the same way, but does not pass the path through
            ' lsCheckPath, so this folder is not created here.
            Return Application.LocalUserAppDataPath.Replace("\" + Application.ProductVersion, "")
        End Get
    End Property

    ''' <summary>
    ''' Creates the folder, including any missing parents, only when it does not exist, and returns
    ''' the path unchanged so getters can use it inline.
    ''' </summary>
    Private Function lsCheckPath(ByVal pcCesta As String)
        If (IO.Directory.Exists(pcCesta) = False) Then
            IO.Directory.CreateDirectory(pcCesta)
        End If

        Return pcCesta
    End Function

End Module
End Namespace

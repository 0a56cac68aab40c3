Imports System.IO
Imports System.IO.Compression
Imports System.Net

Public Class UpdateTests

    ''' <summary>
    ''' Serves p_Version as INSTALL.XML and a package holding an installer that notes its
    ''' arguments in p_Marker, for the download address the settings name.
    ''' </summary>
    Private Shared Function Serve(ByVal p_Version As String, ByVal p_Marker As String) As HttpListener
        Dim l_Package As String = Env.NewDir()
        ' The script writes every argument it receives into the marker file, so the test can later
        ' see how the till started it.
        File.WriteAllText(l_Package & "PelvoVexInstall.Exe", "#!/bin/sh" & vbLf & "echo ""$@"" > " & p_Marker & vbLf)
        File.WriteAllText(l_Package & "novinky.txt", "nová verze")
        ' GetTempFileName creates an empty file, and CreateFromDirectory throws if the target
        ' already exists, so the name is kept and the file is deleted first.
        Dim l_Zip As String = Path.GetTempFileName
        File.Delete(l_Zip)
        ZipFile.CreateFromDirectory(l_Package, l_Zip)
        Dim l_Port As Integer = Env.FreePort()
        Dim l_Server As New HttpListener
        l_Server.Prefixes.Add("http://127.0.0.1:" & l_Port & "/")
        l_Server.Start()
        Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                   While l_Server.IsListening
                                                       Dim l_Context As HttpListenerContext = l_Server.GetContext
                                                       ' Only a path ending in INSTALL.XML gets the version
                                                       ' XML; any other path gets the whole zip.
                                                       Dim l_Body As Byte() = If(l_Context.Request.Url.AbsolutePath.EndsWith("INSTALL.XML"), Text.Encoding.UTF8.GetBytes("<Instalation Version=""" & p_Version & """ />"), File.ReadAllBytes(l_Zip))
                                                       l_Context.Response.OutputStream.Write(l_Body, 0, l_Body.Length)
                                                       l_Context.Response.Close()
                                                   End While
                                               End Sub)
        ' The address is only host, port and slash, so the download URL setting points every
        ' request at this listener.
        Env.Settings("cDownloadUrl") = "127.0.0.1:" & l_Port & "/"
        Return l_Server
    End Function

    <Fact>
    Public Sub NewerVersionIsUnpackedAndItsInstallerStartsAtClose()
        Dim l_Marker As String = Path.GetTempFileName
        File.Delete(l_Marker)
        Dim l_Messages As New List(Of String)
        Try
            Ui.Run(Sub()
                       Env.SetTill()
                       Using l_Till As frmEET = Till.Open(Env.NewDir()), l_Dialogs As New Dialogs
                           ' Disposing the listener stops it, which ends the serving loop, so each
                           ' check talks only to the server made for it.
                           Using Serve("1.0.0.0", l_Marker)
                               Priv.CallM(l_Till, "CheckForUpdate")
                           End Using
                           Assert.False(File.Exists(Path.Combine(CESTY.AppPath, "INSTALL.XML")))
                           Using Serve("9.0.0.0", l_Marker)
                               Priv.CallM(l_Till, "CheckForUpdate")
                           End Using
                           Assert.True(File.Exists(Path.Combine(CESTY.AppPath, "INSTALL.XML")))
                           Assert.True(File.Exists(Path.Combine(CESTY.AppPath, "install", "novinky.txt")))
                           ' The installer is a shell script and needs the execute bit before the
                           ' till can start it.
                           Env.Shell("chmod", "+x """ & Path.Combine(CESTY.AppPath, "PelvoVexInstall.exe") & """")
                           l_Till.Close()
                           l_Messages.AddRange(l_Dialogs.Messages)
                       End Using
                   End Sub)
            Assert.Contains(l_Messages, Function(m) m.StartsWith("Je k dispozici nová verze programu!"))
            ' The installer runs after the till has closed, so the marker is awaited for up to 50
            ' × 100 ms = 5 s.
            For l_Try As Integer = 1 To 50
                If File.Exists(l_Marker) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Contains(",INSTALL.XML,", File.ReadAllText(l_Marker))
        Finally
            File.Delete(Path.Combine(CESTY.AppPath, "INSTALL.XML"))
            File.Delete(Path.Combine(CESTY.AppPath, "PelvoVexInstall.exe"))
            If Directory.Exists(Path.Combine(CESTY.AppPath, "install")) Then Directory.Delete(Path.Combine(CESTY.AppPath, "install"), True)
        End Try
    End Sub

End Class

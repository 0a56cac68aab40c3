Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Xml

''' <summary>
''' The till run as its users run it (README, .ci/start): mono EvlaRex.exe under MONO_IOMAP=all with
''' PelvoVexDir set, on the test run's display. Each run has its own copy of the built program, its
''' own HOME (Mono's certificate store and the user.config of the settings) and its own data folder.
''' Its windows are watched with xdotool: Mono names the X window of each control by its text.
''' Dispose ends the process.
''' </summary>
Friend Class TillProcess
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly Home As String
    Public ReadOnly Program As String
    Public ReadOnly DataDir As String
    Private g_Process As Process
    Private ReadOnly g_Output As New StringBuilder
    Private g_Before As New HashSet(Of String)

    ''' <summary>
    ''' Left behind by a hand run of an update check or of the till itself; they would change how
    ''' the copy starts.
    ''' </summary>
    Private Shared ReadOnly g_Skip As String() = {"INSTALL.XML", "PelvoVexInstall.exe", "install", "UserButton.XML", "Vendor.txt"}

    Public Sub New()
        Folder = Env.NewDir()
        Home = Path.Combine(Folder, "home")
        Program = Path.Combine(Folder, "program")
        DataDir = Path.Combine(Folder, "data") & "/"
        Directory.CreateDirectory(Home)
        Directory.CreateDirectory(DataDir)
        CopyFolder(Env.Program, Program)
    End Sub

    Private Shared Sub CopyFolder(ByVal p_From As String, ByVal p_To As String)
        Directory.CreateDirectory(p_To)
        For Each l_Entry As String In Directory.GetFileSystemEntries(p_From)
            Dim l_Name As String = Path.GetFileName(l_Entry)
            If g_Skip.Any(Function(s) String.Equals(s, l_Name, StringComparison.OrdinalIgnoreCase)) Then Continue For
            If Directory.Exists(l_Entry) Then
                CopyFolder(l_Entry, Path.Combine(p_To, l_Name))
            Else
                File.Copy(l_Entry, Path.Combine(p_To, l_Name))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The environment of the till and of certmgr: this run's HOME decides where Mono keeps the
    ''' certificates and the settings.
    ''' </summary>
    Private Sub SetEnvironment(ByVal p_Info As ProcessStartInfo)
        p_Info.UseShellExecute = False
        p_Info.EnvironmentVariables("HOME") = Home
        p_Info.EnvironmentVariables.Remove("XDG_CONFIG_HOME")
        p_Info.EnvironmentVariables.Remove("XDG_DATA_HOME")
        p_Info.EnvironmentVariables("PelvoVexDir") = DataDir
        p_Info.EnvironmentVariables("MONO_IOMAP") = "all"
    End Sub

    Private Function Run(ByVal p_File As String, ByVal p_Args As String) As String
        Dim l_Info As New ProcessStartInfo(p_File, p_Args)
        SetEnvironment(l_Info)
        l_Info.RedirectStandardOutput = True
        l_Info.StandardOutputEncoding = Encoding.UTF8
        Using l_Process As Process = Process.Start(l_Info)
            Dim l_Out As String = l_Process.StandardOutput.ReadToEnd
            l_Process.WaitForExit()
            Return l_Out
        End Using
    End Function

    ''' <summary>
    ''' Imports playground certificate p_Number with its private key, as the README's setup does.
    ''' </summary>
    Public Sub ImportCert(ByVal p_Number As Integer)
        Assert.Contains("1 certificate(s) added", Run("certmgr", "-add -c -p eet My """ & Env.CertFile(p_Number) & """"))
    End Sub

    ''' <summary>
    ''' The subjects of the certificates in this HOME's personal store.
    ''' </summary>
    Public Function StoreSubjects() As String()
        Return Run("certmgr", "-list -c My").Split({vbLf}, StringSplitOptions.None).Select(Function(l) l.Trim).Where(Function(l) l.StartsWith("Subject Name:")).ToArray
    End Function

    ''' <summary>
    ''' Where Mono reads and writes the till's user settings for this copy of the program:
    ''' ~/.local/share/&lt;company&gt;/EvlaRex.exe_Url_&lt;SHA-1 of the program's file URL&gt;/user.config.
    ''' (Mono ignores user settings listed in the program's .exe.config.)
    ''' </summary>
    Public ReadOnly Property UserConfig As String
        Get
            Dim l_Company As String = GetType(frmEET).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyCompanyAttribute), False).Cast(Of Reflection.AssemblyCompanyAttribute).Single.Company
            Dim l_Url As String = New Uri(Path.Combine(Program, "EvlaRex.exe")).AbsoluteUri
            Using l_Sha1 As SHA1 = SHA1.Create
                Dim l_Hash As String = String.Concat(l_Sha1.ComputeHash(Encoding.UTF8.GetBytes(l_Url)).Select(Function(b) b.ToString("x2")))
                Return Path.Combine(Home, ".local", "share", l_Company, "EvlaRex.exe_Url_" & l_Hash, "user.config")
            End Using
        End Get
    End Property

    ''' <summary>
    ''' Writes the user settings the till starts with, as a saved user.config holds them.
    ''' </summary>
    Public Sub WriteSettings(ByVal p_Values As Dictionary(Of String, String))
        Dim l_Doc As New XmlDocument
        l_Doc.LoadXml("<configuration><userSettings><EvlaRex.My.MySettings /></userSettings></configuration>")
        Dim l_Section As XmlNode = l_Doc.SelectSingleNode("/configuration/userSettings/EvlaRex.My.MySettings")
        For Each l_Pair In p_Values
            Dim l_Setting As XmlElement = l_Doc.CreateElement("setting")
            l_Setting.SetAttribute("name", l_Pair.Key)
            l_Setting.SetAttribute("serializeAs", "String")
            l_Setting.AppendChild(l_Doc.CreateElement("value")).InnerText = l_Pair.Value
            l_Section.AppendChild(l_Setting)
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(UserConfig))
        l_Doc.Save(UserConfig)
    End Sub

    ''' <summary>
    ''' The user settings as the till saved them; "" for one saved empty.
    ''' </summary>
    Public Function SavedSettings() As Dictionary(Of String, String)
        Dim l_Doc As New XmlDocument
        l_Doc.Load(UserConfig)
        Return l_Doc.SelectNodes("/configuration/userSettings/EvlaRex.My.MySettings/setting").Cast(Of XmlElement).ToDictionary(Function(e) e.GetAttribute("name"), Function(e) e.InnerText.Trim)
    End Function

    ''' <summary>
    ''' Complete settings of a till with playground certificate 1 (IDs, printer, test environment).
    ''' </summary>
    Public Shared Function TillSettings(ByVal p_Big As Boolean) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"ID_Provozovny", "11"}, {"ID_Pokladny", "Pokl1"}, {"ID_Cert", Env.Cert(1).SerialNumber}, {"SelectedPrinter", "PDF"},
            {"PlayGround", "True"}, {"RezimOvereni", "False"}, {"RequestTimeout", "2"}, {"BigInterface", p_Big.ToString}}
    End Function

    ''' <summary>
    ''' Points the copy's service address (EET_EET_Service_EETService in EvlaRex.exe.config) at
    ''' p_Url, as .ci/start does.
    ''' </summary>
    Public Sub ServiceAt(ByVal p_Url As String)
        Dim l_Config As String = Path.Combine(Program, "EvlaRex.exe.config")
        Dim l_Doc As New XmlDocument With {.PreserveWhitespace = True}
        l_Doc.Load(l_Config)
        l_Doc.SelectSingleNode("/configuration/applicationSettings/EvlaRex.My.MySettings/setting[@name='EET_EET_Service_EETService']/value").InnerText = p_Url
        l_Doc.Save(l_Config)
    End Sub

    Public Sub Start(Optional ByVal p_Args As String = "")
        Dim l_Info As New ProcessStartInfo("mono", """" & Path.Combine(Program, "EvlaRex.exe") & """ " & p_Args)
        SetEnvironment(l_Info)
        l_Info.WorkingDirectory = Program
        l_Info.RedirectStandardOutput = True
        l_Info.RedirectStandardError = True
        g_Before = New HashSet(Of String)(VisibleWindows().Keys)
        g_Process = New Process With {.StartInfo = l_Info}
        AddHandler g_Process.OutputDataReceived, AddressOf Output
        AddHandler g_Process.ErrorDataReceived, AddressOf Output
        g_Process.Start()
        g_Process.BeginOutputReadLine()
        g_Process.BeginErrorReadLine()
    End Sub

    Private Sub Output(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        If e.Data Is Nothing Then Return
        SyncLock g_Output
            g_Output.AppendLine(e.Data)
        End SyncLock
    End Sub

    Public ReadOnly Property HasExited As Boolean
        Get
            Return g_Process.HasExited
        End Get
    End Property

    Public ReadOnly Property ExitCode As Integer
        Get
            Return g_Process.ExitCode
        End Get
    End Property

    Public Function WaitExit(ByVal p_Seconds As Integer) As Boolean
        Return g_Process.WaitForExit(p_Seconds * 1000)
    End Function

    ''' <summary>
    ''' The visible windows on the display, id and name (its lines joined), as xdotool gives them.
    ''' </summary>
    Private Shared Function VisibleWindows() As Dictionary(Of String, String)
        Dim l_Info As New ProcessStartInfo("bash", "-c ""for w in $(xdotool search --onlyvisible --name . 2>/dev/null); do printf '%s\t%s\n' $w \""$(xdotool getwindowname $w 2>/dev/null | tr '\n' ' ')\""; done""")
        l_Info.UseShellExecute = False
        l_Info.RedirectStandardOutput = True
        l_Info.StandardOutputEncoding = Encoding.UTF8
        Dim l_Windows As New Dictionary(Of String, String)
        Using l_Process As Process = Process.Start(l_Info)
            For Each l_Line As String In l_Process.StandardOutput.ReadToEnd.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim l_Parts As String() = l_Line.Split({vbTab}, 2, StringSplitOptions.None)
                If l_Parts.Length = 2 Then l_Windows(l_Parts(0)) = l_Parts(1).Trim
            Next
            l_Process.WaitForExit()
        End Using
        Return l_Windows
    End Function

    ''' <summary>
    ''' The names of the visible windows that were not there before the start: the program's own.
    ''' (Windows of tests run in the test process itself may still be on the display.)
    ''' </summary>
    Public Function Windows() As String()
        Return VisibleWindows().Where(Function(w) Not g_Before.Contains(w.Key)).Select(Function(w) w.Value).ToArray
    End Function

    ''' <summary>
    ''' Waits until the visible windows meet p_Test; False when they don't within p_Seconds or the
    ''' program ends first.
    ''' </summary>
    Public Function WaitWindows(ByVal p_Test As Func(Of String(), Boolean), ByVal p_Seconds As Integer) As Boolean
        Dim l_End As Date = Now.AddSeconds(p_Seconds)
        While Now < l_End
            If p_Test(Windows()) Then Return True
            If g_Process.HasExited Then Return p_Test(Windows())
            Thread.Sleep(250)
        End While
        Return False
    End Function

    ''' <summary>
    ''' Presses keys in the focused window, e.g. "Return" or "Tab space", after a moment for a
    ''' window just shown to take the focus.
    ''' </summary>
    Public Shared Sub Keys(ByVal p_Keys As String)
        Thread.Sleep(500)
        Env.Shell("xdotool", "key --delay 150 " & p_Keys)
    End Sub

    ''' <summary>
    ''' What the windows and the process show now, for a failure message.
    ''' </summary>
    Public Function Describe() As String
        Dim l_Text As String = "windows: [" & String.Join("] [", Windows()) & "]; " &
                               If(g_Process.HasExited, "exited with " & g_Process.ExitCode, "running") & "; output:" & vbLf
        SyncLock g_Output
            Return l_Text & g_Output.ToString
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If g_Process IsNot Nothing Then
            Try
                If Not g_Process.HasExited Then
                    g_Process.Kill()
                    g_Process.WaitForExit(10000)
                End If
            Catch ex As InvalidOperationException
            End Try
            g_Process.Dispose()
        End If
        Try
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

''' <summary>
''' Job 1 (start), job 3 (the setup dialog) and job 15 (the licence message with a playground
''' certificate), each with the program started as a process.
''' </summary>
Public Class StartTests

    Private Const MAIN As String = "Komunikace s EET"
    Private Const SMALL As String = "Finanční údaje"
    Private Const LARGE As String = "Účtenka"

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub CompleteSettingsOpenTheMainWindowBehindTheLicenceMessage(ByVal p_Big As Boolean)
        Using l_Till As New TillProcess
            l_Till.ImportCert(1)
            l_Till.WriteSettings(TillProcess.TillSettings(p_Big))
            l_Till.Start()

            ' The licence message (CheckGUID: "Program není aktivován...") comes first, over no
            ' main window: a window with the till's title and a lone OK.
            l_Till.WaitWindows(Function(w) w.Contains("OK") OrElse w.Contains(SMALL) OrElse w.Contains(LARGE) OrElse w.Contains("Obecné"), 60)
            Dim l_Shown As String() = l_Till.Windows()
            Assert.True(l_Shown.Contains(MAIN) AndAlso l_Shown.Contains("OK") AndAlso Not l_Shown.Contains(SMALL) AndAlso Not l_Shown.Contains(LARGE) AndAlso Not l_Shown.Contains("Obecné"),
                        "no licence message: " & l_Till.Describe)

            ' Answered, it leaves the main window in the layout of the settings.
            Dim l_Layout As String = If(p_Big, LARGE, SMALL)
            For l_Try As Integer = 1 To 3
                TillProcess.Keys("Return")
                If l_Till.WaitWindows(Function(w) w.Contains(l_Layout), 10) Then Exit For
            Next
            Dim l_Main As String() = l_Till.Windows()
            Assert.True(l_Main.Contains(l_Layout), "no main window: " & l_Till.Describe)
            Assert.Contains(MAIN, l_Main)
            Assert.DoesNotContain(If(p_Big, SMALL, LARGE), l_Main)
            Assert.DoesNotContain("OK", l_Main)
            Assert.False(l_Till.HasExited, l_Till.Describe)
        End Using
    End Sub

    <Fact>
    Public Sub EmptySettingsOpenTheSettingsDialogFirstAndThePlaygroundCertificatesAreStored()
        Using l_Till As New TillProcess
            Assert.Empty(l_Till.StoreSubjects)
            l_Till.Start()

            Assert.True(l_Till.WaitWindows(Function(w) w.Contains("Parametry pro EET") AndAlso w.Contains("Obecné"), 60), "no settings dialog: " & l_Till.Describe)
            Dim l_Shown As String() = l_Till.Windows()
            Assert.DoesNotContain(SMALL, l_Shown)
            Assert.DoesNotContain(LARGE, l_Shown)
            Assert.DoesNotContain("OK", l_Shown)

            ' The start puts the three playground certificates into the store. (Under Mono they are
            ' stored without their private keys, so the dialog's "…" offers them only where they
            ' were also imported with certmgr, as the README's setup does.)
            Dim l_Subjects As String() = l_Till.StoreSubjects
            For Each l_Dic As String In {"CZ1212121218", "CZ00000019", "CZ683555118"}
                Assert.Contains(l_Subjects, Function(s) s.EndsWith("CN=" & l_Dic))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' EvlaRex.exe /Setup: the dialog opens on the saved values (test environment on, verification
    ''' off, timeout 3 s); test environment switched off, verification on and the timeout one step
    ''' (0.5 s) up are saved once the warning is answered Yes, the other settings are kept, and the
    ''' program ends.
    ''' </summary>
    <Fact>
    Public Sub SetupDialogSavesTestEnvironmentVerificationAndTimeoutAndEnds()
        Using l_Till As New TillProcess
            Dim l_Settings As Dictionary(Of String, String) = TillProcess.TillSettings(False)
            l_Settings("RequestTimeout") = "3"
            l_Till.WriteSettings(l_Settings)
            l_Till.Start("/Setup")

            Assert.True(l_Till.WaitWindows(Function(w) w.Contains("Parametry pro EET") AndAlso w.Contains("Nastav"), 60), "no setup dialog: " & l_Till.Describe)
            Dim l_Shown As String() = l_Till.Windows()
            Assert.DoesNotContain(MAIN, l_Shown)
            Assert.DoesNotContain("Obecné", l_Shown)

            ' Focus starts on the timeout: one step up, then each box switched, then Nastav.
            TillProcess.Keys("Up Tab space Tab space Tab Return")
            Assert.True(l_Till.WaitWindows(Function(w) w.Contains("Yes") AndAlso w.Contains("No") AndAlso w.Contains("Cancel"), 20), "no warning: " & l_Till.Describe)
            TillProcess.Keys("Return")

            Assert.True(l_Till.WaitExit(30), "still running after the dialog: " & l_Till.Describe)
            Assert.True(l_Till.ExitCode = 0, l_Till.Describe)
            Dim l_Saved As Dictionary(Of String, String) = l_Till.SavedSettings
            Assert.Equal("False", l_Saved("PlayGround"))
            Assert.Equal("True", l_Saved("RezimOvereni"))
            Assert.Equal("3.5", l_Saved("RequestTimeout"))
            Assert.Equal("11", l_Saved("ID_Provozovny"))
            Assert.Equal(Env.Cert(1).SerialNumber, l_Saved("ID_Cert"))
        End Using
    End Sub

End Class

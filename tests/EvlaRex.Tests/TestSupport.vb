Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading
Imports System.Xml

''' <summary>
''' Runs all WinForms work of the tests on one thread, as Mono's WinForms wants, and rethrows what
''' fails there.
''' </summary>
Friend Module Ui
    Private ReadOnly g_Work As New BlockingCollection(Of Action)
    Private g_Thread As Thread

    Public Sub Run(ByVal p_Action As Action)
        If g_Thread Is Nothing Then
            g_Thread = New Thread(Sub()
                                      Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                      For Each l_Action As Action In g_Work.GetConsumingEnumerable()
                                          l_Action()
                                      Next
                                  End Sub)
            g_Thread.IsBackground = True
            g_Thread.Start()
        End If
        Dim l_Error As Exception = Nothing
        Using l_Done As New ManualResetEventSlim
            g_Work.Add(Sub()
                           Try
                               p_Action()
                           Catch ex As Exception
                               l_Error = ex
                           End Try
                           l_Done.Set()
                       End Sub)
            l_Done.Wait()
        End Using
        If l_Error IsNot Nothing Then Throw New Exception(l_Error.ToString, l_Error)
    End Sub

    ''' <summary>
    ''' Lets the message loop run for a while, so that timers and painting happen.
    ''' </summary>
    Public Sub Pump(ByVal p_Milliseconds As Integer)
        Dim l_End As Date = Now.AddMilliseconds(p_Milliseconds)
        While Now < l_End
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Module

''' <summary>
''' Answers the dialogs a job opens while it runs on the UI thread. Message boxes are recorded and
''' answered Yes or OK, or by p_Answer; the program's own dialogs go to p_Handle, which returns
''' True once it has dealt with one.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly g_Timer As New Windows.Forms.Timer With {.Interval = 150}
    Private ReadOnly g_Seen As New HashSet(Of Form)
    Private ReadOnly g_Handle As Func(Of Form, Boolean)
    Private ReadOnly g_Answer As Func(Of String, DialogResult)

    Public Sub New(Optional ByVal p_Handle As Func(Of Form, Boolean) = Nothing, Optional ByVal p_Answer As Func(Of String, DialogResult) = Nothing)
        g_Handle = p_Handle
        g_Answer = p_Answer
        AddHandler g_Timer.Tick, AddressOf Tick
        g_Timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each l_Form As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not l_Form.Visible OrElse g_Seen.Contains(l_Form) Then Continue For
            If l_Form.GetType.Name = "MessageBoxForm" Then
                Dim l_Text As String = Priv.GetF(l_Form, "msgbox_text")
                Dim l_Buttons As MessageBoxButtons = Priv.GetF(l_Form, "msgbox_buttons")
                Messages.Add(l_Text)
                g_Seen.Add(l_Form)
                Dim l_Result As DialogResult = If(g_Answer Is Nothing, DialogResult.None, g_Answer(l_Text))
                If l_Result = DialogResult.None Then
                    Select Case l_Buttons
                        Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel : l_Result = DialogResult.Yes
                        Case MessageBoxButtons.RetryCancel : l_Result = DialogResult.Cancel
                        Case Else : l_Result = DialogResult.OK
                    End Select
                End If
                l_Form.DialogResult = l_Result
            ElseIf g_Handle IsNot Nothing AndAlso l_Form.Modal AndAlso g_Handle(l_Form) Then
                g_Seen.Add(l_Form)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        g_Timer.Dispose()
    End Sub
End Class

''' <summary>
''' Reaches the private members that the program's forms keep for themselves.
''' </summary>
Friend Module Priv
    Private Const ALL As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Function FindField(ByVal p_Type As Type, ByVal p_Name As String) As FieldInfo
        While p_Type IsNot Nothing
            Dim l_Field As FieldInfo = p_Type.GetField(p_Name, ALL)
            If l_Field IsNot Nothing Then Return l_Field
            p_Type = p_Type.BaseType
        End While
        Throw New MissingFieldException(p_Name)
    End Function

    Public Function GetF(ByVal p_Object As Object, ByVal p_Name As String) As Object
        Return FindField(p_Object.GetType, p_Name).GetValue(p_Object)
    End Function

    Public Sub SetF(ByVal p_Object As Object, ByVal p_Name As String, ByVal p_Value As Object)
        FindField(p_Object.GetType, p_Name).SetValue(p_Object, p_Value)
    End Sub

    Public Function CallM(ByVal p_Object As Object, ByVal p_Name As String, ParamArray p_Args() As Object) As Object
        Try
            Return p_Object.GetType.GetMethods(ALL).First(Function(m) m.Name = p_Name AndAlso m.GetParameters.Length = p_Args.Length).Invoke(p_Object, p_Args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function
End Module

''' <summary>
''' Paths, certificates, the EET service stand-in and the printed PDFs that the tests share.
''' </summary>
Friend Module Env
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Public ReadOnly Program As String = Path.Combine(Root, "src", "bin", "Debug", "net48")
    Public ReadOnly PdfDir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
    Private g_Services As New Dictionary(Of Integer, String)

    Public ReadOnly Property Settings As Global.EvlaRex.My.MySettings
        Get
            Return Global.EvlaRex.My.MySettings.Default
        End Get
    End Property

    Public Function CertFile(ByVal p_Number As Integer) As String
        Return Path.Combine(Root, "src", "My", "Resources", "Cert" & p_Number & ".pfx")
    End Function

    Public Function Cert(ByVal p_Number As Integer) As X509Certificate2
        Return New X509Certificate2(CertFile(p_Number), "eet")
    End Function

    ''' <summary>
    ''' A new empty data folder, ending with the separator as PelvoVexDir must.
    ''' </summary>
    Public Function NewDir() As String
        Dim l_Dir As String = Path.Combine(Path.GetTempPath, "evlarex-" & Guid.NewGuid.ToString("N").Substring(0, 8)) & "/"
        Directory.CreateDirectory(l_Dir)
        Return l_Dir
    End Function

    Public Function FreePort() As Integer
        Dim l_Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l_Listener.Start()
        Dim l_Port As Integer = CType(l_Listener.LocalEndpoint, Net.IPEndPoint).Port
        l_Listener.Stop()
        Return l_Port
    End Function

    ''' <summary>
    ''' The address of a running EET service stand-in that answers after p_Delay seconds; one
    ''' process per delay, ended with the test run.
    ''' </summary>
    Public Function Service(Optional ByVal p_Delay As Integer = 0) As String
        If Not g_Services.ContainsKey(p_Delay) Then
            Dim l_Port As Integer = FreePort()
            Dim l_Info As New ProcessStartInfo("mono", String.Format("""{0}"" 127.0.0.1 {1}{2}", Path.Combine(Root, "stubs", "EETService", "bin", "Debug", "net48", "EETService.exe"), l_Port, If(p_Delay > 0, " --delay " & p_Delay, "")))
            l_Info.UseShellExecute = False
            l_Info.RedirectStandardOutput = True
            Dim l_Process As Process = Process.Start(l_Info)
            l_Process.StandardOutput.ReadLine()
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() l_Process.Kill()
            g_Services(p_Delay) = "http://127.0.0.1:" & l_Port & "/eet/services/EETServiceSOAP/v3"
        End If
        Return g_Services(p_Delay)
    End Function

    ''' <summary>
    ''' An address where nothing listens.
    ''' </summary>
    Public Function NoService() As String
        Return "http://127.0.0.1:" & FreePort() & "/eet/services/EETServiceSOAP/v3"
    End Function

    ''' <summary>
    ''' The text of the first PDF that CUPS writes after p_Since and that holds p_Text; "" when none
    ''' comes within 20 seconds. Other runs may print at the same time, so PDFs are told apart by
    ''' their text.
    ''' </summary>
    Public Function Printed(ByVal p_Since As Date, ByVal p_Text As String) As String
        For l_Try As Integer = 1 To 100
            If Directory.Exists(PdfDir) Then
                For Each l_File As String In Directory.GetFiles(PdfDir, "*.pdf").Where(Function(f) File.GetLastWriteTime(f) >= p_Since.AddSeconds(-1))
                    ' The printer's font joins "ff" (as in a FIK), "fi" and "fl" into ligature characters.
                    Dim l_Text As String = Shell("pdftotext", "-layout """ & l_File & """ -").Replace(ChrW(&HFB00), "ff").Replace(ChrW(&HFB01), "fi").Replace(ChrW(&HFB02), "fl")
                    If l_Text.Contains(p_Text) Then Return l_Text
                Next
            End If
            Thread.Sleep(200)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Runs a command and returns what it printed.
    ''' </summary>
    Public Function Shell(ByVal p_File As String, ByVal p_Args As String, Optional ByVal p_Env As Dictionary(Of String, String) = Nothing) As String
        Dim l_Info As New ProcessStartInfo(p_File, p_Args)
        l_Info.UseShellExecute = False
        l_Info.RedirectStandardOutput = True
        If p_Env IsNot Nothing Then
            For Each l_Pair In p_Env
                l_Info.EnvironmentVariables(l_Pair.Key) = l_Pair.Value
            Next
        End If
        Using l_Process As Process = Process.Start(l_Info)
            Dim l_Out As String = l_Process.StandardOutput.ReadToEnd
            l_Process.WaitForExit()
            Return l_Out
        End Using
    End Function

    ''' <summary>
    ''' Settings of a complete till: IDs, the PDF printer, playground certificate p_Cert, the
    ''' stand-in service, small or large layout.
    ''' </summary>
    Public Sub SetTill(Optional ByVal p_Big As Boolean = False, Optional ByVal p_Service As String = Nothing, Optional ByVal p_Cert As Integer = 1)
        With Settings
            .ID_Provozovny = "11"
            .ID_Pokladny = "Pokl1"
            .ID_Cert = Cert(p_Cert).SerialNumber
            .SelectedPrinter = "PDF"
            .PlayGround = True
            .BigInterface = p_Big
            .VerticalPrint = True
            .RezimOvereni = False
            .RequestTimeout = 2
            .Hotovost = 0
            .UctenkaHeader = "Prodejna U Lípy" & vbCrLf & "Dlouhá 1, Praha"
            .UctenkaFooter = "Děkujeme za nákup"
        End With
        Settings("EET_EET_Service_EETService") = If(p_Service, Service())
    End Sub
End Module

''' <summary>
''' The main window as Load leaves it in GUI mode, opened in the test process. Load itself reads
''' the test runner's command line as a batch file name, so it is detached here and its GUI steps
''' are taken: data folder, quick buttons from UserButton.XML, layout and an empty receipt.
''' </summary>
Friend Module Till
    Public Function Open(ByVal p_DataDir As String) As frmEET
        Dim l_Form As New frmEET
        Dim l_Load As MethodInfo = GetType(frmEET).GetMethod("frmEET_Load", BindingFlags.Instance Or BindingFlags.NonPublic)
        RemoveHandler l_Form.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), l_Form, l_Load), EventHandler)
        Priv.SetF(l_Form, "g_GUI", True)
        Priv.SetF(l_Form, "g_DataDir", p_DataDir)
        Dim l_Buttons As New XmlDocument
        If Not File.Exists(Path.Combine(Application.StartupPath, "UserButton.XML")) Then
            File.WriteAllText(Path.Combine(Application.StartupPath, "UserButton.XML"), "<Buttons><Section Id=""000000"" Name=""Standard"" Text=""Standardní"" /></Buttons>")
        End If
        l_Buttons.Load(Path.Combine(Application.StartupPath, "UserButton.XML"))
        Priv.SetF(l_Form, "g_UserButon", l_Buttons)
        l_Form.Show()
        Priv.CallM(l_Form, "SetRezim")
        l_Form.pnlButtonProdeje.Location = l_Form.pnlButtonZasuvka.Location
        Priv.CallM(l_Form, "ClearValues")
        Ui.Pump(1200)
        Return l_Form
    End Function

    ''' <summary>
    ''' The lines of a day file of the till's data folder, e.g. "EET.TXT" or "Shop.TXT".
    ''' </summary>
    Public Function DayFile(ByVal p_DataDir As String, ByVal p_Name As String) As String()
        Dim l_Path As String = New clsAppData(p_DataDir, Now).GetPath & p_Name
        Return If(File.Exists(l_Path), File.ReadAllLines(l_Path).Where(Function(l) l <> "").ToArray, New String() {})
    End Function
End Module

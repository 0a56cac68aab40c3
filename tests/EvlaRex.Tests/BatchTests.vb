Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

''' <summary>
''' Job 13, batch mode: another program writes FILE.EET into the data folder and runs the till with
''' its name; the sale is sent without a window and FILE.EEO holds the result.
''' </summary>
Public Class BatchTests

    Private Const SALE_DATE As String = "2026-12-18 10:00:00"

    ''' <summary>
    ''' The README's example sale, signed with p_Cert (a serial number in the store, or
    ''' "file|password").
    ''' </summary>
    Private Shared Function Sale(ByVal p_Cert As String) As String()
        Return {p_Cert, "1", "0", "CZ1212121218", "", "11", "Pokl1", "B-0001", SALE_DATE, "121.00",
                "", "100.00", "21.00", "", "", "", "", "", "", "", "", "", "", "0", ""}
    End Function

    ''' <summary>
    ''' The PKP of the example sale: certificate 1's RSA-SHA256 signature of its DIČ, IDs, number,
    ''' date and total.
    ''' </summary>
    Private Shared Function Pkp() As String
        Dim l_Text As String = String.Join("|", "CZ1212121218", "11", "Pokl1", "B-0001", Date.Parse(SALE_DATE, CultureInfo.InvariantCulture).ToString("yyyy-MM-dd'T'HH:mm:sszzz", CultureInfo.InvariantCulture), "121.00")
        Using l_Key As RSA = Env.Cert(1).GetRSAPrivateKey()
            Return Convert.ToBase64String(l_Key.SignData(Encoding.UTF8.GetBytes(l_Text), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1))
        End Using
    End Function

    ''' <summary>
    ''' The BKP that goes with a PKP: its SHA-1 in five groups of eight hex digits.
    ''' </summary>
    Private Shared Function Bkp(ByVal p_Pkp As String) As String
        Using l_Sha1 As SHA1 = SHA1.Create
            Dim l_Hex As String = BitConverter.ToString(l_Sha1.ComputeHash(Convert.FromBase64String(p_Pkp))).Replace("-", "")
            Return String.Join("-", Enumerable.Range(0, 5).Select(Function(i) l_Hex.Substring(i * 8, 8)))
        End Using
    End Function

    ''' <summary>
    ''' Runs the till on FILE.EET holding p_Lines and returns the lines of FILE.EEO. No window may
    ''' show while it runs, and FILE.EET is gone afterwards.
    ''' </summary>
    Private Shared Function RunBatch(ByVal p_Till As TillProcess, ByVal p_Lines As String()) As String()
        File.WriteAllText(p_Till.DataDir & "FILE.EET", String.Join(vbCrLf, p_Lines) & vbCrLf)
        p_Till.Start("FILE.EET")
        Dim l_Seen As New HashSet(Of String)
        Dim l_End As Date = Now.AddSeconds(90)
        While Not p_Till.HasExited AndAlso Now < l_End
            l_Seen.UnionWith(p_Till.Windows())
            Threading.Thread.Sleep(200)
        End While
        Assert.True(p_Till.WaitExit(1), "still running: " & p_Till.Describe)
        Assert.True(p_Till.ExitCode = 0, p_Till.Describe)
        Assert.False(l_Seen.Contains("Komunikace s EET"), "a window showed: " & String.Join(", ", l_Seen))
        Assert.False(File.Exists(p_Till.DataDir & "FILE.EET"))
        Assert.True(File.Exists(p_Till.DataDir & "FILE.EEO"), "no FILE.EEO: " & p_Till.Describe)
        Return File.ReadAllLines(p_Till.DataDir & "FILE.EEO", Encoding.GetEncoding(852))
    End Function

    <Fact>
    Public Sub SaleIsSentAndTheResultFileHoldsOkWithThePkpBkpAndFik()
        Using l_Till As New TillProcess
            l_Till.ServiceAt(Env.Service())
            Dim l_Out As String() = RunBatch(l_Till, Sale(Env.CertFile(1) & "|eet"))

            Assert.Equal(7, l_Out.Length)
            Assert.Equal("Ok", l_Out(0))
            Assert.Equal(Pkp(), l_Out(1))
            Assert.Equal(Bkp(Pkp()), l_Out(2))
            Assert.Matches("^[0-9a-f-]{36}-[0-9a-f]{2}$", l_Out(3))
            Assert.True(Guid.TryParse(l_Out(6), Nothing), l_Out(6))
        End Using
    End Sub

    <Fact>
    Public Sub SaleTheServiceAnswersTooLateForGivesTimeWithThePkpAndBkp()
        Using l_Till As New TillProcess
            l_Till.ImportCert(1)
            l_Till.WriteSettings(New Dictionary(Of String, String) From {{"RequestTimeout", "2"}})
            l_Till.ServiceAt(Env.Service(5))
            Dim l_Out As String() = RunBatch(l_Till, Sale(Env.Cert(1).SerialNumber))

            Assert.Equal("Time", l_Out(0))
            Assert.Equal(Pkp(), l_Out(1))
            Assert.True(Guid.TryParse(l_Out(3), Nothing), l_Out(3))
            Assert.Equal(Bkp(Pkp()), l_Out(4))
        End Using
    End Sub

    <Fact>
    Public Sub SaleWithNoServiceListeningGivesConn()
        Using l_Till As New TillProcess
            l_Till.ServiceAt(Env.NoService())
            Dim l_Out As String() = RunBatch(l_Till, Sale(Env.CertFile(1) & "|eet"))

            Assert.Equal("Conn", l_Out(0))
            Assert.Equal(Pkp(), l_Out(1))
            Assert.Equal(Bkp(Pkp()), l_Out(4))
        End Using
    End Sub

End Class

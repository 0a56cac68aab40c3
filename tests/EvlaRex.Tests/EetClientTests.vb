' Builds one sale with clsEET, signed with certificate 1 for the test service, and checks the
' control codes it computes and the answers the service gives. Sale fills the header and data
' before VypoctiPKPaBKP, so the codes cover those values. The tests then send the sale with
' OdeslaniTrzby.
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

''' <summary>
''' The program's EET client (clsEET): control codes and the service's answers.
''' </summary>
Public Class EetClientTests

    Private Shared Function Sale(ByVal p_Dic As String) As clsEET
        Dim l_Eet As New clsEET(5) With {.UrlAddress = Env.Service(), .Certifikat = Env.Cert(1)}
        l_Eet.Hlavicka.uuid_zpravy = Guid.NewGuid.ToString
        l_Eet.Hlavicka.dat_odesl = Now
        l_Eet.Hlavicka.prvni_zaslani = True
        With l_Eet.Data
            .dic_popl = p_Dic
            .id_provoz = 11
            .id_pokl = "Pokl1"
            .porad_cis = "A-7"
            ' The 450 milliseconds do not appear in the signed text, which carries whole seconds.
            .dat_trzby = New Date(2026, 1, 15, 9, 5, 7, 450)
            .celk_trzba = 1234.5D
        End With
        l_Eet.VypoctiPKPaBKP()
        Return l_Eet
    End Function

    <Fact>
    Public Sub ControlCodesFollowTheRulesAndAreAccepted()
        Dim l_Culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Dim l_Eet As clsEET
        ' Under Czech culture the signed text must still hold 1234.50 with a dot and an ISO date.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("cs-CZ")
        Try
            l_Eet = Sale("CZ1212121218")
            Assert.True(l_Eet.OdeslaniTrzby())
        Finally
            Thread.CurrentThread.CurrentCulture = l_Culture
        End Try
        Dim l_Offset As TimeSpan = TimeZoneInfo.Local.GetUtcOffset(New Date(2026, 1, 15))
        ' The local offset for that day is appended as the signed date carries it; e.g. one hour
        ' gives +01:00.
        Dim l_Text As String = "CZ1212121218|11|Pokl1|A-7|2026-01-15T09:05:07" & If(l_Offset < TimeSpan.Zero, "-", "+") & l_Offset.ToString("hh\:mm") & "|1234.50"
        Dim l_Pkp As Byte() = Convert.FromBase64String(l_Eet.PKP)
        Using l_Key As RSA = Env.Cert(1).GetRSAPublicKey()
            Assert.True(l_Key.VerifyData(Encoding.UTF8.GetBytes(l_Text), l_Pkp, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1))
        End Using
        Dim l_Hex As String = BitConverter.ToString(SHA1.Create().ComputeHash(l_Pkp)).Replace("-", "")
        Assert.Equal(String.Join("-", Enumerable.Range(0, 5).Select(Function(i) l_Hex.Substring(i * 8, 8))), l_Eet.BKP)
        Assert.Null(l_Eet.OdpovedVarovani)
    End Sub

    <Fact>
    Public Sub RefusalAndWarningAreReadWithTheirCodes()
        Dim l_Eet As clsEET = Sale("CZ1212121218")
        ' Replacing the BKP after it was computed makes it disagree with the PKP. The service then
        ' refuses with code 5, names the BKP and echoes the header's uuid.
        Priv.GetF(l_Eet, "g_KontrolniKody").bkp.Value = "00000000-00000000-00000000-00000000-00000000"
        Assert.False(l_Eet.OdeslaniTrzby())
        Assert.Equal(5, l_Eet.OdpovedChyba.kod)
        Assert.Contains("BKP", String.Concat(l_Eet.OdpovedChyba.Text))
        Assert.Equal(l_Eet.Hlavicka.uuid_zpravy, l_Eet.OdpovedHlavicka.uuid_zpravy)

        ' This DIČ is accepted, with warning code 1.
        l_Eet = Sale("CZ00000019")
        Assert.True(l_Eet.OdeslaniTrzby())
        Assert.Equal(1, l_Eet.OdpovedVarovani.Single.kod_varov)
    End Sub

End Class

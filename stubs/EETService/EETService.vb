' A stand-in for the tax authority's EET service (schema http://fs.mfcr.cz/eet/schema/v3), for
' runs where the real service cannot be reached. It is not the service: it listens on a loopback
' address, checks each sale the way the service does (the message's signature against the
' certificate carried in it, the BKP against the PKP, the PKP against the data, the DIČ against
' the certificate's CN) and answers from what it got: a new FIK, code 0 in verification mode, an
' error code, warnings. Its answers are not signed.
'
'   mono EETService.exe <address> <port> [--delay <seconds>]
'
' --delay holds every answer back for the given time, so that the client's timeout can be run.
Imports System.Globalization
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Linq

Module modEETService
    Private Const c_SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const c_WsseNamespace As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"
    Private Const c_WsuNamespace As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-utility-1.0.xsd"
    Private Const c_DsNamespace As String = "http://www.w3.org/2000/09/xmldsig#"
    Private Const c_EetNamespace As String = "http://fs.mfcr.cz/eet/schema/v3"

    ' The patterns of the schema's simple types.
    Private Const c_Datum As String = "^\d{4}-\d\d-\d\dT\d\d:\d\d:\d\d(Z|[+\-]\d\d:\d\d)$"
    Private Const c_Castka As String = "^((0|-?[1-9]\d{0,7})\.\d\d|-0\.(0[1-9]|[1-9]\d))$"
    Private Const c_Uuid As String = "^[0-9a-fA-F]{8}-[0-9a-fA-F]{4}-[1-5][0-9a-fA-F]{3}-[89abAB][0-9a-fA-F]{3}-[0-9a-fA-F]{12}$"
    Private Const c_Dic As String = "^CZ[0-9]{8,10}$"
    Private Const c_Bkp As String = "^([0-9a-fA-F]{8}-){4}[0-9a-fA-F]{8}$"
    Private Const c_Boolean As String = "^(true|false|1|0)$"

    Private ReadOnly g_Povinne As String(,) = {
        {"Hlavicka", "uuid_zpravy", c_Uuid}, {"Hlavicka", "dat_odesl", c_Datum}, {"Hlavicka", "prvni_zaslani", c_Boolean},
        {"Data", "dic_popl", c_Dic}, {"Data", "id_provoz", "^[1-9][0-9]{0,5}$"}, {"Data", "id_pokl", "^[0-9a-zA-Z\.,:;/#\-_ ]{1,20}$"},
        {"Data", "porad_cis", "^[0-9a-zA-Z\.,:;/#\-_ ]{1,25}$"}, {"Data", "dat_trzby", c_Datum}, {"Data", "celk_trzba", c_Castka},
        {"Data", "rezim", "^[01]$"}}
    Private ReadOnly g_Volitelne As String(,) = {
        {"Hlavicka", "overeni", c_Boolean}, {"Data", "dic_poverujiciho", c_Dic},
        {"Data", "zakl_nepodl_dph", c_Castka}, {"Data", "zakl_dan1", c_Castka}, {"Data", "dan1", c_Castka},
        {"Data", "zakl_dan2", c_Castka}, {"Data", "dan2", c_Castka}, {"Data", "zakl_dan3", c_Castka}, {"Data", "dan3", c_Castka},
        {"Data", "cest_sluz", c_Castka}, {"Data", "pouzit_zboz1", c_Castka}, {"Data", "pouzit_zboz2", c_Castka},
        {"Data", "pouzit_zboz3", c_Castka}, {"Data", "urceno_cerp_zuct", c_Castka}, {"Data", "cerp_zuct", c_Castka}}

    ''' <summary>
    ''' A check the sale failed: the service's error code and text.
    ''' </summary>
    Private Class clsChyba
        Inherits Exception
        Public ReadOnly Kod As Integer
        Public Sub New(ByVal p_Kod As Integer, ByVal p_Text As String)
            MyBase.New(p_Text)
            Kod = p_Kod
        End Sub
    End Class

    ''' <summary>
    ''' SignedXml finds a reference's target only by an unqualified Id; the Body is marked with
    ''' wsu:Id.
    ''' </summary>
    Private Class clsSignedXmlWsu
        Inherits SignedXml
        Public Sub New(ByVal p_Dokument As XmlDocument)
            MyBase.New(p_Dokument)
        End Sub
        Public Overrides Function GetIdElement(ByVal p_Dokument As XmlDocument, ByVal p_Id As String) As XmlElement
            Dim l_Element As XmlElement = MyBase.GetIdElement(p_Dokument, p_Id)
            If l_Element IsNot Nothing Then Return l_Element
            For Each l_Kandidat As XmlElement In p_Dokument.GetElementsByTagName("*")
                If l_Kandidat.GetAttribute("Id", c_WsuNamespace) = p_Id Then Return l_Kandidat
            Next
            Return Nothing
        End Function
    End Class

    Function Main(ByVal p_Args As String()) As Integer
        Dim l_Listener As New HttpListener
        Dim l_Delay As Decimal = 0

        If p_Args.Length <> 2 AndAlso Not (p_Args.Length = 4 AndAlso p_Args(2) = "--delay") Then
            Console.Error.WriteLine("usage: mono EETService.exe <address> <port> [--delay <seconds>]")
            Return 2
        End If
        If p_Args.Length = 4 Then l_Delay = Decimal.Parse(p_Args(3), CultureInfo.InvariantCulture)

        CryptoConfig.AddAlgorithm(GetType(RSAPKCS1SHA256SignatureDescription), "http://www.w3.org/2001/04/xmldsig-more#rsa-sha256")
        l_Listener.Prefixes.Add("http://" + p_Args(0) + ":" + p_Args(1) + "/")
        l_Listener.Start()
        Console.WriteLine("EET stand-in listening on http://" + p_Args(0) + ":" + p_Args(1) + "/" + IIf(l_Delay > 0, " (answers after " + l_Delay.ToString(CultureInfo.InvariantCulture) + " s)", ""))

        Do
            Dim l_Context As HttpListenerContext = l_Listener.GetContext()
            ' Each message on its own thread, so that a held-back answer does not hold the next.
            Threading.ThreadPool.QueueUserWorkItem(Sub() Obsluz(l_Context, l_Delay))
        Loop
    End Function

    Private Sub Obsluz(ByVal p_Context As HttpListenerContext, ByVal p_Delay As Decimal)
        Dim l_Zprava As String
        Dim l_Odpoved As Byte()

        Using l_Reader As New IO.StreamReader(p_Context.Request.InputStream, Encoding.UTF8)
            l_Zprava = l_Reader.ReadToEnd()
        End Using
        l_Odpoved = Encoding.UTF8.GetBytes(Zpracuj(l_Zprava))
        If p_Delay > 0 Then Threading.Thread.Sleep(CInt(p_Delay * 1000))
        Try
            p_Context.Response.ContentType = "text/xml; charset=utf-8"
            p_Context.Response.ContentLength64 = l_Odpoved.Length
            p_Context.Response.OutputStream.Write(l_Odpoved, 0, l_Odpoved.Length)
            p_Context.Response.Close()
        Catch ex As Exception
            ' The client gave up waiting.
            Console.WriteLine("  answer not delivered: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The answer to one message, in the order the service checks: the schema (3), the message's
    ''' signature (4), the BKP (5); then verification mode (0) or the confirmation, each with the
    ''' warnings about the DIČ (1) and the PKP (3).
    ''' </summary>
    Private Function Zpracuj(ByVal p_Zprava As String) As String
        Dim l_Dokument As New XmlDocument With {.PreserveWhitespace = True}
        Dim l_Nsm As XmlNamespaceManager
        Dim l_Hlavicka As XmlElement = Nothing
        Dim l_Data As XmlElement = Nothing
        Dim l_Pkp As XmlElement = Nothing
        Dim l_Bkp As XmlElement = Nothing
        Dim l_Certifikat As X509Certificate2
        Dim l_PkpBajty As Byte()
        Dim l_Varovani As New List(Of XElement)
        Dim l_Uuid As String = Nothing
        Dim l_BkpText As String = Nothing
        Dim l_Odpoved As XElement
        Dim l_Text As String

        Try
            Try
                l_Dokument.LoadXml(p_Zprava)
            Catch ex As XmlException
                Throw New clsChyba(3, "XML zprava nevyhovela kontrole XML schematu")
            End Try
            l_Nsm = New XmlNamespaceManager(l_Dokument.NameTable)
            l_Nsm.AddNamespace("soap", c_SoapNamespace)
            l_Nsm.AddNamespace("wsse", c_WsseNamespace)
            l_Nsm.AddNamespace("ds", c_DsNamespace)
            l_Nsm.AddNamespace("eet", c_EetNamespace)
            l_Hlavicka = l_Dokument.SelectSingleNode("/soap:Envelope/soap:Body/eet:Trzba/eet:Hlavicka", l_Nsm)
            l_Data = l_Dokument.SelectSingleNode("/soap:Envelope/soap:Body/eet:Trzba/eet:Data", l_Nsm)
            l_Pkp = l_Dokument.SelectSingleNode("/soap:Envelope/soap:Body/eet:Trzba/eet:KontrolniKody/eet:pkp", l_Nsm)
            l_Bkp = l_Dokument.SelectSingleNode("/soap:Envelope/soap:Body/eet:Trzba/eet:KontrolniKody/eet:bkp", l_Nsm)
            If l_Hlavicka IsNot Nothing Then l_Uuid = l_Hlavicka.GetAttribute("uuid_zpravy")
            If l_Bkp IsNot Nothing Then l_BkpText = l_Bkp.InnerText
            KontrolaSchematu(l_Hlavicka, l_Data, l_Pkp, l_Bkp)

            l_Certifikat = KontrolaPodpisu(l_Dokument, l_Nsm)

            l_PkpBajty = Convert.FromBase64String(l_Pkp.InnerText)
            If Not String.Equals(NaBKP(l_PkpBajty), l_BkpText, StringComparison.OrdinalIgnoreCase) Then
                Throw New clsChyba(5, "Neplatny kontrolni bezpecnostni kod poplatnika (BKP)")
            End If

            If l_Certifikat.GetNameInfo(X509NameType.SimpleName, False) <> l_Data.GetAttribute("dic_popl") Then
                l_Varovani.Add(Varovani(1, "DIC poplatnika v datove zprave se neshoduje s DIC v certifikatu"))
            End If
            l_Text = String.Join("|", l_Data.GetAttribute("dic_popl"), l_Data.GetAttribute("id_provoz"), l_Data.GetAttribute("id_pokl"),
                                 l_Data.GetAttribute("porad_cis"), l_Data.GetAttribute("dat_trzby"), l_Data.GetAttribute("celk_trzba"))
            Using l_Klic As RSA = l_Certifikat.GetRSAPublicKey()
                If Not l_Klic.VerifyData(Encoding.UTF8.GetBytes(l_Text), l_PkpBajty, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1) Then
                    l_Varovani.Add(Varovani(3, "Chybna hodnota PKP"))
                End If
            End Using

            If l_Hlavicka.GetAttribute("overeni") = "true" OrElse l_Hlavicka.GetAttribute("overeni") = "1" Then
                Throw New clsChyba(0, "Datovou zpravu evidovane trzby v overovacim modu se podarilo zpracovat")
            End If

            l_Odpoved = Odpoved(OdpovedHlavicka(l_Uuid, l_BkpText, "dat_prij"),
                                New XElement(XName.Get("Potvrzeni", c_EetNamespace), New XAttribute("fik", NovyFIK())), l_Varovani)
            Console.WriteLine(Now.ToString("HH:mm:ss") + " " + l_Uuid + " confirmed, " + l_Varovani.Count.ToString + " warning(s)")
        Catch ex As clsChyba
            l_Odpoved = Odpoved(OdpovedHlavicka(l_Uuid, l_BkpText, "dat_odmit"),
                                New XElement(XName.Get("Chyba", c_EetNamespace), New XAttribute("kod", ex.Kod), ex.Message), l_Varovani)
            Console.WriteLine(Now.ToString("HH:mm:ss") + " " + l_Uuid + " code " + ex.Kod.ToString + ": " + ex.Message)
        Catch ex As Exception
            l_Odpoved = Odpoved(OdpovedHlavicka(l_Uuid, l_BkpText, "dat_odmit"),
                                New XElement(XName.Get("Chyba", c_EetNamespace), New XAttribute("kod", 8), "Datova zprava nebyla zpracovana kvuli technicke chybe nebo chybe dat"), l_Varovani)
            Console.WriteLine(Now.ToString("HH:mm:ss") + " " + l_Uuid + " code 8: " + ex.ToString)
        End Try
        Return "<?xml version=""1.0"" encoding=""UTF-8""?>" + l_Odpoved.ToString(SaveOptions.DisableFormatting)
    End Function

    ''' <summary>
    ''' The parts of the schema the stand-in checks: the three parts present, the required
    ''' attributes and the optional ones given, each in its type's pattern, and the fixed attributes
    ''' of pkp and bkp.
    ''' </summary>
    Private Sub KontrolaSchematu(ByVal p_Hlavicka As XmlElement, ByVal p_Data As XmlElement, ByVal p_Pkp As XmlElement, ByVal p_Bkp As XmlElement)
        Dim l_Casti As New Dictionary(Of String, XmlElement) From {{"Hlavicka", p_Hlavicka}, {"Data", p_Data}}
        Dim l_Chyba As New clsChyba(3, "XML zprava nevyhovela kontrole XML schematu")

        If p_Hlavicka Is Nothing OrElse p_Data Is Nothing OrElse p_Pkp Is Nothing OrElse p_Bkp Is Nothing Then Throw l_Chyba
        For l_Index = 0 To g_Povinne.GetLength(0) - 1
            If Not Regex.IsMatch(l_Casti(g_Povinne(l_Index, 0)).GetAttribute(g_Povinne(l_Index, 1)), g_Povinne(l_Index, 2)) Then Throw l_Chyba
        Next
        For l_Index = 0 To g_Volitelne.GetLength(0) - 1
            Dim l_Cast As XmlElement = l_Casti(g_Volitelne(l_Index, 0))
            If l_Cast.HasAttribute(g_Volitelne(l_Index, 1)) AndAlso Not Regex.IsMatch(l_Cast.GetAttribute(g_Volitelne(l_Index, 1)), g_Volitelne(l_Index, 2)) Then Throw l_Chyba
        Next
        If p_Pkp.GetAttribute("digest") <> "SHA256" OrElse p_Pkp.GetAttribute("cipher") <> "RSA2048" OrElse p_Pkp.GetAttribute("encoding") <> "base64" OrElse
           p_Bkp.GetAttribute("digest") <> "SHA1" OrElse p_Bkp.GetAttribute("encoding") <> "base16" OrElse
           Not Regex.IsMatch(p_Bkp.InnerText, c_Bkp) OrElse Not Regex.IsMatch(p_Pkp.InnerText, "^[A-Za-z0-9+/]{342}==$") Then
            Throw l_Chyba
        End If
    End Sub

    ''' <summary>
    ''' The message must carry a certificate (BinarySecurityToken) and a signature in its
    ''' WS-Security header whose single reference is the Body and which that certificate's key
    ''' verifies. Returns the certificate.
    ''' </summary>
    Private Function KontrolaPodpisu(ByVal p_Dokument As XmlDocument, ByVal p_Nsm As XmlNamespaceManager) As X509Certificate2
        Dim l_Chyba As New clsChyba(4, "Neplatny podpis SOAP zpravy")
        Dim l_Token As XmlElement = p_Dokument.SelectSingleNode("/soap:Envelope/soap:Header/wsse:Security/wsse:BinarySecurityToken", p_Nsm)
        Dim l_Podpis As XmlElement = p_Dokument.SelectSingleNode("/soap:Envelope/soap:Header/wsse:Security/ds:Signature", p_Nsm)
        Dim l_Body As XmlElement = p_Dokument.SelectSingleNode("/soap:Envelope/soap:Body", p_Nsm)
        Dim l_Certifikat As X509Certificate2
        Dim l_SignedXml As New clsSignedXmlWsu(p_Dokument)

        If l_Token Is Nothing OrElse l_Podpis Is Nothing Then Throw l_Chyba
        Try
            l_Certifikat = New X509Certificate2(Convert.FromBase64String(l_Token.InnerText))
            l_SignedXml.LoadXml(l_Podpis)
            If l_SignedXml.SignedInfo.References.Count <> 1 OrElse
               CType(l_SignedXml.SignedInfo.References(0), Reference).Uri <> "#" + l_Body.GetAttribute("Id", c_WsuNamespace) Then
                Throw l_Chyba
            End If
            Using l_Klic As RSA = l_Certifikat.GetRSAPublicKey()
                If Not l_SignedXml.CheckSignature(l_Klic) Then Throw l_Chyba
            End Using
        Catch ex As Exception When Not TypeOf ex Is clsChyba
            ' A token that is no certificate or a signature that cannot be read.
            Throw l_Chyba
        End Try
        Return l_Certifikat
    End Function

    ''' <summary>
    ''' SHA-1 of the PKP in upper-case hex, five groups of eight joined by dashes.
    ''' </summary>
    Private Function NaBKP(ByVal p_Pkp As Byte()) As String
        Dim l_Hex As String
        Using l_Sha1 As SHA1 = SHA1.Create()
            l_Hex = BitConverter.ToString(l_Sha1.ComputeHash(p_Pkp)).Replace("-", "")
        End Using
        Return String.Join("-", Enumerable.Range(0, 5).Select(Function(i) l_Hex.Substring(i * 8, 8)))
    End Function

    ''' <summary>
    ''' A FIK in the service's form: 39 characters, a GUID and two more hex digits (the
    ''' playground's end in ff).
    ''' </summary>
    Private Function NovyFIK() As String
        Return Guid.NewGuid.ToString + "-ff"
    End Function

    Private Function OdpovedHlavicka(ByVal p_Uuid As String, ByVal p_Bkp As String, ByVal p_Datum As String) As XElement
        Dim l_Hlavicka As New XElement(XName.Get("Hlavicka", c_EetNamespace))
        If Not String.IsNullOrEmpty(p_Uuid) Then l_Hlavicka.Add(New XAttribute("uuid_zpravy", p_Uuid))
        If Not String.IsNullOrEmpty(p_Bkp) Then l_Hlavicka.Add(New XAttribute("bkp", p_Bkp))
        l_Hlavicka.Add(New XAttribute(p_Datum, Now.ToString("yyyy-MM-dd'T'HH:mm:sszzz", CultureInfo.InvariantCulture)))
        Return l_Hlavicka
    End Function

    Private Function Varovani(ByVal p_Kod As Integer, ByVal p_Text As String) As XElement
        Return New XElement(XName.Get("Varovani", c_EetNamespace), New XAttribute("kod_varov", p_Kod), p_Text)
    End Function

    Private Function Odpoved(ByVal p_Hlavicka As XElement, ByVal p_Vysledek As XElement, ByVal p_Varovani As List(Of XElement)) As XElement
        Return New XElement(XName.Get("Envelope", c_SoapNamespace),
                            New XAttribute(XNamespace.Xmlns + "soapenv", c_SoapNamespace),
                            New XElement(XName.Get("Header", c_SoapNamespace)),
                            New XElement(XName.Get("Body", c_SoapNamespace),
                                         New XElement(XName.Get("Odpoved", c_EetNamespace),
                                                      New XAttribute(XNamespace.Xmlns + "eet", c_EetNamespace),
                                                      p_Hlavicka, p_Vysledek, p_Varovani)))
    End Function
End Module

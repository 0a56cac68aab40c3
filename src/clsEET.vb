Imports System.Globalization
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

Imports EvlaRex.EET_Service

''' <summary>
''' The program's client of the EET service. The caller fills Hlavicka and Data, has the control
''' codes computed by VypoctiPKPaBKP and sends the sale with OdeslaniTrzby, which signs the SOAP
''' message with the taxpayer's certificate (WS-Security, RSA-SHA256) and reads the answer into
''' the Odpoved... properties.
''' </summary>
Public Class clsEET
    Private Const c_SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const c_WsseNamespace As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"
    Private Const c_WsuNamespace As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-utility-1.0.xsd"
    Private Const c_Base64Binary As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-soap-message-security-1.0#Base64Binary"
    Private Const c_X509v3 As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-x509-token-profile-1.0#X509v3"
    Private Const c_RsaSha256 As String = "http://www.w3.org/2001/04/xmldsig-more#rsa-sha256"
    Private Const c_Sha256 As String = "http://www.w3.org/2001/04/xmlenc#sha256"
    Private Const c_SoapAction As String = "http://fs.mfcr.cz/eet/OdeslaniTrzby"

    Private g_TimeOut As Integer
    Private g_Hlavicka As TrzbaHlavickaType
    Private g_Data As TrzbaDataType
    Private g_KontrolniKody As TrzbaKontrolniKodyType
    Private g_OdpovedHlavicka As OdpovedHlavickaType
    Private g_OdpovedPotvrzeni As OdpovedPotvrzeniType
    Private g_OdpovedChyba As OdpovedChybaType
    Private g_OdpovedVarovani As OdpovedVarovaniType()

    ''' <summary>
    ''' SignedXml finds the signature method's URL through CryptoConfig; the project's description
    ''' class supplies RSA-SHA256 for it, once per process.
    ''' </summary>
    Shared Sub New()
        CryptoConfig.AddAlgorithm(GetType(RSAPKCS1SHA256SignatureDescription), c_RsaSha256)
    End Sub

    ''' <summary>
    ''' p_TimeOut is in seconds: how long to wait for the connection and for the service's answer.
    ''' </summary>
    Public Sub New(ByVal p_TimeOut As Decimal)
        g_TimeOut = CInt(p_TimeOut * 1000)
        g_Hlavicka = New TrzbaHlavickaType
        g_Data = New TrzbaDataType
        g_KontrolniKody = New TrzbaKontrolniKodyType
    End Sub

    Public Property UrlAddress As String

    Public Property Certifikat As X509Certificate2

    Public ReadOnly Property Hlavicka As TrzbaHlavickaType
        Get
            Return g_Hlavicka
        End Get
    End Property

    Public ReadOnly Property Data As TrzbaDataType
        Get
            Return g_Data
        End Get
    End Property

    Public ReadOnly Property PKP As String
        Get
            If g_KontrolniKody.pkp Is Nothing Then Return Nothing
            Return g_KontrolniKody.pkp.Value
        End Get
    End Property

    Public ReadOnly Property BKP As String
        Get
            If g_KontrolniKody.bkp Is Nothing Then Return Nothing
            Return g_KontrolniKody.bkp.Value
        End Get
    End Property

    Public ReadOnly Property OdpovedHlavicka As OdpovedHlavickaType
        Get
            Return g_OdpovedHlavicka
        End Get
    End Property

    Public ReadOnly Property OdpovedPotvrzeni As OdpovedPotvrzeniType
        Get
            Return g_OdpovedPotvrzeni
        End Get
    End Property

    Public ReadOnly Property OdpovedChyba As OdpovedChybaType
        Get
            Return g_OdpovedChyba
        End Get
    End Property

    ''' <summary>
    ''' Nothing when the answer carries no warning.
    ''' </summary>
    Public ReadOnly Property OdpovedVarovani As OdpovedVarovaniType()
        Get
            Return g_OdpovedVarovani
        End Get
    End Property

    ''' <summary>
    ''' The service's date form: local time with its offset and without fractions, for example
    ''' 2026-03-05T14:07:09+01:00. A UTC date is turned into local time first.
    ''' </summary>
    Public Function DateAsText(ByVal p_Datum As DateTime) As String
        If p_Datum.Kind = DateTimeKind.Utc Then
            p_Datum = p_Datum.ToLocalTime
        End If
        Return p_Datum.ToString("yyyy-MM-dd'T'HH:mm:sszzz", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' PKP is the RSA-SHA256 signature, made with the certificate's private key, of
    ''' dic_popl|id_provoz|id_pokl|porad_cis|dat_trzby|celk_trzba (the date as DateAsText, the
    ''' amount with two decimals and a dot), in Base64. BKP is the SHA-1 of the PKP's bytes in
    ''' upper-case hex, five groups of eight joined by dashes. Call it after Data is filled.
    ''' </summary>
    Public Sub VypoctiPKPaBKP()
        Dim l_Text As String
        Dim l_Podpis As Byte()
        Dim l_Hash As Byte()
        Dim l_Hex As String
        Dim l_BKP As New StringBuilder

        l_Text = String.Join("|", g_Data.dic_popl, g_Data.id_provoz.ToString(CultureInfo.InvariantCulture), g_Data.id_pokl, g_Data.porad_cis,
                             DateAsText(g_Data.dat_trzby), g_Data.celk_trzba.ToString("0.00", CultureInfo.InvariantCulture))
        Using l_Klic As RSA = Certifikat.GetRSAPrivateKey()
            l_Podpis = l_Klic.SignData(Encoding.UTF8.GetBytes(l_Text), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
        End Using

        Using l_Sha1 As SHA1 = SHA1.Create()
            l_Hash = l_Sha1.ComputeHash(l_Podpis)
        End Using
        l_Hex = BitConverter.ToString(l_Hash).Replace("-", "")
        For l_Index = 0 To 4
            If l_Index > 0 Then l_BKP.Append("-")
            l_BKP.Append(l_Hex.Substring(l_Index * 8, 8))
        Next

        g_KontrolniKody.pkp = New PkpElementType With {.Value = Convert.ToBase64String(l_Podpis)}
        g_KontrolniKody.bkp = New BkpElementType With {.Value = l_BKP.ToString}
    End Sub

    ''' <summary>
    ''' Sends the sale and reads the answer. True when the service confirmed it (Potvrzeni with the
    ''' FIK); otherwise OdpovedChyba holds the code and text: the service's code (0 for a sale in
    ''' verification mode), -1000 when no answer came within the timeout, -1001 when the service
    ''' could not be reached or gave no usable answer. OdpovedHlavicka is set on every path, with
    ''' dat_odmit set to now on the two local ones.
    ''' </summary>
    Public Function OdeslaniTrzby() As Boolean
        Dim l_Zprava As XmlDocument
        Dim l_Odpoved As XmlDocument

        g_OdpovedHlavicka = Nothing
        g_OdpovedPotvrzeni = Nothing
        g_OdpovedChyba = Nothing
        g_OdpovedVarovani = Nothing

        l_Zprava = PodepsanaZprava()
        Try
            l_Odpoved = Poslat(l_Zprava)
            NactiOdpoved(l_Odpoved)
        Catch ex As WebException When ex.Status = WebExceptionStatus.Timeout
            NastavChybu(-1000, ex.Message)
        Catch ex As Exception
            ' Anything else on the way (no connection, a wrong address, an answer that cannot be
            ' read) leaves the sale unconfirmed, to be sent again later like one not delivered.
            NastavChybu(-1001, ex.Message)
        End Try

        Return g_OdpovedPotvrzeni IsNot Nothing
    End Function

    ''' <summary>
    ''' The SOAP 1.1 envelope with the Trzba in its Body; the Header carries the certificate as
    ''' BinarySecurityToken and the signature of the Body (exclusive canonicalization, SHA-256
    ''' digest, RSA-SHA256) that refers to it.
    ''' </summary>
    Private Function PodepsanaZprava() As XmlDocument
        Dim l_Dokument As New XmlDocument With {.PreserveWhitespace = True}
        Dim l_Envelope As XmlElement
        Dim l_Header As XmlElement
        Dim l_Security As XmlElement
        Dim l_Token As XmlElement
        Dim l_Body As XmlElement
        Dim l_Odkaz As XmlElement
        Dim l_TokenReference As XmlElement
        Dim l_Podpis As clsSignedXmlWsu
        Dim l_Reference As Reference
        Dim l_KeyInfo As KeyInfo
        Dim l_TokenId As String = "X509-" + Guid.NewGuid.ToString("N")
        Dim l_BodyId As String = "id-" + Guid.NewGuid.ToString("N")

        l_Envelope = l_Dokument.CreateElement("soap", "Envelope", c_SoapNamespace)
        l_Dokument.AppendChild(l_Envelope)
        l_Header = l_Dokument.CreateElement("soap", "Header", c_SoapNamespace)
        l_Envelope.AppendChild(l_Header)
        l_Security = l_Dokument.CreateElement("wsse", "Security", c_WsseNamespace)
        l_Security.SetAttribute("mustUnderstand", c_SoapNamespace, "1")
        l_Header.AppendChild(l_Security)
        l_Token = l_Dokument.CreateElement("wsse", "BinarySecurityToken", c_WsseNamespace)
        l_Token.SetAttribute("EncodingType", c_Base64Binary)
        l_Token.SetAttribute("ValueType", c_X509v3)
        l_Token.Attributes.Append(WsuId(l_Dokument, l_TokenId))
        l_Token.InnerText = Convert.ToBase64String(Certifikat.RawData)
        l_Security.AppendChild(l_Token)

        l_Body = l_Dokument.CreateElement("soap", "Body", c_SoapNamespace)
        l_Body.Attributes.Append(WsuId(l_Dokument, l_BodyId))
        l_Body.AppendChild(l_Dokument.ImportNode(TrzbaXml(), True))
        l_Envelope.AppendChild(l_Body)

        l_TokenReference = l_Dokument.CreateElement("wsse", "SecurityTokenReference", c_WsseNamespace)
        l_Odkaz = l_Dokument.CreateElement("wsse", "Reference", c_WsseNamespace)
        l_Odkaz.SetAttribute("URI", "#" + l_TokenId)
        l_Odkaz.SetAttribute("ValueType", c_X509v3)
        l_TokenReference.AppendChild(l_Odkaz)
        l_KeyInfo = New KeyInfo
        l_KeyInfo.AddClause(New KeyInfoNode(l_TokenReference))

        l_Reference = New Reference("#" + l_BodyId)
        l_Reference.DigestMethod = c_Sha256
        l_Reference.AddTransform(New XmlDsigExcC14NTransform())

        Using l_Klic As RSA = Certifikat.GetRSAPrivateKey()
            l_Podpis = New clsSignedXmlWsu(l_Dokument)
            l_Podpis.SigningKey = l_Klic
            l_Podpis.SignedInfo.CanonicalizationMethod = SignedXml.XmlDsigExcC14NTransformUrl
            l_Podpis.SignedInfo.SignatureMethod = c_RsaSha256
            l_Podpis.AddReference(l_Reference)
            l_Podpis.KeyInfo = l_KeyInfo
            l_Podpis.ComputeSignature()
        End Using
        l_Security.AppendChild(l_Dokument.ImportNode(l_Podpis.GetXml(), True))
        Return l_Dokument
    End Function

    Private Function WsuId(ByVal p_Dokument As XmlDocument, ByVal p_Id As String) As XmlAttribute
        Dim l_Atribut As XmlAttribute = p_Dokument.CreateAttribute("wsu", "Id", c_WsuNamespace)
        l_Atribut.Value = p_Id
        Return l_Atribut
    End Function

    ''' <summary>
    ''' The Trzba element as XmlSerializer writes it, in the schema namespace, without the xsi and
    ''' xsd declarations.
    ''' </summary>
    Private Function TrzbaXml() As XmlElement
        Dim l_Dokument As New XmlDocument
        Dim l_Namespaces As New XmlSerializerNamespaces
        Dim l_Serializer As New XmlSerializer(GetType(Trzba), c_SchemaNamespace)

        l_Namespaces.Add("", c_SchemaNamespace)
        Using l_Writer As XmlWriter = l_Dokument.CreateNavigator.AppendChild()
            l_Serializer.Serialize(l_Writer, New Trzba(g_Hlavicka, g_Data, g_KontrolniKody), l_Namespaces)
        End Using
        Return l_Dokument.DocumentElement
    End Function

    ''' <summary>
    ''' POSTs the message to UrlAddress and loads the answer. A refusal that comes with an HTTP
    ''' error status still carries the service's answer, so its body is read as well.
    ''' </summary>
    Private Function Poslat(ByVal p_Zprava As XmlDocument) As XmlDocument
        Dim l_Request As HttpWebRequest
        Dim l_Obsah As Byte() = New UTF8Encoding(False).GetBytes(p_Zprava.OuterXml)
        Dim l_Response As WebResponse
        Dim l_Odpoved As New XmlDocument

        l_Request = CType(WebRequest.Create(UrlAddress), HttpWebRequest)
        l_Request.Method = "POST"
        l_Request.ContentType = "text/xml; charset=utf-8"
        l_Request.Headers.Add("SOAPAction", c_SoapAction)
        l_Request.Timeout = g_TimeOut
        l_Request.ReadWriteTimeout = g_TimeOut
        l_Request.ContentLength = l_Obsah.Length
        Using l_Stream = l_Request.GetRequestStream()
            l_Stream.Write(l_Obsah, 0, l_Obsah.Length)
        End Using

        Try
            l_Response = l_Request.GetResponse()
        Catch ex As WebException When ex.Status = WebExceptionStatus.ProtocolError AndAlso ex.Response IsNot Nothing
            l_Response = ex.Response
        End Try
        Using l_Response
            Using l_Stream = l_Response.GetResponseStream()
                l_Odpoved.Load(l_Stream)
            End Using
        End Using
        Return l_Odpoved
    End Function

    ''' <summary>
    ''' Reads Hlavicka, Potvrzeni or Chyba, and any Varovani from the Odpoved element in the SOAP
    ''' Body. An answer without Odpoved, Hlavicka, or both Potvrzeni and Chyba is not usable.
    ''' </summary>
    Private Sub NactiOdpoved(ByVal p_Odpoved As XmlDocument)
        Dim l_Nsm As New XmlNamespaceManager(p_Odpoved.NameTable)
        Dim l_Odpoved As XmlNode
        Dim l_Uzel As XmlNode
        Dim l_Varovani As New List(Of OdpovedVarovaniType)

        l_Nsm.AddNamespace("soap", c_SoapNamespace)
        l_Nsm.AddNamespace("eet", c_SchemaNamespace)
        l_Odpoved = p_Odpoved.SelectSingleNode("/soap:Envelope/soap:Body/eet:Odpoved", l_Nsm)
        If l_Odpoved Is Nothing Then
            Throw New InvalidOperationException("Odpověď serveru EET neobsahuje element Odpoved.")
        End If

        l_Uzel = l_Odpoved.SelectSingleNode("eet:Hlavicka", l_Nsm)
        If l_Uzel IsNot Nothing Then g_OdpovedHlavicka = Nacti(Of OdpovedHlavickaType)(l_Uzel)
        l_Uzel = l_Odpoved.SelectSingleNode("eet:Potvrzeni", l_Nsm)
        If l_Uzel IsNot Nothing Then g_OdpovedPotvrzeni = Nacti(Of OdpovedPotvrzeniType)(l_Uzel)
        l_Uzel = l_Odpoved.SelectSingleNode("eet:Chyba", l_Nsm)
        If l_Uzel IsNot Nothing Then g_OdpovedChyba = Nacti(Of OdpovedChybaType)(l_Uzel)
        For Each l_Uzel In l_Odpoved.SelectNodes("eet:Varovani", l_Nsm)
            l_Varovani.Add(Nacti(Of OdpovedVarovaniType)(l_Uzel))
        Next
        If l_Varovani.Count > 0 Then g_OdpovedVarovani = l_Varovani.ToArray

        If g_OdpovedHlavicka Is Nothing OrElse (g_OdpovedPotvrzeni Is Nothing AndAlso g_OdpovedChyba Is Nothing) Then
            Throw New InvalidOperationException("Odpověď serveru EET je neúplná.")
        End If
        ' The service may leave the text out; the caller reads Text in any case.
        If g_OdpovedChyba IsNot Nothing AndAlso g_OdpovedChyba.Text Is Nothing Then
            g_OdpovedChyba.Text = New String() {}
        End If
    End Sub

    Private Function Nacti(Of T)(ByVal p_Uzel As XmlNode) As T
        Return CType(New XmlSerializer(GetType(T)).Deserialize(New XmlNodeReader(p_Uzel)), T)
    End Function

    ''' <summary>
    ''' An answer made here for a sale the service did not answer: the code and the exception's
    ''' text, and a header refused now. Whatever was read from a broken answer is dropped.
    ''' </summary>
    Private Sub NastavChybu(ByVal p_Kod As Integer, ByVal p_Text As String)
        g_OdpovedPotvrzeni = Nothing
        g_OdpovedVarovani = Nothing
        g_OdpovedChyba = New OdpovedChybaType With {.kod = p_Kod, .Text = New String() {p_Text}}
        g_OdpovedHlavicka = New OdpovedHlavickaType With {.uuid_zpravy = g_Hlavicka.uuid_zpravy, .bkp = BKP, .dat_odmit = Now}
    End Sub

    ''' <summary>
    ''' SignedXml finds a reference's target only by an unqualified Id attribute; WS-Security marks
    ''' the Body and the token with wsu:Id, so that one is looked up too.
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
End Class

' A stand-in for JADU.EETXP, the Windows XP library through which the program sends sales on
' that system (frmEET.Send.vb, SendDataToMFCR, when the OS major version is 5). It has only the
' members the program uses and no transport: every sale is answered as the library answers when
' the EET service cannot be reached (Vysl -2), with PKP and BKP computed from the sale and the
' certificate in the PFX file CertSb (password CertHeslo), so the receipt can still be printed.
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Public Class EETXP
    Private g_PKP As String = ""
    Private g_BKP As String = ""
    Private g_Vysl As Integer
    Private g_EETin As String = ""
    Private g_UUID As String = ""
    Private g_Chyba As EETChyba

    Public Property CertHeslo As String
    Public Property CertSb As String
    Public Property DIC As String
    Public Property DICZast As String
    Public Property IDProvoz As String
    Public Property IDPokl As String
    Public Property Overeni As Boolean
    ''' <summary>In milliseconds.</summary>
    Public Property TimeOut As Integer
    ''' <summary>The service's address when it is not the playground.</summary>
    Public Property SetURL As String

    ''' <summary>
    ''' Takes the sale (dates as text with their offset, amounts as numbers) and returns its PKP.
    ''' The PKP is the RSA-SHA256 signature of DIC|IDProvoz|IDPokl|porad_cis|dat_trzby|celk_trzba,
    ''' the BKP the SHA-1 of it in hex groups; the answer is always "not reachable".
    ''' </summary>
    Public Function Trzba(ByVal p_UUID As String, ByVal p_PrvniZaslani As Boolean, ByVal p_PoradCis As String, ByVal p_DatTrzby As String, ByVal p_DatOdesl As String,
                          ByVal p_CelkTrzba As Decimal, ByVal p_ZaklNepodlDPH As Decimal, ByVal p_ZaklDan1 As Decimal, ByVal p_Dan1 As Decimal,
                          ByVal p_ZaklDan2 As Decimal, ByVal p_Dan2 As Decimal, ByVal p_ZaklDan3 As Decimal, ByVal p_Dan3 As Decimal,
                          ByVal p_PouzitZboz1 As Decimal, ByVal p_PouzitZboz2 As Decimal, ByVal p_PouzitZboz3 As Decimal, ByVal p_CestSluz As Decimal,
                          ByVal p_UrcenoCerpZuct As Decimal, ByVal p_CerpZuct As Decimal) As String
        Dim l_Text As String
        Dim l_Podpis As Byte()
        Dim l_Hex As String

        l_Text = String.Join("|", DIC, IDProvoz, IDPokl, p_PoradCis, p_DatTrzby, p_CelkTrzba.ToString("0.00", CultureInfo.InvariantCulture))
        Using l_Certifikat As New X509Certificate2(CertSb, CertHeslo)
            Using l_Klic As RSA = l_Certifikat.GetRSAPrivateKey()
                l_Podpis = l_Klic.SignData(Encoding.UTF8.GetBytes(l_Text), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
            End Using
        End Using
        Using l_Sha1 As SHA1 = SHA1.Create()
            l_Hex = BitConverter.ToString(l_Sha1.ComputeHash(l_Podpis)).Replace("-", "")
        End Using

        g_PKP = Convert.ToBase64String(l_Podpis)
        g_BKP = String.Join("-", l_Hex.Substring(0, 8), l_Hex.Substring(8, 8), l_Hex.Substring(16, 8), l_Hex.Substring(24, 8), l_Hex.Substring(32, 8))
        g_UUID = p_UUID
        g_EETin = p_DatOdesl
        g_Vysl = -2
        g_Chyba = New EETChyba(New String() {"Server EET není dostupný (knihovna bez přenosu)."})
        Return g_PKP
    End Function

    Public ReadOnly Property PKP As String
        Get
            Return g_PKP
        End Get
    End Property

    Public ReadOnly Property BKP As String
        Get
            Return g_BKP
        End Get
    End Property

    ''' <summary>Empty: no sale is ever confirmed.</summary>
    Public ReadOnly Property FIK As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>0 confirmed, -1 timeout, -2 not reachable, otherwise the service's code.</summary>
    Public ReadOnly Property Vysl As Integer
        Get
            Return g_Vysl
        End Get
    End Property

    ''' <summary>The time the sale was sent, as text.</summary>
    Public ReadOnly Property EETin As String
        Get
            Return g_EETin
        End Get
    End Property

    ''' <summary>The time of the service's answer, as text; empty when there was none.</summary>
    Public ReadOnly Property EETout As String
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property UUID As String
        Get
            Return g_UUID
        End Get
    End Property

    Public ReadOnly Property oChyba As EETChyba
        Get
            Return g_Chyba
        End Get
    End Property

    ''' <summary>0: without an answer there are no warnings.</summary>
    Public ReadOnly Property VarovaniLen As Integer
        Get
            Return 0
        End Get
    End Property

    Public ReadOnly Property VarovaniText(ByVal p_Index As Integer) As String
        Get
            Throw New ArgumentOutOfRangeException("p_Index")
        End Get
    End Property
End Class

''' <summary>
''' The error of the last sale, its text in lines.
''' </summary>
Public Class EETChyba
    Private g_Text As String()

    Public Sub New(ByVal p_Text As String())
        g_Text = p_Text
    End Sub

    Public ReadOnly Property Text As String()
        Get
            Return g_Text
        End Get
    End Property
End Class

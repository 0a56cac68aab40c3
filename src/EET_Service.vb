Imports System.Xml.Serialization

' The message types of the EET service (schema http://fs.mfcr.cz/eet/schema/v3), with only the
' members the program reads or writes. The request parts (Hlavicka, Data, KontrolniKody) are
' written by XmlSerializer through Trzba; the answer parts (Hlavicka, Potvrzeni, Chyba,
' Varovani) are read back from the element of the same name in the answer. The schema keeps
' the values in attributes, unqualified; only the elements are in the schema namespace.
Namespace EET_Service

    Friend Module modEETFormat
        Public Const c_SchemaNamespace As String = "http://fs.mfcr.cz/eet/schema/v3"

        ''' <summary>
        ''' The service takes a date with its offset and without fractions of a second. XmlSerializer
        ''' writes the offset only for a local or UTC date and the fraction whenever there is one, so
        ''' the date is cut to whole seconds and an unspecified kind is taken as local time.
        ''' </summary>
        Public Function NaSekundy(ByVal p_Datum As DateTime) As DateTime
            Dim l_Datum As DateTime = p_Datum.AddTicks(-(p_Datum.Ticks Mod TimeSpan.TicksPerSecond))
            If l_Datum.Kind = DateTimeKind.Unspecified Then
                l_Datum = DateTime.SpecifyKind(l_Datum, DateTimeKind.Local)
            End If
            Return l_Datum
        End Function

        ''' <summary>
        ''' The service takes amounts with exactly two decimals. XmlSerializer writes a Decimal with
        ''' the scale it carries, so the amount is rounded to two places and adding 0.00 gives it a
        ''' scale of two: 100 is written as "100.00" and 12.5 as "12.50".
        ''' </summary>
        Public Function NaHalere(ByVal p_Castka As Decimal) As Decimal
            Return Decimal.Round(p_Castka, 2, MidpointRounding.AwayFromZero) + 0.00D
        End Function
    End Module

#Region "Trzba"

    ''' <summary>
    ''' The header of a sale: the message's uuid, the time it was sent, whether it is the first
    ''' sending, and the verification mode (written only when overeniSpecified is set).
    ''' </summary>
    <Serializable()> _
    <XmlType(Namespace:=c_SchemaNamespace)> _
    Public Class TrzbaHlavickaType
        Private g_dat_odesl As DateTime

        <XmlAttribute()> _
        Public Property uuid_zpravy As String

        <XmlAttribute()> _
        Public Property dat_odesl As DateTime
            Get
                Return g_dat_odesl
            End Get
            Set(value As DateTime)
                g_dat_odesl = NaSekundy(value)
            End Set
        End Property

        <XmlAttribute()> _
        Public Property prvni_zaslani As Boolean

        <XmlAttribute()> _
        Public Property overeni As Boolean

        <XmlIgnore()> _
        Public Property overeniSpecified As Boolean
    End Class

    ''' <summary>
    ''' The data of a sale. The optional amounts are written only when their ...Specified flag is
    ''' set; the others always. Amounts keep two decimals and dates whole seconds (see
    ''' modEETFormat). A Nothing dic_poverujiciho is left out.
    ''' </summary>
    <Serializable()> _
    <XmlType(Namespace:=c_SchemaNamespace)> _
    Public Class TrzbaDataType
        Private g_dat_trzby As DateTime
        Private g_celk_trzba As Decimal
        Private g_zakl_nepodl_dph As Decimal
        Private g_zakl_dan1 As Decimal
        Private g_dan1 As Decimal
        Private g_zakl_dan2 As Decimal
        Private g_dan2 As Decimal
        Private g_zakl_dan3 As Decimal
        Private g_dan3 As Decimal
        Private g_cest_sluz As Decimal
        Private g_pouzit_zboz1 As Decimal
        Private g_pouzit_zboz2 As Decimal
        Private g_pouzit_zboz3 As Decimal
        Private g_urceno_cerp_zuct As Decimal
        Private g_cerp_zuct As Decimal

        <XmlAttribute()> _
        Public Property dic_popl As String

        <XmlAttribute()> _
        Public Property dic_poverujiciho As String

        <XmlAttribute()> _
        Public Property id_provoz As Integer

        <XmlAttribute()> _
        Public Property id_pokl As String

        <XmlAttribute()> _
        Public Property porad_cis As String

        <XmlAttribute()> _
        Public Property dat_trzby As DateTime
            Get
                Return g_dat_trzby
            End Get
            Set(value As DateTime)
                g_dat_trzby = NaSekundy(value)
            End Set
        End Property

        <XmlAttribute()> _
        Public Property celk_trzba As Decimal
            Get
                Return g_celk_trzba
            End Get
            Set(value As Decimal)
                g_celk_trzba = NaHalere(value)
            End Set
        End Property

        <XmlAttribute()> _
        Public Property zakl_nepodl_dph As Decimal
            Get
                Return g_zakl_nepodl_dph
            End Get
            Set(value As Decimal)
                g_zakl_nepodl_dph = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property zakl_nepodl_dphSpecified As Boolean

        <XmlAttribute()> _
        Public Property zakl_dan1 As Decimal
            Get
                Return g_zakl_dan1
            End Get
            Set(value As Decimal)
                g_zakl_dan1 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property zakl_dan1Specified As Boolean

        <XmlAttribute()> _
        Public Property dan1 As Decimal
            Get
                Return g_dan1
            End Get
            Set(value As Decimal)
                g_dan1 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property dan1Specified As Boolean

        <XmlAttribute()> _
        Public Property zakl_dan2 As Decimal
            Get
                Return g_zakl_dan2
            End Get
            Set(value As Decimal)
                g_zakl_dan2 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property zakl_dan2Specified As Boolean

        <XmlAttribute()> _
        Public Property dan2 As Decimal
            Get
                Return g_dan2
            End Get
            Set(value As Decimal)
                g_dan2 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property dan2Specified As Boolean

        <XmlAttribute()> _
        Public Property zakl_dan3 As Decimal
            Get
                Return g_zakl_dan3
            End Get
            Set(value As Decimal)
                g_zakl_dan3 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property zakl_dan3Specified As Boolean

        <XmlAttribute()> _
        Public Property dan3 As Decimal
            Get
                Return g_dan3
            End Get
            Set(value As Decimal)
                g_dan3 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property dan3Specified As Boolean

        <XmlAttribute()> _
        Public Property cest_sluz As Decimal
            Get
                Return g_cest_sluz
            End Get
            Set(value As Decimal)
                g_cest_sluz = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property cest_sluzSpecified As Boolean

        <XmlAttribute()> _
        Public Property pouzit_zboz1 As Decimal
            Get
                Return g_pouzit_zboz1
            End Get
            Set(value As Decimal)
                g_pouzit_zboz1 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property pouzit_zboz1Specified As Boolean

        <XmlAttribute()> _
        Public Property pouzit_zboz2 As Decimal
            Get
                Return g_pouzit_zboz2
            End Get
            Set(value As Decimal)
                g_pouzit_zboz2 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property pouzit_zboz2Specified As Boolean

        <XmlAttribute()> _
        Public Property pouzit_zboz3 As Decimal
            Get
                Return g_pouzit_zboz3
            End Get
            Set(value As Decimal)
                g_pouzit_zboz3 = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property pouzit_zboz3Specified As Boolean

        <XmlAttribute()> _
        Public Property urceno_cerp_zuct As Decimal
            Get
                Return g_urceno_cerp_zuct
            End Get
            Set(value As Decimal)
                g_urceno_cerp_zuct = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property urceno_cerp_zuctSpecified As Boolean

        <XmlAttribute()> _
        Public Property cerp_zuct As Decimal
            Get
                Return g_cerp_zuct
            End Get
            Set(value As Decimal)
                g_cerp_zuct = NaHalere(value)
            End Set
        End Property

        <XmlIgnore()> _
        Public Property cerp_zuctSpecified As Boolean

        <XmlAttribute()> _
        Public Property rezim As Integer
    End Class

    ''' <summary>
    ''' The control codes of a sale: the signature code (PKP) and the security code (BKP) derived
    ''' from it.
    ''' </summary>
    <Serializable()> _
    <XmlType(Namespace:=c_SchemaNamespace)> _
    Public Class TrzbaKontrolniKodyType
        <XmlElement()> _
        Public Property pkp As PkpElementType

        <XmlElement()> _
        Public Property bkp As BkpElementType
    End Class

    ''' <summary>
    ''' The PKP as Base64 text; the attributes are fixed by the schema.
    ''' </summary>
    <Serializable()> _
    <XmlType(Namespace:=c_SchemaNamespace)> _
    Public Class PkpElementType
        <XmlAttribute()> _
        Public Property digest As String = "SHA256"

        <XmlAttribute()> _
        Public Property cipher As String = "RSA2048"

        <XmlAttribute()> _
        Public Property encoding As String = "base64"

        <XmlText()> _
        Public Property Value As String
    End Class

    ''' <summary>
    ''' The BKP as hex text in five dash-separated groups; the attributes are fixed by the schema.
    ''' </summary>
    <Serializable()> _
    <XmlType(Namespace:=c_SchemaNamespace)> _
    Public Class BkpElementType
        <XmlAttribute()> _
        Public Property digest As String = "SHA1"

        <XmlAttribute()> _
        Public Property encoding As String = "base16"

        <XmlText()> _
        Public Property Value As String
    End Class

#End Region

#Region "Odpoved"

    ''' <summary>
    ''' The header of the answer. A confirmed sale has dat_prij, a refused one dat_odmit; uuid_zpravy
    ''' and bkp repeat the request's.
    ''' </summary>
    <Serializable()> _
    <XmlRoot("Hlavicka", Namespace:=c_SchemaNamespace)> _
    Public Class OdpovedHlavickaType
        <XmlAttribute()> _
        Public Property uuid_zpravy As String

        <XmlAttribute()> _
        Public Property bkp As String

        <XmlAttribute()> _
        Public Property dat_prij As DateTime

        <XmlAttribute()> _
        Public Property dat_odmit As DateTime
    End Class

    ''' <summary>
    ''' The confirmation of a sale, carrying the fiscal code (FIK) for the receipt.
    ''' </summary>
    <Serializable()> _
    <XmlRoot("Potvrzeni", Namespace:=c_SchemaNamespace)> _
    Public Class OdpovedPotvrzeniType
        <XmlAttribute()> _
        Public Property fik As String
    End Class

    ''' <summary>
    ''' The refusal of a sale: the service's error code and its text. Code 0 is the answer to a sale
    ''' sent in verification mode.
    ''' </summary>
    <Serializable()> _
    <XmlRoot("Chyba", Namespace:=c_SchemaNamespace)> _
    Public Class OdpovedChybaType
        <XmlAttribute()> _
        Public Property kod As Integer

        <XmlText()> _
        Public Property Text As String()
    End Class

    ''' <summary>
    ''' A warning the service gives alongside its answer: the warning's code and its text.
    ''' </summary>
    <Serializable()> _
    <XmlRoot("Varovani", Namespace:=c_SchemaNamespace)> _
    Public Class OdpovedVarovaniType
        <XmlAttribute()> _
        Public Property kod_varov As Integer

        <XmlText()> _
        Public Property Text As String()
    End Class

#End Region

End Namespace

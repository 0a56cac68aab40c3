Imports System.Security.Cryptography
Imports System.Net.Security

Imports EvlaRex.EET_Service

''' <summary>
''' Holds one sale as three parts (header, data and control codes), which XML serialization writes
''' as child elements. The parts are set together through the Friend constructor or one by one
''' through the setters.
''' </summary>
<Serializable()> _
Public Class Trzba

    ''' <summary>
    ''' Code outside the class cannot create an empty sale this way. Other code in the assembly must
    ''' pass all three parts to the Friend constructor.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' The references are stored as given, with no copying and no Nothing checks. A part passed as
    ''' Nothing stays Nothing, and later changes to the passed objects show through this record.
    ''' </summary>
    Friend Sub New(hlavicka As EvlaRex.EET_Service.TrzbaHlavickaType, data As EvlaRex.EET_Service.TrzbaDataType, kontrolniKody As EvlaRex.EET_Service.TrzbaKontrolniKodyType)
        Me.Hlavicka = hlavicka
        Me.Data = data
        Me.KontrolniKody = kontrolniKody
    End Sub

    Private m_Hlavicka As EvlaRex.EET_Service.TrzbaHlavickaType
    <System.Xml.Serialization.XmlElement()> _
    Public Property Hlavicka() As EvlaRex.EET_Service.TrzbaHlavickaType
        Get
            Return m_Hlavicka
        End Get
        Set(value As EvlaRex.EET_Service.TrzbaHlavickaType)
            m_Hlavicka = value
        End Set
    End Property

    Private m_Data As EvlaRex.EET_Service.TrzbaDataType
    <System.Xml.Serialization.XmlElement()> _
    Public Property Data() As EvlaRex.EET_Service.TrzbaDataType
        Get
            Return m_Data
        End Get
        Set(value As EvlaRex.EET_Service.TrzbaDataType)
            m_Data = value
        End Set
    End Property

    Private m_KontrolniKody As EvlaRex.EET_Service.TrzbaKontrolniKodyType
    <System.Xml.Serialization.XmlElement()> _
    Public Property KontrolniKody() As EvlaRex.EET_Service.TrzbaKontrolniKodyType
        Get
            Return m_KontrolniKody
        End Get
        Set(value As EvlaRex.EET_Service.TrzbaKontrolniKodyType)
            m_KontrolniKody = value
        End Set
    End Property
End Class

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Xml
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.SqlClient
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEET
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form releases its window handle and child controls
        ' even if disposing the component container throws.
        Try
            ' The component container is only disposed when disposing is True, meaning an explicit
            ' Dispose call. In the finalizer path it is False and managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Property HomeDir As String = ""
    ''' <summary>
    ''' Declared without an As clause, so the field is typed Object and holds whatever is assigned
    ''' to it.
    ''' </summary>
    Dim _EETStatus
    Dim _NumberOfShoping As Integer = 0

    Private _Uhrada As __Uhrada
    Private g_Activated As Boolean = False
    ''' <summary>
    ''' The field is Nothing until a certificate is assigned to it.
    ''' </summary>
    Private g_Certifikat As X509Certificate2
    ''' <summary>
    ''' VB array bounds are upper bounds, so Max() gives an array of Max+1 strings. If the enum
    ''' values run from 0 up, for example 0 to 12, there is one slot per value, indexes 0 to 12.
    ''' g_DataOut below is sized the same way from EET_DATA_OUT.
    ''' </summary>
    Private g_DataIn As String() = New String(System.[Enum].GetValues(GetType(EET_DATA_IN)).Cast(Of EET_DATA_IN)().Max()) {}
    Private g_DataOut As String() = New String(System.[Enum].GetValues(GetType(EET_DATA_OUT)).Cast(Of EET_DATA_OUT)().Max()) {}


    Private g_DataDir As String

    Private g_GUI As Boolean = False
    ''' <summary>
    ''' The field is Nothing until a path is assigned.
    ''' </summary>
    Private g_IniFile As String
    ''' <summary>
    ''' The field starts at zero.
    ''' </summary>
    Private g_LastNumber As Int32 = 0
    ''' <summary>
    ''' The field is Nothing until an array is assigned.
    ''' </summary>
    Private g_TimeOutData As String()

    ''' <summary>
    ''' New String(0) {} creates a one-element array with upper bound 0, so index 0 is valid from
    ''' the start.
    ''' </summary>
    Private g_ButtonSection As String() = New String(0) {}
    ''' <summary>
    ''' This is an index into g_ButtonSection. Its starting value 0 matches the single element
    ''' created above.
    ''' </summary>
    Private g_CurrentSection As Integer = 0
    ''' <summary>
    ''' The field is Nothing until a document is loaded into it.
    ''' </summary>
    Private g_UserButon As XmlDocument
    Private g_Shoping As String()

    ''' <summary>
    ''' VB runs the field initializers above, including the sizing of g_DataIn and g_DataOut, before
    ''' InitializeComponent. The arrays therefore already exist when the designer code creates the
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

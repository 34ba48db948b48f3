' Holds the state of a Windows Forms window: designer disposal of its component container, a
' refresh button, and fields for IP addresses, UDP and TCP connections, buffers, and command
' strings with the settings they return. The UDP client and receive point are Shared, so every
' instance of the form uses the same pair. The constructor only builds the controls.
Imports System.Net
Imports System.Net.Sockets
Imports System.ComponentModel
Imports System.Threading
Imports System.Net.NetworkInformation


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True) and only when
            ' the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnRefreshNetwork As System.Windows.Forms.Button

    '********************************** Declarations **********************************
    ' Forms
    Dim cultInfo As System.Globalization.CultureInfo
    Dim ConnectZeit As Integer
    Dim IPGlobalProperties As Object
    Dim test As Boolean = False
    Dim time As Integer = 0
    Dim success As Boolean
    Dim finished As Boolean = False
    Dim CorrectDevice As Boolean = False
    Dim Connected As Boolean = False
    Dim Multinetwork As Boolean
    Dim IPSelected As Boolean
    Dim IPDSPchanged As Boolean 'for fader info
    Dim IPQualalio As String
    Dim IPQualalioNew As String
    Dim IPDSP As String
    Dim IPXPico As String
    Dim IPDSPSet, IPDSPSetold As String
    Dim IP As String
    ''' <summary>
    ''' A VB bound is the upper index, so each of these arrays holds four elements, 0 to 3.
    ''' </summary>
    Dim IPArray(3) As String
    Dim IPQualalioArray(3) As String
    Dim WrongAdapater As Boolean
    'UDP
    Private Shared client As UdpClient
    ''' <summary>
    ''' Being Shared, this endpoint is the same for all forms.
    ''' </summary>
    Private Shared receivePoint As IPEndPoint
    ''' <summary>
    ''' Both arrays have 1001 slots, 0 to 1000.
    ''' </summary>
    Dim IP_UDP(1000) As String
    Dim MAC_UDP(1000) As String
    Dim XpicoDevices(10) As String
    'TCP
    Dim TcpListener23 As New TcpListener(23)
    Dim remoteIPAddress As IPAddress
    Dim ep As IPEndPoint
    Dim tnSocket As Socket
    Dim Command As String
    Dim SendBytes As Byte()
    ''' <summary>
    ''' This buffer holds 100001 bytes, while bytes below holds 100000.
    ''' </summary>
    Dim inStream(100000) As Byte
    Dim returndata As String 'recieved data in string format
    Dim clientTCP As System.Net.Sockets.TcpClient
    Dim stream23 As System.Net.Sockets.NetworkStream
    Dim outStream As Byte()
    Dim TCPPort As String
    Dim localAddr As System.Net.IPAddress
    Dim bytes(99999) As Byte
    Dim data As [String] = Nothing
    'QUALALIO Setup
    Dim FaderValue As String
    ''' <summary>
    ''' These setup strings begin with "&amp;" and end with ":", unlike the "!…]" queries.
    ''' </summary>
    Dim OpenSetupMode As String = "&set1:"
    Dim CloseSetupMode As String = "&set0:"
    Dim GetAll As String = "!?]"
    Dim Identify As String = "!X]"
    Dim GetFW As String = "!|]"
    Dim FWVersion As String = ""
    ''' <summary>
    ''' Unlike those commands, the prefixes QUALALIONrCmd, FaderBankModeCmd, FaderModeCmd,
    ''' FaderGroupCmd and ButtonCmd carry no closing "]".
    ''' </summary>
    Dim QUALALIONrCmd As String = "!Fader"
    Dim QUALALIONr As String = ""
    Dim FaderBankModeCmd As String = "!System"
    Dim FaderBankMode As String
    Dim FaderModeCmd As String = "!G"
    ''' <summary>
    ''' FaderMode, FaderGroupNr, GroupCheck and GroupNrCheck have 17 slots each; Button and
    ''' ButtonNrCheck have 6.
    ''' </summary>
    Dim FaderMode(16) As String
    Dim FaderGroupCmd As String = "!M"
    Dim FaderGroupNr(16) As String
    Dim ButtonCmd As String = "!B"
    Dim Button(5) As String
    Dim GroupCheck(16) As Integer
    Dim GroupNrCheck(16) As Integer
    Dim ButtonNrCheck(5) As Integer
    Dim WrongDevice As Boolean = False
    Dim IPvalid As Boolean = False
    Dim QualalioFound As Boolean = False
    Dim PIwebpage As String = "www.vendor.example"

    ''' <summary>
    ''' Field initializers, including the listener, run before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class

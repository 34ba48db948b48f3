Imports System.Globalization
Imports System.Net.NetworkInformation
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers, such as the port 23 listener below, run before this call, so none of
    ''' them can reach the controls yet.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the component list throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BWSetDSPIP As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbTCPDSP As ComboBox
    Friend WithEvents lbTCPDSPNew As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents tbTCPDSPSet As TextBox
    Friend WithEvents lbVolumeID As Label
    Friend WithEvents lbSourceSelectorID As Label
    Friend WithEvents tbVID As TextBox
    Friend WithEvents tbSSID As TextBox
    Friend WithEvents cbSOMEOmode As CheckBox
    Friend WithEvents lbChannel As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents mtbCH8 As MaskedTextBox
    Friend WithEvents mtbCH7 As MaskedTextBox
    Friend WithEvents mtbCH6 As MaskedTextBox
    Friend WithEvents mtbCH5 As MaskedTextBox
    Friend WithEvents mtbCH4 As MaskedTextBox
    Friend WithEvents mtbCH3 As MaskedTextBox
    Friend WithEvents mtbCH2 As MaskedTextBox
    Friend WithEvents mtbCH1 As MaskedTextBox
    Friend WithEvents lbParamaterSetNr As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents mtbPara1 As MaskedTextBox
    Friend WithEvents mtbPara8 As MaskedTextBox
    Friend WithEvents mtbPara7 As MaskedTextBox
    Friend WithEvents mtbPara6 As MaskedTextBox
    Friend WithEvents mtbPara5 As MaskedTextBox
    Friend WithEvents mtbPara4 As MaskedTextBox
    Friend WithEvents mtbPara3 As MaskedTextBox
    Friend WithEvents mtbPara2 As MaskedTextBox
    Friend WithEvents lbCH8 As Label
    Friend WithEvents lbCH7 As Label
    Friend WithEvents lbCH6 As Label
    Friend WithEvents lbCH5 As Label
    Friend WithEvents lbCH4 As Label
    Friend WithEvents lbCH3 As Label
    Friend WithEvents lbCH2 As Label
    Friend WithEvents lbCH1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents btnRefreshNetwork As Button

    ''' <summary>
    ''' Stays Nothing until assigned.
    ''' </summary>
    Dim cultInfo As CultureInfo
    Dim ConnectZeit As Integer

    Dim ASCII As Char
    Dim ASCIInotAllowed As Boolean
    ''' <summary>
    ''' VB gives the upper bound here, so this holds 37 flags, indexes 0 to 36.
    ''' </summary>
    Dim AllValid(36) As Boolean
    ''' <summary>
    ''' Typed as Object, so every call through it is late-bound and resolved at run time, which
    ''' needs Option Strict Off.
    ''' </summary>
    Dim IPGlobalProperties As Object
    Dim Multinetwork As Boolean
    Dim test As Boolean = False
    Dim time As Integer = 0
    Dim success As Boolean
    Dim finished As Boolean = False
    Dim CorrectDevice As Boolean = False
    Dim Connected As Boolean = False
    Dim IPSelected As Boolean
    Dim IPDSPchanged As Boolean
    Dim IPQualalio As String
    Dim IPQualalioNew As String
    Dim IPDSP As String
    Dim IPXPico As String
    Dim IPDSPSet As String
    Dim IPDSPSetold As String
    Dim IP As String
    Dim IPArray(3) As String   'IPArray[4]
    Dim IPQualalioArray(3) As String
    Dim WrongAdapater As Boolean
    ''' <summary>
    ''' Shared, so all Main instances use the same UdpClient and endpoint.
    ''' </summary>
    Private Shared client As UdpClient
    Private Shared receivePoint As IPEndPoint
    ''' <summary>
    ''' 1001 entries, indexes 0 to 1000; MAC_UDP below has the same bounds.
    ''' </summary>
    Dim IP_UDP(1000) As String
    Dim MAC_UDP(1000) As String
    ''' <summary>
    ''' 11 entries, indexes 0 to 10.
    ''' </summary>
    Dim XpicoDevices(10) As String
    ''' <summary>
    ''' Constructing the listener does not open the port; nothing listens on 23 until Start is
    ''' called. This overload binds to any local address.
    ''' </summary>
    Dim TcpListener23 As New TcpListener(23)
    Dim remoteIPAddress As IPAddress
    Dim ep As IPEndPoint
    Dim tnSocket As Socket
    Dim Command As String
    ''' <summary>
    ''' Nothing until assigned, as is outStream below.
    ''' </summary>
    Dim SendBytes As Byte()
    ''' <summary>
    ''' 100001 bytes, one more than the bytes buffer below, which holds 100000.
    ''' </summary>
    Dim inStream(100000) As Byte
    Dim returndata As String

    Dim clientTCP As TcpClient
    Dim stream23 As NetworkStream
    Dim outStream As Byte()
    Dim TCPPort As String


    Dim localAddr As IPAddress
    Dim bytes(99999) As Byte
    Dim data As String = Nothing

    Dim FaderValue As String
    Dim OpenSetupMode As String = "&set1:"
    Dim CloseSetupMode As String = "&set0:"
    Dim GetAll As String = "&?:"
    Dim Identify As String = "&X:"
    Dim GetFW As String = "&|:"
    Dim FWVersion As String = ""
    Dim SourceSelectorID As String = ""
    Dim ButtonCmd As String = "!Button"
    Dim VolumeID As String = ""
    Dim MuteID As String = ""
    Dim DSPSystemSet As String = ""
    Dim DSPTesiraSet As String = "!System0]"
    Dim DSPNexiaSet As String = ""
    Dim Nexia As Boolean
    Dim LEDCmd As String = "!Led"
    Dim LEDBlockSet As String = ""
    Dim SourceCMD As String = "&SID="
    Dim VolumeCMD As String = "&VID="
    Dim Fader2max As String
    Dim Fader3max As String
    Dim Fader4max As String
    Dim Fader5max As String
    Dim Fader6max As String
    Dim Fader7max As String
    Dim Fader8max As String

    ''' <summary>
    ''' Ten slots, 0 to 9, while the form has eight channel boxes and eight parameter boxes.
    ''' </summary>
    Dim Channelname(9) As String
    ''' <summary>
    ''' Same bounds as Channelname, ten slots, 0 to 9.
    ''' </summary>
    Dim Param(9) As String
    Dim AnzCH As String
    Dim AnzahlKanale As Integer = 0
    Dim ParameterMode As Boolean = False
    Dim WrongDevice As Boolean = False
    Dim IPvalid As Boolean = False
    Dim QualalioFound As Boolean = False
    Dim PIwebpage As String = "www.panel-vendor.example"

    Dim Channel As Integer = 0

End Class

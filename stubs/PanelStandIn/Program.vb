Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

'STAND-IN: the network audio panels (ZenroDex, ELRINIX) that TelmeBex and MiraRel set up,
'written from the tools' own calls. It plays one panel per argument "kind@address" (kind zenrodex or
'elrinix; the address must already be on this machine) and prints every request and command:
' - UDP 30718: answers the search (0,0,0,F6) with 30 bytes, the MAC in bytes 24 to 29; on the set-IP
'   request (0,0,0,FC,"IP-SETUP", bytes 14-15 the MAC's last two bytes, 16-19 the new address) the
'   panel with that MAC moves its address on its network interface ("ip addr").
' - TCP 9999: the setup menu; channel 1 holds the Remote IP Address and Remote Port, "9" saves.
' - As the panel: it keeps connecting to its saved Remote IP and Port, again after each close, and
'   answers setup mode, settings, the setting commands, identify and firmware of its kind.
'The option --dsp=address:port sets every panel's Remote IP and Port at the start.
Module Program

    Private ReadOnly Panels As New List(Of Panel)
    Private ReadOnly Output As New Object

    Sub Say(ByVal Text As String)
        SyncLock Output
            Console.WriteLine(Text)
        End SyncLock
    End Sub

    Sub Main(ByVal Args() As String)
        Dim Remote As String = "0.0.0.0:10055"
        For Each Arg As String In Args
            If Arg.StartsWith("--dsp=") Then Remote = Arg.Substring(6)
        Next
        For Each Arg As String In Args
            If Arg.Contains("@") Then
                Dim Parts() As String = Arg.Split("@"c)
                Panels.Add(New Panel(Parts(0).ToLower, IPAddress.Parse(Parts(1)), Remote))
            End If
        Next
        Dim Search As New UdpClient
        Search.Client.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        Search.Client.Bind(New IPEndPoint(IPAddress.Any, 30718))
        Say("Panels ready: " & String.Join(", ", Panels.Select(Function(p) p.Kind & " " & p.Address.ToString & " " & p.MacText)))
        Do
            Dim Sender As New IPEndPoint(IPAddress.Any, 0)
            Dim Request() As Byte = Search.Receive(Sender)
            If Request.Length < 4 OrElse Request(0) <> 0 OrElse Request(1) <> 0 OrElse Request(2) <> 0 Then Continue Do
            If Request(3) = &HF6 Then
                Say("UDP search from " & Sender.ToString)
                For Each Device As Panel In Panels.ToList
                    Device.AnswerSearch(Sender)
                Next
            ElseIf Request(3) = &HFC AndAlso Request.Length >= 20 AndAlso Encoding.ASCII.GetString(Request, 4, 8) = "IP-SETUP" Then
                Dim NewAddress As New IPAddress({Request(16), Request(17), Request(18), Request(19)})
                Say("UDP set IP for MAC ..:" & Hex(Request(14)) & ":" & Hex(Request(15)) & " to " & NewAddress.ToString)
                For Each Device As Panel In Panels.Where(Function(p) p.Mac(4) = Request(14) AndAlso p.Mac(5) = Request(15)).ToList
                    Device.MoveTo(NewAddress)
                Next
            End If
        Loop
    End Sub

End Module

Class Panel
    Public Kind As String
    Public Address As IPAddress
    Public Mac(5) As Byte
    Public RemoteIP(3) As Integer
    Public RemotePort As Integer
    Private ReadOnly Settings As New Dictionary(Of String, String)
    Private Menu As TcpListener
    Private Outgoing As TcpClient
    Private Generation As Integer

    'Channel 1's settings in the setup menu; the Remote IP Address (four octets) is the ninth and the
    'Remote Port the tenth.
    Private Const ChannelSettings As Integer = 16

    Public Sub New(ByVal Kind As String, ByVal Address As IPAddress, ByVal Remote As String)
        Me.Kind = Kind
        Me.Address = Address
        Dim Octets() As Byte = Address.GetAddressBytes
        Mac = {2, 0, 0, Octets(1), Octets(2), Octets(3)}
        Dim Parts() As String = Remote.Split(":"c)
        RemoteIP = IPAddress.Parse(Parts(0)).GetAddressBytes.Select(Function(b) CInt(b)).ToArray
        RemotePort = CInt(Parts(1))
        If Kind = "zenrodex" Then
            Settings("FB") = "2"
            For i As Integer = 1 To 8
                Settings("FBM" & i) = If(i Mod 2 = 1, "1", "0")
                Settings("G_F" & i) = CStr(10 + i)
            Next
            For i As Integer = 1 To 5
                Settings("B" & i) = "0" & i
            Next
        Else
            Settings("SID") = "Source1"
            Settings("VID") = "Volume1"
            Settings("PID") = "0"
            Settings("CC") = "2"
            For i As Integer = 1 To 8
                Settings("M" & i) = If(i <= 2, CStr(i), "0")
            Next
            For i As Integer = 1 To 8
                Settings(i & "CN") = If(i = 1, "Stage", If(i = 2, "Lectern", "       "))
            Next
        End If
        StartMenu()
        Dim Worker As New Thread(AddressOf ConnectOut) With {.IsBackground = True}
        Worker.Start()
    End Sub

    Public ReadOnly Property MacText As String
        Get
            Return String.Join(":", Mac.Select(Function(b) b.ToString("X2")))
        End Get
    End Property

    Private Sub Say(ByVal Text As String)
        Program.Say(Kind & " " & Address.ToString & ": " & Text)
    End Sub

    Public Sub AnswerSearch(ByVal Sender As IPEndPoint)
        Dim Reply(29) As Byte
        Reply(3) = &HF7
        Array.Copy(Mac, 0, Reply, 24, 6)
        Using Answer As New UdpClient(New IPEndPoint(Address, 0))
            Answer.Send(Reply, Reply.Length, Sender)
        End Using
    End Sub

    'Moves the panel to a new address on the interface that holds its present one.
    Public Sub MoveTo(ByVal NewAddress As IPAddress)
        Dim Holder = NetworkInterface.GetAllNetworkInterfaces.FirstOrDefault(Function(n) n.GetIPProperties.UnicastAddresses.Any(Function(a) a.Address.Equals(Address)))
        If Holder Is Nothing Then Return
        Menu.Stop()
        RunIp("addr del " & Address.ToString & "/24 dev " & Holder.Name)
        RunIp("addr add " & NewAddress.ToString & "/24 dev " & Holder.Name)
        Say("moved to " & NewAddress.ToString)
        Address = NewAddress
        StartMenu()
        Restart()
    End Sub

    Private Shared Sub RunIp(ByVal Arguments As String)
        Using Tool As Process = Process.Start(New ProcessStartInfo("ip", Arguments) With {.UseShellExecute = False})
            Tool.WaitForExit()
        End Using
    End Sub

#Region "Setup menu, TCP 9999"
    Private Sub StartMenu()
        Menu = New TcpListener(Address, 9999)
        Menu.Start()
        Dim Listener As TcpListener = Menu
        Dim Worker As New Thread(Sub() ServeMenu(Listener)) With {.IsBackground = True}
        Worker.Start()
    End Sub

    Private Sub ServeMenu(ByVal Listener As TcpListener)
        Try
            Do
                Using Session As TcpClient = Listener.AcceptTcpClient()
                    Say("setup menu opened from " & Session.Client.RemoteEndPoint.ToString)
                    RunMenu(Session.GetStream)
                End Using
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub RunMenu(ByVal Stream As NetworkStream)
        Dim Write = Sub(Text As String)
                        Dim Bytes() As Byte = Encoding.ASCII.GetBytes(Text)
                        Stream.Write(Bytes, 0, Bytes.Length)
                    End Sub
        Dim MainMenu As String = vbCrLf & "Change Setup:" & vbCrLf & "  1 Channel 1" & vbCrLf & "  8 Exit without save" & vbCrLf & "  9 Save and exit   Your choice ? "
        Dim NewIP() As Integer = RemoteIP.ToArray
        Dim NewPort As Integer = RemotePort
        Dim Place As Integer = -1   ' -1 before Enter, 0 in the main menu, 1.. channel 1's settings
        Dim Octet As Integer = 0
        Dim Line As New StringBuilder
        Write("Panel stand-in " & MacText & vbCrLf & "Press Enter for Setup Mode ")
        Try
            Do
                Dim Received As Integer = Stream.ReadByte()
                If Received < 0 Then Return
                If Received <> 13 Then
                    If Received <> 10 Then Line.Append(Chr(Received))
                    Continue Do
                End If
                Dim Typed As String = Line.ToString.Trim
                Line.Clear()
                Dim Number As Integer
                Dim IsNumber As Boolean = Integer.TryParse(Typed, Number)
                Say("setup menu got """ & Typed & """")
                If Place = -1 Then
                    Place = 0
                ElseIf Place = 0 Then
                    If Typed = "1" Then
                        Place = 1
                    ElseIf Typed = "8" Then
                        Write(vbCrLf & "Exiting without save!" & vbCrLf)
                        Return
                    ElseIf Typed = "9" Then
                        RemoteIP = NewIP
                        RemotePort = NewPort
                        Write(vbCrLf & "Parameters stored ..." & vbCrLf)
                        Say("stored Remote IP " & String.Join(".", RemoteIP) & " and Remote Port " & RemotePort)
                        Restart()
                        Return
                    End If
                ElseIf Place = 9 AndAlso Octet < 3 Then
                    If IsNumber Then NewIP(Octet) = Number
                    Octet += 1
                Else
                    If Place = 9 AndAlso IsNumber Then NewIP(3) = Number
                    If Place = 10 AndAlso IsNumber Then NewPort = Number
                    Place += 1
                    Octet = 0
                    If Place > ChannelSettings Then Place = 0
                End If
                If Place = 0 Then
                    Write(MainMenu)
                ElseIf Place = 9 AndAlso Octet = 0 Then
                    Write(vbCrLf & "Remote IP Address : (" & NewIP(0) & ") ")
                ElseIf Place = 9 Then
                    Write(".(" & NewIP(Octet) & ") ")
                ElseIf Place = 10 Then
                    Write(vbCrLf & "Remote Port : (" & NewPort & ") ? ")
                Else
                    Write(vbCrLf & "Channel setting " & Place & " (0) ? ")
                End If
            Loop
        Catch ex As IOException
        End Try
    End Sub
#End Region

#Region "The panel's own connection to Remote IP and Port"
    'Drops the present connection, as the panel's restart after a save does; ConnectOut then
    'connects to the saved Remote IP and Port.
    Private Sub Restart()
        Interlocked.Increment(Generation)
        Dim Present As TcpClient = Outgoing
        If Present IsNot Nothing Then Present.Close()
    End Sub

    Private Sub ConnectOut()
        Do
            Dim Started As Integer = Generation
            Dim Target As String = String.Join(".", RemoteIP)
            If Target = "0.0.0.0" Then
                Thread.Sleep(300)
                Continue Do
            End If
            Dim Client As New TcpClient(New IPEndPoint(Address, 0))
            Try
                If Client.ConnectAsync(Target, RemotePort).Wait(1000) AndAlso Started = Generation Then
                    Outgoing = Client
                    Say("connected to " & Target & ":" & RemotePort)
                    Talk(Client.GetStream)
                    Say("connection to " & Target & ":" & RemotePort & " closed")
                End If
            Catch ex As Exception
            End Try
            Client.Close()
            Thread.Sleep(300)
        Loop
    End Sub

    'Reads the tool's commands ("!...]" for a ZenroDex, "&...:" for an ELRINIX, "&set1:" and
    '"&set0:" for both) and answers those of its kind.
    Private Sub Talk(ByVal Stream As NetworkStream)
        Dim Pending As String = ""
        Dim Buffer(4095) As Byte
        Do
            Dim Count As Integer = Stream.Read(Buffer, 0, Buffer.Length)
            If Count <= 0 Then Return
            Pending &= Encoding.ASCII.GetString(Buffer, 0, Count)
            Do
                Dim Start As Integer = Pending.IndexOfAny({"!"c, "&"c})
                If Start < 0 Then
                    Pending = ""
                    Exit Do
                End If
                Dim Finish As Integer = Pending.IndexOf(If(Pending(Start) = "!"c, "]"c, ":"c), Start)
                If Finish < 0 Then
                    Pending = Pending.Substring(Start)
                    Exit Do
                End If
                Dim Command As String = Pending.Substring(Start, Finish - Start + 1)
                Pending = Pending.Substring(Finish + 1)
                Say("command " & Command)
                Dim Answer As String = Execute(Command)
                If Answer <> "" Then
                    Dim Bytes() As Byte = Encoding.ASCII.GetBytes(Answer)
                    Stream.Write(Bytes, 0, Bytes.Length)
                End If
            Loop
        Loop
    End Sub

    Private Function Execute(ByVal Command As String) As String
        If Command = "&set1:" OrElse Command = "&set0:" Then Return "OK"
        Dim Zenrodex As Boolean = Kind = "zenrodex"
        If Zenrodex <> Command.StartsWith("!") Then Return ""
        Dim Body As String = Command.Substring(1, Command.Length - 2)
        If Body = "?" Then Return If(Zenrodex, ZenroDexSettings(), ElrinixSettings())
        If Body = "X" Then Return "Identify"
        If Body = "|" Then Return If(Zenrodex, "ZenroDex2Biamp=V1.00", "ELRINIX2Biamp=V1.00")
        Dim Equals As Integer = Body.IndexOf("="c)
        If Zenrodex Then
            If Body.StartsWith("Fader") Then
                Settings("FB") = Body.Substring(5)
            ElseIf Equals > 1 Then
                Dim Key As String = Body.Substring(0, 1)
                Dim Nr As String = Body.Substring(1, Equals - 1)
                Dim Name As String = If(Key = "G", "FBM" & Nr, If(Key = "M", "G_F" & Nr, "B" & Nr))
                If Settings.ContainsKey(Name) Then Settings(Name) = Body.Substring(Equals + 1)
            End If
        ElseIf Equals > 0 AndAlso Settings.ContainsKey(Body.Substring(0, Equals)) Then
            Settings(Body.Substring(0, Equals)) = Body.Substring(Equals + 1)
        End If
        Return ""
    End Function

    Private Function ZenroDexSettings() As String
        Return String.Join(vbCrLf, Settings.Select(Function(s) s.Key & "=" & s.Value)) & vbCrLf
    End Function

    Private Function ElrinixSettings() As String
        Return String.Concat(Settings.Select(Function(s) "&" & s.Key & "=" & s.Value & ":"))
    End Function
#End Region

End Class

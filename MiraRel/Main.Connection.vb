' Connects the form to an ELRINIX device over TCP and disconnects it again, keeping buttons and
' the progress bar in step. A connect starts in btnConnect_Click, which opens a listener on port
' 10007 and checks that the device shares the first three address parts with this PC. BWConnect
' then reads the device's DSP address and port from the telnet menu on port 9999 (getDSPIP) and
' calls setnewDSPIP with the local address and port 10007. It waits for the device to connect
' back, opens setup mode and checks the firmware reply. BWDisconnect closes setup mode and calls
' setnewDSPIP again with the saved DSP address and port 10055. The workers and the UI share fields
' such as success, Connected, WrongDevice, clientTCP, stream23, TcpListener23 and time, and worker
' threads change buttons only through AppendButtons.
Imports System.IO
Imports System
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Text.ASCIIEncoding

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Basic Networking"


    ''' <summary>
    ''' This walks the telnet menu on port 9999 of IPQualalio. It reads four octets and the TCP port
    ''' from successive screens, closes tnSocket, and fills the text boxes. The text boxes are
    ''' written only at the end, so any exception leaves them unchanged, closes tnSocket and
    ''' restores the buttons.
    ''' </summary>
    Sub getDSPIP()

        ' Holds the four address parts, each cut from a different menu screen.
        Dim DSPIP(3) As String
        Dim DSPTCP As String
        Dim left As Integer
        Dim i2 As Integer
        Dim i1 As Integer
        Dim j As Integer
        Dim received As Integer

        Try


            Connect(IPQualalio, "9999")
            SendCr9999()

            Command = "1" & vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
  
            ' The 200 ms pause gives the device time to send the next screen before Available is
            ' checked. If nothing has arrived yet, the loop is skipped and returndata stays empty.
            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                ' Bytes with the values 0, 1, 3, 251 and 255 in the first 10001 positions of
                ' inStream become spaces before decoding, so none of them reach returndata or the
                ' text box.
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                ' Only the bytes that this Receive got are decoded. Each pass of the While loop
                ' replaces returndata, so only the last Receive is kept.
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            ' SendCr9999 sends the eight carriage returns without reading, so the text searched
            ' next is still the reply to the "1" command.
            For i1 = 1 To 8
                SendCr9999()
            Next

            ' InStr is 1-based and the label is 21 characters long, so left + 20 is the 0-based
            ' index just after "(". For example, a label at the start of the text gives left = 1
            ' and Substring(21, 3).
            left = InStr(returndata, "Remote IP Address : (")

            DSPIP(0) = returndata.Substring(left + 20, 3)


            ' Each further carriage return brings up the next screen. Its reply is read the same
            ' way, and the next value is cut from it at a fixed offset.
            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            ' The next part is the three characters from index 2 of this reply. Parentheses and
            ' spaces are removed later, so "( 10" and "10)" both end up as "10".
            DSPIP(1) = returndata.Substring(2, 3)

            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0 
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            DSPIP(2) = returndata.Substring(2, 3)

            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            DSPIP(3) = returndata.Substring(2, 3)

            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            ' The port is the five characters from index 17 of this reply.
            DSPTCP = returndata.Substring(17, 5)


            ' Only 10055 is accepted. Any other value is replaced by a message text, and
            ' tbTCPDSPSet then shows that text.
            If DSPTCP = "10055" Then
            Else
                DSPTCP = "Wrong TCP Port Nr."
            End If

            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            ' Six more carriage returns are sent unread before the "8" command, whose reply is
            ' only logged.
            For i2 = 1 To 6
                SendCr9999()
            Next

            Command = "8" & vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Thread.Sleep(200)
            returndata = ""

            While tnSocket.Available > 0
                received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
                Dim pos As Integer
                For pos = 0 To 10000
                    If inStream(pos) = 0 Or inStream(pos) = 1 Or inStream(pos) = 3 Or inStream(pos) = 255 Or inStream(pos) = 251 Then
                        inStream(pos) = 32
                    End If
                Next
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While

            AppendRichTextBoxes(RichTextBox1, returndata)

            ' The telnet session ends here. The values below come only from the strings already
            ' cut out.
            tnSocket.Close()

            'IP-Adresse auseinanderbrechen
            For j = 0 To 3
                DSPIP(j) = DSPIP(j).Replace("(", "")
                DSPIP(j) = DSPIP(j).Replace(")", "")
                DSPIP(j) = DSPIP(j).Replace(" ", "")
            Next j

            ' Parts "a", "b", "c", "d" are joined into "a.b.c.d" and kept in IPDSPSet, which
            ' BWConnect copies before changing it.
            IPDSPSet = DSPIP(0) & "." & DSPIP(1) & "." & DSPIP(2) & "." & DSPIP(3)

            AppendTextBoxes(tbIPDSPSet, IPDSPSet)
            AppendTextBoxes(tbTCPDSPSet, DSPTCP)

            ' Get-settings and send-settings end disabled on both the success path and the catch
            ' path.
            ActivateButtons()
            AppendButtons(btnGetSettings, False)
            AppendButtons(btnSendSettings, False)

        Catch ex As Exception
            tnSocket.Close()
            ActivateButtons()
            AppendButtons(btnGetSettings, False)
            AppendButtons(btnSendSettings, False)
        End Try
    End Sub

    ''' <summary>
    ''' Disables seven buttons through AppendButtons, so it works from a worker thread as well as
    ''' from the UI thread.
    ''' </summary>
    Sub DeactivateButtons()
        AppendButtons(btnSetxPicoIP, False)
        AppendButtons(btnSetIPDSPnew, False)
        AppendButtons(btnGetDSPIP, False)
        AppendButtons(btnGetSettings, False)
        AppendButtons(btnSendSettings, False)
        AppendButtons(btnGetFWVersion, False)
        AppendButtons(btnSearchQualalio, False)
    End Sub

    ''' <summary>
    ''' Search and Disconnect are set as opposites according to Connected. The get buttons are
    ''' always enabled, while each set button is enabled only when its masked box holds a complete
    ''' entry; otherwise it is left as it was.
    ''' </summary>
    Sub ActivateButtons()

        If Connected = True Then
            AppendButtons(btnSearchQualalio, False)
            AppendButtons(btnDisconnect, True)
        Else
            AppendButtons(btnSearchQualalio, True)
            AppendButtons(btnDisconnect, False)
        End If

        AppendButtons(btnGetDSPIP, True)
        AppendButtons(btnGetSettings, True)
        AppendButtons(btnGetFWVersion, True)

        If mtbIPxPicoNew.MaskCompleted = True Then
            AppendButtons(btnSetxPicoIP, True)
        End If
        If mtbIPDSPNew.MaskCompleted = True Then
            AppendButtons(btnSetIPDSPnew, True)
        End If


    End Sub

    ''' <summary>
    ''' Off the UI thread, it calls itself again through Invoke with the same arguments and waits
    ''' for that call to run. On the UI thread, InvokeRequired is False and Enabled is set directly.
    ''' </summary>
    Private Sub AppendButtons(ByVal TB As Button, ByVal Value As Boolean)
        If TB.InvokeRequired Then
            TB.Invoke(New AppendButtonDelegate(AddressOf AppendButtons), TB, Value)
        Else
            TB.Enabled = Value
        End If
    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        'Network Variables
        Dim AddrList As IPAddress()
        Dim AddrItem As IPAddress

        ' The close box and network setup stay disabled until the wrong-range branch below or a
        ' completion handler enables them again.
        ControlBox = False
        MSNetworkSetup.Enabled = False
        TextBox2.Text = ""
        ConnectZeit = 0
        WieLange.Enabled = True
        time = 0
        btnSearchQualalio.Enabled = False
        lbQUALALIO.Enabled = False
        btnConnect.Enabled = False
        btnIdentify.Enabled = False

        ' With Multinetwork set, IP is the adapter address chosen elsewhere. Otherwise it is taken
        ' from the host's address list below.
        If Multinetwork = True Then
            'Make TCP Listener
            localAddr = IPAddress.Parse(IP)
            ' The listener is bound before the range check, which is why a failed check has to
            ' stop it again.
            TcpListener23 = New TcpListener(localAddr, 10007)
            TcpListener23.Start()

            'Check if the ELRINIX is in the same IP-range
            IPQualalioArray = IPQualalio.Split(".")
            IPArray = IP.Split(".")

            ' The check compares the first three dotted parts as strings: A.B.C.5 and A.B.C.20
            ' pass, while A.B.D.20 fails. Only a pass enables TimerConnect and starts BWConnect.
            If IPArray(0) = IPQualalioArray(0) Then
                If IPArray(1) = IPQualalioArray(1) Then
                    If IPArray(2) = IPQualalioArray(2) Then
                        WrongAdapater = False
                        TimerConnect.Enabled = True
                        BWConnect.RunWorkerAsync()
                    Else
                        WrongAdapater = True
                    End If
                Else
                    WrongAdapater = True
                End If
            Else
                WrongAdapater = True
            End If

        Else
            ' The loop keeps overwriting IP, so the last IPv4 entry in the list wins. Both enum
            ' names compared are InterNetwork.
            AddrList = Dns.GetHostEntry(System.Net.Dns.GetHostName()).AddressList

            For Each AddrItem In AddrList
                If AddrItem.AddressFamily.ToString() = ProtocolFamily.InterNetwork.ToString() Then
                    IP = AddrItem.ToString()
                End If
            Next

            'Make TCP Listener
            localAddr = IPAddress.Parse(IP)
            TcpListener23 = New TcpListener(localAddr, 10007)
            TcpListener23.Start()

            'Check if the ELRINIX is in the same IP-range
            IPQualalioArray = IPQualalio.Split(".")
            IPArray = IP.Split(".")

            If IPArray(0) = IPQualalioArray(0) Then
                If IPArray(1) = IPQualalioArray(1) Then
                    If IPArray(2) = IPQualalioArray(2) Then
                        WrongAdapater = False
                        TimerConnect.Enabled = True
                        BWConnect.RunWorkerAsync()
                    Else
                        WrongAdapater = True
                    End If
                Else
                    WrongAdapater = True
                End If
            Else
                WrongAdapater = True
            End If
        End If


        ' After a failed check the listener is stopped and the controls disabled above are enabled
        ' again, except btnIdentify, which stays disabled.
        If WrongAdapater = True Then
            TcpListener23.Stop()
            If Multinetwork = True Then
                MsgBox("The selected ELRINIX is either in the wrong IP-range or you've selected the wrong Network adapter on the Network setup page.", MsgBoxStyle.Critical, "Wrong IP-range!")
            Else
                MsgBox("The selected ELRINIX is in the wrong IP-range! Please set the IP-address in the same IP-range as your computer.", MsgBoxStyle.Critical, "Wrong IP-range!")
            End If
            ControlBox = True
            MSNetworkSetup.Enabled = True
            WrongAdapater = False
            btnSearchQualalio.Enabled = True
            lbQUALALIO.Enabled = True
            btnConnect.Enabled = True
            lbQUALALIO.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This blocks in AcceptTcpClient until something connects to port 10007. It returns True only
    ''' when the peer address equals IPQualalio and no SocketException occurs. The declared return
    ''' type is Object, holding a Boolean.
    ''' </summary>
    Private Function SendValue(ByVal Command As String)

        Dim readBuffer(99999) As Byte
        Dim receivedString As String = Nothing
        Dim IPQualalioFromTelnet As String
        Dim listenerClient As TcpClient

        ' Start is called on the shared listener first, because other paths stop it.
        TcpListener23.Start()

        listenerClient = TcpListener23.AcceptTcpClient

        Dim networkStream2 As NetworkStream = listenerClient.GetStream()
        networkStream2.Flush()
        If listenerClient.Connected Then
            Dim position As Integer
            IPQualalioFromTelnet = ""
            ' The peer text is "address:port". InStr gives the 1-based colon position, so for
            ' "a.b.c.d:4000" Substring(0, position - 1) keeps "a.b.c.d".
            IPQualalioFromTelnet = listenerClient.Client.RemoteEndPoint.ToString()
            position = InStr(IPQualalioFromTelnet, ":")
            IPQualalioFromTelnet = IPQualalioFromTelnet.Substring(0, position - 1)
            If IPQualalio = IPQualalioFromTelnet Then
                Try
                    Dim bytesReceived As Integer

                    ' The command is written once. After 200 ms, at most one Read takes whatever
                    ' has arrived, and the method still returns True when nothing came.
                    Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(Command)

                    networkStream2.Write(sendBytes, 0, sendBytes.Length)

                    Thread.Sleep(200)
                    receivedString = Nothing
                    If networkStream2.DataAvailable Then

                        bytesReceived = networkStream2.Read(readBuffer, 0, readBuffer.Length)
                        For x As Integer = 0 To bytesReceived - 1
                            If readBuffer(x) = 0 Or readBuffer(x) = 1 Or readBuffer(x) = 3 Or readBuffer(x) = 255 Or readBuffer(x) = 251 Then
                                readBuffer(x) = 32
                            End If
                        Next

                        receivedString = Encoding.ASCII.GetString(readBuffer, 0, bytesReceived)

                        AppendRichTextBoxes(RichTextBox1, receivedString)
                    End If
                    listenerClient.Close()
                    Return True
                Catch ex As SocketException

                    Return False
                Catch ex As IOException
                    Return False
                Finally
                    listenerClient.Close()
                End Try
            Else
                ' A wrong peer also stops the listener, so a later step must start it again.
                MsgBox("The wrong ELRINIX is connected! Please reconfigure the ELRINIX with the IP " & IPQualalioFromTelnet & "! Always click on disconnect before removing the ELRINIX!", MsgBoxStyle.Critical, "Wrong ELRINIX connected!")
                TcpListener23.Stop()
                listenerClient.Close()
                Return False
            End If

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Identify runs on BWIdentify while TimerIdentify runs. Every connection button is disabled
    ''' first, so none can start another operation meanwhile.
    ''' </summary>
    Private Sub btnIdentify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdentify.Click
        btnConnect.Enabled = False
        btnDisconnect.Enabled = False
        btnSearchQualalio.Enabled = False
        btnIdentify.Enabled = False
        DeactivateButtons()
        TimerIdentify.Enabled = True
        BWIdentify.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Disconnect runs on BWDisconnect with TimerDisconnect driving the progress bar.
    ''' </summary>
    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        btnDisconnect.Enabled = False
        btnSendSettings.Enabled = False
        btnGetSettings.Enabled = False
        btnIdentify.Enabled = False
        TimerDisconnect.Enabled = True
        BWDisconnect.RunWorkerAsync()
    End Sub

#Region "TCP Connect Verbindung aufbauen"

    ''' <summary>
    ''' Runs the connect sequence off the UI thread: read the current DSP settings, call setnewDSPIP
    ''' with this PC's address, wait for the device to connect back, open setup mode, then check the
    ''' firmware reply. success and WrongDevice carry the outcome to BWConnect_RunWorkerCompleted.
    ''' </summary>
    Private Sub BWConnect_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWConnect.DoWork
        Dim waittime As Integer
        Dim restarts As Integer

        'Setup
        ' The panel's DSP address before Connect, which Disconnect points it back at.
        getDSPIP()
        IPDSPSetold = IPDSPSet
        ' IPDSP and TCPPort are the values setnewDSPIP is called with. Port 10007 matches the
        ' listener bound in btnConnect_Click.
        IPDSP = IP
        TCPPort = "10007"

        'Change DSP to IP to your IP (so there's a TCP Server)
        success = setnewDSPIP()

        If success = True Then
            ' This polls every 100 ms. After 100 polls (about 10 s) the listener is stopped and
            ' restarted, and the count starts again. After eight restarts (about 80 s, as long as
            ' the progress bar runs) the ELRINIX is taken as not connecting back, and the connect
            ' fails.
            While TcpListener23.Pending() = False
                Thread.Sleep(100)
                waittime = waittime + 1
                If waittime = 100 Then
                    TcpListener23.Stop()
                    TcpListener23.Start()
                    waittime = 0
                    restarts = restarts + 1
                    If restarts = 8 Then
                        success = False
                        GoTo ConnectEnd
                    End If
                End If
            End While
            waittime = 0
            ' Pending was True, so AcceptTcpClient returns without waiting.
            clientTCP = TcpListener23.AcceptTcpClient
            stream23 = clientTCP.GetStream()
            stream23.Flush()
            ' If the accepted client is not connected, success is False and the firmware step is
            ' skipped.
            If clientTCP.Connected Then
                Dim position As Integer
                Dim IPQualalioFromTelnet As String
                IPQualalioFromTelnet = ""
                IPQualalioFromTelnet = clientTCP.Client.RemoteEndPoint.ToString()
                position = InStr(IPQualalioFromTelnet, ":")
                IPQualalioFromTelnet = IPQualalioFromTelnet.Substring(0, position - 1)
                ' Only a connection from IPQualalio is used. Any other peer stops the listener, and
                ' the next connect attempt must start it again.
                If IPQualalio = IPQualalioFromTelnet Then
                    ' Connected is set as soon as the peer matches, before setup mode is known to
                    ' be open. Only an IOException clears it again here.
                    Connected = True
                    Try
                        Dim bytesReceived As Integer

                        ' OpenSetupMode is sent first. One Read after 200 ms logs any reply, and
                        ' success is True even when none came.
                        Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(OpenSetupMode)

                        stream23.Write(sendBytes, 0, sendBytes.Length)


                        Thread.Sleep(200)
                        data = Nothing
                        If stream23.DataAvailable Then

                            bytesReceived = stream23.Read(bytes, 0, bytes.Length)
                            For x As Integer = 0 To bytesReceived - 1
                                If bytes(x) = 0 Or bytes(x) = 1 Or bytes(x) = 3 Or bytes(x) = 255 Or bytes(x) = 251 Then
                                    bytes(x) = 32
                                End If
                            Next

                            data = Encoding.ASCII.GetString(bytes, 0, bytesReceived)

                            AppendRichTextBoxes(RichTextBox1, data)
                        End If
                        success = True
                    Catch ex As SocketException

                        success = False
                    Catch ex As IOException
                        Connected = False
                        success = False
                    Finally

                    End Try
                Else
                    MsgBox("The wrong ELRINIX is connected! Please reconfigure the ELRINIX with the IP " & IPQualalioFromTelnet & "! Always click on disconnect before removing the ELRINIX!", MsgBoxStyle.Critical, "Wrong ELRINIX connected!")
                    TcpListener23.Stop()
                    clientTCP.Close()
                    success = False
                End If
            Else
                success = False
            End If

            If success = True Then
                ' The firmware step runs only after setup mode opened, and it checks the peer
                ' address again.
                If clientTCP.Connected = True Then
                    Dim position As Integer
                    Dim IPQualalioFromTelnet As String
                    IPQualalioFromTelnet = ""
                    IPQualalioFromTelnet = clientTCP.Client.RemoteEndPoint.ToString()
                    position = InStr(IPQualalioFromTelnet, ":")
                    IPQualalioFromTelnet = IPQualalioFromTelnet.Substring(0, position - 1)
                    If IPQualalio = IPQualalioFromTelnet Then
                        Try
                            ' The firmware query waits 500 ms before its single Read. With no
                            ' reply, bytesReceived stays 0, data becomes an empty string, and
                            ' FWVersionAuswerten still receives it.
                            Dim sendBytes As [Byte]() = Encoding.ASCII.GetBytes(GetFW)
                            Dim bytesReceived As Integer
                            stream23.Write(sendBytes, 0, sendBytes.Length)
                            Thread.Sleep(500)

                            data = Nothing
                            If stream23.DataAvailable Then
                                bytesReceived = stream23.Read(bytes, 0, bytes.Length)
                                For x As Integer = 0 To bytesReceived - 1
                                    If bytes(x) = 0 Or bytes(x) = 1 Or bytes(x) = 3 Or bytes(x) = 255 Or bytes(x) = 251 Then
                                        bytes(x) = 32
                                    End If
                                Next
                            End If

                            data = Encoding.ASCII.GetString(bytes, 0, bytesReceived)


                            AppendRichTextBoxes(RichTextBox1, data)

                            BWClient.CancelAsync()
                            ' A False result marks the device as wrong. RunWorkerCompleted then
                            ' starts a disconnect instead of showing the setup controls.
                            success = FWVersionAuswerten(data)
                            If success = False Then
                                WrongDevice = True
                            Else
                                WrongDevice = False
                            End If

                        Catch ex As SocketException
                            ActivateButtons()
                            success = False
                        Catch ex As IOException
                            success = False
                        Finally

                        End Try
                    Else
                        MsgBox("The wrong ELRINIX is connected! Please reconfigure the ELRINIX with the IP " & IPQualalioFromTelnet & "! Always click on disconnect before removing the ELRINIX!", MsgBoxStyle.Critical, "Wrong ELRINIX connected!")
                        TcpListener23.Stop()
                        client.Close()
                    End If
                End If
            End If
        End If

' Reached after the steps above or by the jump from the timeout loop; success tells the two paths
' apart below.
ConnectEnd:
        AppendTextBoxes(TextBox2, ConnectZeit.ToString)
        WieLange.Enabled = False

        If success = True Then


            ' On success the listener is left running and clientTCP is closed. BWDisconnect then
            ' finds clientTCP not connected and waits for a new connection.
            clientTCP.Close()

            ' While-Schleife damit Qualalio einen Socket mit dem Open Setup Mode aufbauen kann
            Do
            Loop While clientTCP.Connected = True

        Else

            BWClient.CancelAsync()

            ' The listener is stopped, so that the next Connect can start one on port 10007.
            TcpListener23.Stop()
            clientTCP.Close()
            ' TimerConnect is stopped here as well as in the completion handler, so the bar halts
            ' as soon as the attempt fails.
            TimerConnect.Enabled = False
            AppendButtons(btnSearchQualalio, True)
            AppendButtons(btnConnect, True)
            AppendButtons(btnIdentify, True)
        End If
    End Sub

    ''' <summary>
    ''' A failed firmware check (WrongDevice) takes precedence and starts BWDisconnect to restore
    ''' the device. Otherwise, success shows the setup controls, and failure restores the connect
    ''' controls with an error message.
    ''' </summary>
    Private Sub BWConnect_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWConnect.RunWorkerCompleted
        TimerConnect.Enabled = False
        time = 0
        pbProgressBar.Value = 0

        BWConnect.CancelAsync()

        If WrongDevice = False Then


            If success = True Then

                btnConnect.Enabled = False
                btnDisconnect.Enabled = True
                btnIdentify.Enabled = True
                ControlBox = False
                MSNetworkSetup.Enabled = False
                gbQUALALIOSetup.Visible = True
                gbNetworkSetup.Visible = False
                lbDisconnectInfo1.Visible = True
                lbDisconnectInfo2.Visible = True
                gbFWVersion.Visible = True
                ActivateButtons()
                btnSearchQualalio.Enabled = False
                lbQUALALIO.Enabled = False
                gbNetworkAdapter.Visible = False

            Else
                ControlBox = True
                btnConnect.Enabled = True
                btnIdentify.Enabled = False
                btnDisconnect.Enabled = False
                MSNetworkSetup.Enabled = True
                gbFWVersion.Visible = False
                btnSearchQualalio.Enabled = True
                lbQUALALIO.Enabled = True
                MsgBox("An Error occured, please try it again.", MsgBoxStyle.Critical, "Error")
            End If
        Else

            MsgBox("This software can't configure this device, please use the right software! Check FW-Version for more information.", MsgBoxStyle.Critical, "Wrong device connected!")
            ControlBox = True
            btnDisconnect.Enabled = False
            btnSendSettings.Enabled = False
            btnGetSettings.Enabled = False
            btnIdentify.Enabled = False
            btnConnect.Enabled = False
            TimerDisconnect.Enabled = True
            ' DoEvents lets the form handle pending messages, such as repainting the disabled
            ' buttons, before the disconnect worker starts.
            Application.DoEvents()
            BWDisconnect.RunWorkerAsync()

        End If

    End Sub

    ''' <summary>
    ''' Adds one step per tick and stops itself when the bar reaches 100, resetting the bar and the
    ''' count to 0.
    ''' </summary>
    Private Sub TimerConnect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerConnect.Tick
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            TimerConnect.Enabled = False
            pbProgressBar.Value = 0
            time = 0
        End If
    End Sub

#End Region

#Region "TCP Connect Verbindung abbauen"

    ''' <summary>
    ''' Takes the device out of setup mode, then calls setnewDSPIP with the DSP address saved during
    ''' connect and port 10055. success ends as the result of that last call, which the completion
    ''' handler and TimerDisconnect use.
    ''' </summary>
    Private Sub BWDisconnect_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWDisconnect.DoWork

        'Qualalio kann es sein, dass der Socket schon offen ist, dann gibt es eine Exception und die wird durch die while Schleife abgefangen. Nach einer Pause kann der ClientSocket geöffnet werden.
        Dim position As Integer
        Dim IPQualalioFromTelnet As String
        Dim waittime As Integer
        stream23.Flush()

RetryClient:
        ' The device may drop the client connection after setup mode opens. It then has to connect
        ' back to port 10007, so the listener is restarted after a 1.5 s pause. After 20 s of
        ' waiting (as long as the progress bar runs) the tool stops waiting and only points the
        ' device back at its DSP address.
        If clientTCP.Connected = False Then
            Thread.Sleep(1500)
            TcpListener23.Start()
            While TcpListener23.Pending() = False
                Thread.Sleep(100)
                waittime = waittime + 1
                If waittime = 200 Then
                    TcpListener23.Stop()
                    GoTo RestoreDSP
                End If
            End While
            waittime = 0
            clientTCP = TcpListener23.AcceptTcpClient
            stream23 = clientTCP.GetStream()
        End If

        ' The peer must again be IPQualalio. Otherwise the listener is stopped and success is
        ' False, but the code still goes on to RestoreDSP.
        IPQualalioFromTelnet = ""
        IPQualalioFromTelnet = clientTCP.Client.RemoteEndPoint.ToString()
        position = InStr(IPQualalioFromTelnet, ":")
        IPQualalioFromTelnet = IPQualalioFromTelnet.Substring(0, position - 1)
        If IPQualalio = IPQualalioFromTelnet Then
            Try
                Dim bytesReceived As Integer
                stream23.Flush()
                ' CloseSetupMode is written and the stream is checked at once, with no pause, so
                ' only a reply already waiting is logged.
                outStream = System.Text.Encoding.ASCII.GetBytes(CloseSetupMode)
                stream23.Write(outStream, 0, outStream.Length)

                data = Nothing
                If stream23.DataAvailable Then
                    bytesReceived = stream23.Read(bytes, 0, bytes.Length)
                    For x As Integer = 0 To bytesReceived - 1
                        If bytes(x) = 0 Or bytes(x) = 1 Or bytes(x) = 3 Or bytes(x) = 255 Or bytes(x) = 251 Then
                            bytes(x) = 32
                        End If
                    Next
                    data = Encoding.ASCII.GetString(bytes, 0, bytesReceived)

                    AppendRichTextBoxes(RichTextBox1, data)
                End If


                stream23.Close()
                clientTCP.Close()
                ' Stopping the listener frees port 10007 for the next Connect.
                TcpListener23.Stop()

                success = True

            Catch ex As SocketException
                success = False

            Catch ex As System.IO.IOException
                ' An IOException sends control back to RetryClient. If clientTCP has dropped by
                ' then, the code waits for the device to connect again.
                GoTo RetryClient

            Finally


            End Try 
        Else
            MsgBox("The wrong ELRINIX is connected! Please reconfigure the ELRINIX with the IP " & IPQualalioFromTelnet & "! Always click on disconnect before removing the ELRINIX!", MsgBoxStyle.Critical, "Wrong ELRINIX connected!")
            TcpListener23.Stop()
            clientTCP.Close()
            success = False
        End If

        'The original DSP-IP is on the DSP a bit too fast avaible so the Qualalio didn't found the IP of the DSP.
RestoreDSP:
        If IPDSPchanged = True Then
            IPDSP = IPDSPSetold
        Else
            IPDSP = IPDSPSetold
        End If

        ' 10055 is the port getDSPIP accepts. The earlier value of success is overwritten by this
        ' call's result.
        TCPPort = "10055"
        success = setnewDSPIP()

        tnSocket.Shutdown(SocketShutdown.Both)
        tnSocket.Disconnect(True)
        tnSocket.Close()
    End Sub

    ''' <summary>
    ''' Connected is cleared whatever the outcome. On success the connect controls come back; on
    ''' failure Disconnect stays enabled so it can be tried again.
    ''' </summary>
    Private Sub BWDisconnect_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDisconnect.RunWorkerCompleted
        TimerDisconnect.Enabled = False
        time = 0
        pbProgressBar.Value = 0
        BWDisconnect.CancelAsync()
        Connected = False

        If success = True Then
            btnConnect.Enabled = True
            btnDisconnect.Enabled = False
            ControlBox = True
            MSNetworkSetup.Enabled = True
            lbDisconnectInfo1.Visible = False
            lbDisconnectInfo2.Visible = False
            btnGetDSPIP.Enabled = True
            gbFWVersion.Visible = False
            btnSearchQualalio.Enabled = True
            lbQUALALIO.Enabled = True
            btnIdentify.Enabled = False
        Else
            btnConnect.Enabled = False
            btnDisconnect.Enabled = True
            MSNetworkSetup.Enabled = False
            gbFWVersion.Visible = False
            btnSearchQualalio.Enabled = False
            lbQUALALIO.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' TimerDisconnect runs apart from the worker. When the bar fills, it applies nearly the same
    ''' button states as the completion handler, based on whatever success holds at that moment.
    ''' </summary>
    Private Sub TimerDisconnect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDisconnect.Tick
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            TimerDisconnect.Enabled = False
            pbProgressBar.Value = 0
            time = 0
            If success = True Then
                btnConnect.Enabled = True
                btnDisconnect.Enabled = False
                ControlBox = True
                MSNetworkSetup.Enabled = True
                lbDisconnectInfo1.Visible = False
                lbDisconnectInfo2.Visible = False
                btnGetDSPIP.Enabled = True
                gbFWVersion.Visible = False
                btnSearchQualalio.Enabled = True
                lbQUALALIO.Enabled = True
            Else
                btnConnect.Enabled = False
                btnDisconnect.Enabled = True
                MSNetworkSetup.Enabled = False
                gbFWVersion.Visible = False
                btnSearchQualalio.Enabled = False
                lbQUALALIO.Enabled = False
            End If
        End If
    End Sub

#End Region

#Region "Get Firmware"


    ''' <summary>
    ''' GetFWVersion is called directly on the UI thread, so the handler waits for it. Before the
    ''' call, DoEvents lets the cleared firmware box repaint, and WrongDevice is reset so an earlier
    ''' result does not carry over.
    ''' </summary>
    Sub btnGetFWVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetFWVersion.Click

        DeactivateButtons()

        btnDisconnect.Enabled = False
        btnIdentify.Enabled = False

        AppendTextBoxes(tbFWVersion, "")
        Application.DoEvents()
        WrongDevice = False

        GetFWVersion()

        ActivateButtons()

        btnDisconnect.Enabled = True
        btnIdentify.Enabled = True

    End Sub

#End Region

#End Region

End Class

' Handles the Connect, Disconnect, Identify and firmware-version actions of the form against a
' QUALALIO over TCP, and keeps the buttons in step with each phase. Connect first reads the
' device's current DSP address and port from a text session that Connect opens with "9999"
' (getDSPIP). It then calls setnewDSPIP with this computer's address and port 10007, waits on
' TcpListener23 for the device to connect in, and sends OpenSetupMode and GetFW over stream23.
' Disconnect waits for the device to connect in again and sends CloseSetupMode, then calls
' setnewDSPIP with the saved address and port 10055. The long steps run in BackgroundWorkers while
' timers advance the shared progress bar; results reach the RunWorkerCompleted handlers through
' the shared success, WrongDevice and Connected fields, and the workers touch controls only
' through the Append helpers.
Imports System.IO.Ports
Imports System.Threading
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices

Imports System.Text

Partial Public Class Main
    Inherits Form

#Region "Functions"
    ''' <summary>
    ''' Reads the address and port the device currently holds for its DSP by stepping through
    ''' replies on tnSocket, and shows them in tbIPDSPSet and tbTCPDSPSet. Each step sends a
    ''' command, waits 200 ms, drains the socket and logs the text to RichTextBox1. Fields are then
    ''' cut from fixed character positions in that text, so they depend on the exact reply layout.
    ''' Any exception, including a Substring past the end of a short reply, lands in the catch and
    ''' leaves IPDSPSet at its previous value.
    ''' </summary>
    Public Sub getDSPIP()

        ' This local TCPPort hides the TCPPort that BWConnect_DoWork and BWDisconnect_DoWork
        ' assign, so the value read here only ever reaches tbTCPDSPSet.
        Dim TCPPort As String
        ' One three-character slice per octet; each slice holds raw reply text, parentheses and
        ' spaces included, until the cleanup loop near the end.
        Dim DSPIP(3) As String
        Dim offset As Integer
        Dim received As Integer

        Try
            Connect(IPQualalio, "9999")
            SendCr9999()

            '###########################################################
            Command = "1" & vbCr
            ' Command, SendBytes, returndata and inStream are declared outside this method, so
            ' their contents persist between calls and are shared with other members of Main.
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            ' The fixed 200 ms pause is what gives the reply time to arrive. Available is only
            ' checked after it, so a reply slower than that stays in the socket and is read as
            ' part of the next step's text.
            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    ' Bytes 0, 1, 3, 251 and 255 are overwritten in place with 32, a space, before
                    ' decoding, so they never reach returndata or the log; every read in this file
                    ' repeats the same substitution.
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                ' Each pass overwrites returndata with the bytes that this Receive got, so only the
                ' last chunk received in this loop is parsed below.
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            For iCount As Integer = 1 To 8
                SendCr9999()
            Next
            ' InStr is 1-based and returns the position of the first character of the 21-character
            ' label; used as a 0-based Substring index, offset + 20 points at the first character
            ' after "(". For example, a label starting at position 5 gives offset 5 and a slice
            ' from index 25, which is position 26 = 5 + 21. If the label is missing, InStr gives 0
            ' and the slice is taken from index 20 of whatever text came back.
            offset = InStr(returndata, "Remote IP Address : (")
            DSPIP(0) = returndata.Substring(offset + 20, 3)
            '###########################################################
            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            ' Each of the next three replies supplies one more octet; its characters at index 2 to
            ' 4 are taken as they are and cleaned up later.
            DSPIP(1) = returndata.Substring(2, 3)
            '###########################################################
            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            DSPIP(2) = returndata.Substring(2, 3)
            '###########################################################
            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            DSPIP(3) = returndata.Substring(2, 3)
            '###########################################################
            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            ' Characters at index 17 to 21 of this reply are taken as the port. Anything other
            ' than exactly "10055" is replaced by a message text, so tbTCPDSPSet shows either that
            ' port or the message.
            TCPPort = returndata.Substring(17, 5)
            If TCPPort <> "10055" Then
                TCPPort = "Wrong TCP Port Nr."
            End If
            '###########################################################
            Command = vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            '###########################################################
            For iCount As Integer = 1 To 6
                SendCr9999()
            Next
            '###########################################################
            Command = "8" & vbCr
            SendBytes = System.Text.Encoding.ASCII.GetBytes(Command)
            tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)

            Threading.Thread.Sleep(200)
            returndata = ""
            While (tnSocket.Available > 0)
                received = tnSocket.Receive(inStream, (tnSocket.ReceiveBufferSize), SocketFlags.None)
                For i As Integer = 0 To 10000
                    If (inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251) Then
                        inStream(i) = 32
                    End If
                Next i
                returndata = System.Text.Encoding.ASCII.GetString(inStream, 0, received)
            End While
            AppendRichTextBoxes(RichTextBox1, returndata)
            '###########################################################
            tnSocket.Close()

            ' Strips "(", ")" and spaces from each slice, so a slice like "12)" or " 12" becomes
            ' "12"; any other characters pass unchanged into IPDSPSet.
            For iCount As Integer = 0 To 3
                DSPIP(iCount) = DSPIP(iCount).Replace("(", "")
                DSPIP(iCount) = DSPIP(iCount).Replace(")", "")
                DSPIP(iCount) = DSPIP(iCount).Replace(" ", "")
            Next

            ' IPDSPSet is the value BWConnect_DoWork copies into IPDSPSetold right after this
            ' method returns.
            IPDSPSet = DSPIP(0) & "." & DSPIP(1) & "." & DSPIP(2) & "." & DSPIP(3)
            AppendTextBoxes(tbIPDSPSet, IPDSPSet)
            AppendTextBoxes(tbTCPDSPSet, TCPPort)

            ' ActivateButtons enables the settings buttons and the two calls after it switch them
            ' off again, so btnGetSettings and btnSendSettings end up disabled on both the success
            ' path and the error path.
            ActivateButtons()
            AppendButtons(btnGetSettings, False)
            AppendButtons(btnSendSettings, False)

        Catch ex As Exception
            ' Leaves the buttons in the same state as the success path; the address and port boxes
            ' are not updated here.
            tnSocket.Close()
            ActivateButtons()
            AppendButtons(btnGetSettings, False)
            AppendButtons(btnSendSettings, False)
        End Try

    End Sub

    ''' <summary>
    ''' Disables seven device-action buttons through AppendButtons, so it can be called from a
    ''' worker thread; Connect, Disconnect and Identify are left for the callers to set.
    ''' </summary>
    Public Sub DeactivateButtons()

        AppendButtons(btnSetxPicoIP, False)
        AppendButtons(btnSetIPDSPnew, False)

        AppendButtons(btnGetDSPIP, False)
        AppendButtons(btnGetSettings, False)
        AppendButtons(btnSendSettings, False)
        AppendButtons(btnGetFWVersion, False)
        AppendButtons(btnSearchQualalio, False)

    End Sub

    ''' <summary>
    ''' Enables the device-action buttons; search is enabled only while Connected is False. The two
    ''' set-IP buttons are only ever switched on here, when their masked boxes are complete, and
    ''' otherwise keep whatever state they already had.
    ''' </summary>
    Public Sub ActivateButtons()

        If Connected = True Then
            AppendButtons(btnSearchQualalio, False)
        Else
            AppendButtons(btnSearchQualalio, True)
        End If
        AppendButtons(btnGetDSPIP, True)
        AppendButtons(btnGetSettings, True)
        AppendButtons(btnSendSettings, True)
        AppendButtons(btnGetFWVersion, True)
        If mtbIPxPicoNew.MaskCompleted = True Then
            AppendButtons(btnSetxPicoIP, True)
        End If
        If mtbIPDSPNew.MaskCompleted = True Then
            AppendButtons(btnSetIPDSPnew, True)
        End If
    End Sub

    ''' <summary>
    ''' Sets Button.Enabled from any thread. Off the UI thread it re-invokes itself through Invoke,
    ''' which blocks until the UI thread has run the Else branch.
    ''' </summary>
    Private Sub AppendButtons(ByVal TB As Button, ByVal Value As Boolean)
        If TB.InvokeRequired Then
            TB.Invoke(New AppendButtonDelegate(AddressOf AppendButtons), TB, Value)
        Else
            TB.Enabled = Value
        End If

    End Sub

    ''' <summary>
    ''' Locks the form: the close box, the network setup menu and the connect, search and identify
    ''' controls are disabled. It resets the connect counters, starts TcpListener23 on this
    ''' computer's address at port 10007, and launches BWConnect only when the first three octets of
    ''' that address match IPQualalio.
    ''' </summary>
    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click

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

        ' With Multinetwork set, IP already holds the address of the adapter chosen on the network
        ' setup page and is used as it is.
        If Multinetwork = True Then
            localAddr = System.Net.IPAddress.Parse(IP)
            TcpListener23 = New System.Net.Sockets.TcpListener(localAddr, 10007)
            TcpListener23.Start()
            IPQualalioArray = IPQualalio.Split(".")
            IPArray = IP.Split(".")
            ' Octets are compared as text, so they must be spelled the same. This computer at
            ' x.y.z.20 and the device at x.y.z.50 match, while a third octet of 1 against 01 does
            ' not.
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
            ' Without Multinetwork, IP is taken from the host's address list. Each IPv4 address
            ' overwrites the one before it, so the last IPv4 address listed wins, and IP keeps its
            ' earlier value if none is found.
            Dim AddrList As IPAddress()
            Dim AddrItem As IPAddress

            AddrList = Dns.GetHostEntry(Dns.GetHostName()).AddressList

            For Each AddrItem In AddrList

                If AddrItem.AddressFamily.ToString() = ProtocolFamily.InterNetwork.ToString() Then

                    IP = AddrItem.ToString()

                End If

            Next AddrItem

            localAddr = System.Net.IPAddress.Parse(IP)
            TcpListener23 = New System.Net.Sockets.TcpListener(localAddr, 10007)
            TcpListener23.Start()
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

        ' On a range mismatch no worker is started, so this handler stops the listener itself,
        ' shows the message and unlocks the form; btnIdentify stays disabled.
        If WrongAdapater Then
            TcpListener23.Stop()

            If Multinetwork Then

                MsgBox("The selected QUALALIO is either in the wrong IP-range or you've selected the wrong Network adapter on the Network setup page.", MsgBoxStyle.Critical, "Wrong IP-range!")

            Else

                MsgBox("The selected QUALALIO is in the wrong IP-range! Please set the IP-address in the same IP-range as your computer.", MsgBoxStyle.Critical, "Wrong IP-range!")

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
    ''' Waits for the device to connect in to TcpListener23, checks that the peer is IPQualalio,
    ''' sends Command once and logs any reply that has arrived 200 ms later. Declared without a
    ''' return type, it returns a boxed Boolean. It is True once the write succeeds, whether or not
    ''' a reply came back, and False for a socket or I/O error, a wrong peer, or a client that is
    ''' not connected.
    ''' </summary>
    Private Function SendValue(ByVal Command As String)

        Dim dataString As String = Nothing
        Dim myReadBuffer(99999) As Byte
        TcpListener23.Start()
        '#####################################################################################
        ' Create New Tcp Client and Network Stream Instance
        '#####################################################################################
        Dim TCPClient As TcpClient
        ' AcceptTcpClient blocks the calling thread until a connection arrives; no timeout is set.
        TCPClient = TcpListener23.AcceptTcpClient()
        Dim myNetworkStream As NetworkStream = TCPClient.GetStream()
        myNetworkStream.Flush()
        '#####################################################################################
        ' check connection
        '#####################################################################################
        If TCPClient.Connected Then

            Dim correctIP As String = ""
            ' RemoteEndPoint text has the form host:port. InStr gives the 1-based position of the
            ' colon, so Substring(0, po - 1) keeps everything before it; a colon at position 12
            ' keeps the first 11 characters.
            correctIP = TCPClient.Client.RemoteEndPoint.ToString
            Dim po As Integer = InStr(correctIP, ":")
            correctIP = correctIP.Substring(0, po - 1)

            If IPQualalio = correctIP Then

                '#####################################################################################
                ' Send Data To Slave
                '#####################################################################################
                Dim i As Integer
                Try
                    Dim myWriteBuffer As [Byte]() = Encoding.ASCII.GetBytes(Command)
                    myNetworkStream.Write(myWriteBuffer, 0, myWriteBuffer.Length)
                    threading.Thread.Sleep(200)
                    dataString = Nothing
                    ' Only one Read is made, and only if data is already waiting after the pause,
                    ' so only what had arrived by then is logged.
                    If (myNetworkStream.DataAvailable) Then
                        i = myNetworkStream.Read(myReadBuffer, 0, myReadBuffer.Length)
                        For x As Integer = 0 To i - 1
                            If (myReadBuffer(x) = 0 Or myReadBuffer(x) = 1 Or myReadBuffer(x) = 3 Or myReadBuffer(x) = 255 Or myReadBuffer(x) = 251) Then
                                myReadBuffer(x) = 32
                            End If
                        Next x
                        dataString = Encoding.ASCII.GetString(myReadBuffer, 0, i)
                        AppendRichTextBoxes(RichTextBox1, dataString)
                    End If
                    TCPClient.Close()

                    Return True

                Catch ex As SocketException
                    Return False
                Catch ex As IOException
                    Return False
                Finally
                    TCPClient.Close()
                End Try

            Else

                ' When a different device has connected, the listener is stopped; the next
                ' SendValue call starts it again through the Start at the top.
                MsgBox("The wrong QUALALIO is connected! Please reconfigure the QUALALIO with the IP " & correctIP & "! Always click on disconnect before removing the QUALALIO!", MsgBoxStyle.Critical, "Wrong QUALALIO connected!")
                TcpListener23.Stop()
                TCPClient.Close()

                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Disables the session and device buttons, then starts BWIdentify with TimerIdentify running
    ''' alongside it; nothing in this handler enables them again.
    ''' </summary>
    Private Sub btnIdentify_Click(sender As Object, e As EventArgs) Handles btnIdentify.Click

        btnConnect.Enabled = False
        btnDisconnect.Enabled = False
        btnSearchQualalio.Enabled = False
        btnIdentify.Enabled = False

        DeactivateButtons()

        TimerIdentify.Enabled = True
        BWIdentify.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Disables the session buttons and starts BWDisconnect with TimerDisconnect driving the
    ''' progress bar. BWDisconnect_RunWorkerCompleted and TimerDisconnect_Tick set the final button
    ''' state from success.
    ''' </summary>
    Private Sub btnDisconnect_Click(sender As Object, e As EventArgs) Handles btnDisconnect.Click
        btnDisconnect.Enabled = False
        btnSendSettings.Enabled = False
        btnGetSettings.Enabled = False
        btnIdentify.Enabled = False

        TimerDisconnect.Enabled = True
        BWDisconnect.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs the connect sequence on a worker thread. It reads the device's DSP target with getDSPIP
    ''' and calls setnewDSPIP with this computer's address and port 10007. It then waits for the
    ''' device to connect in, opens setup mode, and reads and checks the firmware version. The
    ''' outcome is left in success, WrongDevice and Connected for BWConnect_RunWorkerCompleted.
    ''' </summary>
    Private Sub BWConnect_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWConnect.DoWork

        '#####################################################################################
        ' Variables
        '#####################################################################################
        Dim i As Integer
        Dim k As Integer
        Dim restarts As Integer

        '#####################################################################################
        ' Open Setup Mode
        '#####################################################################################
        ' The panel's DSP address before Connect, which Disconnect points it back at.
        getDSPIP()
        IPDSPSetold = IPDSPSet
        ' IPDSP and TCPPort are set to this computer's address and the listener port just before
        ' setnewDSPIP; BWDisconnect_DoWork sets them back to IPDSPSetold and "10055" before it
        ' calls setnewDSPIP again.
        IPDSP = IP
        TCPPort = "10007"

        ' When this returns False, the polling, setup-mode and firmware steps are all skipped and
        ' control falls through to finished with success False.
        success = setnewDSPIP()

        If success Then

            ' Polls every 100 ms. After 100 polls (about 10 s) the listener is restarted and the
            ' count starts again. After eight restarts (about 80 s, as long as the progress bar
            ' runs) the panel is taken as not connecting back, and the connect fails.
            While Not (TcpListener23.Pending())

                Threading.Thread.Sleep(100)
                i = i + 1

                If i = 100 Then

                    TcpListener23.Stop()
                    TcpListener23.Start()
                    i = 0
                    restarts = restarts + 1
                    If restarts = 8 Then
                        success = False
                        GoTo finished
                    End If

                End If

            End While
            i = 0
            ' Pending was True, so AcceptTcpClient returns at once; clientTCP and stream23 are
            ' shared with BWDisconnect_DoWork, which reuses them.
            clientTCP = TcpListener23.AcceptTcpClient()
            stream23 = clientTCP.GetStream()
            stream23.Flush()
            If clientTCP.Connected Then

                Dim correctIP As String = ""
                correctIP = clientTCP.Client.RemoteEndPoint.ToString
                Dim po As Integer = InStr(correctIP, ":")
                correctIP = correctIP.Substring(0, po - 1)

                ' Connected is set only once the peer address matches IPQualalio; an IOException
                ' while opening setup mode clears it again.
                If IPQualalio = correctIP Then

                    Connected = True

                    Try
                        ' OpenSetupMode is written once. The 200 ms wait only decides whether its
                        ' reply gets logged; a missing reply does not count as a failure.
                        Dim writebytes As Byte() = Encoding.ASCII.GetBytes(OpenSetupMode)
                        stream23.Write(writebytes, 0, writebytes.Length)

                        Threading.Thread.Sleep(200)
                        data = Nothing
                        If (stream23.DataAvailable) Then
                            i = stream23.Read(bytes, 0, bytes.Length)
                            For x As Integer = 0 To i - 1
                                If (bytes(x) = 0 Or bytes(x) = 1 Or bytes(x) = 3 Or bytes(x) = 255 Or bytes(x) = 251) Then
                                    bytes(x) = 32
                                End If
                            Next x
                            data = Encoding.ASCII.GetString(bytes, 0, i)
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

                    MsgBox("The wrong QUALALIO is connected! Please reconfigure the QUALALIO with the IP " & correctIP & "! Always click on disconnect before removing the QUALALIO!", MsgBoxStyle.Critical, "Wrong QUALALIO connected!")
                    TcpListener23.Stop()
                    clientTCP.Close()

                    success = False

                End If

            Else

                success = False

            End If

            If success AndAlso clientTCP.Connected Then
                Dim correctIP As String = ""
                correctIP = clientTCP.Client.RemoteEndPoint.ToString
                Dim po As Integer = InStr(correctIP, ":")
                correctIP = correctIP.Substring(0, po - 1)

                If IPQualalio = correctIP Then
                    '#####################################################################################
                    ' Get FW-Version
                    '#####################################################################################

                    Try
                        ' GetFW is given a longer 500 ms wait than the other commands. If nothing
                        ' is available, k is still 0 from its declaration, so data becomes an
                        ' empty string and FWVersionAuswerten receives "".
                        Dim writedatagetFW As Byte() = Encoding.ASCII.GetBytes(GetFW)
                        stream23.Write(writedatagetFW, 0, writedatagetFW.Length)
                        Threading.Thread.Sleep(500)

                        data = Nothing
                        If (stream23.DataAvailable) Then
                            k = stream23.Read(bytes, 0, bytes.Length)
                            For x As Integer = 0 To k - 1
                                If (bytes(x) = 0 Or bytes(x) = 1 Or bytes(x) = 3 Or bytes(x) = 255 Or bytes(x) = 251) Then
                                    bytes(x) = 32
                                End If
                            Next x
                        End If

                        data = Encoding.ASCII.GetString(bytes, 0, k)
                        AppendRichTextBoxes(RichTextBox1, data)

                        BWClient.CancelAsync()

                        ' The firmware check sets both success and WrongDevice. WrongDevice True
                        ' makes BWConnect_RunWorkerCompleted show the wrong-device message and
                        ' start BWDisconnect instead of showing the generic error.
                        success = FWVersionAuswerten(data)

                        If success = False Then

                            WrongDevice = True

                        Else

                            WrongDevice = False

                        End If

                    Catch ex As SocketException

                        ' ActivateButtons can be called from the worker thread here because it
                        ' changes buttons only through AppendButtons.
                        ActivateButtons()
                        success = False

                    Catch ex As IOException

                        success = False

                    Finally

                    End Try

                Else

                    MsgBox("The wrong QUALALIO is connected! Please reconfigure the QUALALIO with the IP " & correctIP & "! Always click on disconnect before removing the QUALALIO!", MsgBoxStyle.Critical, "Wrong QUALALIO connected!")
                    TcpListener23.Stop()
                    client.Close()

                End If

            End If

        End If


finished:
        ' Still on the worker thread, so the elapsed ConnectZeit is written through
        ' AppendTextBoxes.
        AppendTextBoxes(TextBox2, ConnectZeit.ToString)
        WieLange.Enabled = False

        If success = True Then
            ' On success the device connection is closed and the empty loop spins until Connected
            ' reports False, so BWDisconnect_DoWork later finds clientTCP disconnected and takes
            ' its wait-and-accept path.
            clientTCP.Close()
            Do
            Loop Until (clientTCP.Connected = False)


        Else
            ' On failure the listener is stopped, so that the next Connect can start one on port
            ' 10007, and the connect, search and identify buttons are re-enabled from the worker
            ' thread through AppendButtons.
            BWClient.CancelAsync()
            TcpListener23.Stop()
            clientTCP.Close()
            TimerConnect.Enabled = False
            AppendButtons(btnSearchQualalio, True)
            AppendButtons(btnConnect, True)
            AppendButtons(btnIdentify, True)

        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so controls are set directly. After resetting the connect progress
    ''' bar it picks one of three outcomes. WrongDevice is checked first and overrides success;
    ''' otherwise success chooses between the connected layout and the error message.
    ''' </summary>
    Private Sub BWConnect_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWConnect.RunWorkerCompleted

        TimerConnect.Enabled = False
        time = 0
        pbProgressBar.Value = 0

        BWConnect.CancelAsync()

        '#####################################################################################
        ' Check if Soft is working with device
        '#####################################################################################

        If Not WrongDevice Then

            '#####################################################################################
            ' If everything works fine
            '#####################################################################################

            If success Then

                ' In the connected layout the setup and firmware groups are shown and the network
                ' setup and adapter groups hidden. The close box and the network setup menu stay
                ' locked until Disconnect.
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

                '#####################################################################################
                ' If an error occurs while setting up the  communication
                '#####################################################################################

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

            ' A device that fails the firmware check is passed straight to BWDisconnect, so
            ' CloseSetupMode is sent and setnewDSPIP is called with IPDSPSetold, just as for a
            ' manual disconnect.
            TimerDisconnect.Enabled = True

            ' DoEvents lets the form process pending messages, such as the repaint after the
            ' message box, before the disconnect worker starts.
            Application.DoEvents()

            BWDisconnect.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Advances the progress bar one step per tick; at 100 the timer stops itself and resets the
    ''' bar. BWConnect_RunWorkerCompleted resets both if the worker ends first. time is shared with
    ''' TimerDisconnect_Tick.
    ''' </summary>
    Private Sub TimerConnect_Tick(sender As Object, e As EventArgs) Handles TimerConnect.Tick
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            TimerConnect.Enabled = False
            pbProgressBar.Value = 0
            time = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs the disconnect sequence on a worker thread. It gets a live connection from the device,
    ''' accepting a new one if clientTCP is closed, and sends CloseSetupMode. It always reaches
    ''' restore, which calls setnewDSPIP with IPDSPSetold and port "10055" and shuts down tnSocket.
    ''' </summary>
    Private Sub BWDisconnect_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWDisconnect.DoWork

        '######################################################################################
        ' Return to commandline-mode
        '######################################################################################
        Dim j As Integer
        Dim correctIP As String

        stream23.Flush()

        connect:
        ' After connect, clientTCP was closed, so here the tool waits 1.5 s, restarts the listener
        ' and waits for the device to connect again. After 20 s (as long as the progress bar runs)
        ' it stops waiting and only points the device back at its DSP address.
        If Not (clientTCP.Connected) Then
            Threading.Thread.Sleep(1500)
            TcpListener23.Start()

            ' j counts 100 ms polls; at 200 the listener is stopped and the jump to restore skips
            ' CloseSetupMode entirely.
            While Not (TcpListener23.Pending())
                Threading.Thread.Sleep(100)
                j = j + 1
                If j = 200 Then
                    TcpListener23.Stop()
                    GoTo restore
                End If
            End While
            j = 0
            clientTCP = TcpListener23.AcceptTcpClient()
            stream23 = clientTCP.GetStream

        End If


        correctIP = ""
        correctIP = clientTCP.Client.RemoteEndPoint.ToString
        Dim pos As Integer = InStr(correctIP, ":")
        correctIP = correctIP.Substring(0, pos - 1)

        ' Same peer check as in Connect; a different peer gets the message and falls through to
        ' restore with success False.
        If IPQualalio = correctIP Then
            Try
                stream23.Flush()

                ' No pause follows this write, so the reply is logged only if it is already
                ' waiting when DataAvailable is checked.
                outStream = System.Text.Encoding.ASCII.GetBytes(CloseSetupMode)
                stream23.Write(outStream, 0, outStream.Length)
                data = Nothing
                If (stream23.DataAvailable) Then
                    j = stream23.Read(bytes, 0, bytes.Length)
                    For x As Integer = 0 To j - 1
                        If (bytes(x) = 0 Or bytes(x) = 1 Or bytes(x) = 3 Or bytes(x) = 255 Or bytes(x) = 251) Then
                            bytes(x) = 32
                        End If
                    Next x
                    data = System.Text.Encoding.ASCII.GetString(bytes, 0, j)
                    AppendRichTextBoxes(RichTextBox1, data)
                End If

                stream23.Close()
                clientTCP.Close()
                TcpListener23.Stop()
                success = True

            Catch ex As SocketException

                success = False

            Catch ex As IOException

                ' An IOException jumps back to connect. If clientTCP now reports not connected,
                ' the wait-and-accept runs again; otherwise CloseSetupMode is written again on the
                ' same stream.
                GoTo connect

            End Try
        Else

            MsgBox("The wrong QUALALIO is connected! Please reconfigure the QUALALIO with the IP " & correctIP & "! Always click on disconnect before removing the QUALALIO!", MsgBoxStyle.Critical, "Wrong QUALALIO connected!")
            TcpListener23.Stop()
            clientTCP.Close()

            success = False

        End If

        '######################################################################################
        ' Disconnect from qualalio
        '######################################################################################

restore:
        ' Both branches set IPDSP to IPDSPSetold, the address getDSPIP read during Connect;
        ' "10055" is the port value getDSPIP accepts.
        If IPDSPchanged Then
            IPDSP = IPDSPSetold
        Else
            IPDSP = IPDSPSetold
        End If
        TCPPort = "10055"

        ' The result of setnewDSPIP overwrites success, so the value set after CloseSetupMode
        ' above never reaches BWDisconnect_RunWorkerCompleted.
        success = setnewDSPIP()

        tnSocket.Shutdown(SocketShutdown.Both)                          'shutdown socket (conversation with server)
        tnSocket.Disconnect(True)                                       'disconnect socket from server
        tnSocket.Close()                                                'close socket

    End Sub

    ''' <summary>
    ''' Runs on the UI thread once BWDisconnect has finished. Connected is cleared in every case, so
    ''' ActivateButtons will enable search again. On success the form returns to the unconnected
    ''' layout; otherwise Disconnect stays enabled for another try, and Connect, search and the
    ''' network setup menu stay locked.
    ''' </summary>
    Private Sub BWDisconnect_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDisconnect.RunWorkerCompleted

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
    ''' Applies the same button states as BWDisconnect_RunWorkerCompleted once the bar reaches 100,
    ''' so the buttons can change before the worker ends. It uses whatever success holds at that
    ''' tick and, unlike the completion handler, leaves Connected and btnIdentify untouched.
    ''' </summary>
    Private Sub TimerDisconnect_Tick(sender As Object, e As EventArgs) Handles TimerDisconnect.Tick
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

    ''' <summary>
    ''' Runs on the UI thread. It disables the device buttons, clears tbFWVersion and lets DoEvents
    ''' repaint before GetFWVersion is called. WrongDevice is reset beforehand, and the buttons,
    ''' Disconnect and Identify are enabled again once GetFWVersion returns, whatever its result.
    ''' </summary>
    Public Sub btnGetFWVersion_Click(sender As System.Object, e As System.EventArgs) Handles btnGetFWVersion.Click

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

End Class

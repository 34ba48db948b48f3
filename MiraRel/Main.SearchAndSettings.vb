' Finds controllers on the local network over UDP port 30718 and lists them by IP and MAC. It can
' also give a listed controller a new IP and push channel settings to a controller over a TCP
' connection that the controller opens. SearchQualalio binds client, broadcasts a pairing message
' and calls WaitForPackets, which reads the waiting datagrams into the shared IP_UDP and MAC_UDP
' arrays, fills lbQUALALIO and enables the connect buttons. btnSetxPicoIP_Click broadcasts a setup
' datagram aimed at the selected item's MAC bytes, waits, then searches again.
' btnSendSettings_Click checks parameter set numbers with NummerKontrolle and starts BWClientSend,
' while Timer1 drives the progress bar; client must be closed before port 30718 is bound again.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Maps a step text from "-12" to "12" to a combo index by 12 minus the value, so "-3" gives
    ''' 15, "0" gives 12 and "12" gives 0. Text outside these 25 strings leaves FaderWerte at its
    ''' default 0, the same index as "12".
    ''' </summary>
    Private Sub FaderMax(ByVal Value As String, ByVal Fader As Integer)


        Dim FaderWerte As Integer

        If Value = "-12" Then
            FaderWerte = 24
        End If
        If Value = "-11" Then
            FaderWerte = 23
        End If
        If Value = "-10" Then
            FaderWerte = 22
        End If
        If Value = "-9" Then
            FaderWerte = 21
        End If
        If Value = "-8" Then
            FaderWerte = 20
        End If
        If Value = "-7" Then
            FaderWerte = 19
        End If
        If Value = "-6" Then
            FaderWerte = 18
        End If
        If Value = "-5" Then
            FaderWerte = 17
        End If
        If Value = "-4" Then
            FaderWerte = 16
        End If
        If Value = "-3" Then
            FaderWerte = 15
        End If
        If Value = "-2" Then
            FaderWerte = 14
        End If
        If Value = "-1" Then
            FaderWerte = 13
        End If
        If Value = "0" Then
            FaderWerte = 12
        End If
        If Value = "1" Then
            FaderWerte = 11
        End If
        If Value = "2" Then
            FaderWerte = 10
        End If
        If Value = "3" Then
            FaderWerte = 9
        End If
        If Value = "4" Then
            FaderWerte = 8
        End If
        If Value = "5" Then
            FaderWerte = 7
        End If
        If Value = "6" Then
            FaderWerte = 6
        End If
        If Value = "7" Then
            FaderWerte = 5
        End If
        If Value = "8" Then
            FaderWerte = 4
        End If
        If Value = "9" Then
            FaderWerte = 3
        End If
        If Value = "10" Then
            FaderWerte = 2
        End If
        If Value = "11" Then
            FaderWerte = 1
        End If
        If Value = "12" Then
            FaderWerte = 0
        End If

        ' Fader picks one of cbF1 to cbF8 by number; any Fader value outside 1 to 8 passes the
        ' index to no combo box.
        If Fader = 1 Then
            AppendComboBoxes(cbF1, FaderWerte)
        End If
        If Fader = 2 Then
            AppendComboBoxes(cbF2, FaderWerte)
        End If
        If Fader = 3 Then
            AppendComboBoxes(cbF3, FaderWerte)
        End If
        If Fader = 4 Then
            AppendComboBoxes(cbF4, FaderWerte)
        End If
        If Fader = 5 Then
            AppendComboBoxes(cbF5, FaderWerte)
        End If
        If Fader = 6 Then
            AppendComboBoxes(cbF6, FaderWerte)
        End If
        If Fader = 7 Then
            AppendComboBoxes(cbF7, FaderWerte)
        End If
        If Fader = 8 Then
            AppendComboBoxes(cbF8, FaderWerte)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the BWClient background work ends, whatever its result, and restores the buttons.
    ''' </summary>
    Private Sub BWClient_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWClient.RunWorkerCompleted

        '-----------------------------------------------------------------------------------------
        'Reset Buttons
        '-----------------------------------------------------------------------------------------
        BWClient.CancelAsync()

        ActivateButtons()
        AllOK()
        '-----------------------------------------------------------------------------------------
    End Sub


    Private Sub btnSearchQualalio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchQualalio.Click

        SearchQualalio()

    End Sub

    ''' <summary>
    ''' Runs entirely on the UI thread. It binds, broadcasts, sleeps 250 ms and then reads once, so
    ''' only datagrams already queued when WaitForPackets checks Available get listed.
    ''' </summary>
    Public Sub SearchQualalio()

        'Deactivate the search button
        btnSearchQualalio.Enabled = False

        'To find out the IP address and port the controller has to send their data
        '----------------------------------------------------------------------------------------------------
        If Multinetwork = True Then
            ' With Multinetwork the socket is bound to the one local address in IP, so it sends
            ' and hears only on that adapter; otherwise it listens on every local address. Binding
            ' throws a SocketException while another socket still holds port 30718.
            receivePoint = New IPEndPoint(IPAddress.Parse(IP), 30718)
            client = New UdpClient(receivePoint)
        Else
            receivePoint = New IPEndPoint(IPAddress.Any, 30718)
            client = New UdpClient(30718)
        End If

        'Send request to a broadcast adress. The Qualalio items respond in a UDP (UDP request as a broadcast).
        '----------------------------------------------------------------------------------------------------
        Dim b() As Byte = {0, 0, 0, &HF6}       'PAIRING_MESSAGE 0000;00F6 (=246)

        ' The same port 30718 is used for sending and receiving. This is why the tool's own
        ' message can come back as the first datagram, as handled in WaitForPackets.
        client.Send(b, b.Length, "255.255.255.255", 30718) 'Sends b as a broadcast(!)
        Thread.Sleep(250)                       'Wait 250 ms for the answer
        WaitForPackets()                        'Reads Udp_Server socket until data available
        btnSearchQualalio.Enabled = True

    End Sub

    ''' <summary>
    ''' Slot 0 of IP_UDP and MAC_UDP takes the first datagram, which is normally the tool's own
    ''' echo, and the replies go into slots 1 and up. IP_UDP(1) is cleared first so that an empty
    ''' slot 1 afterwards means no controller answered.
    ''' </summary>
    Public Sub WaitForPackets()
        Dim FirstMAContPacket As Boolean = False
        Dim IPSplit() As String
        Dim Anzahl As Integer
        Dim IP_MAC_Zeile As String = ""
        Dim bytes() As Byte
        Dim i As Integer
        Dim MAContPacket(5) As String
        IP_UDP(1) = ""
        lbQUALALIO.Items.Clear()
        Anzahl = client.Available 'Anzahl = MaxAnzahldata (in Byte)
        ' The first datagram is the tool's own pairing message, then one 30-byte reply per
        ' controller. Available gives the total bytes waiting on Windows but only the next
        ' datagram's size on Linux, so datagrams are read and counted until none is left;
        ' XPicoDeviceNumber ends as the index of the last one. Capping it by both upper bounds keeps
        ' IP_UDP(i) and MAC_UDP(i) in range.
        Dim XPicoDeviceNumber As Integer = -1
        While Anzahl > 0
                ' Trace with an echo first: -1 becomes 0 for the 4-byte echo, and the next
                ' datagram, a 30-byte reply, becomes 1.
                XPicoDeviceNumber = Math.Min(XPicoDeviceNumber + 1, Math.Min(IP_UDP.GetUpperBound(0), MAC_UDP.GetUpperBound(0)))
                i = XPicoDeviceNumber
                ' Receive blocks until a datagram arrives and overwrites receivePoint with the
                ' sender's endpoint, which is read below as that controller's address.
                bytes = client.Receive(receivePoint)
                ' Bound to one adapter's address (Multinetwork), the socket gets no copy of the tool's
                ' own broadcast on Linux, so the first datagram may already be a reply.
                If FirstMAContPacket = False AndAlso bytes.Length >= 30 Then
                    XPicoDeviceNumber = XPicoDeviceNumber + 1
                    i = XPicoDeviceNumber
                    FirstMAContPacket = True
                End If
                'reads the IP of the incoming packet from cn

                'MAC address = byte 24 to byte 29
                If FirstMAContPacket = True AndAlso bytes IsNot Nothing AndAlso bytes.Length >= 30 Then
                    ' Hex writes no leading zero, so byte 5 becomes "5". Bytes 25 to 29 are padded
                    ' to two digits below. Byte 24 is not padded here; the listing line puts "MAC:
                    ' 0" in front of the whole string instead.
                    MAContPacket(0) = Hex(bytes(24))
                    MAContPacket(1) = Hex(bytes(25))
                    MAContPacket(2) = Hex(bytes(26))
                    MAContPacket(3) = Hex(bytes(27))
                    MAContPacket(4) = Hex(bytes(28))
                    MAContPacket(5) = Hex(bytes(29))

                   
                    If MAContPacket(1).Length < 2 Then
                        MAContPacket(1) = "0" & MAContPacket(1)
                    End If
                    If MAContPacket(2).Length < 2 Then
                        MAContPacket(2) = "0" & MAContPacket(2)
                    End If
                    If MAContPacket(3).Length < 2 Then
                        MAContPacket(3) = "0" & MAContPacket(3)
                    End If
                    If MAContPacket(4).Length < 2 Then
                        MAContPacket(4) = "0" & MAContPacket(4)
                    End If
                    If MAContPacket(5).Length < 2 Then
                        MAContPacket(5) = "0" & MAContPacket(5)
                    End If
                    ' Example: bytes 0x00, 0x1A, 0x2B, 0x03, 0x04, 0x5C give "0:1A:2B:03:04:5C".
                    ' The last five characters, "04:5C", are what btnSetxPicoIP_Click later parses
                    ' back from the list line.
                    MAC_UDP(i) = MAContPacket(0) & ":" & MAContPacket(1) & ":" & MAContPacket(2) & ":" & MAContPacket(3) & ":" & MAContPacket(4) & ":" & MAContPacket(5)
                End If
                '------------------------------------------------------------------------------------------------

                'Generate a new string with the IP address of the incoming packet
                IP_UDP(i) = receivePoint.ToString
                ' The endpoint text has the form address:port, so splitting on ":" and keeping the
                ' first piece leaves only the address.
                IPSplit = Split(IP_UDP(i), ":")
                IP_UDP(i) = IPSplit(0)

                'Make the string a constant length. If the string would have a unequal length, so could the entire list not line up to each other
                ' Every IP is padded to 17 characters so the MAC columns line up. The selection
                ' handler takes the left 15 characters (the longest IPv4 text) and strips the
                ' spaces, so it relies on this padding.
                While IP_UDP(i).Length < 17
                    IP_UDP(i) = IP_UDP(i) & " "
                End While
                'check the quantity of data in the buffer
                Anzahl = client.Available
                ' From here on no datagram is bumped by the length check above. Each later
                ' datagram takes the next slot from the cap at the top of the loop.
                FirstMAContPacket = True
        End While

        ' Starts at 1, so slot 0 (the echo's sender) is never listed. Each line ends with vbCr,
        ' which leaves an empty piece after the Split below.
        For i = 1 To XPicoDeviceNumber
            IP_MAC_Zeile = IP_MAC_Zeile & IP_UDP(i) & "MAC: 0" & MAC_UDP(i) & vbCr
        Next

        ' In Visual Basic, comparing a String with Nothing is true for both Nothing and "", so
        ' this catches the slot cleared at the start when no reply filled it.
        If IP_UDP(1) = Nothing Then
            QualalioFound = False
            NoQualalio()
            MsgBox("No ELRINIX has been found in your Network!", MsgBoxStyle.Critical, "No ELRINIX found")
        Else
            QualalioFound = True
            QualalioAvailable()
        End If

        ' Two devices give three elements, the last one empty; the selection and Remove below drop
        ' that empty element.
        XpicoDevices = Split(IP_MAC_Zeile, vbCr)

        'fill the listbox
        lbQUALALIO.Items.AddRange(XpicoDevices)
        ' Anzahl is reused as the last list index. With no device, IP_MAC_Zeile is "" and Split
        ' gives one empty element, so index 0 is selected and removed, which leaves the list
        ' empty.
        Anzahl = lbQUALALIO.Items.Count - 1
        ' Selecting the last entry (the empty one) lets the next line remove it. Setting
        ' SelectedIndex also raises SelectedIndexChanged, which sets IPQualalio from the selected
        ' text.
        lbQUALALIO.SelectedIndex = Anzahl

        'remove the empty last entry
        lbQUALALIO.Items.Remove(lbQUALALIO.SelectedItem)

        'close the port
        client.Close()


        If QualalioFound = True Then
            ' Setting the index raises SelectedIndexChanged again, so IPQualalio ends up holding
            ' the first device's address.
            lbQUALALIO.SelectedIndex = 0
            btnDisconnect.Enabled = False
            btnGetDSPIP.Enabled = True

            ' In Multinetwork mode, Connect also needs a local adapter address chosen in
            ' IPSelected. The Nothing test is true for an empty string as well.
            If Multinetwork = True Then
                If IPSelected = Nothing Then
                    btnConnect.Enabled = False
                Else
                    btnConnect.Enabled = True
                End If
            Else
                btnConnect.Enabled = True
            End If

        Else
            btnConnect.Enabled = False
            btnDisconnect.Enabled = False
            btnGetDSPIP.Enabled = False
        End If
        btnSearchQualalio.Enabled = True

    End Sub

    ''' <summary>
    ''' Reassigns the IP of the controller selected in the list. A 20-byte datagram carries the last
    ''' two MAC bytes of that device in bytes 14 and 15 and the new address in bytes 16 to 19. It is
    ''' broadcast, so the device is picked out by those MAC bytes and not by its current address.
    ''' </summary>
    Private Sub btnSetxPicoIP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetxPicoIP.Click

        pbProgressBar.Value = 0
        DeactivateButtons()

        If Multinetwork = True Then
            receivePoint = New IPEndPoint(IPAddress.Parse(IP), 30718)
            client = New UdpClient(receivePoint)
        Else
            receivePoint = New IPEndPoint(IPAddress.Any, 30718)
            client = New UdpClient(30718)
        End If

        'Send request to the selected Qualalio
        '----------------------------------------------------------------------------------------------------
        Dim b() As Byte = {&H0, &H0, &H0, &HFC, &H49, &H50, &H2D, &H53, &H45, &H54, &H55, &H50, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        '----------------------------------------------------------------------------------------------------
        Dim i As Integer
        Dim SplitMAC() As String
        Dim xpicoip() As String
        xpicoip = Split(mtbIPxPicoNew.Text, ".")
        ' The list line ends in the MAC text, so its last five characters are the last two MAC
        ' bytes. "04:5C" splits into "04" and "5C", which parse as hex to 4 and 92.
        Dim MACEnd As String = CStr(lbQUALALIO.SelectedItem)
        MACEnd = Strings.Right(MACEnd, 5)
        SplitMAC = Split(MACEnd, ":")

        Dim IP_Server_1, IP_Server_2, IP_Server_3, IP_Server_4, MAC_1, MAC_2 As Integer
        Dim Byte_IP_Server_1, Byte_IP_Server_2, Byte_IP_Server_3, Byte_IP_Server_4, Byte_MAC_1, Byte_MAC_2 As Byte

        ' Convert.ToInt32 throws on non-numeric text, and xpicoip(3) throws if the text has fewer
        ' than four dot-separated parts. Then nothing is sent, the port is closed and the buttons
        ' come back.
        Try
            IP_Server_1 = Convert.ToInt32(xpicoip(0))
            IP_Server_2 = Convert.ToInt32(xpicoip(1))
            IP_Server_3 = Convert.ToInt32(xpicoip(2))
            IP_Server_4 = Convert.ToInt32(xpicoip(3))
            MAC_1 = Convert.ToInt32(SplitMAC(0), 16)
            MAC_2 = Convert.ToInt32(SplitMAC(1), 16)

            ' Convert.ToByte throws an OverflowException for values above 255, such as an octet
            ' typed as 300. That also lands in the Catch, so nothing is sent.
            Byte_IP_Server_1 = Convert.ToByte(IP_Server_1)
            Byte_IP_Server_2 = Convert.ToByte(IP_Server_2)
            Byte_IP_Server_3 = Convert.ToByte(IP_Server_3)
            Byte_IP_Server_4 = Convert.ToByte(IP_Server_4)
            Byte_MAC_1 = Convert.ToByte(MAC_1)
            Byte_MAC_2 = Convert.ToByte(MAC_2)
        Catch ex As Exception
            client.Close()
            ActivateButtons()
            AppendButtons(btnGetSettings, False)
            AppendButtons(btnSendSettings, False)
            Exit Sub
        End Try

        ' Bytes 14 and 15 take the MAC part and bytes 16 to 19 take the four octets in the order
        ' they were typed.
        b(14) = Byte_MAC_1
        b(15) = Byte_MAC_2
        b(16) = Byte_IP_Server_1
        b(17) = Byte_IP_Server_2
        b(18) = Byte_IP_Server_3
        b(19) = Byte_IP_Server_4

        client.Send(b, b.Length, "255.255.255.255", 30718)
        Thread.Sleep(300)

        pbProgressBar.Value = 5

        ' Closing frees port 30718 before SearchQualalio below binds it again.
        client.Close()

        ' The 300 ms after sending plus 19 × 300 ms here wait about 6 s, letting the form repaint
        ' between the steps. The bar goes 5 + 19 × 5 = 100.
        For i = 0 To 18
            Thread.Sleep(300)
            pbProgressBar.Value = pbProgressBar.Value + 5
            Application.DoEvents()
        Next
        ' The new IP field is cleared and the buttons are restored before the search, so the list
        ' is rebuilt and shows the device under its new address if it already answers.
        mtbIPxPicoNew.Text = ""
        ActivateButtons()
        SearchQualalio()
        ' Get and send settings are turned off again after the search, just as on the error path
        ' above.
        AppendButtons(btnGetSettings, False)
        AppendButtons(btnSendSettings, False)
        pbProgressBar.Value = 0

    End Sub

    ''' <summary>
    ''' The three menu items turn white while the pointer is over them and go back to Gainsboro when
    ''' it leaves.
    ''' </summary>
    Private Sub MSARVIGOSetup_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSARVIGOSetup.MouseEnter
        MSARVIGOSetup.ForeColor = Color.White
    End Sub

    Private Sub MSARVIGOSetup_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSARVIGOSetup.MouseLeave
        MSARVIGOSetup.ForeColor = Color.Gainsboro
    End Sub

    Private Sub MSNetworkSetup_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSNetworkSetup.MouseEnter
        MSNetworkSetup.ForeColor = Color.White
    End Sub

    Private Sub MSNetworkSetup_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSNetworkSetup.MouseLeave
        MSNetworkSetup.ForeColor = Color.Gainsboro
    End Sub

    Private Sub MSAbout_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSAbout.MouseEnter
        MSAbout.ForeColor = Color.White
    End Sub

    Private Sub MSAbout_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSAbout.MouseLeave
        MSAbout.ForeColor = Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Also fires when code sets SelectedIndex, as WaitForPackets does twice. IPQualalio therefore
    ''' follows every selection, including those made by the search.
    ''' </summary>
    Private Sub lbQualalio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbQUALALIO.SelectedIndexChanged

        Dim QualalioSelected As String = CStr(lbQUALALIO.SelectedItem)

        If QualalioSelected Is Nothing Then
            Exit Sub
        End If
        ' List lines begin with the IP padded to 17 characters. The left 15 characters hold any
        ' IPv4 text, and removing the spaces leaves the bare address.
        IPQualalio = Strings.Left(QualalioSelected, 15)
        IPQualalio = Replace(IPQualalio, " ", "")

        ' IPQualalio is already overwritten (with "" for an empty item) before this check. Only
        ' Connect is guarded by it.
        If QualalioSelected = "" Then
            Exit Sub
        End If
        btnConnect.Enabled = True

    End Sub

    ''' <summary>
    ''' Sends the form's settings to the selected controller through BWClientSend. Timer1 starts
    ''' before the check, so its ticks fill the progress bar and re-enable the buttons on every
    ''' path.
    ''' </summary>
    Private Sub btnSendSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendSettings.Click

        '-----------------------------------------------------------------------------------------
        'Set Buttons
        DeactivateButtons()
        btnConnect.Enabled = False
        btnDisconnect.Enabled = False
        btnSearchQualalio.Enabled = False
        btnIdentify.Enabled = False
        '-----------------------------------------------------------------------------------------
        Timer1.Enabled = True
        ReadSettingsFromForm()

        ' Only in cbSOMEOmode are the parameter set numbers checked; the worker sends "&PID=1" in
        ' this mode and "&PID=0" otherwise.
        If cbSOMEOmode.Checked = True Then

            If NummerKontrolle() = True Then
                BWClientSend.RunWorkerAsync()
            Else
                MsgBox("Two Channels have got the same Parameter Set number or one Parameter Set number is 0! ", MsgBoxStyle.Critical, "Parameter Set error")
                ActivateButtons()
                Exit Sub
            End If

        Else
            BWClientSend.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when each of the first ChannelCount parameter set fields holds a nonzero
    ''' number and no two of them are equal. Text that Int cannot convert inside the Try returns
    ''' False.
    ''' </summary>
    Public Function NummerKontrolle() As Boolean

        Dim ChannelCount As Integer
        Dim ZahlenArray(9) As Integer
        Dim CheckMode As Boolean = True
        Dim CheckNumber As Boolean = True

        For XX As Integer = 0 To 9
            ZahlenArray(XX) = 0
        Next

        ChannelCount = Int(cbChannel.Text)

        Try
            Select Case ChannelCount
                Case 1
                    ZahlenArray(1) = Int(mtbPara1.Text)

                Case 2
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)

                Case 3
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)
                    ZahlenArray(3) = Int(mtbPara3.Text)

                Case 4
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)
                    ZahlenArray(3) = Int(mtbPara3.Text)
                    ZahlenArray(4) = Int(mtbPara4.Text)

                Case 5
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)
                    ZahlenArray(3) = Int(mtbPara3.Text)
                    ZahlenArray(4) = Int(mtbPara4.Text)
                    ZahlenArray(5) = Int(mtbPara5.Text)

                Case 6
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)
                    ZahlenArray(3) = Int(mtbPara3.Text)
                    ZahlenArray(4) = Int(mtbPara4.Text)
                    ZahlenArray(5) = Int(mtbPara5.Text)
                    ZahlenArray(6) = Int(mtbPara6.Text)

                Case 7
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)
                    ZahlenArray(3) = Int(mtbPara3.Text)
                    ZahlenArray(4) = Int(mtbPara4.Text)
                    ZahlenArray(5) = Int(mtbPara5.Text)
                    ZahlenArray(6) = Int(mtbPara6.Text)
                    ZahlenArray(7) = Int(mtbPara7.Text)

                Case 8
                    ZahlenArray(1) = Int(mtbPara1.Text)
                    ZahlenArray(2) = Int(mtbPara2.Text)
                    ZahlenArray(3) = Int(mtbPara3.Text)
                    ZahlenArray(4) = Int(mtbPara4.Text)
                    ZahlenArray(5) = Int(mtbPara5.Text)
                    ZahlenArray(6) = Int(mtbPara6.Text)
                    ZahlenArray(7) = Int(mtbPara7.Text)
                    ZahlenArray(8) = Int(mtbPara8.Text)

            End Select

            ' Only the used slots 1 to ChannelCount are checked for 0. Slot 0 and the slots above
            ' stay 0 on purpose for the count below.
            For YY As Integer = 1 To ChannelCount
                If ZahlenArray(YY) = 0 Then
                    CheckMode = False
                End If
            Next

            ' All 10 slots are taken, so the distinct set always holds the single 0 plus the
            ' distinct used numbers. With no zeros among the used slots, the count equals
            ' ChannelCount + 1 only when all are different. For example, 3 channels with 5, 7, 5
            ' give {0, 5, 7}, which is 3, not 4, so the check fails.
            Dim arr As ArrayList = New ArrayList()

            arr.AddRange(ZahlenArray)
            Dim arr2 As ArrayList = New ArrayList()

            ' Each Integer is converted to its text, so duplicates are found by comparing strings;
            ' for integers that is the same as comparing the numbers.
            For Each element As String In arr
                If Not arr2.Contains(element) Then
                    arr2.Add(element)
                End If
            Next

            ' The array is resized only so that its Length holds the distinct count; its values
            ' are not used again.
            ReDim ZahlenArray(arr2.Count - 1)

            If ZahlenArray.Length = ChannelCount + 1 Then
                CheckNumber = True
            Else
                CheckNumber = False
            End If

            ' Example: 2 channels with 4 and 0 set CheckMode to False, so the result is False
            ' whatever the distinct count gives.
            If CheckMode = True Then
                Return CheckNumber
            Else
                CheckNumber = False
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs on the worker thread. AcceptTcpClient blocks until a peer connects to TcpListener23, so
    ''' the controller opens the connection and the tool only waits. The settings then go out as
    ''' separate colon-terminated writes in a fixed order: source selector, volume, PID flag,
    ''' channel count, used parameter sets, used names, then blank names and zero sets for the rest
    ''' up to 8.
    ''' </summary>
    Private Sub BWClientSend_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWClientSend.DoWork

        Dim n As Integer
        Dim X_Channel As String = "       "
        Dim tcpClient As TcpClient
        Dim data As String = Nothing
        Dim networkStream As NetworkStream
        TcpListener23.Start()
        tcpClient = TcpListener23.AcceptTcpClient()

        networkStream = tcpClient.GetStream()
        networkStream.Flush()
        If tcpClient.Connected Then
            Dim IPQualalioFromTelnet As String = ""
            ' RemoteEndPoint text has the form address:port. InStr is 1-based, so Substring(0, n -
            ' 1) keeps everything before the colon.
            IPQualalioFromTelnet = tcpClient.Client.RemoteEndPoint.ToString
            n = InStr(IPQualalioFromTelnet, ":")
            IPQualalioFromTelnet = IPQualalioFromTelnet.Substring(0, n - 1)

            ' Only a connection from the address currently selected in the list (IPQualalio) gets
            ' the settings. Any other peer gets the message box and the listener is stopped.
            If IPQualalio = IPQualalioFromTelnet Then
                Try
                    Dim bytesToSend() As Byte = ASCIIEncoding.ASCII.GetBytes(SourceSelectorID)
                    networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                    System.Threading.Thread.Sleep(300)
                    bytesToSend = ASCIIEncoding.ASCII.GetBytes(VolumeID)
                    networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                    System.Threading.Thread.Sleep(300)

                    If cbSOMEOmode.Checked = True Then
                        bytesToSend = ASCIIEncoding.ASCII.GetBytes("&PID=1" & ":")
                        networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                        System.Threading.Thread.Sleep(100)
                    Else
                        bytesToSend = ASCIIEncoding.ASCII.GetBytes("&PID=0" & ":")
                        networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                        System.Threading.Thread.Sleep(100)
                    End If


                    'Send Number of Channels
                    data = "&" & "CC=" & Channel & ":"
                    bytesToSend = ASCIIEncoding.ASCII.GetBytes(data)
                    networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                    System.Threading.Thread.Sleep(100)
                    data = ""

                    'Send the used Channel Parameter Set Numbers
                    For w As Integer = 1 To Channel
                        ' Example: Channel 3 with Param(1..3) = 4, 7, 2 sends "&M1=4:", "&M2=7:"
                        ' and "&M3=2:", each followed by a 100 ms pause.
                        data = "&" & "M" & w & "=" & Param(w) & ":"
                        bytesToSend = ASCIIEncoding.ASCII.GetBytes(data)
                        networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                        System.Threading.Thread.Sleep(100)
                        data = ""
                    Next

                    'Send Channel Name of the used Channels
                    For NN As Integer = 1 To Channel
                        ' The channel number comes before CN here ("&2CN=name:"), while in the M
                        ' fields it comes after the letter ("&M2=7:").
                        data = "&" & NN & "CN=" & Channelname(NN) & ":"
                        bytesToSend = ASCIIEncoding.ASCII.GetBytes(data)
                        networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                        System.Threading.Thread.Sleep(100)
                        data = ""
                    Next

                    'Send Channel Name "Nothing" for all channels from Channel +1 to 8
                    n = 8 - Channel

                    ' With Channel 8, n is 0 and nothing more is sent. With Channel 3, channels 4
                    ' to 8 each get a seven-space name such as "&4CN=       :" and then "&M4=0:",
                    ' so all eight slots always get values.
                    If n >= 1 Then
                        For o As Integer = Channel + 1 To 8
                            data = "&" & o & "CN=" & X_Channel & ":"
                            bytesToSend = ASCIIEncoding.ASCII.GetBytes(data)
                            networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                            System.Threading.Thread.Sleep(100)
                            data = ""
                        Next

                        'Send Parameter Set Number "0" for all channels from Channel +1 to 8
                        For v As Integer = Channel + 1 To 8
                            data = "&" & "M" & v & "=" & "0" & ":"
                            bytesToSend = ASCIIEncoding.ASCII.GetBytes(data)
                            networkStream.Write(bytesToSend, 0, bytesToSend.Length)
                            System.Threading.Thread.Sleep(100)
                            data = ""
                        Next
                    End If

                    data = Nothing
                    ' Exit Sub below still runs the Finally block, which closes the client.
                    BWClientSend.CancelAsync()
                    tcpClient.Close()

                    Exit Sub

                Catch socketException As SocketException
                    '-----------------------------------------------------------------------------------------
                    'Reset Buttons
                    BWClientSend.CancelAsync()
                    ActivateButtons()
                    Exit Sub

                Catch ioException As System.IO.IOException
                    BWClientSend.CancelAsync()
                    ActivateButtons()
                    Exit Sub

                Finally
                    ' Runs on every exit from the Try, including the Exit Sub statements in the
                    ' Try and in both Catch blocks, so the client is closed on each of those
                    ' paths.
                    BWClientSend.CancelAsync()
                    tcpClient.Close()
                End Try
            Else
                '-----------------------------------------------------------------------------------------
                MsgBox("The wrong ELRINIX is connected! Please reconfigure the ELRINIX with the IP " & IPQualalioFromTelnet & "! Always click on disconnect before removing the ELRINIX!", MsgBoxStyle.Critical, "Wrong ELRINIX connected!")
                ' DoWork starts TcpListener23 again at its top, so the next send listens again
                ' after this stop.
                TcpListener23.Stop()

            End If
            '-----------------------------------------------------------------------------------------
            'Reset Buttons
            BWClientSend.CancelAsync()
            tcpClient.Close()
        End If
    End Sub

    Private Sub BWClientSend_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWClientSend.RunWorkerCompleted

        BWClientSend.CancelAsync()
        AllOK()

    End Sub

    ''' <summary>
    ''' Indexes 0 to 3 choose "!System1]" to "!System4]"; for example, index 2 gives "!System3]".
    ''' Any other index keeps the previous DSPNexiaSet but still sets Nexia to True.
    ''' </summary>
    Private Sub cbNexiaSystem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNexiaSystem.SelectedIndexChanged
        If cbNexiaSystem.SelectedIndex = 0 Then
            DSPNexiaSet = "!System1]"
        End If
        If cbNexiaSystem.SelectedIndex = 1 Then
            DSPNexiaSet = "!System2]"
        End If
        If cbNexiaSystem.SelectedIndex = 2 Then
            DSPNexiaSet = "!System3]"
        End If
        If cbNexiaSystem.SelectedIndex = 3 Then
            DSPNexiaSet = "!System4]"
        End If
        Nexia = True
    End Sub

    ''' <summary>
    ''' Timer1 and Timer2 share the counter time and add 1 per tick, so the bar is full after 100
    ''' ticks. Only reaching exactly 100 stops the timer, resets time to 0 and re-enables the
    ''' buttons.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            Timer1.Enabled = False
            pbProgressBar.Value = 0
            time = 0
            ActivateButtons()
            btnDisconnect.Enabled = True
            btnIdentify.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Does the same as Timer1_Tick, including the reset of the shared time counter to 0 at 100.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            Timer2.Enabled = False
            pbProgressBar.Value = 0
            time = 0
            ActivateButtons()
            btnDisconnect.Enabled = True
            btnIdentify.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The list is drawn by the owner and only after a search has found devices, so it stays blank
    ''' while QualalioFound is False. Selected rows get a fill of RGB 0, 97, 125 before the text is
    ''' drawn.
    ''' </summary>
    Private Sub lbQUALALIO_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lbQUALALIO.DrawItem

        If QualalioFound = True Then
            e.DrawBackground()

            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                Using brush1 As Brush = New SolidBrush(Color.FromArgb(0, 97, 125))
                    e.Graphics.FillRectangle(brush1, e.Bounds)
                End Using
            End If

            Using br As New System.Drawing.SolidBrush(e.ForeColor)
                ' ListBox.NoMatches is -1, the index passed when no item belongs to the drawn
                ' area, so only real items get text.
                If e.Index <> ListBox.NoMatches Then
                    e.Graphics.DrawString(Me.lbQUALALIO.GetItemText(lbQUALALIO.Items(e.Index)), e.Font, br, e.Bounds)
                End If
            End Using

            e.DrawFocusRectangle()
        End If
    End Sub

    Private Sub MSAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSAbout.Click
        My.Forms.About.Show()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws an InvalidOperationException if BWGetIPDSP is still busy from an
    ''' earlier start.
    ''' </summary>
    Private Sub btnGetDSPIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDSPIP.Click
        DeactivateButtons()
        Timer3.Enabled = True
        BWGetIPDSP.RunWorkerAsync()
    End Sub


End Class

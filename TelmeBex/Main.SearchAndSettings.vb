' Reads a settings text into fader, group, button and block values and shows them in the form's
' controls, finds units on the network by UDP broadcast, broadcasts a new IP address for a listed
' unit, and sends the settings back over an accepted TCP connection. SettingAuswerten fills
' FaderMode, FaderGroupNr, Button and QUALALIONr, the same fields BWClientSend_DoWork later writes
' out. SearchQualalio and btnSetxPicoIP_Click each create the shared UdpClient on port 30718, and
' it must be closed before the next one binds; WaitForPackets does the reading and closing for a
' search. The list lines built by WaitForPackets are read back by position:
' lbQualalio_SelectedIndexChanged takes the IP from the first 15 characters, and
' btnSetxPicoIP_Click takes the last two MAC bytes from the last five. Timer1 and Timer2 share the
' time counter that drives the progress bar and gives the buttons back at 100.
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.IPAddress
Imports System.Net.IPEndPoint
Imports System.Text
Imports System.Threading
Imports System.ComponentModel

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "BackgroundWorker"
    ''' <summary>
    ''' Each value is read as a fixed number of characters right after its key, and then spaces, LF
    ''' and CR are removed. InStr is 1-based and Substring is 0-based, so an offset of key length
    ''' minus one starts just past the '='. For example, "FBM3=1" &amp; vbCrLf at the start of the
    ''' text gives InStr 1, Substring(5, 2) gives "1" &amp; vbCr, and cleaning leaves "1". Longer
    ''' values are cut to two characters. The function returns False when there is no "FB=" key; by
    ''' then the arrays and QUALALIONr are already changed, but no control is.
    ''' </summary>
    Public Function SettingAuswerten(ByVal Settings As String) As Boolean
        Dim PositionZeichenKette As Integer
        Dim StringToSearch As String
        Dim i As Integer = 0
#Region "Faders"
        For i = 0 To 7
            StringToSearch = "FBM" & (i + 1) & "="
            PositionZeichenKette = InStr(Settings, StringToSearch)
            ' A missing key (InStr gives 0) keeps the value read before, here and below.
            If PositionZeichenKette > 0 Then FaderMode(i) = Settings.Substring(PositionZeichenKette + 4, 2)
            FaderMode(i) = Replace(FaderMode(i), " ", "")
            FaderMode(i) = Replace(FaderMode(i), vbLf, "")
            FaderMode(i) = Replace(FaderMode(i), vbCr, "")
        Next
        ' G_F keys are five characters long like the FBM keys, so the same offset of 4 applies.
        For i = 0 To 7
            StringToSearch = "G_F" & (i + 1) & "="
            PositionZeichenKette = InStr(Settings, StringToSearch)
            If PositionZeichenKette = 0 Then
            ElseIf i < 9 Then
                FaderGroupNr(i) = Settings.Substring(PositionZeichenKette + 4, 2)
            Else
                FaderGroupNr(i) = Settings.Substring(PositionZeichenKette + 5, 2)
            End If
            FaderGroupNr(i) = Replace(FaderGroupNr(i), " ", "")
            FaderGroupNr(i) = Replace(FaderGroupNr(i), vbLf, "")
            FaderGroupNr(i) = Replace(FaderGroupNr(i), vbCr, "")
        Next
        ' B keys are three characters long ("B1="), so the value starts at offset 2. Only
        ' Button(0) to Button(3) are shown below, but BWClientSend_DoWork sends all five.
        For i = 0 To 4
            StringToSearch = "B" & (i + 1) & "="
            PositionZeichenKette = InStr(Settings, StringToSearch)
            If PositionZeichenKette > 0 Then Button(i) = Settings.Substring(PositionZeichenKette + 2, 2)
            Button(i) = Replace(Button(i), " ", "")
            Button(i) = Replace(Button(i), vbLf, "")
            Button(i) = Replace(Button(i), vbCr, "")
        Next
#End Region
        ' Three characters are read here, enough for a value such as "-49"; a one-digit value such
        ' as "5" & vbCrLf is cleaned to "5".
        PositionZeichenKette = InStr(Settings, "FB=")
        QUALALIONr = Settings.Substring(PositionZeichenKette + 2, 3)
        QUALALIONr = Replace(QUALALIONr, " ", "")
        QUALALIONr = Replace(QUALALIONr, vbLf, "")
        QUALALIONr = Replace(QUALALIONr, vbCr, "")
        If PositionZeichenKette = 0 Then
            Return False
        End If
        ' Controls are updated only after every value is read: first the block number, then each
        ' fader's check box and group field, then four button fields.
        Call FaderBlock(QUALALIONr)
        Call SetFaderMode()
        Call AppendMaskedTextBoxes(mtbPara1, Button(0))
        Call AppendMaskedTextBoxes(mtbPara2, Button(1))
        Call AppendMaskedTextBoxes(mtbPara3, Button(2))
        Call AppendMaskedTextBoxes(mtbPara4, Button(3))
        Return True
    End Function

    ''' <summary>
    ''' Maps the text "0" to "8" to the same number. Any other text, including "-49" or an empty
    ''' string, leaves Nr at its default of 0, so it is passed on exactly like "0".
    ''' </summary>
    Private Sub FaderBlock(ByVal Value As String)
        If Value = "-49" Then
        End If
        Dim Nr As Integer
#Region "FBx"
        If Value = "0" Then
            Nr = 0
        End If
        If Value = "1" Then
            Nr = 1
        End If
        If Value = "2" Then
            Nr = 2
        End If
        If Value = "3" Then
            Nr = 3
        End If
        If Value = "4" Then
            Nr = 4
        End If
        If Value = "5" Then
            Nr = 5
        End If
        If Value = "6" Then
            Nr = 6
        End If
        If Value = "7" Then
            Nr = 7
        End If
        If Value = "8" Then
            Nr = 8
        End If
#End Region
        Call AppendComboBoxes(cbARVIGOmotoNr, Nr)
    End Sub

    ''' <summary>
    ''' Walks sixteen faders and finds each one's check box and group field in gbFader by name.
    ''' Because + binds tighter than &amp;, i + 1 is computed first, so i = 0 gives "cbF01Group" and
    ''' i = 9 gives "cbF10Group". A mode of 1 ticks the box and shows FaderGroupNr(i); any other
    ''' number clears the box and leaves the group field as it was. CDbl needs numeric text, so an
    ''' empty FaderMode entry throws InvalidCastException.
    ''' </summary>
    Private Sub SetFaderMode()
        Dim i As Integer
        Dim CBFader As CheckBox
        Dim MTBFaderGroup As MaskedTextBox

        For i = 0 To 15
            If i < 9 Then
                CBFader = CType(gbFader.Controls("cbF0" & i + 1 & "Group"), CheckBox)
                MTBFaderGroup = CType(gbFader.Controls("mtbF0" & i + 1 & "Group"), MaskedTextBox)
            Else
                CBFader = CType(gbFader.Controls("cbF" & i + 1 & "Group"), CheckBox)
                MTBFaderGroup = CType(gbFader.Controls("mtbF" & i + 1 & "Group"), MaskedTextBox)
            End If
            Dim Activate As Boolean

            If CDbl(FaderMode(i)) = 1 Then
                Activate = True
                Call AppendMaskedTextBoxes(MTBFaderGroup, FaderGroupNr(i))
            Else
                Activate = False
            End If
            Call AppendCheckBoxes(CBFader, Activate)
        Next
    End Sub

    Private Sub BWClient_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWClient.RunWorkerCompleted
        BWClient.CancelAsync()
    End Sub
#End Region

    Private Sub btnSearchQualalio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchQualalio.Click
        Call SearchQualalio()
    End Sub

    ''' <summary>
    ''' Disables the search button until WaitForPackets turns it back on. The 250 ms pause lets
    ''' replies arrive, because WaitForPackets only reads what is already queued and stops as soon
    ''' as nothing is available.
    ''' </summary>
    Sub SearchQualalio()

        btnSearchQualalio.Enabled = False
        Dim MsgRev As Byte() = New Byte(3) {0, 0, 0, 246}
        ' Each search makes a new client, which WaitForPackets closes to free port 30718.
        If Multinetwork Then
            receivePoint = New IPEndPoint(Parse(IP), 30718)
            client = New UdpClient(receivePoint)
        Else
            receivePoint = New IPEndPoint(Any, 30718)
            client = New UdpClient(30718)
        End If
        client.Send(MsgRev, MsgRev.Length, "255.255.255.255", 30718)
        Thread.Sleep(250)
        Call WaitForPackets()
    End Sub

    ''' <summary>
    ''' Reads every queued datagram into IP_UDP and MAC_UDP and builds one list line per unit from
    ''' index 1 on. It then sets QualalioFound and the connection buttons from the result. Index 0
    ''' is kept for the tool's own request and is never listed. IP_UDP(1) is cleared first, because
    ''' an empty entry there afterwards means no reply came.
    ''' </summary>
    Sub WaitForPackets()
        Dim Skip As Boolean = False
        Dim AvailableData As Integer
        Dim Data() As Byte
        Dim DeviceList As String
        Dim NrOfDevices As Integer
        Dim MACAddress As String() = New String(5) {}
        Dim IPSplit() As String
        Dim i As Integer
        IP_UDP(1) = ""
        lbQUALALIO.Items.Clear()
        AvailableData = client.Available
        ' The first datagram is the tool's own 4-byte request, then one 30-byte reply per unit.
        ' client.Available gives the total bytes waiting on Windows but only the next datagram's
        ' size on Linux, so datagrams are read and counted until none is left. Counter ends as the
        ' index of the last one.
        Dim Counter As Integer = -1

        While AvailableData > 0
                Counter = Counter + 1
                i = Counter
                Data = client.Receive(receivePoint)
                ' Bound to one adapter's address (Multinetwork), the socket gets no copy of the tool's
                ' own broadcast on Linux, so the first datagram may already be a reply.
                If Not Skip AndAlso Data.Length >= 30 Then
                    ' Moves a reply that arrived first up to index 1, so the listing from index 1
                    ' still includes it.
                    Counter = Counter + 1
                    i = Counter
                    Skip = True
                End If
                ' The tool's own request is never parsed for a MAC. Every later datagram is read
                ' as a reply of at least 30 bytes, with the MAC in bytes 24 to 29.
                If Skip Then
                    MACAddress(0) = Hex(Data(24))
                    MACAddress(1) = Hex(Data(25))
                    MACAddress(2) = Hex(Data(26))
                    MACAddress(3) = Hex(Data(27))
                    MACAddress(4) = Hex(Data(28))
                    MACAddress(5) = Hex(Data(29))
                    ' Hex gives no leading zero, so bytes 1 to 5 are padded to two digits; byte 0
                    ' is not padded, and the listing puts "MAC: 0" in front of it. For bytes 00 20
                    ' 4A 0B 1C 2D, MAC_UDP becomes "0:20:4A:0B:1C:2D" and the list shows "MAC:
                    ' 00:20:4A:0B:1C:2D".
                    If MACAddress(1).Length < 2 Then MACAddress(1) = "0" & MACAddress(1)
                    If MACAddress(2).Length < 2 Then MACAddress(2) = "0" & MACAddress(2)
                    If MACAddress(3).Length < 2 Then MACAddress(3) = "0" & MACAddress(3)
                    If MACAddress(4).Length < 2 Then MACAddress(4) = "0" & MACAddress(4)
                    If MACAddress(5).Length < 2 Then MACAddress(5) = "0" & MACAddress(5)
                    MAC_UDP(i) = MACAddress(0) & ":" & MACAddress(1) & ":" & MACAddress(2) & ":" & MACAddress(3) & ":" & MACAddress(4) & ":" & MACAddress(5)

                End If
                IP_UDP(i) = receivePoint.ToString
                IPSplit = Split(IP_UDP(i), ":")
                IP_UDP(i) = IPSplit(0)
                While IP_UDP(i).Length < 17
                    IP_UDP(i) = IP_UDP(i) & " "
                End While
                AvailableData = client.Available
                ' From the second datagram on, every datagram is treated as a reply.
                Skip = True
        End While
        ' Lines start at index 1, which skips the request at 0. Each line ends with vbCr, so the
        ' Split below yields one empty string after the last line.
        For i = 1 To Counter
            DeviceList = DeviceList & IP_UDP(i) & "MAC: 0" & MAC_UDP(i) & vbCr
        Next
        ' In VB an empty string compares equal to Nothing, so this is True when no reply reached
        ' index 1.
        If IP_UDP(1) = Nothing Then
            QualalioFound = False
            Call NoQualalio()
            MsgBox("No QUALALIO has been found in your Network!", MsgBoxStyle.Critical, "No QUALALIO found")
        Else
            ' QualalioFound is set before the items are added, since lbQUALALIO_DrawItem draws
            ' nothing while it is False.
            QualalioFound = True
            Call QualalioAvailable()
        End If
        ' The trailing empty item from Split is selected and then removed. Selecting it runs
        ' lbQualalio_SelectedIndexChanged with an empty line, which leaves IPQualalio empty until
        ' index 0 is selected below.
        XpicoDevices = Split(DeviceList, vbCr)
        lbQUALALIO.Items.AddRange(XpicoDevices)
        i = lbQUALALIO.Items.Count - 1
        lbQUALALIO.SelectedIndex = i
        lbQUALALIO.Items.Remove(lbQUALALIO.SelectedItem)
        client.Close()
        If QualalioFound Then
            ' Selecting index 0 sets IPQualalio and turns btnConnect on through
            ' lbQualalio_SelectedIndexChanged. The lines after it then override that, so with
            ' Multinetwork set btnConnect stays off until IPSelected is True.
            lbQUALALIO.SelectedIndex = 0
            btnDisconnect.Enabled = False
            btnGetDSPIP.Enabled = True
            If Multinetwork Then
                If IPSelected Then
                    btnConnect.Enabled = True
                Else
                    btnConnect.Enabled = False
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
    ''' Sends a 20-byte broadcast. Bytes 14 and 15 are the last two MAC bytes of the selected entry
    ''' (its last five characters, e.g. "3A:7F" gives 0x3A, 0x7F), and bytes 16 to 19 are the new
    ''' IPv4 octets. An octet above 255 makes Convert.ToByte throw; an empty or non-numeric part
    ''' makes Convert.ToInt32 throw. Then nothing is sent, port 30718 is freed and the buttons come
    ''' back.
    ''' </summary>
    Private Sub btnSetxPicoIP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetxPicoIP.Click
        pbProgressBar.Value = 0
        DeactivateButtons()
        If Multinetwork Then
            receivePoint = New IPEndPoint(Parse(IP), 30718)
            client = New UdpClient(receivePoint)
        Else
            receivePoint = New IPEndPoint(Any, 30718)
            client = New UdpClient(30718)
        End If
        Dim MsgRev As Byte() = New Byte(19) {0, 0, 0, 252, 73, 80, 45, 83, 69, 84, 85, 80, 0, 0, 0, 0, 0, 0, 0, 0}
        Dim First As Integer
        Dim Second As Integer
        Dim Third As Integer
        Dim Fourth As Integer
        Dim FirstMAC As Integer
        Dim SecondMAC As Integer
        Dim FirstNew As Byte
        Dim SecondNew As Byte
        Dim ThirdNew As Byte
        Dim FourthNew As Byte
        Dim FirstMACNew As Byte
        Dim SecondMACNew As Byte
        Dim SplitIP() As String = Split(mtbIPxPicoNew.Text, ".")
        Dim SplitMAC() As String

        Dim DeviceListMAC As String = lbQUALALIO.SelectedItem
        DeviceListMAC = Microsoft.VisualBasic.Right(DeviceListMAC, 5)
        SplitMAC = Split(DeviceListMAC, ":")
        ' Convert.ToInt32 with base 16 reads "1C" as 28. No selected entry, or fewer than four IP
        ' parts, also ends in the Catch through an out-of-range index.
        Try
            First = Convert.ToInt32(SplitIP(0))
            Second = Convert.ToInt32(SplitIP(1))
            Third = Convert.ToInt32(SplitIP(2))
            Fourth = Convert.ToInt32(SplitIP(3))
            FirstMAC = Convert.ToInt32(SplitMAC(0), 16)
            SecondMAC = Convert.ToInt32(SplitMAC(1), 16)

            FirstNew = Convert.ToByte(First)
            SecondNew = Convert.ToByte(Second)
            ThirdNew = Convert.ToByte(Third)
            FourthNew = Convert.ToByte(Fourth)
            FirstMACNew = Convert.ToByte(FirstMAC)
            SecondMACNew = Convert.ToByte(SecondMAC)
        Catch ex As Exception
            client.Close()
            ActivateButtons()
            ' GetSettings and SendSettings stay off after ActivateButtons, both on this error path
            ' and after the new search at the end.
            AppendButtons(btnGetSettings, False)
            AppendButtons(btnSendSettings, False)
            Exit Sub
        End Try

        MsgRev(14) = FirstMACNew
        MsgRev(15) = SecondMACNew
        MsgRev(16) = FirstNew
        MsgRev(17) = SecondNew
        MsgRev(18) = ThirdNew
        MsgRev(19) = FourthNew
        client.Send(MsgRev, MsgRev.Length, "255.255.255.255", 30718)
        Thread.Sleep(300)
        pbProgressBar.Value = 5
        ' Closed before SearchQualalio, which binds port 30718 again.
        client.Close()
        ' This waits 19 × 300 ms after the first 300 ms, letting the form repaint between the steps.
        ' The bar ends at 5 + 19 × 5 = 100 before the search runs again.
        For i As Integer = 0 To 18
            Thread.Sleep(300)
            pbProgressBar.Value = pbProgressBar.Value + 5
            Application.DoEvents()
        Next
        ' The field is cleared and the list is rebuilt by a fresh search, so the unit is listed
        ' under whatever address it answers from then.
        mtbIPxPicoNew.Text = ""
        ActivateButtons()
        Call SearchQualalio()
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

    Private Sub lbQualalio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbQUALALIO.SelectedIndexChanged
        Dim QualalioSelected As String = lbQUALALIO.SelectedItem
        If QualalioSelected Is Nothing Then

            Exit Sub
        End If
        IPQualalio = Strings.Left(QualalioSelected, 15)
        IPQualalio = Replace(IPQualalio, " ", "")
        ' An empty line, such as the trailing one from WaitForPackets, leaves btnConnect as it is.
        If QualalioSelected <> "" Then
            btnConnect.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' ReadSettingsFromForm runs on the UI thread before the worker starts and reads FaderMode,
    ''' FaderGroupNr, Button and QUALALIONr. Timer1 gives the buttons back when the progress bar
    ''' reaches 100, whether or not the worker has finished.
    ''' </summary>
    Private Sub btnSendSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSendSettings.Click
        ReadSettingsFromForm()
        DeactivateButtons()
        btnConnect.Enabled = False
        btnDisconnect.Enabled = False
        btnSearchQualalio.Enabled = False
        btnIdentify.Enabled = False
        Timer1.Enabled = True
        BWClientSend.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Waits for one connection from the selected unit and writes one
    ''' "!&lt;key&gt;&lt;n&gt;=&lt;value&gt;]" command per setting, 300 ms apart: eight "!G" from
    ''' FaderMode, eight "!M" from FaderGroupNr, five "!B" from Button, then QUALALIONr without
    ''' framing. For example "!G3=1]" or "!M3=12]". 22 writes take about 6.6 s. Unlike BWClient
    ''' there is no retry loop.
    ''' </summary>
    Private Sub BWClientSend_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWClientSend.DoWork
        Dim Connection As TcpClient
        Dim ClientIP As String
        Dim ClientRemoteEndpoint As String
        Dim i As Integer
        Dim MesgByte() As Byte
        Dim FaderNr As String = "0"
        Dim Message As String
        TcpListener23.Start()                   'Initialisiert den Listener
        ' AcceptTcpClient blocks the worker thread until a peer connects, so nothing is sent
        ' unless a connection arrives.
        Connection = TcpListener23.AcceptTcpClient()   'Annehmen von neuem Clienten bei Listener
        Dim sockStream As NetworkStream = Connection.GetStream()   'Datenstream holen
        sockStream.Flush()
        If Connection.Connected Then            'Nur wenn der Clienten oder irgend wer Verbindung zum Server herstellt!!
            ClientIP = ""
            ClientRemoteEndpoint = Connection.Client.RemoteEndPoint.ToString
            Dim PositionColon As Integer
            PositionColon = InStr(ClientRemoteEndpoint, ":")
            ClientIP = ClientRemoteEndpoint.Substring(0, PositionColon - 1)
            If IPQualalio = ClientIP Then
                Try
                    For i = 0 To 7
                        FaderNr = CStr(i + 1)
                        Message = "!G" & FaderNr & "=" & FaderMode(i) & "]"
                        MesgByte = Encoding.ASCII.GetBytes(Message)
                        sockStream.Write(MesgByte, 0, MesgByte.Length)
                        Thread.Sleep(300)
                    Next
                    For i = 0 To 7
                        FaderNr = CStr(i + 1)
                        Message = "!M" & FaderNr & "=" & FaderGroupNr(i) & "]"
                        MesgByte = Encoding.ASCII.GetBytes(Message)
                        sockStream.Write(MesgByte, 0, MesgByte.Length)
                        Thread.Sleep(300)
                    Next
                    For i = 0 To 4
                        FaderNr = CStr(i + 1)
                        Message = "!B" & FaderNr & "=" & Button(i) & "]"
                        MesgByte = Encoding.ASCII.GetBytes(Message)
                        sockStream.Write(MesgByte, 0, MesgByte.Length)
                        Thread.Sleep(300)
                    Next
                    MesgByte = Encoding.ASCII.GetBytes(QUALALIONr)
                    sockStream.Write(MesgByte, 0, MesgByte.Length)
                    Thread.Sleep(300)
                    Message = Nothing

                    BWClientSend.CancelAsync()
                    Connection.Close()
                    Return
                Catch SocketExceptionError As SocketException
                    BWClientSend.CancelAsync()
                    ActivateButtons()
                    Return
                Catch IOExceptionError As System.IO.IOException
                    BWClientSend.CancelAsync()
                    ActivateButtons()
                    Return
                Finally
                    ' Finally also runs on the Return paths above, so the listener is stopped and
                    ' the connection closed after success and after both caught errors. Exceptions
                    ' of other types still pass through here before they end the worker.
                    TcpListener23.Stop()
                    BWClientSend.CancelAsync()
                    Connection.Close()
                End Try
            Else
                ' A connection from any other address gets a message box and is closed, and
                ' nothing is written to it.
                MsgBox("The wrong QUALALIO is connected! Please reconfigure the QUALALIO with the IP " & ClientIP & "! Always click on disconnect before removing the QUALALIO!", MsgBoxStyle.Critical, "Wrong QUALALIO connected!")
                TcpListener23.Stop()
                BWClientSend.CancelAsync()
                Connection.Close()
            End If
        End If
    End Sub
    Private Sub BWClientSend_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWClientSend.RunWorkerCompleted
        BWClientSend.CancelAsync()
    End Sub

    ''' <summary>
    ''' Each tick adds 1 to time, which Timer2_Tick shares. The 100th tick stops the timer, resets
    ''' the bar and the counter, and gives back the buttons, including Disconnect and Identify.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        time += 1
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
    ''' Does the same as Timer1_Tick for Timer2, using the same time counter.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        time += 1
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
    ''' Items are drawn only when QualalioFound is True. The selected row gets a filled background
    ''' before its text is drawn.
    ''' </summary>
    Private Sub lbQUALALIO_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lbQUALALIO.DrawItem
        If QualalioFound Then
            e.DrawBackground()

            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                Using myBrush As Brush = New SolidBrush(System.Drawing.Color.FromArgb(0, 97, 125))
                    e.Graphics.FillRectangle(myBrush, e.Bounds)
                End Using
            End If

            Using brush As SolidBrush = New SolidBrush(e.ForeColor)
                ' Index is NoMatches (-1) when there is no item to draw; then only the background
                ' and the focus rectangle are drawn.
                If e.Index <> ListBox.NoMatches Then
                    e.Graphics.DrawString(Me.lbQUALALIO.GetItemText(Me.lbQUALALIO.Items(e.Index)), e.Font, brush, e.Bounds)
                End If
            End Using
            e.DrawFocusRectangle()

        End If

    End Sub

    Private Sub MSAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSAbout.Click
        My.Forms.About.Show()
    End Sub

    ''' <summary>
    ''' Starts BWGetIPDSP with the buttons turned off, and Timer3 runs alongside it.
    ''' </summary>
    Private Sub btnGetDSPIP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetDSPIP.Click
        DeactivateButtons()
        Timer3.Enabled = True
        BWGetIPDSP.RunWorkerAsync()
    End Sub

End Class

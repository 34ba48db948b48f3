Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

'What the ZenroDex tool (TelmeBex) and the ELRINIX tool (MiraRel) share: both projects
'compile this file into their Main. What differs, the commands and the device names, comes from
'each part's own fields and handlers.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Setting controls from the workers"
    Delegate Sub AppendTextBoxDelegate(ByVal TB As TextBox, ByVal txt As String)
    Delegate Sub AppendRichTextBoxDelegate(ByVal TB As RichTextBox, ByVal txt As String)
    Delegate Sub AppendComboBoxDelegate(ByVal TB As ComboBox, ByVal Nr As Integer)
    Delegate Sub AppendMaskedTextBoxDelegate(ByVal MTB As MaskedTextBox, ByVal txt As String)
    Delegate Sub AppendCheckBoxDelegate(ByVal CB As CheckBox, ByVal Checked As Boolean)
    Delegate Sub AppendButtonDelegate(ByVal TB As Button, ByVal Value As Boolean)

    Private Sub AppendTextBoxes(ByVal TB As TextBox, ByVal txt As String)

        If TB.InvokeRequired Then

            ' Invoke re-enters this method on the UI thread, where InvokeRequired is False. The
            ' worker threads must set controls only through these helpers.
            TB.Invoke(New AppendTextBoxDelegate(AddressOf AppendTextBoxes), New Object() {TB, txt})

        Else

            TB.Text = txt

        End If

    End Sub

    Private Sub AppendRichTextBoxes(ByVal TB As RichTextBox, ByVal txt As String)
        If TB.InvokeRequired Then
            TB.Invoke(New AppendRichTextBoxDelegate(AddressOf AppendRichTextBoxes), New Object() {TB, txt})
        Else
            ' The new text is RichTextBox1's current text plus txt, so the log grows with every
            ' reply.
            TB.Text = RichTextBox1.Text + txt
        End If
    End Sub

    Private Sub AppendComboBoxes(ByVal TB As ComboBox, ByVal Nr As Integer)

        If TB.InvokeRequired Then

            TB.Invoke(New AppendComboBoxDelegate(AddressOf AppendComboBoxes), New Object() {TB, Nr})

        Else

            TB.SelectedIndex = Nr

        End If

    End Sub

    Private Sub AppendMaskedTextBoxes(ByVal MTB As MaskedTextBox, ByVal txt As String)
        If MTB.InvokeRequired Then
            MTB.Invoke(New AppendMaskedTextBoxDelegate(AddressOf AppendMaskedTextBoxes), New Object() {MTB, txt})
        Else
            MTB.Text = txt
        End If
    End Sub

    Private Sub AppendCheckBoxes(ByVal CB As CheckBox, ByVal Checked As Boolean)
        If CB.InvokeRequired Then
            CB.Invoke(New AppendCheckBoxDelegate(AddressOf AppendCheckBoxes), New Object() {CB, Checked})
        Else
            CB.Checked = Checked
        End If
    End Sub

#End Region

#Region "Search and network adapters"
    'No device answered the search: there is nothing whose addresses could be set.
    Private Sub NoQualalio()
        mtbIPxPicoNew.Enabled = False
        btnSetxPicoIP.Enabled = False
        mtbIPDSPNew.Enabled = False
        cbTCPDSP.Enabled = False
        btnSetIPDSPnew.Enabled = False
    End Sub

    'Devices answered: the selected one's IP address and the DSP address it points at can be set.
    Private Sub QualalioAvailable()
        mtbIPxPicoNew.Enabled = True
        btnSetxPicoIP.Enabled = True
        mtbIPDSPNew.Enabled = True
        cbTCPDSP.Enabled = True
        btnSetIPDSPnew.Enabled = True
    End Sub

    'Lists each working adapter's IPv4 address in lbNetworkAdapter, padded as lbQUALALIO lists the
    'devices and followed by the adapter's name, and returns how many there are.
    Private Function CheckNetworkAdapter() As Integer
        lbNetworkAdapter.Items.Clear()
        For Each Adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            If Adapter.OperationalStatus = OperationalStatus.Up AndAlso Adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                For Each Address As UnicastIPAddressInformation In Adapter.GetIPProperties().UnicastAddresses
                    If Address.Address.AddressFamily = AddressFamily.InterNetwork Then
                        lbNetworkAdapter.Items.Add(Address.Address.ToString.PadRight(17) & Adapter.Name)
                    End If
                Next
            End If
        Next
        Return lbNetworkAdapter.Items.Count
    End Function

    Private Sub btnRefreshNetwork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshNetwork.Click
        If CheckNetworkAdapter() > 0 Then
            lbNetworkAdapter.SelectedIndex = 0
        End If
    End Sub

    'The chosen adapter's address is the one the search, the listener and the panel use.
    Private Sub lbNetworkAdapter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNetworkAdapter.SelectedIndexChanged
        Dim AdapterSelected As String = lbNetworkAdapter.SelectedItem
        If AdapterSelected Is Nothing Then
            Exit Sub
        End If
        IP = Replace(Strings.Left(AdapterSelected, 15), " ", "")
        IPSelected = True
    End Sub

    Private Sub lbNetworkAdapter_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lbNetworkAdapter.DrawItem
        e.DrawBackground()
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            Using myBrush As New SolidBrush(System.Drawing.Color.FromArgb(0, 97, 125))
                e.Graphics.FillRectangle(myBrush, e.Bounds)
            End Using
        End If
        Using brush As SolidBrush = New SolidBrush(e.ForeColor)
            If e.Index <> ListBox.NoMatches Then
                e.Graphics.DrawString(Me.lbNetworkAdapter.GetItemText(Me.lbNetworkAdapter.Items(e.Index)), e.Font, brush, e.Bounds)
            End If
        End Using
        e.DrawFocusRectangle()
    End Sub

    'The setup page and the network page lie on top of each other; the menu shows one of them. The
    'connection buttons belong to the setup page, the adapter choice to the network page.
    Private Sub MSARVIGOSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSARVIGOSetup.Click
        ShowPage(True)
    End Sub

    Private Sub MSNetworkSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSNetworkSetup.Click
        ShowPage(False)
    End Sub

    Private Sub ShowPage(ByVal SetupPage As Boolean)
        gbQUALALIOSetup.Visible = SetupPage
        gbNetworkSetup.Visible = Not SetupPage
        gbNetworkAdapter.Visible = Multinetwork And Not SetupPage
        btnConnect.Visible = SetupPage
        btnDisconnect.Visible = SetupPage
        btnIdentify.Visible = SetupPage
    End Sub
#End Region

#Region "Setup menu on port 9999"
    'Opens tnSocket to the panel's setup menu. The menu readers receive ReceiveBufferSize bytes into
    'inStream, so the buffer is set below inStream's size (Linux's default is larger).
    Private Sub Connect(ByVal Address As String, ByVal Port As String)
        tnSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        tnSocket.ReceiveBufferSize = 8192
        tnSocket.Connect(IPAddress.Parse(Address), CInt(Port))
    End Sub

    'Types one line (text and CR) into the setup menu, waits as the menu readers do, and reads the
    'menu's answer into returndata and the log.
    Private Sub SendLine9999(ByVal Text As String)
        Dim Received As Integer
        SendBytes = Encoding.ASCII.GetBytes(Text & vbCr)
        tnSocket.Send(SendBytes, SendBytes.Length, SocketFlags.None)
        Thread.Sleep(200)
        returndata = ""
        While tnSocket.Available > 0
            Received = tnSocket.Receive(inStream, tnSocket.ReceiveBufferSize, SocketFlags.None)
            For i As Integer = 0 To Received - 1
                If inStream(i) = 0 Or inStream(i) = 1 Or inStream(i) = 3 Or inStream(i) = 255 Or inStream(i) = 251 Then
                    inStream(i) = 32
                End If
            Next
            returndata = returndata & Encoding.ASCII.GetString(inStream, 0, Received)
        End While
        AppendRichTextBoxes(RichTextBox1, returndata)
    End Sub

    Private Sub SendCr9999()
        SendLine9999("")
    End Sub

    'Points the panel at IPDSP and TCPPort through the menu that getDSPIP walks: channel 1's Remote IP
    'Address, octet by octet, and Remote Port are typed in, the other settings kept with CR, and "9"
    'saves. True when the panel says that it stored them. tnSocket is left open to the caller.
    Private Function setnewDSPIP() As Boolean
        Try
            Connect(IPQualalio, "9999")
            SendCr9999()
            SendLine9999("1")
            For iCount As Integer = 1 To 8
                SendCr9999()
            Next
            For Each Octet As String In Split(IPDSP, ".")
                SendLine9999(Octet)
            Next
            SendLine9999(TCPPort)
            For iCount As Integer = 1 To 6
                SendCr9999()
            Next
            SendLine9999("9")
            Return InStr(returndata, "stored") > 0
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Firmware"
    'A panel that this tool can configure answers the tool's firmware command (GetFW) with its
    'version, "<name>=V<version>"; a panel of the other kind does not answer it, so its reply is
    'empty.
    Private Function FWVersionAuswerten(ByVal data As String) As Boolean
        FWVersion = Trim(data)
        Return InStr(FWVersion, "=V") > 0
    End Function

    'Asks the connected panel for its firmware, through SendValue as Identify asks, and shows the
    'version that it answers, which SendValue logs.
    Private Sub GetFWVersion()
        Dim LogStart As Integer = RichTextBox1.TextLength
        If SendValue(GetFW) Then
            WrongDevice = Not FWVersionAuswerten(RichTextBox1.Text.Substring(LogStart))
            AppendTextBoxes(tbFWVersion, FWVersion)
        End If
    End Sub
#End Region

#Region "Jobs"
    Private Sub btnGetSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetSettings.Click
        DeactivateButtons()
        btnConnect.Enabled = False
        btnDisconnect.Enabled = False
        btnSearchQualalio.Enabled = False
        btnIdentify.Enabled = False
        Timer2.Enabled = True
        BWClient.RunWorkerAsync()
    End Sub

    Private Sub BWClient_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BWClient.DoWork
#Region "Declarations"
        Dim Connection As TcpClient
        Dim ReceivedChars As Integer
        Dim Buffer As Byte()
        Dim Reply As String
        Dim ClientIP As String
        Dim ClientRemoteEndpoint As String
        Dim FoundQualalio As Boolean
        Dim PositionColon As Integer
        Dim MesgByte() As Byte
#End Region
#Region "Initialisation"
        ReDim Buffer(99999)
        Reply = Nothing
#End Region
        Do
            TcpListener23.Start()                   'Initialisiert den Listener
            Connection = TcpListener23.AcceptTcpClient()   'Annehmen von neuem Clienten bei Listener
            Dim sockStream As NetworkStream = Connection.GetStream()   'Datenstream holen
            sockStream.Flush()
            If Connection.Connected Then            'Nur wenn der Clienten oder irgend wer Verbindung zum Server herstellt!!
                ClientIP = ""
                ClientRemoteEndpoint = Connection.Client.RemoteEndPoint.ToString
                PositionColon = InStr(ClientRemoteEndpoint, ":")
                ClientIP = ClientRemoteEndpoint.Substring(0, PositionColon - 1)
                ' IPQualalio comes from the selected list entry with its padding spaces removed. A
                ' connection from any other address is rejected below.
                If IPQualalio = ClientIP Then
                    Try
                        MesgByte = Encoding.ASCII.GetBytes(GetAll)
                        sockStream.Write(MesgByte, 0, MesgByte.Length)
                        ' The single Read returns only what has arrived, so the 500 ms pause gives
                        ' the reply time to come in first.
                        Thread.Sleep(500)
                        Reply = Nothing
                        ReceivedChars = sockStream.Read(Buffer, 0, Buffer.Length)
                        For x As Integer = 0 To ReceivedChars - 1
                            ' Bytes 0, 1, 3, 251 and 255 become spaces so the reply can be shown
                            ' and searched as text. The parser strips spaces from each value
                            ' afterwards.
                            If Buffer(x) = 0 Or Buffer(x) = 1 Or Buffer(x) = 3 Or Buffer(x) = 255 Or Buffer(x) = 251 Then
                                Buffer(x) = 32
                            End If

                        Next

                        Reply = Encoding.ASCII.GetString(Buffer, 0, ReceivedChars)
                        AppendRichTextBoxes(RichTextBox1, Reply)
                        Connection.Close()
                        ' CancelAsync only sets a request flag; this method still has to return by
                        ' itself.
                        BWClient.CancelAsync()
                        ' False means it was no settings reply. Finally then stops the listener and
                        ' the Do loop starts it again to wait for the next connection.
                        FoundQualalio = SettingAuswerten(Reply)
                        If FoundQualalio Then
                            Return
                        End If
                    Catch SocketExceptionError As SocketException
                        BWClient.CancelAsync()
                        ActivateButtons()
                        Return
                    Catch IOExceptionError As System.IO.IOException
                        BWClient.CancelAsync()
                        ActivateButtons()
                        Return
                    Finally
                        TcpListener23.Stop()
                        BWClient.CancelAsync()
                        Connection.Close()
                    End Try
                Else
                    MsgBox("The wrong " & DeviceName & " is connected! Please reconfigure the " & DeviceName & " with the IP " & ClientIP & "! Always click on disconnect before removing the " & DeviceName & "!", MsgBoxStyle.Critical, "Wrong " & DeviceName & " connected!")
                    TcpListener23.Stop()
                    BWClient.CancelAsync()
                    Connection.Close()
                    Return
                End If
            Else
                Return
            End If
        Loop
    End Sub

    Private Sub BWGetIPDSP_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWGetIPDSP.DoWork
        getDSPIP()
    End Sub

    Private Sub BWGetIPDSP_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWGetIPDSP.RunWorkerCompleted
        Timer3.Enabled = False
        time = 0
        pbProgressBar.Value = 0
    End Sub

    'The address and port are read here, on the UI thread, for the worker to type in.
    Private Sub btnSetIPDSPnew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetIPDSPnew.Click
        DeactivateButtons()
        IPDSP = mtbIPDSPNew.Text
        TCPPort = cbTCPDSP.Text
        Timer3.Enabled = True
        BWSetDSPIP.RunWorkerAsync()
    End Sub

    Private Sub BWSetDSPIP_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWSetDSPIP.DoWork
        success = setnewDSPIP()
        tnSocket.Close()
    End Sub

    'Ends as getDSPIP ends, whether the panel took the address or not.
    Private Sub BWSetDSPIP_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWSetDSPIP.RunWorkerCompleted
        BWGetIPDSP_RunWorkerCompleted(sender, e)
        ActivateButtons()
        btnGetSettings.Enabled = False
        btnSendSettings.Enabled = False
    End Sub

    Private Sub cbTCPDSP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTCPDSP.SelectedIndexChanged
        TCPPort = cbTCPDSP.Text
    End Sub

    Private Sub BWIdentify_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWIdentify.DoWork
        SendValue(Identify)
    End Sub

    Private Sub BWIdentify_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWIdentify.RunWorkerCompleted
        TimerIdentify.Enabled = False
        time = 0
        pbProgressBar.Value = 0
        ActivateButtons()
        btnDisconnect.Enabled = True
        btnIdentify.Enabled = True
    End Sub

    'The progress of Get and Set DSP IP (Timer3) and of Identify (TimerIdentify), a step a tick up
    'to 100 as TimerConnect counts; the worker's end stops it sooner.
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick, TimerIdentify.Tick
        time = time + 1
        pbProgressBar.Value = time
        If pbProgressBar.Value = 100 Then
            CType(sender, System.Windows.Forms.Timer).Enabled = False
            pbProgressBar.Value = 0
            time = 0
        End If
    End Sub

    'Counts the seconds that a connect takes; BWConnect shows them in TextBox2.
    Private Sub WieLange_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WieLange.Tick
        ConnectZeit = ConnectZeit + 1
    End Sub
#End Region

#Region "Hidden debug buttons"
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        RichTextBox1.Visible = Not RichTextBox1.Visible
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Connect(IPQualalio, "9999")
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        tnSocket.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        Label2.Text = IIf(Connected, "Connected", "Disconnected")
        Label4.Text = "Port 23: " & (clientTCP IsNot Nothing AndAlso clientTCP.Client IsNot Nothing AndAlso clientTCP.Connected)
        Label5.Text = "Port 9999: " & (tnSocket IsNot Nothing AndAlso tnSocket.Connected)
    End Sub
#End Region

End Class

Imports MiraRel

'The ELRINIX tool on the PC side of the test network, against the panel stand-in: what it does
'otherwise than the ZenroDex tool, and the rules that this rests on.
Public Class ElrinixTests

    ''' <summary>
    ''' Shows the form, clicks Search and returns the "title|message" text of every box the search
    ''' showed, so callers can assert that there were none.
    ''' </summary>
    Private Shared Function Search(ByVal Tool As Main) As List(Of String)
        Tool.Show()
        Return AnswerMessageBoxes(Sub() Tool.btnSearchQualalio.PerformClick())
    End Function

    <Fact>
    Public Sub ConnectGetSendIdentifyFirmwareAndDisconnect()
        Using Devices As New Panels("elrinix@10.77.0.4", "elrinix@10.77.0.5"), Tool As New Main
            Devices.CannotConnectBack("10.77.0.5")
            Search(Tool)
            ' Connecting to a panel that does not connect back fails, a panel in another range is
            ' refused, and the panel in range then connects.
            Tool.lbQUALALIO.SelectedIndex = Tool.lbQUALALIO.FindString("10.77.0.5 ")
            ' The test treats ControlBox turning True again as the end of the failed attempt and
            ' allows up to 150 seconds for it; exactly one "Error" box is expected.
            Assert.Equal("Error|OK", AnswerMessageBoxes(Sub()
                                                         Tool.btnConnect.PerformClick()
                                                         Assert.True(WaitFor(Function() Tool.ControlBox, 150), "Connect to a panel that does not connect back")
                                                     End Sub).Single)
            ' The search listed two panels at indexes 0 and 1, so this hand-added entry in
            ' 10.99.0.x, outside the 10.77.0.x range, is index 2.
            Tool.lbQUALALIO.Items.Add("10.99.0.4        MAC: 02:00:00:63:00:04")
            Tool.lbQUALALIO.SelectedIndex = 2
            Assert.Equal("Wrong IP-range!|OK", AnswerMessageBoxes(Sub() Tool.btnConnect.PerformClick()).Single)
            Tool.lbQUALALIO.SelectedIndex = Tool.lbQUALALIO.FindString("10.77.0.4 ")
            Assert.Empty(AnswerMessageBoxes(Sub()
                                                Tool.btnConnect.PerformClick()
                                                Assert.True(WaitFor(Function() Tool.btnDisconnect.Enabled, 60), "Connect")
                                            End Sub))
            Assert.True(Devices.Saw("command &set1:") And Devices.Saw("command &|:"))
            Assert.EndsWith("ELRINIX2Biamp=V1.00", Tool.RichTextBox1.Text)

            Tool.btnGetSettings.PerformClick()
            Assert.True(WaitFor(Function() Tool.cbChannel.SelectedIndex = 1 And Not Tool.Timer2.Enabled), "Get Settings")
            Assert.Equal({"Stage", "Lectern", "1", "2", "Source1", "Volume1"}, {Tool.mtbCH1.Text, Tool.mtbCH2.Text, Tool.mtbPara1.Text, Tool.mtbPara2.Text, Tool.tbSSID.Text, Tool.tbVID.Text})
            Assert.False(Tool.cbSOMEOmode.Checked)
            Assert.False(Tool.mtbCH3.Enabled Or Tool.mtbPara3.Enabled)
            Assert.True(Tool.btnSendSettings.Enabled)

            Tool.cbChannel.SelectedIndex = 2
            Tool.mtbCH3.Text = "Choir"
            Tool.mtbPara3.Text = "07"
            Tool.tbSSID.Text = "Mixer7"
            Tool.cbSOMEOmode.Checked = True
            Tool.btnSendSettings.PerformClick()
            Assert.True(WaitFor(Function() Not Tool.Timer1.Enabled, 60), "Send Settings")
            Assert.True(Devices.Saw("command &SID=Mixer7:") And Devices.Saw("command &PID=1:") And Devices.Saw("command &3CN=Choir:") And Devices.Saw("command &M3=07:"))
            ' The fields are cleared or changed before reading back, so the asserted values can
            ' only have come from the panel.
            Tool.tbSSID.Text = ""
            Tool.cbChannel.SelectedIndex = 7
            Tool.cbSOMEOmode.Checked = False
            Tool.btnGetSettings.PerformClick()
            Assert.True(WaitFor(Function() Tool.cbChannel.SelectedIndex = 2 And Not Tool.Timer2.Enabled), "Get Settings after Send")
            Assert.Equal({"Choir", "07", "Mixer7"}, {Tool.mtbCH3.Text, Tool.mtbPara3.Text, Tool.tbSSID.Text})
            Assert.True(Tool.cbSOMEOmode.Checked)

            ' In parameter set mode, two channels with one number are refused and nothing is sent.
            Dim Sent As Integer = Devices.Log.ToString.Split({"command &SID="}, StringSplitOptions.None).Length
            ' Para1 still holds "1" from the panel, and the test expects "01" to count as the same
            ' number, so a box appears and no commands are sent.
            Tool.mtbPara3.Text = "01"
            Assert.Equal("Parameter Set error|OK", AnswerMessageBoxes(Sub() Tool.btnSendSettings.PerformClick()).Single)
            Assert.True(WaitFor(Function() Not Tool.Timer1.Enabled, 60))
            Assert.Equal(Sent, Devices.Log.ToString.Split({"command &SID="}, StringSplitOptions.None).Length)

            Tool.btnIdentify.PerformClick()
            Assert.True(WaitFor(Function() Tool.btnIdentify.Enabled And Devices.Saw("command &X:")), "Identify")
            Assert.EndsWith("Identify", Tool.RichTextBox1.Text)

            ' The field is emptied first, so the assertion, made right after the click with no
            ' wait, shows that the click filled it again.
            Tool.tbFWVersion.Text = ""
            Tool.btnGetFWVersion.PerformClick()
            Assert.Equal("ELRINIX2Biamp=V1.00", Tool.tbFWVersion.Text)

            Tool.btnDisconnect.PerformClick()
            Assert.True(WaitFor(Function() Tool.btnConnect.Enabled, 60), "Disconnect")
            Assert.True(Devices.Saw("command &set0:"))
            Assert.EndsWith("stored Remote IP 10.77.0.50 and Remote Port 10055", Devices.LastStored)
        End Using
    End Sub

    <Fact>
    Public Sub SearchListsBothKindsAndAZenroDexIsRefused()
        Using Devices As New Panels("elrinix@10.77.0.4", "zenrodex@10.77.0.2"), Tool As New Main
            Assert.Empty(Search(Tool))
            ' Each MAC follows from its address (4D is 77), in the order the panels answered.
            Assert.Equal({"10.77.0.4        MAC: 02:00:00:4D:00:04", "10.77.0.2        MAC: 02:00:00:4D:00:02"}, Tool.lbQUALALIO.Items.Cast(Of String).ToArray)
            Tool.lbQUALALIO.SelectedIndex = 1
            Dim Boxes = AnswerMessageBoxes(Sub()
                                               Tool.btnConnect.PerformClick()
                                               ' A ZenroDex panel returns nothing for "&" commands
                                               ' other than set1 and set0, so "&|:" gets no
                                               ' firmware reply. The test waits up to 90 seconds
                                               ' for that panel to log a store and for Connect to
                                               ' be enabled again.
                                               Assert.True(WaitFor(Function() Devices.Saw("10.77.0.2: stored Remote IP 10.77.0.50") And Tool.btnConnect.Enabled, 90))
                                           End Sub)
            Assert.Equal("Wrong device connected!|OK", Boxes.Single)
            Assert.False(Tool.btnGetSettings.Enabled)
            Assert.False(Devices.Saw("command &?:"))
        End Using
    End Sub

    <Fact>
    Public Sub SetDeviceIpMovesThePanel()
        Using Devices As New Panels("elrinix@10.77.0.4"), Tool As New Main
            Search(Tool)
            Tool.MSNetworkSetup.PerformClick()
            ' An octet above 255 sends nothing and leaves the port free for the next try.
            Tool.mtbIPxPicoNew.Text = "010.077.000.300"
            Assert.Empty(AnswerMessageBoxes(Sub() Tool.btnSetxPicoIP.PerformClick()))
            Assert.True(Tool.btnSearchQualalio.Enabled)
            Tool.mtbIPxPicoNew.Text = "010.077.000.009"
            Assert.Empty(AnswerMessageBoxes(Sub() Tool.btnSetxPicoIP.PerformClick()))
            Assert.Equal("10.77.0.9        MAC: 02:00:00:4D:00:04", Tool.lbQUALALIO.Items.Cast(Of String).Single)
        End Using
    End Sub

    <Fact>
    Public Sub TwoAdaptersAskForOneRefreshListsThemAgainAndTheSearchUsesIt()
        ' The adapter is added outside the Using, so the Finally removes it even when the form or
        ' an assertion fails.
        Panels.AddSecondAdapter()
        Try
            Using Devices As New Panels("elrinix@10.77.0.4"), Tool As New Main
                Assert.Equal("Choose your Network adapter|OK", AnswerMessageBoxes(Sub() Tool.Show()).Single)
                Assert.Equal(2, Tool.lbNetworkAdapter.Items.Count)
                Assert.True(Tool.gbNetworkSetup.Visible And Tool.btnRefreshNetwork.Visible)
                Panels.Ip("link set vpc2 down")
                Tool.btnRefreshNetwork.PerformClick()
                Assert.StartsWith("10.77.0.1 ", Tool.lbNetworkAdapter.Items.Cast(Of String).Single)
                Assert.Empty(AnswerMessageBoxes(Sub() Tool.btnSearchQualalio.PerformClick()))
                Assert.StartsWith("10.77.0.4 ", Tool.lbQUALALIO.Items.Cast(Of String).Single)
            End Using
        Finally
            Panels.Ip("link del vpc2")
        End Try
    End Sub

    <Fact>
    Public Sub ParameterSetNumbersMustDifferAndNotBeZero()
        Using Tool As New Main
            Tool.Show()
            Tool.cbChannel.SelectedIndex = 2
            Tool.mtbPara4.Text = "05"
            ' Para4 is "05", the same as Para1, yet the first case expects True: with index 2,
            ' only the first three numbers are compared. A repeat or "00" expects False.
            For Each Numbers In {({"05", "07", "09"}, True), ({"05", "07", "05"}, False), ({"05", "00", "09"}, False)}
                Tool.mtbPara1.Text = Numbers.Item1(0)
                Tool.mtbPara2.Text = Numbers.Item1(1)
                Tool.mtbPara3.Text = Numbers.Item1(2)
                Assert.Equal(Numbers.Item2, Tool.NummerKontrolle())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OnlySettingsRepliesAreReadAndIdsMustBePlainAscii()
        Using Tool As New Main
            Tool.Show()
            ' "&X:Identify" is an identify reply, not settings, so SettingAuswerten is expected to
            ' return False; it and AllOK are reached through Run by reflection.
            Assert.False(Run(Tool, "SettingAuswerten", "&X:Identify"))
            For Each Id In {("Source 1", True), ("Src:1", False), ("Src&1", False), ("Quelle" & ChrW(252), False)}
                Tool.tbSSID.Text = Id.Item1
                Run(Tool, "AllOK")
                Assert.Equal(Id.Item2, Tool.btnSendSettings.Enabled)
            Next
        End Using
    End Sub

End Class

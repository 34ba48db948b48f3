Imports TelmeBex

'The ZenroDex tool on the PC side of the test network, against the panel stand-in: the jobs of the
'network page.
Public Class SearchTests

    ''' <summary>
    ''' The search runs from the network setup page, which the menu item opens. The returned list
    ''' holds one "text|button" entry for each message box shown.
    ''' </summary>
    Private Shared Function Search(ByVal Tool As Main) As List(Of String)
        Tool.MSNetworkSetup.PerformClick()
        Return AnswerMessageBoxes(Sub() Tool.btnSearchQualalio.PerformClick())
    End Function

    <Fact>
    Public Sub SearchListsEachPanelWithItsAddressAndMac()
        Using Devices As New Panels("zenrodex@10.77.0.2", "zenrodex@10.77.0.3"), Tool As New Main
            Tool.Show()
            ' Finding panels shows no box. Each list entry is the address padded with spaces,
            ' followed by the panel's MAC.
            Assert.Empty(Search(Tool))
            Assert.Equal({"10.77.0.2        MAC: 02:00:00:4D:00:02", "10.77.0.3        MAC: 02:00:00:4D:00:03"}, Tool.lbQUALALIO.Items.Cast(Of String).ToArray)
            Assert.True(Tool.btnConnect.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SearchWithNoPanelSaysSo()
        Using Tool As New Main
            Tool.Show()
            Assert.Equal("No QUALALIO found|OK", Search(Tool).Single)
            Assert.Empty(Tool.lbQUALALIO.Items)
            ' With an empty list, both Connect and Set-IP stay disabled.
            Assert.False(Tool.btnConnect.Enabled)
            Assert.False(Tool.btnSetxPicoIP.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SetDeviceIpMovesThePanel()
        Using Devices As New Panels("zenrodex@10.77.0.2"), Tool As New Main
            Tool.Show()
            Search(Tool)
            ' An octet above 255 sends nothing and leaves the port free for the next try.
            Tool.mtbIPxPicoNew.Text = "010.077.000.300"
            Tool.btnSetxPicoIP.PerformClick()
            Assert.True(Tool.btnSearchQualalio.Enabled)
            ' The octets are typed zero-padded to three digits, and 009 becomes 9 in the address.
            Tool.mtbIPxPicoNew.Text = "010.077.000.009"
            Tool.btnSetxPicoIP.PerformClick()
            ' The entry keeps the MAC ending 00:02, so it is the same panel, now listed under
            ' 10.77.0.9.
            Assert.Equal("10.77.0.9        MAC: 02:00:00:4D:00:02", Tool.lbQUALALIO.Items.Cast(Of String).Single)
        End Using
    End Sub

    <Fact>
    Public Sub GetAndSetDspIp()
        Using Devices As New Panels("zenrodex@10.77.0.2"), Tool As New Main
            Tool.Show()
            Search(Tool)
            Tool.mtbIPDSPNew.Text = "010.077.000.060"
            Tool.btnGetDSPIP.PerformClick()
            Assert.True(WaitFor(Function() Tool.tbIPDSPSet.Text = "10.77.0.50" And Not Tool.Timer3.Enabled))
            Assert.Equal("10055", Tool.tbTCPDSPSet.Text)

            Tool.btnSetIPDSPnew.PerformClick()
            Assert.True(WaitFor(Function() Not Tool.Timer3.Enabled))
            Assert.True(Devices.Saw("stored Remote IP 10.77.0.60 and Remote Port 10055"))
            Tool.btnGetDSPIP.PerformClick()
            Assert.True(WaitFor(Function() Tool.tbIPDSPSet.Text = "10.77.0.60" And Not Tool.Timer3.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub TwoAdaptersAskForOneAndTheSearchUsesIt()
        ' The second adapter is added before Main is created, so that startup sees two adapters.
        Panels.AddSecondAdapter()
        Try
            Using Devices As New Panels("zenrodex@10.77.0.2"), Tool As New Main
                ' Show is wrapped because startup itself asks for an adapter in a box.
                Dim Boxes = AnswerMessageBoxes(Sub() Tool.Show())
                Assert.Equal(2, Tool.lbNetworkAdapter.Items.Count)
                Assert.Equal("Choose your Network adapter|OK", Boxes.Single)
                Assert.True(Tool.gbNetworkSetup.Visible And Tool.gbNetworkAdapter.Visible)
                Assert.False(Tool.gbQUALALIOSetup.Visible)
                Tool.lbNetworkAdapter.SelectedIndex = Tool.lbNetworkAdapter.FindString("10.77.0.1 ")
                Assert.Empty(AnswerMessageBoxes(Sub() Tool.btnSearchQualalio.PerformClick()))
                Assert.StartsWith("10.77.0.2 ", Tool.lbQUALALIO.Items.Cast(Of String).Single)
            End Using
        Finally
            ' The second adapter is removed in Finally, so later tests see one adapter even after
            ' a failed assert.
            Panels.Ip("link del vpc2")
        End Try
    End Sub

End Class

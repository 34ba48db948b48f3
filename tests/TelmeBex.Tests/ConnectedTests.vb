Imports TelmeBex

'The ZenroDex tool's jobs on its setup page, which run on a connected panel, and the rules that they
'rest on.
Public Class ConnectedTests

    <Fact>
    Public Sub ConnectGetSendIdentifyFirmwareAndDisconnect()
        Using Devices As New Panels("zenrodex@10.77.0.2"), Tool As New Main
            Tool.Show()
            AnswerMessageBoxes(Sub() Tool.btnSearchQualalio.PerformClick())

            ' Connecting to an address where no panel answers fails, a panel in another range is
            ' refused, and the panel in range then connects.
            Tool.lbQUALALIO.Items.Add("10.77.0.9        MAC: 02:00:00:4D:00:09")
            Tool.lbQUALALIO.Items.Add("10.99.0.2        MAC: 02:00:00:63:00:02")
            Tool.lbQUALALIO.SelectedIndex = 1
            Assert.Equal("Error|OK", AnswerMessageBoxes(Sub()
                                                         Tool.btnConnect.PerformClick()
                                                         ' The wait sits inside the action, so the error box
                                                         ' that appears when the attempt gives up is still
                                                         ' answered and recorded. The form's ControlBox
                                                         ' coming back on is taken as the end of the attempt.
                                                         Assert.True(WaitFor(Function() Tool.ControlBox, 60), "Connect to no panel")
                                                     End Sub).Single)
            Tool.lbQUALALIO.SelectedIndex = 2
            ' The refusal comes at once, so no wait is needed before the box is counted.
            Assert.Equal("Wrong IP-range!|OK", AnswerMessageBoxes(Sub() Tool.btnConnect.PerformClick()).Single)
            Tool.lbQUALALIO.SelectedIndex = 0
            ' This click is not wrapped in AnswerMessageBoxes, so a successful connect must show
            ' no box.
            Tool.btnConnect.PerformClick()
            Assert.True(WaitFor(Function() Tool.btnDisconnect.Enabled, 60), "Connect")
            Assert.True(Tool.gbQUALALIOSetup.Visible And Tool.gbFWVersion.Visible)
            Assert.True(Devices.Saw("command &set1:") And Devices.Saw("command !|]"))
            Assert.EndsWith("ZenroDex2Biamp=V1.00", Tool.RichTextBox1.Text)

            Tool.btnGetSettings.PerformClick()
            ' The panel's stored number shows as index 2. Timer2 stopping is taken as the end of
            ' the Get exchange, so both conditions are awaited together.
            Assert.True(WaitFor(Function() Tool.cbARVIGOmotoNr.SelectedIndex = 2 And Not Tool.Timer2.Enabled), "Get Settings")
            ' For this panel, fader group 1 is on with group text 11, group 2 is off, and button 1
            ' holds 01.
            Assert.True(Tool.cbF01Group.Checked)
            Assert.Equal("11", Tool.mtbF01Group.Text)
            Assert.False(Tool.cbF02Group.Checked)
            Assert.Equal("01", Tool.mtbPara1.Text)

            Tool.cbARVIGOmotoNr.SelectedIndex = 5
            Tool.btnSendSettings.PerformClick()
            Assert.True(WaitFor(Function() Not Tool.Timer1.Enabled, 60), "Send Settings")
            ' The index chosen in the box is sent as the fader number, so index 5 goes out as
            ' "!Fader5]".
            Assert.True(Devices.Saw("command !Fader5]") And Devices.Saw("command !M2=12]"))
            Tool.cbARVIGOmotoNr.SelectedIndex = 0
            Tool.btnGetSettings.PerformClick()
            ' The box is reset to 0 first, so reading 5 back proves the panel kept what Send
            ' wrote.
            Assert.True(WaitFor(Function() Tool.cbARVIGOmotoNr.SelectedIndex = 5 And Not Tool.Timer2.Enabled), "Get Settings after Send")

            ' A second Get leaves the number's index as it was; Send still sends it, with the form's values.
            Tool.btnGetSettings.PerformClick()
            Assert.True(WaitFor(Function() Not Tool.Timer2.Enabled), "Second Get Settings")
            Tool.mtbPara1.Text = "07"
            Tool.cbF03Group.Checked = False
            ' The log length is noted before Send, so the Substring on the next lines holds only
            ' this Send's traffic.
            Dim Sent As Integer = Devices.Log.Length
            Tool.btnSendSettings.PerformClick()
            Assert.True(WaitFor(Function() Not Tool.Timer1.Enabled, 60), "Send Settings after a second Get")
            Dim SecondSend As String = Devices.Log.ToString.Substring(Sent)
            ' Para1 "07" is sent as B1=07, the unchecked group 3 as G3=0, and the fader number
            ' from the earlier Get still goes out.
            Assert.True(SecondSend.Contains("command !B1=07]") And SecondSend.Contains("command !G3=0]") And SecondSend.Contains("command !Fader5]"), SecondSend)

            Tool.btnIdentify.PerformClick()
            ' Identify disables its own button while it runs, so Enabled coming back together with
            ' the "!X]" command marks the end.
            Assert.True(WaitFor(Function() Tool.btnIdentify.Enabled And Devices.Saw("command !X]")), "Identify")

            ' The box is cleared first, so the assert below proves this click filled it. It is
            ' checked with no wait.
            Tool.tbFWVersion.Text = ""
            Tool.btnGetFWVersion.PerformClick()
            Assert.Equal("ZenroDex2Biamp=V1.00", Tool.tbFWVersion.Text)

            Tool.btnDisconnect.PerformClick()
            Assert.True(WaitFor(Function() Tool.btnConnect.Enabled, 60), "Disconnect")
            Assert.True(Devices.Saw("command &set0:"))
            Assert.EndsWith("stored Remote IP 10.77.0.50 and Remote Port 10055", Devices.LastStored)

            ' When the panel does not connect back, Disconnect still points it back at its DSP address.
            Tool.btnConnect.PerformClick()
            Assert.True(WaitFor(Function() Tool.btnDisconnect.Enabled, 60), "Connect again")
            Devices.CannotConnectBack("10.77.0.2")
            Tool.btnDisconnect.PerformClick()
            ' Without the panel, the test waits on the BWDisconnect worker itself, since there is
            ' no panel reply to watch.
            Assert.True(WaitFor(Function() Not Tool.BWDisconnect.IsBusy, 60), "Disconnect without the panel")
            Assert.True(Tool.btnConnect.Enabled)
            Assert.EndsWith("stored Remote IP 10.77.0.50 and Remote Port 10055", Devices.LastStored)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsReplyFillsFaderGroupsButtonsAndNumber()
        Using Tool As New Main
            Tool.Show()
            ' FB is read as the number's index. Each FBMn flag (0 or 1) sets whether group n is
            ' checked. G_Fn fills that group's text, and Bn fills the matching Para box.
            Dim Reply As String = "FB=7" & vbCrLf & "FBM1=0" & vbCrLf & "FBM2=1" & vbCrLf & "FBM3=0" & vbCrLf & "FBM4=0" & vbCrLf & "FBM5=0" & vbCrLf & "FBM6=0" & vbCrLf & "FBM7=0" & vbCrLf & "FBM8=1" & vbCrLf &
                "G_F1=05" & vbCrLf & "G_F2=42" & vbCrLf & "G_F3=01" & vbCrLf & "G_F4=01" & vbCrLf & "G_F5=01" & vbCrLf & "G_F6=01" & vbCrLf & "G_F7=01" & vbCrLf & "G_F8=9" & vbCrLf &
                "B1=33" & vbCrLf & "B2=02" & vbCrLf & "B3=03" & vbCrLf & "B4=04" & vbCrLf & "B5=05" & vbCrLf
            Assert.True(Run(Tool, "SettingAuswerten", Reply))
            Assert.Equal(7, Tool.cbARVIGOmotoNr.SelectedIndex)
            ' FBM1=0 leaves group 1 unchecked, even though G_F1 carries a value.
            Assert.False(Tool.cbF01Group.Checked)
            Assert.True(Tool.cbF02Group.Checked)
            Assert.Equal("42", Tool.mtbF02Group.Text)
            Assert.True(Tool.cbF08Group.Checked)
            Assert.Equal("33", Tool.mtbPara1.Text)
            ' Text with none of the keys makes the method report False.
            Assert.False(Run(Tool, "SettingAuswerten", "no settings here, just text"))
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareCheckTakesOnlyAVersionReply()
        Using Tool As New Main
            ' A version reply with trailing spaces is accepted, while an empty reply and a bare OK
            ' are not.
            Assert.True(Run(Tool, "FWVersionAuswerten", "ZenroDex2Biamp=V1.00   "))
            Assert.False(Run(Tool, "FWVersionAuswerten", ""))
            Assert.False(Run(Tool, "FWVersionAuswerten", "OK"))
        End Using
    End Sub

End Class

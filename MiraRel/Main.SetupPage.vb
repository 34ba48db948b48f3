Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'The device name in the shared Get Settings worker's messages.
    Dim DeviceName As String = "ELRINIX"

    ''' <summary>
    ''' Fills the form from the "&amp;KEY=value:" pairs of the GetAll reply: CC, M1 to M8, 1CN to 8CN,
    ''' SID, VID and PID. Returns False for a reply without a channel count, so the shared
    ''' BWClient worker waits for the next connection. This runs on the worker thread.
    ''' </summary>
    Public Function SettingAuswerten(ByVal Settings As String) As Boolean
        If InStr(Settings, "&CC=") = 0 Then
            Return False
        End If
        AppendComboBoxes(cbChannel, Val(SettingValue(Settings, "CC")) - 1)
        For n As Integer = 1 To 8
            AppendMaskedTextBoxes(Controls.Find("mtbCH" & n, True)(0), Trim(SettingValue(Settings, n & "CN")))
            AppendMaskedTextBoxes(Controls.Find("mtbPara" & n, True)(0), Trim(SettingValue(Settings, "M" & n)))
        Next
        AppendTextBoxes(tbSSID, SettingValue(Settings, "SID"))
        AppendTextBoxes(tbVID, SettingValue(Settings, "VID"))
        AppendCheckBoxes(cbSOMEOmode, SettingValue(Settings, "PID") = "1")
        Return True
    End Function

    ''' <summary>
    ''' The text between "&amp;KEY=" and the next ":", or "" when the key is missing.
    ''' </summary>
    Private Function SettingValue(ByVal Settings As String, ByVal Key As String) As String
        Dim Position As Integer = InStr(Settings, "&" & Key & "=")
        If Position = 0 Then
            Return ""
        End If
        Dim Start As Integer = Position + Key.Length + 2
        Return Mid(Settings, Start, InStr(Start, Settings & ":", ":") - Start)
    End Function

    ''' <summary>
    ''' Checks the characters of the source selector and volume IDs, one AllValid slot each: only
    ''' printable ASCII is allowed, without "&amp;" and ":", which frame every message. Send Settings
    ''' is enabled only when every slot is valid.
    ''' </summary>
    Private Sub AllOK()
        Dim IDs As String = (tbSSID.Text & tbVID.Text).PadRight(AllValid.Length)
        For i As Integer = 0 To AllValid.GetUpperBound(0)
            ASCII = IDs(i)
            ASCIInotAllowed = AscW(ASCII) < 32 OrElse AscW(ASCII) > 126 OrElse ASCII = "&" OrElse ASCII = ":"
            AllValid(i) = Not ASCIInotAllowed
        Next
        btnSendSettings.Enabled = Array.IndexOf(AllValid, False) < 0
    End Sub

    ''' <summary>
    ''' What BWClientSend sends, taken from the form as it is when Send Settings is clicked.
    ''' </summary>
    Private Sub ReadSettingsFromForm()
        SourceSelectorID = SourceCMD & tbSSID.Text & ":"
        VolumeID = VolumeCMD & tbVID.Text & ":"
        For n As Integer = 1 To 8
            Channelname(n) = Controls.Find("mtbCH" & n, True)(0).Text
            Param(n) = Trim(Controls.Find("mtbPara" & n, True)(0).Text)
        Next
    End Sub

    'The channel count, and only the rows of the channels in use can be edited.
    Private Sub cbChannel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbChannel.SelectedIndexChanged
        Channel = cbChannel.SelectedIndex + 1
        For n As Integer = 1 To 8
            Controls.Find("mtbCH" & n, True)(0).Enabled = n <= Channel
            Controls.Find("mtbPara" & n, True)(0).Enabled = n <= Channel
        Next
    End Sub

    'Index 0 is Tesira, index 1 Audia / Nexia with the system chosen in cbNexiaSystem.
    Private Sub cbBiampDSP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBiampDSP.SelectedIndexChanged
        Nexia = cbBiampDSP.SelectedIndex = 1
        If Nexia = True Then
            DSPSystemSet = DSPNexiaSet
        Else
            DSPSystemSet = DSPTesiraSet
        End If
    End Sub

    '"LogicMeter1" to "LogicMeter10" give "!Led1]" to "!Led10]".
    Private Sub cbLEDBlock_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLEDBlock.SelectedIndexChanged
        LEDBlockSet = LEDCmd & (cbLEDBlock.SelectedIndex + 1) & "]"
    End Sub

    'The maximum levels, the reverse of FaderMax: index 0 is "12", index 24 is "-12". Fader 1's
    'level is FaderValue, the only fader field without a number.
    Private Sub cbF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbF1.SelectedIndexChanged, cbF2.SelectedIndexChanged, cbF3.SelectedIndexChanged, cbF4.SelectedIndexChanged, cbF5.SelectedIndexChanged, cbF6.SelectedIndexChanged, cbF7.SelectedIndexChanged, cbF8.SelectedIndexChanged
        FaderValue = CStr(12 - cbF1.SelectedIndex)
        Fader2max = CStr(12 - cbF2.SelectedIndex)
        Fader3max = CStr(12 - cbF3.SelectedIndex)
        Fader4max = CStr(12 - cbF4.SelectedIndex)
        Fader5max = CStr(12 - cbF5.SelectedIndex)
        Fader6max = CStr(12 - cbF6.SelectedIndex)
        Fader7max = CStr(12 - cbF7.SelectedIndex)
        Fader8max = CStr(12 - cbF8.SelectedIndex)
    End Sub

End Class

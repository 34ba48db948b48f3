Imports System.Globalization

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'The device name in the shared Get Settings worker's messages.
    Dim DeviceName As String = "QUALALIO"

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'adjust to lowest screen resolution
        Dim workingArea As Rectangle = My.Computer.Screen.WorkingArea
        If workingArea.Width < Me.Width OrElse workingArea.Height < Me.Height Then
            Me.Size = New Size(workingArea.Width, workingArea.Height)
            Me.AutoScroll = True
        Else
            Me.AutoScroll = False
        End If

        'changes the culture info in order to show the decimals with the dot "."
        cultInfo = CultureInfo.CreateSpecificCulture("de-ch")
        mtbIPxPicoNew.Culture = cultInfo
        mtbIPDSPNew.Culture = cultInfo

        gbQUALALIOSetup.Location = New Point(12, 137)
        gbNetworkSetup.Location = New Point(12, 137)
        gbQUALALIOSetup.Visible = True
        gbNetworkSetup.Visible = False

        'set default values for comboboxes
        cbARVIGOmotoNr.SelectedIndex = 0
        cbTCPDSP.SelectedIndex = 0

        'Set the custom renderer for the menu strip
        MSMenu.Renderer = New MyRenderer()

        'Check whether the computer has got more than one Network Adapter
        If CheckNetworkAdapter() >= 2 Then
            btnRefreshNetwork.Visible = True
            Multinetwork = True
            MsgBox("Your computer has got more than one Network adapter. Please choose in the Network setup page the one you're using to communicate with the ZenroDex.", MsgBoxStyle.SystemModal, "Choose your Network adapter")
            lbNetworkAdapter.SelectedIndex = 0
            MSNetworkSetup.PerformClick()
        Else
            Multinetwork = False
        End If

    End Sub

    'The chosen ZenroDex number, as the whole command that BWClientSend sends.
    Private Sub cbARVIGOmotoNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbARVIGOmotoNr.SelectedIndexChanged
        QUALALIONr = QUALALIONrCmd & cbARVIGOmotoNr.SelectedIndex & "]"
    End Sub

    'What Send Settings sends: the Group Mode boxes, the button numbers and the ZenroDex number on the form.
    Private Sub ReadSettingsFromForm()
        For n As Integer = 1 To 8
            FaderMode(n - 1) = If(CType(Controls.Find("cbF0" & n & "Group", True)(0), CheckBox).Checked, "1", "0")
        Next
        For n As Integer = 1 To 4
            Button(n - 1) = Trim(Controls.Find("mtbPara" & n, True)(0).Text)
        Next
        cbARVIGOmotoNr_SelectedIndexChanged(cbARVIGOmotoNr, EventArgs.Empty)
    End Sub

End Class

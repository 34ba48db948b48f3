Imports System.Globalization
Imports System.Net.NetworkInformation

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents cbChannel As System.Windows.Forms.ComboBox


    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'adjust to lowest screen resolution
        Dim workingArea As Rectangle = My.Computer.Screen.WorkingArea

        ' Shrink the form to the screen's working area and turn on scrolling, so controls beyond
        ' the visible area stay reachable on small screens.
        If workingArea.Width < Me.Width OrElse workingArea.Height < Me.Height Then
            'form is larger than screen, adjust
            Me.Size = New Size(workingArea.Width, workingArea.Height)
            Me.AutoScroll = True
        Else
            Me.AutoScroll = False
        End If

        'changes the culture info in order to show the decimals with the dot "."
        cultInfo = CultureInfo.CreateSpecificCulture("de-ch")
        mtbIPxPicoNew.Culture = cultInfo
        mtbIPDSPNew.Culture = cultInfo

        ' Selects the eighth entry, so the combo box must hold at least eight items or this
        ' throws.
        cbChannel.SelectedIndex = 7


        ' Both setup pages share one position and overlay each other; only the Visible flags
        ' decide which page shows.
        gbQUALALIOSetup.Location = New Point(12, 137)
        gbNetworkSetup.Location = New Point(12, 137)

        gbQUALALIOSetup.Visible = True
        gbNetworkSetup.Visible = False


        'set default values for comboboxes
        cbFaderBlock.SelectedIndex = 0

        ' Each of these combo boxes needs at least one item, since index 0 throws on an empty
        ' list.
        cbF1.SelectedIndex = 0
        cbF2.SelectedIndex = 0
        cbF3.SelectedIndex = 0
        cbF4.SelectedIndex = 0
        cbF5.SelectedIndex = 0
        cbF6.SelectedIndex = 0
        cbF7.SelectedIndex = 0
        cbF8.SelectedIndex = 0
        cbBiampDSP.SelectedIndex = 0
        cbButtonBlock.SelectedIndex = 0
        cbLEDBlock.SelectedIndex = 0

        cbTCPDSP.SelectedIndex = 0
        ' Moves the picture to the bottom of the z-order so it never covers the controls placed
        ' over it.
        PictureBox1.SendToBack()


        'Set the custom renderer for the menu strip
        MSMenu.Renderer = New MyRenderer()

        'Check whether the computer has got more than one Network Adapter
        'Determines which Network device is chosen
        ' Zero or one adapter needs no choice, so the prompt and refresh button appear only from
        ' two adapters upward.
        If CheckNetworkAdapter() >= 2 Then
            btnRefreshNetwork.Visible = True
            Multinetwork = True
            ' The system-modal box blocks until dismissed, so the page switch below happens only
            ' after the user has read it.
            MsgBox("Your computer has got more than one Network adapter. Please choose in the Network setup page the one you're using to communicate with the ELRINIX.", MsgBoxStyle.SystemModal, "Choose your Network adapter")
            ' Preselects the first adapter; the list must not be empty here.
            lbNetworkAdapter.SelectedIndex = 0
            gbQUALALIOSetup.Visible = False
            gbNetworkSetup.Visible = True
            gbNetworkAdapter.Visible = True
            ' On this page only the adapter choice is offered; connect, disconnect and identify
            ' stay hidden.
            btnConnect.Visible = False
            btnDisconnect.Visible = False
            btnIdentify.Visible = False
        Else
            Multinetwork = False
        End If


    End Sub

End Class

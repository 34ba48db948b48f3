Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MSMenu = New System.Windows.Forms.MenuStrip()
        Me.MSARVIGOSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSNetworkSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbQUALALIOSetup = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbCH8 = New System.Windows.Forms.Label()
        Me.lbCH7 = New System.Windows.Forms.Label()
        Me.lbCH6 = New System.Windows.Forms.Label()
        Me.lbCH5 = New System.Windows.Forms.Label()
        Me.lbCH4 = New System.Windows.Forms.Label()
        Me.lbCH3 = New System.Windows.Forms.Label()
        Me.lbCH2 = New System.Windows.Forms.Label()
        Me.lbCH1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mtbPara8 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara7 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara6 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara5 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara4 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara3 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.mtbPara1 = New System.Windows.Forms.MaskedTextBox()
        Me.lbParamaterSetNr = New System.Windows.Forms.Label()
        Me.lbChannel = New System.Windows.Forms.Label()
        Me.cbChannel = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mtbCH8 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH7 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH6 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH5 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH4 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH3 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH2 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbCH1 = New System.Windows.Forms.MaskedTextBox()
        Me.cbSOMEOmode = New System.Windows.Forms.CheckBox()
        Me.tbVID = New System.Windows.Forms.TextBox()
        Me.tbSSID = New System.Windows.Forms.TextBox()
        Me.lbVolumeID = New System.Windows.Forms.Label()
        Me.lbSourceSelectorID = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnSendSettings = New System.Windows.Forms.Button()
        Me.btnGetSettings = New System.Windows.Forms.Button()
        Me.lbFaderBlock = New System.Windows.Forms.Label()
        Me.cbFaderBlock = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr8 = New System.Windows.Forms.Label()
        Me.cbF8 = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr7 = New System.Windows.Forms.Label()
        Me.cbF7 = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr6 = New System.Windows.Forms.Label()
        Me.cbF6 = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr5 = New System.Windows.Forms.Label()
        Me.cbF5 = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr4 = New System.Windows.Forms.Label()
        Me.cbF4 = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr3 = New System.Windows.Forms.Label()
        Me.cbF3 = New System.Windows.Forms.ComboBox()
        Me.lbFaderNr2 = New System.Windows.Forms.Label()
        Me.cbF2 = New System.Windows.Forms.ComboBox()
        Me.lbMaxLvl = New System.Windows.Forms.Label()
        Me.lbFaderNr1 = New System.Windows.Forms.Label()
        Me.cbF1 = New System.Windows.Forms.ComboBox()
        Me.lbNexiaInfo2 = New System.Windows.Forms.Label()
        Me.mtbIPQualalio = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPQualalio = New System.Windows.Forms.Label()
        Me.lbNexiaInfo1 = New System.Windows.Forms.Label()
        Me.lbNexiaSystem = New System.Windows.Forms.Label()
        Me.cbNexiaSystem = New System.Windows.Forms.ComboBox()
        Me.lbDSP = New System.Windows.Forms.Label()
        Me.cbBiampDSP = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbLED4 = New System.Windows.Forms.Label()
        Me.lbLED3 = New System.Windows.Forms.Label()
        Me.lbLED2 = New System.Windows.Forms.Label()
        Me.lbLED1 = New System.Windows.Forms.Label()
        Me.lbButton4 = New System.Windows.Forms.Label()
        Me.lbButton3 = New System.Windows.Forms.Label()
        Me.lbButton2 = New System.Windows.Forms.Label()
        Me.lbButton1 = New System.Windows.Forms.Label()
        Me.lbLEDCh = New System.Windows.Forms.Label()
        Me.lbLEDBlock = New System.Windows.Forms.Label()
        Me.cbLEDBlock = New System.Windows.Forms.ComboBox()
        Me.lbButtonBlock = New System.Windows.Forms.Label()
        Me.cbButtonBlock = New System.Windows.Forms.ComboBox()
        Me.lbDisconnectInfo1 = New System.Windows.Forms.Label()
        Me.gbFindQualalio = New System.Windows.Forms.GroupBox()
        Me.btnIdentify = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnSearchQualalio = New System.Windows.Forms.Button()
        Me.lbQUALALIO = New System.Windows.Forms.ListBox()
        Me.gbNetworkSetup = New System.Windows.Forms.GroupBox()
        Me.gbGetIPDSP = New System.Windows.Forms.GroupBox()
        Me.tbTCPDSPSet = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbIPDSPSet = New System.Windows.Forms.TextBox()
        Me.btnGetDSPIP = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbQualalioSetIP = New System.Windows.Forms.GroupBox()
        Me.btnSetIPQualalio = New System.Windows.Forms.Button()
        Me.mtbIPQualalioNew = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPQualalioNew = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.gbSetIP = New System.Windows.Forms.GroupBox()
        Me.gbDSPIP = New System.Windows.Forms.GroupBox()
        Me.cbTCPDSP = New System.Windows.Forms.ComboBox()
        Me.btnSetIPDSPnew = New System.Windows.Forms.Button()
        Me.mtbIPDSPNew = New System.Windows.Forms.MaskedTextBox()
        Me.lbTCPDSPNew = New System.Windows.Forms.Label()
        Me.lbIPDSPNew = New System.Windows.Forms.Label()
        Me.gbSetxPicoIP = New System.Windows.Forms.GroupBox()
        Me.btnSetxPicoIP = New System.Windows.Forms.Button()
        Me.mtbIPxPicoNew = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPxPicoNew = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.BWClient = New System.ComponentModel.BackgroundWorker()
        Me.BWConnect = New System.ComponentModel.BackgroundWorker()
        Me.BWClientSend = New System.ComponentModel.BackgroundWorker()
        Me.SSBottom = New System.Windows.Forms.StatusStrip()
        Me.pbProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbDSP = New System.Windows.Forms.GroupBox()
        Me.lbDisconnectInfo2 = New System.Windows.Forms.Label()
        Me.TimerConnect = New System.Windows.Forms.Timer(Me.components)
        Me.BWDisconnect = New System.ComponentModel.BackgroundWorker()
        Me.TimerDisconnect = New System.Windows.Forms.Timer(Me.components)
        Me.gbFWVersion = New System.Windows.Forms.GroupBox()
        Me.tbFWVersion = New System.Windows.Forms.TextBox()
        Me.btnGetFWVersion = New System.Windows.Forms.Button()
        Me.lbFWVersion = New System.Windows.Forms.Label()
        Me.gbNetworkAdapter = New System.Windows.Forms.GroupBox()
        Me.lbNetworkAdapter = New System.Windows.Forms.ListBox()
        Me.TimerIdentify = New System.Windows.Forms.Timer(Me.components)
        Me.BWIdentify = New System.ComponentModel.BackgroundWorker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.WieLange = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.BWGetIPDSP = New System.ComponentModel.BackgroundWorker()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.BWSetDSPIP = New System.ComponentModel.BackgroundWorker()
        Me.pbLogo1 = New System.Windows.Forms.PictureBox()
        Me.btnRefreshNetwork = New System.Windows.Forms.Button()
        Me.MSMenu.SuspendLayout()
        Me.gbQUALALIOSetup.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFindQualalio.SuspendLayout()
        Me.gbNetworkSetup.SuspendLayout()
        Me.gbGetIPDSP.SuspendLayout()
        Me.gbQualalioSetIP.SuspendLayout()
        Me.gbSetIP.SuspendLayout()
        Me.gbDSPIP.SuspendLayout()
        Me.gbSetxPicoIP.SuspendLayout()
        Me.SSBottom.SuspendLayout()
        Me.gbDSP.SuspendLayout()
        Me.gbFWVersion.SuspendLayout()
        Me.gbNetworkAdapter.SuspendLayout()
        CType(Me.pbLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MSMenu
        '
        Me.MSMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.MSMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSARVIGOSetup, Me.MSNetworkSetup, Me.MSAbout})
        Me.MSMenu.Location = New System.Drawing.Point(0, 0)
        Me.MSMenu.Name = "MSMenu"
        Me.MSMenu.Size = New System.Drawing.Size(1152, 24)
        Me.MSMenu.TabIndex = 0
        Me.MSMenu.Text = "MenuStrip1"
        '
        'MSARVIGOSetup
        '
        Me.MSARVIGOSetup.ForeColor = System.Drawing.Color.Gainsboro
        Me.MSARVIGOSetup.Name = "MSARVIGOSetup"
        Me.MSARVIGOSetup.Size = New System.Drawing.Size(92, 20)
        Me.MSARVIGOSetup.Text = "ELRINIX setup"
        '
        'MSNetworkSetup
        '
        Me.MSNetworkSetup.ForeColor = System.Drawing.Color.Gainsboro
        Me.MSNetworkSetup.Name = "MSNetworkSetup"
        Me.MSNetworkSetup.Size = New System.Drawing.Size(96, 20)
        Me.MSNetworkSetup.Text = "Network setup"
        '
        'MSAbout
        '
        Me.MSAbout.ForeColor = System.Drawing.Color.Gainsboro
        Me.MSAbout.Name = "MSAbout"
        Me.MSAbout.Size = New System.Drawing.Size(52, 20)
        Me.MSAbout.Text = "About"
        '
        'gbQUALALIOSetup
        '
        Me.gbQUALALIOSetup.BackColor = System.Drawing.Color.White
        Me.gbQUALALIOSetup.Controls.Add(Me.Label11)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH8)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH7)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH6)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH5)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH4)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH3)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH2)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbCH1)
        Me.gbQUALALIOSetup.Controls.Add(Me.Label10)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara8)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara7)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara6)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara5)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara4)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara3)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara2)
        Me.gbQUALALIOSetup.Controls.Add(Me.Label9)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbPara1)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbParamaterSetNr)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbChannel)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbChannel)
        Me.gbQUALALIOSetup.Controls.Add(Me.Label6)
        Me.gbQUALALIOSetup.Controls.Add(Me.Label8)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH8)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH7)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH6)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH5)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH4)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH3)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH2)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbCH1)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbSOMEOmode)
        Me.gbQUALALIOSetup.Controls.Add(Me.tbVID)
        Me.gbQUALALIOSetup.Controls.Add(Me.tbSSID)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbVolumeID)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbSourceSelectorID)
        Me.gbQUALALIOSetup.Controls.Add(Me.PictureBox1)
        Me.gbQUALALIOSetup.Controls.Add(Me.btnSendSettings)
        Me.gbQUALALIOSetup.Controls.Add(Me.btnGetSettings)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderBlock)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbFaderBlock)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr8)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF8)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr7)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF7)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr6)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF6)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr5)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF5)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr4)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF4)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr3)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF3)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr2)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF2)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbMaxLvl)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbFaderNr1)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbF1)
        Me.gbQUALALIOSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbQUALALIOSetup.Location = New System.Drawing.Point(8, 142)
        Me.gbQUALALIOSetup.Name = "gbQUALALIOSetup"
        Me.gbQUALALIOSetup.Size = New System.Drawing.Size(1130, 630)
        Me.gbQUALALIOSetup.TabIndex = 1
        Me.gbQUALALIOSetup.TabStop = False
        Me.gbQUALALIOSetup.Text = "ELRINIX Setup"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(735, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 227
        Me.Label11.Text = "Number"
        '
        'lbCH8
        '
        Me.lbCH8.AutoSize = True
        Me.lbCH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH8.Location = New System.Drawing.Point(747, 426)
        Me.lbCH8.Name = "lbCH8"
        Me.lbCH8.Size = New System.Drawing.Size(14, 13)
        Me.lbCH8.TabIndex = 226
        Me.lbCH8.Text = "8"
        '
        'lbCH7
        '
        Me.lbCH7.AutoSize = True
        Me.lbCH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH7.Location = New System.Drawing.Point(747, 400)
        Me.lbCH7.Name = "lbCH7"
        Me.lbCH7.Size = New System.Drawing.Size(14, 13)
        Me.lbCH7.TabIndex = 225
        Me.lbCH7.Text = "7"
        '
        'lbCH6
        '
        Me.lbCH6.AutoSize = True
        Me.lbCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH6.Location = New System.Drawing.Point(747, 374)
        Me.lbCH6.Name = "lbCH6"
        Me.lbCH6.Size = New System.Drawing.Size(14, 13)
        Me.lbCH6.TabIndex = 224
        Me.lbCH6.Text = "6"
        '
        'lbCH5
        '
        Me.lbCH5.AutoSize = True
        Me.lbCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH5.Location = New System.Drawing.Point(747, 348)
        Me.lbCH5.Name = "lbCH5"
        Me.lbCH5.Size = New System.Drawing.Size(14, 13)
        Me.lbCH5.TabIndex = 223
        Me.lbCH5.Text = "5"
        '
        'lbCH4
        '
        Me.lbCH4.AutoSize = True
        Me.lbCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH4.Location = New System.Drawing.Point(747, 322)
        Me.lbCH4.Name = "lbCH4"
        Me.lbCH4.Size = New System.Drawing.Size(14, 13)
        Me.lbCH4.TabIndex = 222
        Me.lbCH4.Text = "4"
        '
        'lbCH3
        '
        Me.lbCH3.AutoSize = True
        Me.lbCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH3.Location = New System.Drawing.Point(747, 296)
        Me.lbCH3.Name = "lbCH3"
        Me.lbCH3.Size = New System.Drawing.Size(14, 13)
        Me.lbCH3.TabIndex = 221
        Me.lbCH3.Text = "3"
        '
        'lbCH2
        '
        Me.lbCH2.AutoSize = True
        Me.lbCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH2.Location = New System.Drawing.Point(747, 270)
        Me.lbCH2.Name = "lbCH2"
        Me.lbCH2.Size = New System.Drawing.Size(14, 13)
        Me.lbCH2.TabIndex = 220
        Me.lbCH2.Text = "2"
        '
        'lbCH1
        '
        Me.lbCH1.AutoSize = True
        Me.lbCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH1.Location = New System.Drawing.Point(747, 245)
        Me.lbCH1.Name = "lbCH1"
        Me.lbCH1.Size = New System.Drawing.Size(14, 13)
        Me.lbCH1.TabIndex = 219
        Me.lbCH1.Text = "1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(735, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 218
        Me.Label10.Text = "Channel"
        '
        'mtbPara8
        '
        Me.mtbPara8.AllowPromptAsInput = False
        Me.mtbPara8.AsciiOnly = True
        Me.mtbPara8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara8.Location = New System.Drawing.Point(936, 423)
        Me.mtbPara8.Mask = "00"
        Me.mtbPara8.Name = "mtbPara8"
        Me.mtbPara8.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara8.TabIndex = 217
        Me.mtbPara8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara7
        '
        Me.mtbPara7.AllowPromptAsInput = False
        Me.mtbPara7.AsciiOnly = True
        Me.mtbPara7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara7.Location = New System.Drawing.Point(936, 397)
        Me.mtbPara7.Mask = "00"
        Me.mtbPara7.Name = "mtbPara7"
        Me.mtbPara7.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara7.TabIndex = 216
        Me.mtbPara7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara6
        '
        Me.mtbPara6.AllowPromptAsInput = False
        Me.mtbPara6.AsciiOnly = True
        Me.mtbPara6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara6.Location = New System.Drawing.Point(936, 371)
        Me.mtbPara6.Mask = "00"
        Me.mtbPara6.Name = "mtbPara6"
        Me.mtbPara6.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara6.TabIndex = 215
        Me.mtbPara6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara5
        '
        Me.mtbPara5.AllowPromptAsInput = False
        Me.mtbPara5.AsciiOnly = True
        Me.mtbPara5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara5.Location = New System.Drawing.Point(936, 345)
        Me.mtbPara5.Mask = "00"
        Me.mtbPara5.Name = "mtbPara5"
        Me.mtbPara5.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara5.TabIndex = 214
        Me.mtbPara5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara4
        '
        Me.mtbPara4.AllowPromptAsInput = False
        Me.mtbPara4.AsciiOnly = True
        Me.mtbPara4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara4.Location = New System.Drawing.Point(936, 319)
        Me.mtbPara4.Mask = "00"
        Me.mtbPara4.Name = "mtbPara4"
        Me.mtbPara4.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara4.TabIndex = 213
        Me.mtbPara4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara3
        '
        Me.mtbPara3.AllowPromptAsInput = False
        Me.mtbPara3.AsciiOnly = True
        Me.mtbPara3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara3.Location = New System.Drawing.Point(936, 293)
        Me.mtbPara3.Mask = "00"
        Me.mtbPara3.Name = "mtbPara3"
        Me.mtbPara3.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara3.TabIndex = 212
        Me.mtbPara3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara2
        '
        Me.mtbPara2.AllowPromptAsInput = False
        Me.mtbPara2.AsciiOnly = True
        Me.mtbPara2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara2.Location = New System.Drawing.Point(936, 267)
        Me.mtbPara2.Mask = "00"
        Me.mtbPara2.Name = "mtbPara2"
        Me.mtbPara2.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara2.TabIndex = 211
        Me.mtbPara2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(933, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 210
        Me.Label9.Text = "(01 - 99)"
        '
        'mtbPara1
        '
        Me.mtbPara1.AllowPromptAsInput = False
        Me.mtbPara1.AsciiOnly = True
        Me.mtbPara1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara1.Location = New System.Drawing.Point(936, 242)
        Me.mtbPara1.Mask = "00"
        Me.mtbPara1.Name = "mtbPara1"
        Me.mtbPara1.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara1.TabIndex = 209
        Me.mtbPara1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbParamaterSetNr
        '
        Me.lbParamaterSetNr.AutoSize = True
        Me.lbParamaterSetNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbParamaterSetNr.Location = New System.Drawing.Point(933, 207)
        Me.lbParamaterSetNr.Name = "lbParamaterSetNr"
        Me.lbParamaterSetNr.Size = New System.Drawing.Size(134, 13)
        Me.lbParamaterSetNr.TabIndex = 208
        Me.lbParamaterSetNr.Text = "Parameter Set Number"
        '
        'lbChannel
        '
        Me.lbChannel.AutoSize = True
        Me.lbChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbChannel.Location = New System.Drawing.Point(96, 200)
        Me.lbChannel.Name = "lbChannel"
        Me.lbChannel.Size = New System.Drawing.Size(120, 13)
        Me.lbChannel.TabIndex = 207
        Me.lbChannel.Text = "Amount of Channels"
        '
        'cbChannel
        '
        Me.cbChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChannel.FormattingEnabled = True
        Me.cbChannel.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cbChannel.Location = New System.Drawing.Point(99, 216)
        Me.cbChannel.Name = "cbChannel"
        Me.cbChannel.Size = New System.Drawing.Size(65, 21)
        Me.cbChannel.TabIndex = 206
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(794, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 205
        Me.Label6.Text = "(only letters and numbers)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(794, 207)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 204
        Me.Label8.Text = "Channel Name"
        '
        'mtbCH8
        '
        Me.mtbCH8.AllowPromptAsInput = False
        Me.mtbCH8.AsciiOnly = True
        Me.mtbCH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH8.Location = New System.Drawing.Point(797, 423)
        Me.mtbCH8.Mask = "&CCCCCC"
        Me.mtbCH8.Name = "mtbCH8"
        Me.mtbCH8.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH8.TabIndex = 203
        Me.mtbCH8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH7
        '
        Me.mtbCH7.AllowPromptAsInput = False
        Me.mtbCH7.AsciiOnly = True
        Me.mtbCH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH7.Location = New System.Drawing.Point(797, 397)
        Me.mtbCH7.Mask = "&CCCCCC"
        Me.mtbCH7.Name = "mtbCH7"
        Me.mtbCH7.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH7.TabIndex = 202
        Me.mtbCH7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH6
        '
        Me.mtbCH6.AllowPromptAsInput = False
        Me.mtbCH6.AsciiOnly = True
        Me.mtbCH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH6.Location = New System.Drawing.Point(797, 371)
        Me.mtbCH6.Mask = "&CCCCCC"
        Me.mtbCH6.Name = "mtbCH6"
        Me.mtbCH6.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH6.TabIndex = 201
        Me.mtbCH6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH5
        '
        Me.mtbCH5.AllowPromptAsInput = False
        Me.mtbCH5.AsciiOnly = True
        Me.mtbCH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH5.Location = New System.Drawing.Point(797, 345)
        Me.mtbCH5.Mask = "&CCCCCC"
        Me.mtbCH5.Name = "mtbCH5"
        Me.mtbCH5.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH5.TabIndex = 200
        Me.mtbCH5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH4
        '
        Me.mtbCH4.AllowPromptAsInput = False
        Me.mtbCH4.AsciiOnly = True
        Me.mtbCH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH4.Location = New System.Drawing.Point(797, 319)
        Me.mtbCH4.Mask = "&CCCCCC"
        Me.mtbCH4.Name = "mtbCH4"
        Me.mtbCH4.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH4.TabIndex = 199
        Me.mtbCH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH3
        '
        Me.mtbCH3.AllowPromptAsInput = False
        Me.mtbCH3.AsciiOnly = True
        Me.mtbCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH3.Location = New System.Drawing.Point(797, 293)
        Me.mtbCH3.Mask = "&CCCCCC"
        Me.mtbCH3.Name = "mtbCH3"
        Me.mtbCH3.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH3.TabIndex = 198
        Me.mtbCH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH2
        '
        Me.mtbCH2.AllowPromptAsInput = False
        Me.mtbCH2.AsciiOnly = True
        Me.mtbCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH2.Location = New System.Drawing.Point(797, 267)
        Me.mtbCH2.Mask = "&CCCCCC"
        Me.mtbCH2.Name = "mtbCH2"
        Me.mtbCH2.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH2.TabIndex = 197
        Me.mtbCH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbCH1
        '
        Me.mtbCH1.AllowPromptAsInput = False
        Me.mtbCH1.AsciiOnly = True
        Me.mtbCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbCH1.Location = New System.Drawing.Point(797, 242)
        Me.mtbCH1.Mask = "&CCCCCC"
        Me.mtbCH1.Name = "mtbCH1"
        Me.mtbCH1.Size = New System.Drawing.Size(86, 20)
        Me.mtbCH1.TabIndex = 196
        Me.mtbCH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbSOMEOmode
        '
        Me.cbSOMEOmode.AutoSize = True
        Me.cbSOMEOmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSOMEOmode.Location = New System.Drawing.Point(738, 176)
        Me.cbSOMEOmode.Name = "cbSOMEOmode"
        Me.cbSOMEOmode.Size = New System.Drawing.Size(141, 17)
        Me.cbSOMEOmode.TabIndex = 195
        Me.cbSOMEOmode.Text = "Parameter Set Mode"
        Me.cbSOMEOmode.UseVisualStyleBackColor = True
        '
        'tbVID
        '
        Me.tbVID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVID.Location = New System.Drawing.Point(99, 315)
        Me.tbVID.MaxLength = 16
        Me.tbVID.Name = "tbVID"
        Me.tbVID.Size = New System.Drawing.Size(119, 20)
        Me.tbVID.TabIndex = 94
        '
        'tbSSID
        '
        Me.tbSSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSSID.Location = New System.Drawing.Point(99, 265)
        Me.tbSSID.MaxLength = 16
        Me.tbSSID.Name = "tbSSID"
        Me.tbSSID.Size = New System.Drawing.Size(119, 20)
        Me.tbSSID.TabIndex = 93
        '
        'lbVolumeID
        '
        Me.lbVolumeID.AutoSize = True
        Me.lbVolumeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVolumeID.Location = New System.Drawing.Point(96, 299)
        Me.lbVolumeID.Name = "lbVolumeID"
        Me.lbVolumeID.Size = New System.Drawing.Size(65, 13)
        Me.lbVolumeID.TabIndex = 92
        Me.lbVolumeID.Text = "Volume ID"
        '
        'lbSourceSelectorID
        '
        Me.lbSourceSelectorID.AutoSize = True
        Me.lbSourceSelectorID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSourceSelectorID.Location = New System.Drawing.Point(96, 249)
        Me.lbSourceSelectorID.Name = "lbSourceSelectorID"
        Me.lbSourceSelectorID.Size = New System.Drawing.Size(115, 13)
        Me.lbSourceSelectorID.TabIndex = 91
        Me.lbSourceSelectorID.Text = "Source Selector ID"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(269, 100)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(428, 403)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'btnSendSettings
        '
        Me.btnSendSettings.Enabled = False
        Me.btnSendSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendSettings.Location = New System.Drawing.Point(10, 65)
        Me.btnSendSettings.Name = "btnSendSettings"
        Me.btnSendSettings.Size = New System.Drawing.Size(90, 23)
        Me.btnSendSettings.TabIndex = 48
        Me.btnSendSettings.Text = "Send Settings"
        Me.btnSendSettings.UseVisualStyleBackColor = True
        '
        'btnGetSettings
        '
        Me.btnGetSettings.Enabled = False
        Me.btnGetSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetSettings.Location = New System.Drawing.Point(10, 27)
        Me.btnGetSettings.Name = "btnGetSettings"
        Me.btnGetSettings.Size = New System.Drawing.Size(90, 23)
        Me.btnGetSettings.TabIndex = 47
        Me.btnGetSettings.Text = "Get Settings"
        Me.btnGetSettings.UseVisualStyleBackColor = True
        '
        'lbFaderBlock
        '
        Me.lbFaderBlock.AutoSize = True
        Me.lbFaderBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderBlock.Location = New System.Drawing.Point(9, 513)
        Me.lbFaderBlock.Name = "lbFaderBlock"
        Me.lbFaderBlock.Size = New System.Drawing.Size(75, 13)
        Me.lbFaderBlock.TabIndex = 18
        Me.lbFaderBlock.Text = "Fader Block"
        Me.lbFaderBlock.Visible = False
        '
        'cbFaderBlock
        '
        Me.cbFaderBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFaderBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFaderBlock.FormattingEnabled = True
        Me.cbFaderBlock.Items.AddRange(New Object() {"Block 0 (1 - 8)", "Block 1 (9 - 16)", "Block 2 (17 - 24)", "Block 3 (25 - 32)", "Block 4 (33 - 40)", "Block 5 (41 - 48)", "Block 6 (49 - 56)", "Block 7 (57 - 64)", "Block 8 (65 - 72)", "Block 9 (73 - 80)"})
        Me.cbFaderBlock.Location = New System.Drawing.Point(9, 529)
        Me.cbFaderBlock.Name = "cbFaderBlock"
        Me.cbFaderBlock.Size = New System.Drawing.Size(106, 21)
        Me.cbFaderBlock.TabIndex = 17
        Me.cbFaderBlock.Visible = False
        '
        'lbFaderNr8
        '
        Me.lbFaderNr8.AutoSize = True
        Me.lbFaderNr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr8.Location = New System.Drawing.Point(686, 561)
        Me.lbFaderNr8.Name = "lbFaderNr8"
        Me.lbFaderNr8.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr8.TabIndex = 16
        Me.lbFaderNr8.Text = "Level8"
        Me.lbFaderNr8.Visible = False
        '
        'cbF8
        '
        Me.cbF8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF8.FormattingEnabled = True
        Me.cbF8.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF8.Location = New System.Drawing.Point(689, 577)
        Me.cbF8.Name = "cbF8"
        Me.cbF8.Size = New System.Drawing.Size(62, 21)
        Me.cbF8.TabIndex = 15
        Me.cbF8.Visible = False
        '
        'lbFaderNr7
        '
        Me.lbFaderNr7.AutoSize = True
        Me.lbFaderNr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr7.Location = New System.Drawing.Point(600, 561)
        Me.lbFaderNr7.Name = "lbFaderNr7"
        Me.lbFaderNr7.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr7.TabIndex = 14
        Me.lbFaderNr7.Text = "Level7"
        Me.lbFaderNr7.Visible = False
        '
        'cbF7
        '
        Me.cbF7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF7.FormattingEnabled = True
        Me.cbF7.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF7.Location = New System.Drawing.Point(603, 577)
        Me.cbF7.Name = "cbF7"
        Me.cbF7.Size = New System.Drawing.Size(62, 21)
        Me.cbF7.TabIndex = 13
        Me.cbF7.Visible = False
        '
        'lbFaderNr6
        '
        Me.lbFaderNr6.AutoSize = True
        Me.lbFaderNr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr6.Location = New System.Drawing.Point(514, 561)
        Me.lbFaderNr6.Name = "lbFaderNr6"
        Me.lbFaderNr6.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr6.TabIndex = 12
        Me.lbFaderNr6.Text = "Level6"
        Me.lbFaderNr6.Visible = False
        '
        'cbF6
        '
        Me.cbF6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF6.FormattingEnabled = True
        Me.cbF6.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF6.Location = New System.Drawing.Point(517, 577)
        Me.cbF6.Name = "cbF6"
        Me.cbF6.Size = New System.Drawing.Size(62, 21)
        Me.cbF6.TabIndex = 11
        Me.cbF6.Visible = False
        '
        'lbFaderNr5
        '
        Me.lbFaderNr5.AutoSize = True
        Me.lbFaderNr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr5.Location = New System.Drawing.Point(428, 561)
        Me.lbFaderNr5.Name = "lbFaderNr5"
        Me.lbFaderNr5.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr5.TabIndex = 10
        Me.lbFaderNr5.Text = "Level5"
        Me.lbFaderNr5.Visible = False
        '
        'cbF5
        '
        Me.cbF5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF5.FormattingEnabled = True
        Me.cbF5.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF5.Location = New System.Drawing.Point(431, 577)
        Me.cbF5.Name = "cbF5"
        Me.cbF5.Size = New System.Drawing.Size(62, 21)
        Me.cbF5.TabIndex = 9
        Me.cbF5.Visible = False
        '
        'lbFaderNr4
        '
        Me.lbFaderNr4.AutoSize = True
        Me.lbFaderNr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr4.Location = New System.Drawing.Point(342, 561)
        Me.lbFaderNr4.Name = "lbFaderNr4"
        Me.lbFaderNr4.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr4.TabIndex = 8
        Me.lbFaderNr4.Text = "Level4"
        Me.lbFaderNr4.Visible = False
        '
        'cbF4
        '
        Me.cbF4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF4.FormattingEnabled = True
        Me.cbF4.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF4.Location = New System.Drawing.Point(345, 577)
        Me.cbF4.Name = "cbF4"
        Me.cbF4.Size = New System.Drawing.Size(62, 21)
        Me.cbF4.TabIndex = 7
        Me.cbF4.Visible = False
        '
        'lbFaderNr3
        '
        Me.lbFaderNr3.AutoSize = True
        Me.lbFaderNr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr3.Location = New System.Drawing.Point(256, 561)
        Me.lbFaderNr3.Name = "lbFaderNr3"
        Me.lbFaderNr3.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr3.TabIndex = 6
        Me.lbFaderNr3.Text = "Level3"
        Me.lbFaderNr3.Visible = False
        '
        'cbF3
        '
        Me.cbF3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF3.FormattingEnabled = True
        Me.cbF3.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF3.Location = New System.Drawing.Point(259, 577)
        Me.cbF3.Name = "cbF3"
        Me.cbF3.Size = New System.Drawing.Size(62, 21)
        Me.cbF3.TabIndex = 5
        Me.cbF3.Visible = False
        '
        'lbFaderNr2
        '
        Me.lbFaderNr2.AutoSize = True
        Me.lbFaderNr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr2.Location = New System.Drawing.Point(170, 561)
        Me.lbFaderNr2.Name = "lbFaderNr2"
        Me.lbFaderNr2.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr2.TabIndex = 4
        Me.lbFaderNr2.Text = "Level2"
        Me.lbFaderNr2.Visible = False
        '
        'cbF2
        '
        Me.cbF2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF2.FormattingEnabled = True
        Me.cbF2.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF2.Location = New System.Drawing.Point(173, 577)
        Me.cbF2.Name = "cbF2"
        Me.cbF2.Size = New System.Drawing.Size(62, 21)
        Me.cbF2.TabIndex = 3
        Me.cbF2.Visible = False
        '
        'lbMaxLvl
        '
        Me.lbMaxLvl.AutoSize = True
        Me.lbMaxLvl.Location = New System.Drawing.Point(18, 585)
        Me.lbMaxLvl.Name = "lbMaxLvl"
        Me.lbMaxLvl.Size = New System.Drawing.Size(68, 13)
        Me.lbMaxLvl.TabIndex = 2
        Me.lbMaxLvl.Text = "max. Level"
        Me.lbMaxLvl.Visible = False
        '
        'lbFaderNr1
        '
        Me.lbFaderNr1.AutoSize = True
        Me.lbFaderNr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr1.Location = New System.Drawing.Point(89, 561)
        Me.lbFaderNr1.Name = "lbFaderNr1"
        Me.lbFaderNr1.Size = New System.Drawing.Size(45, 13)
        Me.lbFaderNr1.TabIndex = 1
        Me.lbFaderNr1.Text = "Level1"
        Me.lbFaderNr1.Visible = False
        '
        'cbF1
        '
        Me.cbF1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF1.FormattingEnabled = True
        Me.cbF1.Items.AddRange(New Object() {"12 dB", "11 dB", "10 dB", "9 dB", "8 dB", "7 dB", "6 dB", "5 dB", "4 dB", "3 dB", "2 dB", "1 dB", "0 dB", "-1 dB", "-2 dB", "-3 dB", "-4 dB", "-5 dB", "-6 dB", "-7 dB", "-8 dB", "-9 dB", "-10 dB", "-11 dB", "-12 dB"})
        Me.cbF1.Location = New System.Drawing.Point(92, 577)
        Me.cbF1.Name = "cbF1"
        Me.cbF1.Size = New System.Drawing.Size(62, 21)
        Me.cbF1.TabIndex = 0
        Me.cbF1.Visible = False
        '
        'lbNexiaInfo2
        '
        Me.lbNexiaInfo2.AutoSize = True
        Me.lbNexiaInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNexiaInfo2.Location = New System.Drawing.Point(1221, 382)
        Me.lbNexiaInfo2.Name = "lbNexiaInfo2"
        Me.lbNexiaInfo2.Size = New System.Drawing.Size(72, 13)
        Me.lbNexiaInfo2.TabIndex = 46
        Me.lbNexiaInfo2.Text = "Audia / Nexia"
        Me.lbNexiaInfo2.Visible = False
        '
        'mtbIPQualalio
        '
        Me.mtbIPQualalio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPQualalio.Location = New System.Drawing.Point(1236, 207)
        Me.mtbIPQualalio.Mask = "000.000.000.000"
        Me.mtbIPQualalio.Name = "mtbIPQualalio"
        Me.mtbIPQualalio.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPQualalio.TabIndex = 43
        Me.mtbIPQualalio.Visible = False
        '
        'lbIPQualalio
        '
        Me.lbIPQualalio.AutoSize = True
        Me.lbIPQualalio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPQualalio.Location = New System.Drawing.Point(1236, 191)
        Me.lbIPQualalio.Name = "lbIPQualalio"
        Me.lbIPQualalio.Size = New System.Drawing.Size(119, 13)
        Me.lbIPQualalio.TabIndex = 42
        Me.lbIPQualalio.Text = "QUALALIO IP-Address"
        Me.lbIPQualalio.Visible = False
        '
        'lbNexiaInfo1
        '
        Me.lbNexiaInfo1.AutoSize = True
        Me.lbNexiaInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNexiaInfo1.Location = New System.Drawing.Point(1221, 369)
        Me.lbNexiaInfo1.Name = "lbNexiaInfo1"
        Me.lbNexiaInfo1.Size = New System.Drawing.Size(140, 13)
        Me.lbNexiaInfo1.TabIndex = 41
        Me.lbNexiaInfo1.Text = "use System 1 for standalone"
        Me.lbNexiaInfo1.Visible = False
        '
        'lbNexiaSystem
        '
        Me.lbNexiaSystem.AutoSize = True
        Me.lbNexiaSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNexiaSystem.Location = New System.Drawing.Point(1221, 327)
        Me.lbNexiaSystem.Name = "lbNexiaSystem"
        Me.lbNexiaSystem.Size = New System.Drawing.Size(94, 13)
        Me.lbNexiaSystem.TabIndex = 40
        Me.lbNexiaSystem.Text = "System Number"
        Me.lbNexiaSystem.Visible = False
        '
        'cbNexiaSystem
        '
        Me.cbNexiaSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNexiaSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNexiaSystem.FormattingEnabled = True
        Me.cbNexiaSystem.Items.AddRange(New Object() {"Nexia System 1", "Nexia System 2", "Nexia System 3", "Nexia System 4"})
        Me.cbNexiaSystem.Location = New System.Drawing.Point(1221, 343)
        Me.cbNexiaSystem.Name = "cbNexiaSystem"
        Me.cbNexiaSystem.Size = New System.Drawing.Size(115, 21)
        Me.cbNexiaSystem.TabIndex = 39
        Me.cbNexiaSystem.Visible = False
        '
        'lbDSP
        '
        Me.lbDSP.AutoSize = True
        Me.lbDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDSP.Location = New System.Drawing.Point(1221, 408)
        Me.lbDSP.Name = "lbDSP"
        Me.lbDSP.Size = New System.Drawing.Size(70, 13)
        Me.lbDSP.TabIndex = 38
        Me.lbDSP.Text = "Biamp DSP"
        Me.lbDSP.Visible = False
        '
        'cbBiampDSP
        '
        Me.cbBiampDSP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBiampDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBiampDSP.FormattingEnabled = True
        Me.cbBiampDSP.Items.AddRange(New Object() {"Tesira", "Audia / Nexia"})
        Me.cbBiampDSP.Location = New System.Drawing.Point(1221, 424)
        Me.cbBiampDSP.Name = "cbBiampDSP"
        Me.cbBiampDSP.Size = New System.Drawing.Size(115, 21)
        Me.cbBiampDSP.TabIndex = 37
        Me.cbBiampDSP.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(1236, 233)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lbLED4
        '
        Me.lbLED4.AutoSize = True
        Me.lbLED4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLED4.Location = New System.Drawing.Point(1233, 169)
        Me.lbLED4.Name = "lbLED4"
        Me.lbLED4.Size = New System.Drawing.Size(67, 13)
        Me.lbLED4.TabIndex = 31
        Me.lbLED4.Text = "LogicMeterX"
        Me.lbLED4.Visible = False
        '
        'lbLED3
        '
        Me.lbLED3.AutoSize = True
        Me.lbLED3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLED3.Location = New System.Drawing.Point(1233, 152)
        Me.lbLED3.Name = "lbLED3"
        Me.lbLED3.Size = New System.Drawing.Size(67, 13)
        Me.lbLED3.TabIndex = 30
        Me.lbLED3.Text = "LogicMeterX"
        Me.lbLED3.Visible = False
        '
        'lbLED2
        '
        Me.lbLED2.AutoSize = True
        Me.lbLED2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLED2.Location = New System.Drawing.Point(1233, 133)
        Me.lbLED2.Name = "lbLED2"
        Me.lbLED2.Size = New System.Drawing.Size(67, 13)
        Me.lbLED2.TabIndex = 29
        Me.lbLED2.Text = "LogicMeterX"
        Me.lbLED2.Visible = False
        '
        'lbLED1
        '
        Me.lbLED1.AutoSize = True
        Me.lbLED1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLED1.Location = New System.Drawing.Point(1233, 114)
        Me.lbLED1.Name = "lbLED1"
        Me.lbLED1.Size = New System.Drawing.Size(67, 13)
        Me.lbLED1.TabIndex = 28
        Me.lbLED1.Text = "LogicMeterX"
        Me.lbLED1.Visible = False
        '
        'lbButton4
        '
        Me.lbButton4.AutoSize = True
        Me.lbButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton4.Location = New System.Drawing.Point(1162, 169)
        Me.lbButton4.Name = "lbButton4"
        Me.lbButton4.Size = New System.Drawing.Size(65, 13)
        Me.lbButton4.TabIndex = 27
        Me.lbButton4.Text = "LogicStateX"
        Me.lbButton4.Visible = False
        '
        'lbButton3
        '
        Me.lbButton3.AutoSize = True
        Me.lbButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton3.Location = New System.Drawing.Point(1162, 152)
        Me.lbButton3.Name = "lbButton3"
        Me.lbButton3.Size = New System.Drawing.Size(65, 13)
        Me.lbButton3.TabIndex = 26
        Me.lbButton3.Text = "LogicStateX"
        Me.lbButton3.Visible = False
        '
        'lbButton2
        '
        Me.lbButton2.AutoSize = True
        Me.lbButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton2.Location = New System.Drawing.Point(1162, 133)
        Me.lbButton2.Name = "lbButton2"
        Me.lbButton2.Size = New System.Drawing.Size(65, 13)
        Me.lbButton2.TabIndex = 25
        Me.lbButton2.Text = "LogicStateX"
        Me.lbButton2.Visible = False
        '
        'lbButton1
        '
        Me.lbButton1.AutoSize = True
        Me.lbButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton1.Location = New System.Drawing.Point(1162, 114)
        Me.lbButton1.Name = "lbButton1"
        Me.lbButton1.Size = New System.Drawing.Size(65, 13)
        Me.lbButton1.TabIndex = 24
        Me.lbButton1.Text = "LogicStateX"
        Me.lbButton1.Visible = False
        '
        'lbLEDCh
        '
        Me.lbLEDCh.AutoSize = True
        Me.lbLEDCh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLEDCh.Location = New System.Drawing.Point(1236, 84)
        Me.lbLEDCh.Name = "lbLEDCh"
        Me.lbLEDCh.Size = New System.Drawing.Size(55, 13)
        Me.lbLEDCh.TabIndex = 23
        Me.lbLEDCh.Text = "CH1- CH4"
        Me.lbLEDCh.Visible = False
        '
        'lbLEDBlock
        '
        Me.lbLEDBlock.AutoSize = True
        Me.lbLEDBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLEDBlock.Location = New System.Drawing.Point(1236, 44)
        Me.lbLEDBlock.Name = "lbLEDBlock"
        Me.lbLEDBlock.Size = New System.Drawing.Size(67, 13)
        Me.lbLEDBlock.TabIndex = 22
        Me.lbLEDBlock.Text = "LED Block"
        Me.lbLEDBlock.Visible = False
        '
        'cbLEDBlock
        '
        Me.cbLEDBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLEDBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLEDBlock.FormattingEnabled = True
        Me.cbLEDBlock.Items.AddRange(New Object() {"LogicMeter1", "LogicMeter2", "LogicMeter3", "LogicMeter4", "LogicMeter5", "LogicMeter6", "LogicMeter7", "LogicMeter8", "LogicMeter9", "LogicMeter10"})
        Me.cbLEDBlock.Location = New System.Drawing.Point(1236, 60)
        Me.cbLEDBlock.Name = "cbLEDBlock"
        Me.cbLEDBlock.Size = New System.Drawing.Size(115, 21)
        Me.cbLEDBlock.TabIndex = 21
        Me.cbLEDBlock.Visible = False
        '
        'lbButtonBlock
        '
        Me.lbButtonBlock.AutoSize = True
        Me.lbButtonBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButtonBlock.Location = New System.Drawing.Point(1223, 281)
        Me.lbButtonBlock.Name = "lbButtonBlock"
        Me.lbButtonBlock.Size = New System.Drawing.Size(80, 13)
        Me.lbButtonBlock.TabIndex = 20
        Me.lbButtonBlock.Text = "Button Block"
        Me.lbButtonBlock.Visible = False
        '
        'cbButtonBlock
        '
        Me.cbButtonBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbButtonBlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbButtonBlock.FormattingEnabled = True
        Me.cbButtonBlock.Items.AddRange(New Object() {"LogicState 1 - 4", "LogicState 5 - 8", "LogicState 9- 12", "LogicState 13- 16", "LogicState 17 -20", "LogicState 21 - 24", "LogicState 25 - 28", "LogicState 29 - 32", "LogicState 33 - 36", "LogicState 37 - 40"})
        Me.cbButtonBlock.Location = New System.Drawing.Point(1221, 297)
        Me.cbButtonBlock.Name = "cbButtonBlock"
        Me.cbButtonBlock.Size = New System.Drawing.Size(115, 21)
        Me.cbButtonBlock.TabIndex = 19
        Me.cbButtonBlock.Visible = False
        '
        'lbDisconnectInfo1
        '
        Me.lbDisconnectInfo1.AutoSize = True
        Me.lbDisconnectInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDisconnectInfo1.Location = New System.Drawing.Point(509, 100)
        Me.lbDisconnectInfo1.Name = "lbDisconnectInfo1"
        Me.lbDisconnectInfo1.Size = New System.Drawing.Size(218, 13)
        Me.lbDisconnectInfo1.TabIndex = 54
        Me.lbDisconnectInfo1.Text = "Please disconnect to close programm"
        Me.lbDisconnectInfo1.Visible = False
        '
        'gbFindQualalio
        '
        Me.gbFindQualalio.Controls.Add(Me.btnIdentify)
        Me.gbFindQualalio.Controls.Add(Me.btnConnect)
        Me.gbFindQualalio.Controls.Add(Me.btnDisconnect)
        Me.gbFindQualalio.Controls.Add(Me.btnSearchQualalio)
        Me.gbFindQualalio.Controls.Add(Me.lbQUALALIO)
        Me.gbFindQualalio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFindQualalio.Location = New System.Drawing.Point(12, 44)
        Me.gbFindQualalio.Name = "gbFindQualalio"
        Me.gbFindQualalio.Size = New System.Drawing.Size(491, 87)
        Me.gbFindQualalio.TabIndex = 50
        Me.gbFindQualalio.TabStop = False
        Me.gbFindQualalio.Text = "Find SOMEOs in network"
        '
        'btnIdentify
        '
        Me.btnIdentify.Enabled = False
        Me.btnIdentify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIdentify.Location = New System.Drawing.Point(310, 56)
        Me.btnIdentify.Name = "btnIdentify"
        Me.btnIdentify.Size = New System.Drawing.Size(75, 23)
        Me.btnIdentify.TabIndex = 56
        Me.btnIdentify.Text = "Identify"
        Me.btnIdentify.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Enabled = False
        Me.btnConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.Location = New System.Drawing.Point(396, 19)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(75, 23)
        Me.btnConnect.TabIndex = 54
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Enabled = False
        Me.btnDisconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconnect.Location = New System.Drawing.Point(396, 56)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(75, 23)
        Me.btnDisconnect.TabIndex = 55
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnSearchQualalio
        '
        Me.btnSearchQualalio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchQualalio.Location = New System.Drawing.Point(310, 19)
        Me.btnSearchQualalio.Name = "btnSearchQualalio"
        Me.btnSearchQualalio.Size = New System.Drawing.Size(75, 23)
        Me.btnSearchQualalio.TabIndex = 50
        Me.btnSearchQualalio.Text = "Search"
        Me.btnSearchQualalio.UseVisualStyleBackColor = True
        '
        'lbQUALALIO
        '
        Me.lbQUALALIO.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lbQUALALIO.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbQUALALIO.FormattingEnabled = True
        Me.lbQUALALIO.ItemHeight = 14
        Me.lbQUALALIO.Location = New System.Drawing.Point(6, 19)
        Me.lbQUALALIO.Name = "lbQUALALIO"
        Me.lbQUALALIO.Size = New System.Drawing.Size(295, 60)
        Me.lbQUALALIO.TabIndex = 0
        '
        'gbNetworkSetup
        '
        Me.gbNetworkSetup.Controls.Add(Me.gbGetIPDSP)
        Me.gbNetworkSetup.Controls.Add(Me.gbQualalioSetIP)
        Me.gbNetworkSetup.Controls.Add(Me.RichTextBox1)
        Me.gbNetworkSetup.Controls.Add(Me.gbSetIP)
        Me.gbNetworkSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbNetworkSetup.Location = New System.Drawing.Point(14, 167)
        Me.gbNetworkSetup.Name = "gbNetworkSetup"
        Me.gbNetworkSetup.Size = New System.Drawing.Size(1130, 630)
        Me.gbNetworkSetup.TabIndex = 3
        Me.gbNetworkSetup.TabStop = False
        Me.gbNetworkSetup.Text = "Network setup"
        '
        'gbGetIPDSP
        '
        Me.gbGetIPDSP.Controls.Add(Me.tbTCPDSPSet)
        Me.gbGetIPDSP.Controls.Add(Me.Label7)
        Me.gbGetIPDSP.Controls.Add(Me.tbIPDSPSet)
        Me.gbGetIPDSP.Controls.Add(Me.btnGetDSPIP)
        Me.gbGetIPDSP.Controls.Add(Me.Label1)
        Me.gbGetIPDSP.Location = New System.Drawing.Point(315, 107)
        Me.gbGetIPDSP.Name = "gbGetIPDSP"
        Me.gbGetIPDSP.Size = New System.Drawing.Size(197, 138)
        Me.gbGetIPDSP.TabIndex = 56
        Me.gbGetIPDSP.TabStop = False
        Me.gbGetIPDSP.Text = "Get DSP Information"
        '
        'tbTCPDSPSet
        '
        Me.tbTCPDSPSet.Enabled = False
        Me.tbTCPDSPSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTCPDSPSet.Location = New System.Drawing.Point(84, 66)
        Me.tbTCPDSPSet.Name = "tbTCPDSPSet"
        Me.tbTCPDSPSet.Size = New System.Drawing.Size(100, 20)
        Me.tbTCPDSPSet.TabIndex = 59
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "TCP-Port"
        '
        'tbIPDSPSet
        '
        Me.tbIPDSPSet.Enabled = False
        Me.tbIPDSPSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbIPDSPSet.Location = New System.Drawing.Point(84, 28)
        Me.tbIPDSPSet.Name = "tbIPDSPSet"
        Me.tbIPDSPSet.Size = New System.Drawing.Size(100, 20)
        Me.tbIPDSPSet.TabIndex = 55
        '
        'btnGetDSPIP
        '
        Me.btnGetDSPIP.Enabled = False
        Me.btnGetDSPIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetDSPIP.Location = New System.Drawing.Point(109, 95)
        Me.btnGetDSPIP.Name = "btnGetDSPIP"
        Me.btnGetDSPIP.Size = New System.Drawing.Size(75, 23)
        Me.btnGetDSPIP.TabIndex = 54
        Me.btnGetDSPIP.Text = "Get"
        Me.btnGetDSPIP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = " IP-Address"
        '
        'gbQualalioSetIP
        '
        Me.gbQualalioSetIP.Controls.Add(Me.btnSetIPQualalio)
        Me.gbQualalioSetIP.Controls.Add(Me.mtbIPQualalioNew)
        Me.gbQualalioSetIP.Controls.Add(Me.lbIPQualalioNew)
        Me.gbQualalioSetIP.Location = New System.Drawing.Point(17, 585)
        Me.gbQualalioSetIP.Name = "gbQualalioSetIP"
        Me.gbQualalioSetIP.Size = New System.Drawing.Size(272, 63)
        Me.gbQualalioSetIP.TabIndex = 43
        Me.gbQualalioSetIP.TabStop = False
        Me.gbQualalioSetIP.Text = "Set QUALALIO IP"
        Me.gbQualalioSetIP.Visible = False
        '
        'btnSetIPQualalio
        '
        Me.btnSetIPQualalio.Enabled = False
        Me.btnSetIPQualalio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetIPQualalio.Location = New System.Drawing.Point(191, 26)
        Me.btnSetIPQualalio.Name = "btnSetIPQualalio"
        Me.btnSetIPQualalio.Size = New System.Drawing.Size(75, 23)
        Me.btnSetIPQualalio.TabIndex = 43
        Me.btnSetIPQualalio.Text = "Set"
        Me.btnSetIPQualalio.UseVisualStyleBackColor = True
        '
        'mtbIPQualalioNew
        '
        Me.mtbIPQualalioNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPQualalioNew.Location = New System.Drawing.Point(84, 28)
        Me.mtbIPQualalioNew.Mask = "000.000.000.000"
        Me.mtbIPQualalioNew.Name = "mtbIPQualalioNew"
        Me.mtbIPQualalioNew.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPQualalioNew.TabIndex = 42
        '
        'lbIPQualalioNew
        '
        Me.lbIPQualalioNew.AutoSize = True
        Me.lbIPQualalioNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPQualalioNew.Location = New System.Drawing.Point(6, 31)
        Me.lbIPQualalioNew.Name = "lbIPQualalioNew"
        Me.lbIPQualalioNew.Size = New System.Drawing.Size(72, 13)
        Me.lbIPQualalioNew.TabIndex = 41
        Me.lbIPQualalioNew.Text = " IP-Address"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(616, 19)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(500, 240)
        Me.RichTextBox1.TabIndex = 46
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'gbSetIP
        '
        Me.gbSetIP.Controls.Add(Me.gbDSPIP)
        Me.gbSetIP.Controls.Add(Me.gbSetxPicoIP)
        Me.gbSetIP.Location = New System.Drawing.Point(8, 19)
        Me.gbSetIP.Name = "gbSetIP"
        Me.gbSetIP.Size = New System.Drawing.Size(291, 226)
        Me.gbSetIP.TabIndex = 45
        Me.gbSetIP.TabStop = False
        Me.gbSetIP.Text = "Configure new IP Addresses"
        '
        'gbDSPIP
        '
        Me.gbDSPIP.Controls.Add(Me.cbTCPDSP)
        Me.gbDSPIP.Controls.Add(Me.btnSetIPDSPnew)
        Me.gbDSPIP.Controls.Add(Me.mtbIPDSPNew)
        Me.gbDSPIP.Controls.Add(Me.lbTCPDSPNew)
        Me.gbDSPIP.Controls.Add(Me.lbIPDSPNew)
        Me.gbDSPIP.Location = New System.Drawing.Point(6, 88)
        Me.gbDSPIP.Name = "gbDSPIP"
        Me.gbDSPIP.Size = New System.Drawing.Size(272, 132)
        Me.gbDSPIP.TabIndex = 44
        Me.gbDSPIP.TabStop = False
        Me.gbDSPIP.Text = "Set DSP IP and TCP Port Number"
        '
        'cbTCPDSP
        '
        Me.cbTCPDSP.Enabled = False
        Me.cbTCPDSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTCPDSP.FormattingEnabled = True
        Me.cbTCPDSP.Items.AddRange(New Object() {"10055"})
        Me.cbTCPDSP.Location = New System.Drawing.Point(84, 65)
        Me.cbTCPDSP.Name = "cbTCPDSP"
        Me.cbTCPDSP.Size = New System.Drawing.Size(100, 21)
        Me.cbTCPDSP.TabIndex = 57
        '
        'btnSetIPDSPnew
        '
        Me.btnSetIPDSPnew.Enabled = False
        Me.btnSetIPDSPnew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetIPDSPnew.Location = New System.Drawing.Point(190, 65)
        Me.btnSetIPDSPnew.Name = "btnSetIPDSPnew"
        Me.btnSetIPDSPnew.Size = New System.Drawing.Size(75, 23)
        Me.btnSetIPDSPnew.TabIndex = 43
        Me.btnSetIPDSPnew.Text = "Set"
        Me.btnSetIPDSPnew.UseVisualStyleBackColor = True
        '
        'mtbIPDSPNew
        '
        Me.mtbIPDSPNew.Enabled = False
        Me.mtbIPDSPNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPDSPNew.Location = New System.Drawing.Point(84, 28)
        Me.mtbIPDSPNew.Mask = "000.000.000.000"
        Me.mtbIPDSPNew.Name = "mtbIPDSPNew"
        Me.mtbIPDSPNew.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPDSPNew.TabIndex = 42
        '
        'lbTCPDSPNew
        '
        Me.lbTCPDSPNew.AutoSize = True
        Me.lbTCPDSPNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTCPDSPNew.Location = New System.Drawing.Point(9, 69)
        Me.lbTCPDSPNew.Name = "lbTCPDSPNew"
        Me.lbTCPDSPNew.Size = New System.Drawing.Size(58, 13)
        Me.lbTCPDSPNew.TabIndex = 41
        Me.lbTCPDSPNew.Text = "TCP-Port"
        '
        'lbIPDSPNew
        '
        Me.lbIPDSPNew.AutoSize = True
        Me.lbIPDSPNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPDSPNew.Location = New System.Drawing.Point(6, 31)
        Me.lbIPDSPNew.Name = "lbIPDSPNew"
        Me.lbIPDSPNew.Size = New System.Drawing.Size(72, 13)
        Me.lbIPDSPNew.TabIndex = 41
        Me.lbIPDSPNew.Text = " IP-Address"
        '
        'gbSetxPicoIP
        '
        Me.gbSetxPicoIP.Controls.Add(Me.btnSetxPicoIP)
        Me.gbSetxPicoIP.Controls.Add(Me.mtbIPxPicoNew)
        Me.gbSetxPicoIP.Controls.Add(Me.lbIPxPicoNew)
        Me.gbSetxPicoIP.Location = New System.Drawing.Point(5, 19)
        Me.gbSetxPicoIP.Name = "gbSetxPicoIP"
        Me.gbSetxPicoIP.Size = New System.Drawing.Size(272, 63)
        Me.gbSetxPicoIP.TabIndex = 50
        Me.gbSetxPicoIP.TabStop = False
        Me.gbSetxPicoIP.Text = "Set ELRINIX IP"
        '
        'btnSetxPicoIP
        '
        Me.btnSetxPicoIP.Enabled = False
        Me.btnSetxPicoIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetxPicoIP.Location = New System.Drawing.Point(191, 28)
        Me.btnSetxPicoIP.Name = "btnSetxPicoIP"
        Me.btnSetxPicoIP.Size = New System.Drawing.Size(75, 23)
        Me.btnSetxPicoIP.TabIndex = 43
        Me.btnSetxPicoIP.Text = "Set"
        Me.btnSetxPicoIP.UseVisualStyleBackColor = True
        '
        'mtbIPxPicoNew
        '
        Me.mtbIPxPicoNew.Enabled = False
        Me.mtbIPxPicoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPxPicoNew.Location = New System.Drawing.Point(85, 28)
        Me.mtbIPxPicoNew.Mask = "000.000.000.000"
        Me.mtbIPxPicoNew.Name = "mtbIPxPicoNew"
        Me.mtbIPxPicoNew.Size = New System.Drawing.Size(100, 20)
        Me.mtbIPxPicoNew.TabIndex = 42
        '
        'lbIPxPicoNew
        '
        Me.lbIPxPicoNew.AutoSize = True
        Me.lbIPxPicoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIPxPicoNew.Location = New System.Drawing.Point(6, 31)
        Me.lbIPxPicoNew.Name = "lbIPxPicoNew"
        Me.lbIPxPicoNew.Size = New System.Drawing.Size(72, 13)
        Me.lbIPxPicoNew.TabIndex = 41
        Me.lbIPxPicoNew.Text = " IP-Address"
        '
        'BWClient
        '
        Me.BWClient.WorkerSupportsCancellation = True
        '
        'BWConnect
        '
        Me.BWConnect.WorkerSupportsCancellation = True
        '
        'BWClientSend
        '
        Me.BWClientSend.WorkerSupportsCancellation = True
        '
        'SSBottom
        '
        Me.SSBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.SSBottom.GripMargin = New System.Windows.Forms.Padding(0)
        Me.SSBottom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbProgressBar})
        Me.SSBottom.Location = New System.Drawing.Point(0, 776)
        Me.SSBottom.Name = "SSBottom"
        Me.SSBottom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SSBottom.Size = New System.Drawing.Size(1152, 22)
        Me.SSBottom.TabIndex = 53
        Me.SSBottom.Text = "StatusStrip1"
        '
        'pbProgressBar
        '
        Me.pbProgressBar.BackColor = System.Drawing.Color.White
        Me.pbProgressBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.pbProgressBar.Name = "pbProgressBar"
        Me.pbProgressBar.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.pbProgressBar.Size = New System.Drawing.Size(100, 16)
        Me.pbProgressBar.Step = 1
        Me.pbProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'Timer1
        '
        Me.Timer1.Interval = 65
        '
        'Timer2
        '
        Me.Timer2.Interval = 40
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaskedTextBox1.Location = New System.Drawing.Point(84, 28)
        Me.MaskedTextBox1.Mask = "000.000.000.000"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.MaskedTextBox1.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = " IP-Address"
        '
        'gbDSP
        '
        Me.gbDSP.Controls.Add(Me.MaskedTextBox1)
        Me.gbDSP.Controls.Add(Me.Label3)
        Me.gbDSP.Location = New System.Drawing.Point(945, 117)
        Me.gbDSP.Name = "gbDSP"
        Me.gbDSP.Size = New System.Drawing.Size(199, 63)
        Me.gbDSP.TabIndex = 49
        Me.gbDSP.TabStop = False
        Me.gbDSP.Text = "DSP IP Address"
        Me.gbDSP.Visible = False
        '
        'lbDisconnectInfo2
        '
        Me.lbDisconnectInfo2.AutoSize = True
        Me.lbDisconnectInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDisconnectInfo2.Location = New System.Drawing.Point(509, 113)
        Me.lbDisconnectInfo2.Name = "lbDisconnectInfo2"
        Me.lbDisconnectInfo2.Size = New System.Drawing.Size(180, 13)
        Me.lbDisconnectInfo2.TabIndex = 55
        Me.lbDisconnectInfo2.Text = "or to change network settings!"
        Me.lbDisconnectInfo2.Visible = False
        '
        'TimerConnect
        '
        Me.TimerConnect.Interval = 800
        '
        'BWDisconnect
        '
        Me.BWDisconnect.WorkerSupportsCancellation = True
        '
        'TimerDisconnect
        '
        Me.TimerDisconnect.Interval = 200
        '
        'gbFWVersion
        '
        Me.gbFWVersion.Controls.Add(Me.tbFWVersion)
        Me.gbFWVersion.Controls.Add(Me.btnGetFWVersion)
        Me.gbFWVersion.Controls.Add(Me.lbFWVersion)
        Me.gbFWVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFWVersion.Location = New System.Drawing.Point(509, 45)
        Me.gbFWVersion.Name = "gbFWVersion"
        Me.gbFWVersion.Size = New System.Drawing.Size(344, 52)
        Me.gbFWVersion.TabIndex = 47
        Me.gbFWVersion.TabStop = False
        Me.gbFWVersion.Text = "Get Firmware version"
        Me.gbFWVersion.Visible = False
        '
        'tbFWVersion
        '
        Me.tbFWVersion.Enabled = False
        Me.tbFWVersion.Location = New System.Drawing.Point(69, 20)
        Me.tbFWVersion.Name = "tbFWVersion"
        Me.tbFWVersion.Size = New System.Drawing.Size(174, 20)
        Me.tbFWVersion.TabIndex = 57
        Me.tbFWVersion.Text = "ZenroDex2Biamp=V1.00"
        '
        'btnGetFWVersion
        '
        Me.btnGetFWVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetFWVersion.Location = New System.Drawing.Point(249, 18)
        Me.btnGetFWVersion.Name = "btnGetFWVersion"
        Me.btnGetFWVersion.Size = New System.Drawing.Size(75, 23)
        Me.btnGetFWVersion.TabIndex = 43
        Me.btnGetFWVersion.Text = "Get"
        Me.btnGetFWVersion.UseVisualStyleBackColor = True
        '
        'lbFWVersion
        '
        Me.lbFWVersion.AutoSize = True
        Me.lbFWVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFWVersion.Location = New System.Drawing.Point(6, 23)
        Me.lbFWVersion.Name = "lbFWVersion"
        Me.lbFWVersion.Size = New System.Drawing.Size(57, 13)
        Me.lbFWVersion.TabIndex = 41
        Me.lbFWVersion.Text = "Firmware"
        '
        'gbNetworkAdapter
        '
        Me.gbNetworkAdapter.Controls.Add(Me.btnRefreshNetwork)
        Me.gbNetworkAdapter.Controls.Add(Me.lbNetworkAdapter)
        Me.gbNetworkAdapter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbNetworkAdapter.Location = New System.Drawing.Point(559, 44)
        Me.gbNetworkAdapter.Name = "gbNetworkAdapter"
        Me.gbNetworkAdapter.Size = New System.Drawing.Size(261, 87)
        Me.gbNetworkAdapter.TabIndex = 59
        Me.gbNetworkAdapter.TabStop = False
        Me.gbNetworkAdapter.Text = "Network adapter"
        Me.gbNetworkAdapter.Visible = False
        '
        'lbNetworkAdapter
        '
        Me.lbNetworkAdapter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lbNetworkAdapter.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNetworkAdapter.FormattingEnabled = True
        Me.lbNetworkAdapter.ItemHeight = 14
        Me.lbNetworkAdapter.Location = New System.Drawing.Point(6, 19)
        Me.lbNetworkAdapter.Name = "lbNetworkAdapter"
        Me.lbNetworkAdapter.Size = New System.Drawing.Size(168, 60)
        Me.lbNetworkAdapter.TabIndex = 0
        '
        'TimerIdentify
        '
        '
        'BWIdentify
        '
        Me.BWIdentify.WorkerSupportsCancellation = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(803, 120)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 23)
        Me.Button2.TabIndex = 60
        Me.Button2.Text = "OpenTCPClient"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(803, 142)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 23)
        Me.Button3.TabIndex = 61
        Me.Button3.Text = "CloseTCPClient"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(724, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Disconnected"
        Me.Label2.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(194, 138)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(148, 23)
        Me.Button6.TabIndex = 65
        Me.Button6.Text = "Refresh Connection State"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(348, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Port 23:"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(348, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Port 9999: "
        Me.Label5.Visible = False
        '
        'WieLange
        '
        Me.WieLange.Interval = 1000
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(845, 100)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(43, 20)
        Me.TextBox2.TabIndex = 71
        Me.TextBox2.Visible = False
        '
        'BWGetIPDSP
        '
        Me.BWGetIPDSP.WorkerSupportsCancellation = True
        '
        'Timer3
        '
        Me.Timer3.Interval = 150
        '
        'BWSetDSPIP
        '
        Me.BWSetDSPIP.WorkerSupportsCancellation = True
        '
        'pbLogo1
        '
        Me.pbLogo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbLogo1.Image = CType(resources.GetObject("pbLogo1.Image"), System.Drawing.Image)
        Me.pbLogo1.Location = New System.Drawing.Point(888, 44)
        Me.pbLogo1.Name = "pbLogo1"
        Me.pbLogo1.Size = New System.Drawing.Size(254, 70)
        Me.pbLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLogo1.TabIndex = 36
        Me.pbLogo1.TabStop = False
        '
        'btnRefreshNetwork
        '
        Me.btnRefreshNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshNetwork.Location = New System.Drawing.Point(180, 19)
        Me.btnRefreshNetwork.Name = "btnRefreshNetwork"
        Me.btnRefreshNetwork.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshNetwork.TabIndex = 60
        Me.btnRefreshNetwork.Text = "Refresh"
        Me.btnRefreshNetwork.UseVisualStyleBackColor = True
        Me.btnRefreshNetwork.Visible = False
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1152, 798)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.gbNetworkAdapter)
        Me.Controls.Add(Me.lbDSP)
        Me.Controls.Add(Me.lbNexiaInfo2)
        Me.Controls.Add(Me.cbBiampDSP)
        Me.Controls.Add(Me.lbNexiaInfo1)
        Me.Controls.Add(Me.gbFWVersion)
        Me.Controls.Add(Me.mtbIPQualalio)
        Me.Controls.Add(Me.lbNexiaSystem)
        Me.Controls.Add(Me.lbIPQualalio)
        Me.Controls.Add(Me.cbNexiaSystem)
        Me.Controls.Add(Me.lbDisconnectInfo2)
        Me.Controls.Add(Me.lbDisconnectInfo1)
        Me.Controls.Add(Me.gbQUALALIOSetup)
        Me.Controls.Add(Me.lbButtonBlock)
        Me.Controls.Add(Me.lbButton1)
        Me.Controls.Add(Me.cbButtonBlock)
        Me.Controls.Add(Me.lbButton2)
        Me.Controls.Add(Me.lbButton3)
        Me.Controls.Add(Me.lbButton4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.gbDSP)
        Me.Controls.Add(Me.SSBottom)
        Me.Controls.Add(Me.gbFindQualalio)
        Me.Controls.Add(Me.gbNetworkSetup)
        Me.Controls.Add(Me.MSMenu)
        Me.Controls.Add(Me.lbLED4)
        Me.Controls.Add(Me.pbLogo1)
        Me.Controls.Add(Me.lbLED3)
        Me.Controls.Add(Me.cbLEDBlock)
        Me.Controls.Add(Me.lbLED2)
        Me.Controls.Add(Me.lbLEDBlock)
        Me.Controls.Add(Me.lbLED1)
        Me.Controls.Add(Me.lbLEDCh)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MSMenu
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northfield Audio: ELRINIX Setup Tool"
        Me.MSMenu.ResumeLayout(False)
        Me.MSMenu.PerformLayout()
        Me.gbQUALALIOSetup.ResumeLayout(False)
        Me.gbQUALALIOSetup.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFindQualalio.ResumeLayout(False)
        Me.gbNetworkSetup.ResumeLayout(False)
        Me.gbGetIPDSP.ResumeLayout(False)
        Me.gbGetIPDSP.PerformLayout()
        Me.gbQualalioSetIP.ResumeLayout(False)
        Me.gbQualalioSetIP.PerformLayout()
        Me.gbSetIP.ResumeLayout(False)
        Me.gbDSPIP.ResumeLayout(False)
        Me.gbDSPIP.PerformLayout()
        Me.gbSetxPicoIP.ResumeLayout(False)
        Me.gbSetxPicoIP.PerformLayout()
        Me.SSBottom.ResumeLayout(False)
        Me.SSBottom.PerformLayout()
        Me.gbDSP.ResumeLayout(False)
        Me.gbDSP.PerformLayout()
        Me.gbFWVersion.ResumeLayout(False)
        Me.gbFWVersion.PerformLayout()
        Me.gbNetworkAdapter.ResumeLayout(False)
        CType(Me.pbLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MSMenu = New System.Windows.Forms.MenuStrip()
        Me.MSARVIGOSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSNetworkSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbQUALALIOSetup = New System.Windows.Forms.GroupBox()
        Me.gbFader = New System.Windows.Forms.GroupBox()
        Me.lbGainName2 = New System.Windows.Forms.Label()
        Me.lbGainName1 = New System.Windows.Forms.Label()
        Me.lbGroupNr2_1 = New System.Windows.Forms.Label()
        Me.lbGroupNr1_1 = New System.Windows.Forms.Label()
        Me.mtbF16Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF15Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF14Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF13Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF12Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF11Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF10Group = New System.Windows.Forms.MaskedTextBox()
        Me.cbF16Group = New System.Windows.Forms.CheckBox()
        Me.cbF15Group = New System.Windows.Forms.CheckBox()
        Me.cbF14Group = New System.Windows.Forms.CheckBox()
        Me.cbF13Group = New System.Windows.Forms.CheckBox()
        Me.cbF12Group = New System.Windows.Forms.CheckBox()
        Me.cbF11Group = New System.Windows.Forms.CheckBox()
        Me.cbF10Group = New System.Windows.Forms.CheckBox()
        Me.lbGroupMode2 = New System.Windows.Forms.Label()
        Me.lbGroupNr2 = New System.Windows.Forms.Label()
        Me.cbF09Group = New System.Windows.Forms.CheckBox()
        Me.mtbF09Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF08Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF07Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF06Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF05Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF04Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF03Group = New System.Windows.Forms.MaskedTextBox()
        Me.mtbF02Group = New System.Windows.Forms.MaskedTextBox()
        Me.cbF08Group = New System.Windows.Forms.CheckBox()
        Me.cbF07Group = New System.Windows.Forms.CheckBox()
        Me.cbF06Group = New System.Windows.Forms.CheckBox()
        Me.cbF05Group = New System.Windows.Forms.CheckBox()
        Me.cbF04Group = New System.Windows.Forms.CheckBox()
        Me.cbF03Group = New System.Windows.Forms.CheckBox()
        Me.cbF02Group = New System.Windows.Forms.CheckBox()
        Me.lbGroupMode1 = New System.Windows.Forms.Label()
        Me.lbGroupNr1 = New System.Windows.Forms.Label()
        Me.cbF01Group = New System.Windows.Forms.CheckBox()
        Me.mtbF01Group = New System.Windows.Forms.MaskedTextBox()
        Me.lb16 = New System.Windows.Forms.Label()
        Me.lb15 = New System.Windows.Forms.Label()
        Me.lb14 = New System.Windows.Forms.Label()
        Me.lb13 = New System.Windows.Forms.Label()
        Me.lb12 = New System.Windows.Forms.Label()
        Me.lb11 = New System.Windows.Forms.Label()
        Me.lb10 = New System.Windows.Forms.Label()
        Me.lb9 = New System.Windows.Forms.Label()
        Me.lbFaderNr16 = New System.Windows.Forms.Label()
        Me.lbFaderNr15 = New System.Windows.Forms.Label()
        Me.lbFaderNr14 = New System.Windows.Forms.Label()
        Me.lbFaderNr13 = New System.Windows.Forms.Label()
        Me.lbFaderNr12 = New System.Windows.Forms.Label()
        Me.lbFaderNr11 = New System.Windows.Forms.Label()
        Me.lbFaderNr10 = New System.Windows.Forms.Label()
        Me.lbFaderNr9 = New System.Windows.Forms.Label()
        Me.lb8 = New System.Windows.Forms.Label()
        Me.lb7 = New System.Windows.Forms.Label()
        Me.lb6 = New System.Windows.Forms.Label()
        Me.lb5 = New System.Windows.Forms.Label()
        Me.lb4 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.lbFaderNr8 = New System.Windows.Forms.Label()
        Me.lbFaderNr7 = New System.Windows.Forms.Label()
        Me.lbFaderNr6 = New System.Windows.Forms.Label()
        Me.lbFaderNr5 = New System.Windows.Forms.Label()
        Me.lbFaderNr4 = New System.Windows.Forms.Label()
        Me.lbFaderNr3 = New System.Windows.Forms.Label()
        Me.lbFaderNr2 = New System.Windows.Forms.Label()
        Me.lbFaderNr1 = New System.Windows.Forms.Label()
        Me.gbButton = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbButton5 = New System.Windows.Forms.Label()
        Me.lbButton4 = New System.Windows.Forms.Label()
        Me.lbButton3 = New System.Windows.Forms.Label()
        Me.lbButton2 = New System.Windows.Forms.Label()
        Me.lbButton1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbParamaterSetNr = New System.Windows.Forms.Label()
        Me.mtbPara5 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara4 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara3 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara2 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPara1 = New System.Windows.Forms.MaskedTextBox()
        Me.cbFaderBank = New System.Windows.Forms.CheckBox()
        Me.btnSendSettings = New System.Windows.Forms.Button()
        Me.btnGetSettings = New System.Windows.Forms.Button()
        Me.mtbIPQualalio = New System.Windows.Forms.MaskedTextBox()
        Me.lbIPQualalio = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbARVIGOmotoNr = New System.Windows.Forms.Label()
        Me.cbARVIGOmotoNr = New System.Windows.Forms.ComboBox()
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
        Me.gbFader.SuspendLayout()
        Me.gbButton.SuspendLayout()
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
        Me.MSARVIGOSetup.Size = New System.Drawing.Size(120, 20)
        Me.MSARVIGOSetup.Text = "ZenroDex setup"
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
        Me.gbQUALALIOSetup.Controls.Add(Me.gbFader)
        Me.gbQUALALIOSetup.Controls.Add(Me.gbButton)
        Me.gbQUALALIOSetup.Controls.Add(Me.btnSendSettings)
        Me.gbQUALALIOSetup.Controls.Add(Me.btnGetSettings)
        Me.gbQUALALIOSetup.Controls.Add(Me.mtbIPQualalio)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbIPQualalio)
        Me.gbQUALALIOSetup.Controls.Add(Me.Button1)
        Me.gbQUALALIOSetup.Controls.Add(Me.lbARVIGOmotoNr)
        Me.gbQUALALIOSetup.Controls.Add(Me.cbARVIGOmotoNr)
        Me.gbQUALALIOSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbQUALALIOSetup.Location = New System.Drawing.Point(8, 170)
        Me.gbQUALALIOSetup.Name = "gbQUALALIOSetup"
        Me.gbQUALALIOSetup.Size = New System.Drawing.Size(1130, 630)
        Me.gbQUALALIOSetup.TabIndex = 1
        Me.gbQUALALIOSetup.TabStop = False
        Me.gbQUALALIOSetup.Text = "ZenroDex Setup"
        '
        'gbFader
        '
        Me.gbFader.Controls.Add(Me.lbGainName2)
        Me.gbFader.Controls.Add(Me.lbGainName1)
        Me.gbFader.Controls.Add(Me.lbGroupNr2_1)
        Me.gbFader.Controls.Add(Me.lbGroupNr1_1)
        Me.gbFader.Controls.Add(Me.mtbF16Group)
        Me.gbFader.Controls.Add(Me.mtbF15Group)
        Me.gbFader.Controls.Add(Me.mtbF14Group)
        Me.gbFader.Controls.Add(Me.mtbF13Group)
        Me.gbFader.Controls.Add(Me.mtbF12Group)
        Me.gbFader.Controls.Add(Me.mtbF11Group)
        Me.gbFader.Controls.Add(Me.mtbF10Group)
        Me.gbFader.Controls.Add(Me.cbF16Group)
        Me.gbFader.Controls.Add(Me.cbF15Group)
        Me.gbFader.Controls.Add(Me.cbF14Group)
        Me.gbFader.Controls.Add(Me.cbF13Group)
        Me.gbFader.Controls.Add(Me.cbF12Group)
        Me.gbFader.Controls.Add(Me.cbF11Group)
        Me.gbFader.Controls.Add(Me.cbF10Group)
        Me.gbFader.Controls.Add(Me.lbGroupMode2)
        Me.gbFader.Controls.Add(Me.lbGroupNr2)
        Me.gbFader.Controls.Add(Me.cbF09Group)
        Me.gbFader.Controls.Add(Me.mtbF09Group)
        Me.gbFader.Controls.Add(Me.mtbF08Group)
        Me.gbFader.Controls.Add(Me.mtbF07Group)
        Me.gbFader.Controls.Add(Me.mtbF06Group)
        Me.gbFader.Controls.Add(Me.mtbF05Group)
        Me.gbFader.Controls.Add(Me.mtbF04Group)
        Me.gbFader.Controls.Add(Me.mtbF03Group)
        Me.gbFader.Controls.Add(Me.mtbF02Group)
        Me.gbFader.Controls.Add(Me.cbF08Group)
        Me.gbFader.Controls.Add(Me.cbF07Group)
        Me.gbFader.Controls.Add(Me.cbF06Group)
        Me.gbFader.Controls.Add(Me.cbF05Group)
        Me.gbFader.Controls.Add(Me.cbF04Group)
        Me.gbFader.Controls.Add(Me.cbF03Group)
        Me.gbFader.Controls.Add(Me.cbF02Group)
        Me.gbFader.Controls.Add(Me.lbGroupMode1)
        Me.gbFader.Controls.Add(Me.lbGroupNr1)
        Me.gbFader.Controls.Add(Me.cbF01Group)
        Me.gbFader.Controls.Add(Me.mtbF01Group)
        Me.gbFader.Controls.Add(Me.lb16)
        Me.gbFader.Controls.Add(Me.lb15)
        Me.gbFader.Controls.Add(Me.lb14)
        Me.gbFader.Controls.Add(Me.lb13)
        Me.gbFader.Controls.Add(Me.lb12)
        Me.gbFader.Controls.Add(Me.lb11)
        Me.gbFader.Controls.Add(Me.lb10)
        Me.gbFader.Controls.Add(Me.lb9)
        Me.gbFader.Controls.Add(Me.lbFaderNr16)
        Me.gbFader.Controls.Add(Me.lbFaderNr15)
        Me.gbFader.Controls.Add(Me.lbFaderNr14)
        Me.gbFader.Controls.Add(Me.lbFaderNr13)
        Me.gbFader.Controls.Add(Me.lbFaderNr12)
        Me.gbFader.Controls.Add(Me.lbFaderNr11)
        Me.gbFader.Controls.Add(Me.lbFaderNr10)
        Me.gbFader.Controls.Add(Me.lbFaderNr9)
        Me.gbFader.Controls.Add(Me.lb8)
        Me.gbFader.Controls.Add(Me.lb7)
        Me.gbFader.Controls.Add(Me.lb6)
        Me.gbFader.Controls.Add(Me.lb5)
        Me.gbFader.Controls.Add(Me.lb4)
        Me.gbFader.Controls.Add(Me.lb3)
        Me.gbFader.Controls.Add(Me.lb2)
        Me.gbFader.Controls.Add(Me.lb1)
        Me.gbFader.Controls.Add(Me.lbFaderNr8)
        Me.gbFader.Controls.Add(Me.lbFaderNr7)
        Me.gbFader.Controls.Add(Me.lbFaderNr6)
        Me.gbFader.Controls.Add(Me.lbFaderNr5)
        Me.gbFader.Controls.Add(Me.lbFaderNr4)
        Me.gbFader.Controls.Add(Me.lbFaderNr3)
        Me.gbFader.Controls.Add(Me.lbFaderNr2)
        Me.gbFader.Controls.Add(Me.lbFaderNr1)
        Me.gbFader.Location = New System.Drawing.Point(12, 174)
        Me.gbFader.Name = "gbFader"
        Me.gbFader.Size = New System.Drawing.Size(887, 204)
        Me.gbFader.TabIndex = 264
        Me.gbFader.TabStop = False
        Me.gbFader.Text = "Fader Settings"
        '
        'lbGainName2
        '
        Me.lbGainName2.AutoSize = True
        Me.lbGainName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGainName2.Location = New System.Drawing.Point(6, 201)
        Me.lbGainName2.Name = "lbGainName2"
        Me.lbGainName2.Size = New System.Drawing.Size(60, 13)
        Me.lbGainName2.TabIndex = 263
        Me.lbGainName2.Text = "Gain Name"
        Me.lbGainName2.Visible = False
        '
        'lbGainName1
        '
        Me.lbGainName1.AutoSize = True
        Me.lbGainName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGainName1.Location = New System.Drawing.Point(7, 57)
        Me.lbGainName1.Name = "lbGainName1"
        Me.lbGainName1.Size = New System.Drawing.Size(60, 13)
        Me.lbGainName1.TabIndex = 262
        Me.lbGainName1.Text = "Gain Name"
        '
        'lbGroupNr2_1
        '
        Me.lbGroupNr2_1.AutoSize = True
        Me.lbGroupNr2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGroupNr2_1.Location = New System.Drawing.Point(6, 256)
        Me.lbGroupNr2_1.Name = "lbGroupNr2_1"
        Me.lbGroupNr2_1.Size = New System.Drawing.Size(40, 13)
        Me.lbGroupNr2_1.TabIndex = 261
        Me.lbGroupNr2_1.Text = "(01-99)"
        Me.lbGroupNr2_1.Visible = False
        '
        'lbGroupNr1_1
        '
        Me.lbGroupNr1_1.AutoSize = True
        Me.lbGroupNr1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGroupNr1_1.Location = New System.Drawing.Point(6, 112)
        Me.lbGroupNr1_1.Name = "lbGroupNr1_1"
        Me.lbGroupNr1_1.Size = New System.Drawing.Size(40, 13)
        Me.lbGroupNr1_1.TabIndex = 260
        Me.lbGroupNr1_1.Text = "(01-99)"
        '
        'mtbF16Group
        '
        Me.mtbF16Group.AllowPromptAsInput = False
        Me.mtbF16Group.AsciiOnly = True
        Me.mtbF16Group.Enabled = False
        Me.mtbF16Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF16Group.Location = New System.Drawing.Point(780, 240)
        Me.mtbF16Group.Mask = "09"
        Me.mtbF16Group.Name = "mtbF16Group"
        Me.mtbF16Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF16Group.TabIndex = 245
        Me.mtbF16Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF16Group.Visible = False
        '
        'mtbF15Group
        '
        Me.mtbF15Group.AllowPromptAsInput = False
        Me.mtbF15Group.AsciiOnly = True
        Me.mtbF15Group.Enabled = False
        Me.mtbF15Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF15Group.Location = New System.Drawing.Point(680, 240)
        Me.mtbF15Group.Mask = "09"
        Me.mtbF15Group.Name = "mtbF15Group"
        Me.mtbF15Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF15Group.TabIndex = 244
        Me.mtbF15Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF15Group.Visible = False
        '
        'mtbF14Group
        '
        Me.mtbF14Group.AllowPromptAsInput = False
        Me.mtbF14Group.AsciiOnly = True
        Me.mtbF14Group.Enabled = False
        Me.mtbF14Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF14Group.Location = New System.Drawing.Point(580, 240)
        Me.mtbF14Group.Mask = "09"
        Me.mtbF14Group.Name = "mtbF14Group"
        Me.mtbF14Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF14Group.TabIndex = 243
        Me.mtbF14Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF14Group.Visible = False
        '
        'mtbF13Group
        '
        Me.mtbF13Group.AllowPromptAsInput = False
        Me.mtbF13Group.AsciiOnly = True
        Me.mtbF13Group.Enabled = False
        Me.mtbF13Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF13Group.Location = New System.Drawing.Point(480, 240)
        Me.mtbF13Group.Mask = "09"
        Me.mtbF13Group.Name = "mtbF13Group"
        Me.mtbF13Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF13Group.TabIndex = 242
        Me.mtbF13Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF13Group.Visible = False
        '
        'mtbF12Group
        '
        Me.mtbF12Group.AllowPromptAsInput = False
        Me.mtbF12Group.AsciiOnly = True
        Me.mtbF12Group.Enabled = False
        Me.mtbF12Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF12Group.Location = New System.Drawing.Point(380, 240)
        Me.mtbF12Group.Mask = "09"
        Me.mtbF12Group.Name = "mtbF12Group"
        Me.mtbF12Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF12Group.TabIndex = 241
        Me.mtbF12Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF12Group.Visible = False
        '
        'mtbF11Group
        '
        Me.mtbF11Group.AllowPromptAsInput = False
        Me.mtbF11Group.AsciiOnly = True
        Me.mtbF11Group.Enabled = False
        Me.mtbF11Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF11Group.Location = New System.Drawing.Point(280, 240)
        Me.mtbF11Group.Mask = "09"
        Me.mtbF11Group.Name = "mtbF11Group"
        Me.mtbF11Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF11Group.TabIndex = 240
        Me.mtbF11Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF11Group.Visible = False
        '
        'mtbF10Group
        '
        Me.mtbF10Group.AllowPromptAsInput = False
        Me.mtbF10Group.AsciiOnly = True
        Me.mtbF10Group.Enabled = False
        Me.mtbF10Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF10Group.Location = New System.Drawing.Point(180, 240)
        Me.mtbF10Group.Mask = "09"
        Me.mtbF10Group.Name = "mtbF10Group"
        Me.mtbF10Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF10Group.TabIndex = 239
        Me.mtbF10Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF10Group.Visible = False
        '
        'cbF16Group
        '
        Me.cbF16Group.AutoSize = True
        Me.cbF16Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF16Group.Location = New System.Drawing.Point(780, 220)
        Me.cbF16Group.Name = "cbF16Group"
        Me.cbF16Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF16Group.TabIndex = 238
        Me.cbF16Group.UseVisualStyleBackColor = True
        Me.cbF16Group.Visible = False
        '
        'cbF15Group
        '
        Me.cbF15Group.AutoSize = True
        Me.cbF15Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF15Group.Location = New System.Drawing.Point(680, 220)
        Me.cbF15Group.Name = "cbF15Group"
        Me.cbF15Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF15Group.TabIndex = 237
        Me.cbF15Group.UseVisualStyleBackColor = True
        Me.cbF15Group.Visible = False
        '
        'cbF14Group
        '
        Me.cbF14Group.AutoSize = True
        Me.cbF14Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF14Group.Location = New System.Drawing.Point(580, 220)
        Me.cbF14Group.Name = "cbF14Group"
        Me.cbF14Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF14Group.TabIndex = 236
        Me.cbF14Group.UseVisualStyleBackColor = True
        Me.cbF14Group.Visible = False
        '
        'cbF13Group
        '
        Me.cbF13Group.AutoSize = True
        Me.cbF13Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF13Group.Location = New System.Drawing.Point(480, 220)
        Me.cbF13Group.Name = "cbF13Group"
        Me.cbF13Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF13Group.TabIndex = 235
        Me.cbF13Group.UseVisualStyleBackColor = True
        Me.cbF13Group.Visible = False
        '
        'cbF12Group
        '
        Me.cbF12Group.AutoSize = True
        Me.cbF12Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF12Group.Location = New System.Drawing.Point(380, 220)
        Me.cbF12Group.Name = "cbF12Group"
        Me.cbF12Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF12Group.TabIndex = 234
        Me.cbF12Group.UseVisualStyleBackColor = True
        Me.cbF12Group.Visible = False
        '
        'cbF11Group
        '
        Me.cbF11Group.AutoSize = True
        Me.cbF11Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF11Group.Location = New System.Drawing.Point(280, 220)
        Me.cbF11Group.Name = "cbF11Group"
        Me.cbF11Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF11Group.TabIndex = 233
        Me.cbF11Group.UseVisualStyleBackColor = True
        Me.cbF11Group.Visible = False
        '
        'cbF10Group
        '
        Me.cbF10Group.AutoSize = True
        Me.cbF10Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF10Group.Location = New System.Drawing.Point(180, 220)
        Me.cbF10Group.Name = "cbF10Group"
        Me.cbF10Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF10Group.TabIndex = 232
        Me.cbF10Group.UseVisualStyleBackColor = True
        Me.cbF10Group.Visible = False
        '
        'lbGroupMode2
        '
        Me.lbGroupMode2.AutoSize = True
        Me.lbGroupMode2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGroupMode2.Location = New System.Drawing.Point(7, 221)
        Me.lbGroupMode2.Name = "lbGroupMode2"
        Me.lbGroupMode2.Size = New System.Drawing.Size(66, 13)
        Me.lbGroupMode2.TabIndex = 231
        Me.lbGroupMode2.Text = "Group Mode"
        Me.lbGroupMode2.Visible = False
        '
        'lbGroupNr2
        '
        Me.lbGroupNr2.AutoSize = True
        Me.lbGroupNr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGroupNr2.Location = New System.Drawing.Point(7, 243)
        Me.lbGroupNr2.Name = "lbGroupNr2"
        Me.lbGroupNr2.Size = New System.Drawing.Size(53, 13)
        Me.lbGroupNr2.TabIndex = 230
        Me.lbGroupNr2.Text = "Group Nr."
        Me.lbGroupNr2.Visible = False
        '
        'cbF09Group
        '
        Me.cbF09Group.AutoSize = True
        Me.cbF09Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF09Group.Location = New System.Drawing.Point(80, 220)
        Me.cbF09Group.Name = "cbF09Group"
        Me.cbF09Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF09Group.TabIndex = 229
        Me.cbF09Group.UseVisualStyleBackColor = True
        Me.cbF09Group.Visible = False
        '
        'mtbF09Group
        '
        Me.mtbF09Group.AllowPromptAsInput = False
        Me.mtbF09Group.AsciiOnly = True
        Me.mtbF09Group.Enabled = False
        Me.mtbF09Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF09Group.Location = New System.Drawing.Point(80, 240)
        Me.mtbF09Group.Mask = "09"
        Me.mtbF09Group.Name = "mtbF09Group"
        Me.mtbF09Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF09Group.TabIndex = 228
        Me.mtbF09Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbF09Group.Visible = False
        '
        'mtbF08Group
        '
        Me.mtbF08Group.AllowPromptAsInput = False
        Me.mtbF08Group.AsciiOnly = True
        Me.mtbF08Group.Enabled = False
        Me.mtbF08Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF08Group.Location = New System.Drawing.Point(780, 96)
        Me.mtbF08Group.Mask = "09"
        Me.mtbF08Group.Name = "mtbF08Group"
        Me.mtbF08Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF08Group.TabIndex = 227
        Me.mtbF08Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbF07Group
        '
        Me.mtbF07Group.AllowPromptAsInput = False
        Me.mtbF07Group.AsciiOnly = True
        Me.mtbF07Group.Enabled = False
        Me.mtbF07Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF07Group.Location = New System.Drawing.Point(680, 96)
        Me.mtbF07Group.Mask = "09"
        Me.mtbF07Group.Name = "mtbF07Group"
        Me.mtbF07Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF07Group.TabIndex = 226
        Me.mtbF07Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbF06Group
        '
        Me.mtbF06Group.AllowPromptAsInput = False
        Me.mtbF06Group.AsciiOnly = True
        Me.mtbF06Group.Enabled = False
        Me.mtbF06Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF06Group.Location = New System.Drawing.Point(580, 96)
        Me.mtbF06Group.Mask = "09"
        Me.mtbF06Group.Name = "mtbF06Group"
        Me.mtbF06Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF06Group.TabIndex = 225
        Me.mtbF06Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbF05Group
        '
        Me.mtbF05Group.AllowPromptAsInput = False
        Me.mtbF05Group.AsciiOnly = True
        Me.mtbF05Group.Enabled = False
        Me.mtbF05Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF05Group.Location = New System.Drawing.Point(480, 96)
        Me.mtbF05Group.Mask = "09"
        Me.mtbF05Group.Name = "mtbF05Group"
        Me.mtbF05Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF05Group.TabIndex = 224
        Me.mtbF05Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbF04Group
        '
        Me.mtbF04Group.AllowPromptAsInput = False
        Me.mtbF04Group.AsciiOnly = True
        Me.mtbF04Group.Enabled = False
        Me.mtbF04Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF04Group.Location = New System.Drawing.Point(380, 96)
        Me.mtbF04Group.Mask = "09"
        Me.mtbF04Group.Name = "mtbF04Group"
        Me.mtbF04Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF04Group.TabIndex = 223
        Me.mtbF04Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbF03Group
        '
        Me.mtbF03Group.AllowPromptAsInput = False
        Me.mtbF03Group.AsciiOnly = True
        Me.mtbF03Group.Enabled = False
        Me.mtbF03Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF03Group.Location = New System.Drawing.Point(280, 96)
        Me.mtbF03Group.Mask = "09"
        Me.mtbF03Group.Name = "mtbF03Group"
        Me.mtbF03Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF03Group.TabIndex = 222
        Me.mtbF03Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbF02Group
        '
        Me.mtbF02Group.AllowPromptAsInput = False
        Me.mtbF02Group.AsciiOnly = True
        Me.mtbF02Group.Enabled = False
        Me.mtbF02Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF02Group.Location = New System.Drawing.Point(180, 96)
        Me.mtbF02Group.Mask = "09"
        Me.mtbF02Group.Name = "mtbF02Group"
        Me.mtbF02Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF02Group.TabIndex = 221
        Me.mtbF02Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbF08Group
        '
        Me.cbF08Group.AutoSize = True
        Me.cbF08Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF08Group.Location = New System.Drawing.Point(780, 76)
        Me.cbF08Group.Name = "cbF08Group"
        Me.cbF08Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF08Group.TabIndex = 220
        Me.cbF08Group.UseVisualStyleBackColor = True
        '
        'cbF07Group
        '
        Me.cbF07Group.AutoSize = True
        Me.cbF07Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF07Group.Location = New System.Drawing.Point(680, 76)
        Me.cbF07Group.Name = "cbF07Group"
        Me.cbF07Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF07Group.TabIndex = 219
        Me.cbF07Group.UseVisualStyleBackColor = True
        '
        'cbF06Group
        '
        Me.cbF06Group.AutoSize = True
        Me.cbF06Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF06Group.Location = New System.Drawing.Point(580, 76)
        Me.cbF06Group.Name = "cbF06Group"
        Me.cbF06Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF06Group.TabIndex = 218
        Me.cbF06Group.UseVisualStyleBackColor = True
        '
        'cbF05Group
        '
        Me.cbF05Group.AutoSize = True
        Me.cbF05Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF05Group.Location = New System.Drawing.Point(480, 76)
        Me.cbF05Group.Name = "cbF05Group"
        Me.cbF05Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF05Group.TabIndex = 217
        Me.cbF05Group.UseVisualStyleBackColor = True
        '
        'cbF04Group
        '
        Me.cbF04Group.AutoSize = True
        Me.cbF04Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF04Group.Location = New System.Drawing.Point(380, 76)
        Me.cbF04Group.Name = "cbF04Group"
        Me.cbF04Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF04Group.TabIndex = 216
        Me.cbF04Group.UseVisualStyleBackColor = True
        '
        'cbF03Group
        '
        Me.cbF03Group.AutoSize = True
        Me.cbF03Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF03Group.Location = New System.Drawing.Point(280, 76)
        Me.cbF03Group.Name = "cbF03Group"
        Me.cbF03Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF03Group.TabIndex = 215
        Me.cbF03Group.UseVisualStyleBackColor = True
        '
        'cbF02Group
        '
        Me.cbF02Group.AutoSize = True
        Me.cbF02Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF02Group.Location = New System.Drawing.Point(180, 76)
        Me.cbF02Group.Name = "cbF02Group"
        Me.cbF02Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF02Group.TabIndex = 214
        Me.cbF02Group.UseVisualStyleBackColor = True
        '
        'lbGroupMode1
        '
        Me.lbGroupMode1.AutoSize = True
        Me.lbGroupMode1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGroupMode1.Location = New System.Drawing.Point(7, 77)
        Me.lbGroupMode1.Name = "lbGroupMode1"
        Me.lbGroupMode1.Size = New System.Drawing.Size(66, 13)
        Me.lbGroupMode1.TabIndex = 213
        Me.lbGroupMode1.Text = "Group Mode"
        '
        'lbGroupNr1
        '
        Me.lbGroupNr1.AutoSize = True
        Me.lbGroupNr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGroupNr1.Location = New System.Drawing.Point(7, 99)
        Me.lbGroupNr1.Name = "lbGroupNr1"
        Me.lbGroupNr1.Size = New System.Drawing.Size(53, 13)
        Me.lbGroupNr1.TabIndex = 212
        Me.lbGroupNr1.Text = "Group Nr."
        '
        'cbF01Group
        '
        Me.cbF01Group.AutoSize = True
        Me.cbF01Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbF01Group.Location = New System.Drawing.Point(80, 76)
        Me.cbF01Group.Name = "cbF01Group"
        Me.cbF01Group.Size = New System.Drawing.Size(15, 14)
        Me.cbF01Group.TabIndex = 211
        Me.cbF01Group.UseVisualStyleBackColor = True
        '
        'mtbF01Group
        '
        Me.mtbF01Group.AllowPromptAsInput = False
        Me.mtbF01Group.AsciiOnly = True
        Me.mtbF01Group.Enabled = False
        Me.mtbF01Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbF01Group.Location = New System.Drawing.Point(80, 96)
        Me.mtbF01Group.Mask = "09"
        Me.mtbF01Group.Name = "mtbF01Group"
        Me.mtbF01Group.Size = New System.Drawing.Size(33, 20)
        Me.mtbF01Group.TabIndex = 210
        Me.mtbF01Group.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lb16
        '
        Me.lb16.AutoSize = True
        Me.lb16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb16.Location = New System.Drawing.Point(777, 184)
        Me.lb16.Name = "lb16"
        Me.lb16.Size = New System.Drawing.Size(57, 13)
        Me.lb16.TabIndex = 80
        Me.lb16.Text = "Fader 16"
        Me.lb16.Visible = False
        '
        'lb15
        '
        Me.lb15.AutoSize = True
        Me.lb15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb15.Location = New System.Drawing.Point(677, 184)
        Me.lb15.Name = "lb15"
        Me.lb15.Size = New System.Drawing.Size(57, 13)
        Me.lb15.TabIndex = 79
        Me.lb15.Text = "Fader 15"
        Me.lb15.Visible = False
        '
        'lb14
        '
        Me.lb14.AutoSize = True
        Me.lb14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb14.Location = New System.Drawing.Point(577, 184)
        Me.lb14.Name = "lb14"
        Me.lb14.Size = New System.Drawing.Size(57, 13)
        Me.lb14.TabIndex = 78
        Me.lb14.Text = "Fader 14"
        Me.lb14.Visible = False
        '
        'lb13
        '
        Me.lb13.AutoSize = True
        Me.lb13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb13.Location = New System.Drawing.Point(477, 184)
        Me.lb13.Name = "lb13"
        Me.lb13.Size = New System.Drawing.Size(57, 13)
        Me.lb13.TabIndex = 77
        Me.lb13.Text = "Fader 13"
        Me.lb13.Visible = False
        '
        'lb12
        '
        Me.lb12.AutoSize = True
        Me.lb12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb12.Location = New System.Drawing.Point(377, 184)
        Me.lb12.Name = "lb12"
        Me.lb12.Size = New System.Drawing.Size(57, 13)
        Me.lb12.TabIndex = 76
        Me.lb12.Text = "Fader 12"
        Me.lb12.Visible = False
        '
        'lb11
        '
        Me.lb11.AutoSize = True
        Me.lb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb11.Location = New System.Drawing.Point(277, 184)
        Me.lb11.Name = "lb11"
        Me.lb11.Size = New System.Drawing.Size(57, 13)
        Me.lb11.TabIndex = 75
        Me.lb11.Text = "Fader 11"
        Me.lb11.Visible = False
        '
        'lb10
        '
        Me.lb10.AutoSize = True
        Me.lb10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb10.Location = New System.Drawing.Point(177, 184)
        Me.lb10.Name = "lb10"
        Me.lb10.Size = New System.Drawing.Size(57, 13)
        Me.lb10.TabIndex = 74
        Me.lb10.Text = "Fader 10"
        Me.lb10.Visible = False
        '
        'lb9
        '
        Me.lb9.AutoSize = True
        Me.lb9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb9.Location = New System.Drawing.Point(77, 184)
        Me.lb9.Name = "lb9"
        Me.lb9.Size = New System.Drawing.Size(50, 13)
        Me.lb9.TabIndex = 73
        Me.lb9.Text = "Fader 9"
        Me.lb9.Visible = False
        '
        'lbFaderNr16
        '
        Me.lbFaderNr16.AutoSize = True
        Me.lbFaderNr16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr16.Location = New System.Drawing.Point(777, 201)
        Me.lbFaderNr16.Name = "lbFaderNr16"
        Me.lbFaderNr16.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr16.TabIndex = 72
        Me.lbFaderNr16.Text = "M1QUALALIO 16"
        Me.lbFaderNr16.Visible = False
        '
        'lbFaderNr15
        '
        Me.lbFaderNr15.AutoSize = True
        Me.lbFaderNr15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr15.Location = New System.Drawing.Point(677, 201)
        Me.lbFaderNr15.Name = "lbFaderNr15"
        Me.lbFaderNr15.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr15.TabIndex = 71
        Me.lbFaderNr15.Text = "M1QUALALIO 15"
        Me.lbFaderNr15.Visible = False
        '
        'lbFaderNr14
        '
        Me.lbFaderNr14.AutoSize = True
        Me.lbFaderNr14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr14.Location = New System.Drawing.Point(577, 201)
        Me.lbFaderNr14.Name = "lbFaderNr14"
        Me.lbFaderNr14.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr14.TabIndex = 70
        Me.lbFaderNr14.Text = "M1QUALALIO 14"
        Me.lbFaderNr14.Visible = False
        '
        'lbFaderNr13
        '
        Me.lbFaderNr13.AutoSize = True
        Me.lbFaderNr13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr13.Location = New System.Drawing.Point(477, 201)
        Me.lbFaderNr13.Name = "lbFaderNr13"
        Me.lbFaderNr13.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr13.TabIndex = 69
        Me.lbFaderNr13.Text = "M1QUALALIO 13"
        Me.lbFaderNr13.Visible = False
        '
        'lbFaderNr12
        '
        Me.lbFaderNr12.AutoSize = True
        Me.lbFaderNr12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr12.Location = New System.Drawing.Point(377, 201)
        Me.lbFaderNr12.Name = "lbFaderNr12"
        Me.lbFaderNr12.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr12.TabIndex = 68
        Me.lbFaderNr12.Text = "M1QUALALIO 12"
        Me.lbFaderNr12.Visible = False
        '
        'lbFaderNr11
        '
        Me.lbFaderNr11.AutoSize = True
        Me.lbFaderNr11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr11.Location = New System.Drawing.Point(277, 201)
        Me.lbFaderNr11.Name = "lbFaderNr11"
        Me.lbFaderNr11.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr11.TabIndex = 67
        Me.lbFaderNr11.Text = "M1QUALALIO 11"
        Me.lbFaderNr11.Visible = False
        '
        'lbFaderNr10
        '
        Me.lbFaderNr10.AutoSize = True
        Me.lbFaderNr10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr10.Location = New System.Drawing.Point(177, 201)
        Me.lbFaderNr10.Name = "lbFaderNr10"
        Me.lbFaderNr10.Size = New System.Drawing.Size(78, 13)
        Me.lbFaderNr10.TabIndex = 66
        Me.lbFaderNr10.Text = "M1QUALALIO 10"
        Me.lbFaderNr10.Visible = False
        '
        'lbFaderNr9
        '
        Me.lbFaderNr9.AutoSize = True
        Me.lbFaderNr9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr9.Location = New System.Drawing.Point(77, 201)
        Me.lbFaderNr9.Name = "lbFaderNr9"
        Me.lbFaderNr9.Size = New System.Drawing.Size(72, 13)
        Me.lbFaderNr9.TabIndex = 65
        Me.lbFaderNr9.Text = "M1QUALALIO 9"
        Me.lbFaderNr9.Visible = False
        '
        'lb8
        '
        Me.lb8.AutoSize = True
        Me.lb8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb8.Location = New System.Drawing.Point(777, 40)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(50, 13)
        Me.lb8.TabIndex = 64
        Me.lb8.Text = "Fader 8"
        '
        'lb7
        '
        Me.lb7.AutoSize = True
        Me.lb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb7.Location = New System.Drawing.Point(677, 40)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(50, 13)
        Me.lb7.TabIndex = 63
        Me.lb7.Text = "Fader 7"
        '
        'lb6
        '
        Me.lb6.AutoSize = True
        Me.lb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb6.Location = New System.Drawing.Point(577, 40)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(50, 13)
        Me.lb6.TabIndex = 62
        Me.lb6.Text = "Fader 6"
        '
        'lb5
        '
        Me.lb5.AutoSize = True
        Me.lb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.Location = New System.Drawing.Point(477, 40)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(50, 13)
        Me.lb5.TabIndex = 61
        Me.lb5.Text = "Fader 5"
        '
        'lb4
        '
        Me.lb4.AutoSize = True
        Me.lb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.Location = New System.Drawing.Point(377, 40)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(50, 13)
        Me.lb4.TabIndex = 60
        Me.lb4.Text = "Fader 4"
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.Location = New System.Drawing.Point(277, 40)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(50, 13)
        Me.lb3.TabIndex = 59
        Me.lb3.Text = "Fader 3"
        '
        'lb2
        '
        Me.lb2.AutoSize = True
        Me.lb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.Location = New System.Drawing.Point(177, 40)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(50, 13)
        Me.lb2.TabIndex = 58
        Me.lb2.Text = "Fader 2"
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.Location = New System.Drawing.Point(77, 40)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(50, 13)
        Me.lb1.TabIndex = 57
        Me.lb1.Text = "Fader 1"
        '
        'lbFaderNr8
        '
        Me.lbFaderNr8.AutoSize = True
        Me.lbFaderNr8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr8.Location = New System.Drawing.Point(777, 57)
        Me.lbFaderNr8.Name = "lbFaderNr8"
        Me.lbFaderNr8.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr8.TabIndex = 16
        Me.lbFaderNr8.Text = "QUALALIO 8"
        '
        'lbFaderNr7
        '
        Me.lbFaderNr7.AutoSize = True
        Me.lbFaderNr7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr7.Location = New System.Drawing.Point(677, 57)
        Me.lbFaderNr7.Name = "lbFaderNr7"
        Me.lbFaderNr7.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr7.TabIndex = 14
        Me.lbFaderNr7.Text = "QUALALIO 7"
        '
        'lbFaderNr6
        '
        Me.lbFaderNr6.AutoSize = True
        Me.lbFaderNr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr6.Location = New System.Drawing.Point(577, 57)
        Me.lbFaderNr6.Name = "lbFaderNr6"
        Me.lbFaderNr6.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr6.TabIndex = 12
        Me.lbFaderNr6.Text = "QUALALIO 6"
        '
        'lbFaderNr5
        '
        Me.lbFaderNr5.AutoSize = True
        Me.lbFaderNr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr5.Location = New System.Drawing.Point(477, 57)
        Me.lbFaderNr5.Name = "lbFaderNr5"
        Me.lbFaderNr5.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr5.TabIndex = 10
        Me.lbFaderNr5.Text = "QUALALIO 5"
        '
        'lbFaderNr4
        '
        Me.lbFaderNr4.AutoSize = True
        Me.lbFaderNr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr4.Location = New System.Drawing.Point(377, 57)
        Me.lbFaderNr4.Name = "lbFaderNr4"
        Me.lbFaderNr4.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr4.TabIndex = 8
        Me.lbFaderNr4.Text = "QUALALIO 4"
        '
        'lbFaderNr3
        '
        Me.lbFaderNr3.AutoSize = True
        Me.lbFaderNr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr3.Location = New System.Drawing.Point(277, 57)
        Me.lbFaderNr3.Name = "lbFaderNr3"
        Me.lbFaderNr3.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr3.TabIndex = 6
        Me.lbFaderNr3.Text = "QUALALIO 3"
        '
        'lbFaderNr2
        '
        Me.lbFaderNr2.AutoSize = True
        Me.lbFaderNr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr2.Location = New System.Drawing.Point(177, 57)
        Me.lbFaderNr2.Name = "lbFaderNr2"
        Me.lbFaderNr2.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr2.TabIndex = 4
        Me.lbFaderNr2.Text = "QUALALIO 2"
        '
        'lbFaderNr1
        '
        Me.lbFaderNr1.AutoSize = True
        Me.lbFaderNr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFaderNr1.Location = New System.Drawing.Point(77, 57)
        Me.lbFaderNr1.Name = "lbFaderNr1"
        Me.lbFaderNr1.Size = New System.Drawing.Size(57, 13)
        Me.lbFaderNr1.TabIndex = 1
        Me.lbFaderNr1.Text = "QUALALIO 1"
        '
        'gbButton
        '
        Me.gbButton.Controls.Add(Me.Label15)
        Me.gbButton.Controls.Add(Me.Label14)
        Me.gbButton.Controls.Add(Me.Label13)
        Me.gbButton.Controls.Add(Me.lbButton5)
        Me.gbButton.Controls.Add(Me.lbButton4)
        Me.gbButton.Controls.Add(Me.lbButton3)
        Me.gbButton.Controls.Add(Me.lbButton2)
        Me.gbButton.Controls.Add(Me.lbButton1)
        Me.gbButton.Controls.Add(Me.Label9)
        Me.gbButton.Controls.Add(Me.lbParamaterSetNr)
        Me.gbButton.Controls.Add(Me.mtbPara5)
        Me.gbButton.Controls.Add(Me.mtbPara4)
        Me.gbButton.Controls.Add(Me.mtbPara3)
        Me.gbButton.Controls.Add(Me.mtbPara2)
        Me.gbButton.Controls.Add(Me.mtbPara1)
        Me.gbButton.Controls.Add(Me.cbFaderBank)
        Me.gbButton.Location = New System.Drawing.Point(911, 174)
        Me.gbButton.Name = "gbButton"
        Me.gbButton.Size = New System.Drawing.Size(209, 204)
        Me.gbButton.TabIndex = 263
        Me.gbButton.TabStop = False
        Me.gbButton.Text = "Button Settings"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 262
        Me.Label15.Text = "Button"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(27, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 259
        Me.Label14.Text = "Button for "
        Me.Label14.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(27, 238)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 13)
        Me.Label13.TabIndex = 258
        Me.Label13.Text = "switching Faderbank"
        Me.Label13.Visible = False
        '
        'lbButton5
        '
        Me.lbButton5.AutoSize = True
        Me.lbButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton5.Location = New System.Drawing.Point(6, 204)
        Me.lbButton5.Name = "lbButton5"
        Me.lbButton5.Size = New System.Drawing.Size(47, 13)
        Me.lbButton5.TabIndex = 257
        Me.lbButton5.Text = "Button 5"
        Me.lbButton5.Visible = False
        '
        'lbButton4
        '
        Me.lbButton4.AutoSize = True
        Me.lbButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton4.Location = New System.Drawing.Point(6, 160)
        Me.lbButton4.Name = "lbButton4"
        Me.lbButton4.Size = New System.Drawing.Size(47, 13)
        Me.lbButton4.TabIndex = 256
        Me.lbButton4.Text = "Button 4"
        '
        'lbButton3
        '
        Me.lbButton3.AutoSize = True
        Me.lbButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton3.Location = New System.Drawing.Point(6, 134)
        Me.lbButton3.Name = "lbButton3"
        Me.lbButton3.Size = New System.Drawing.Size(47, 13)
        Me.lbButton3.TabIndex = 255
        Me.lbButton3.Text = "Button 3"
        '
        'lbButton2
        '
        Me.lbButton2.AutoSize = True
        Me.lbButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton2.Location = New System.Drawing.Point(6, 108)
        Me.lbButton2.Name = "lbButton2"
        Me.lbButton2.Size = New System.Drawing.Size(47, 13)
        Me.lbButton2.TabIndex = 254
        Me.lbButton2.Text = "Button 2"
        '
        'lbButton1
        '
        Me.lbButton1.AutoSize = True
        Me.lbButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbButton1.Location = New System.Drawing.Point(6, 82)
        Me.lbButton1.Name = "lbButton1"
        Me.lbButton1.Size = New System.Drawing.Size(47, 13)
        Me.lbButton1.TabIndex = 253
        Me.lbButton1.Text = "Button 1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(59, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 252
        Me.Label9.Text = "(01 - 99)"
        '
        'lbParamaterSetNr
        '
        Me.lbParamaterSetNr.AutoSize = True
        Me.lbParamaterSetNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbParamaterSetNr.Location = New System.Drawing.Point(59, 40)
        Me.lbParamaterSetNr.Name = "lbParamaterSetNr"
        Me.lbParamaterSetNr.Size = New System.Drawing.Size(134, 13)
        Me.lbParamaterSetNr.TabIndex = 251
        Me.lbParamaterSetNr.Text = "Parameter Set Number"
        '
        'mtbPara5
        '
        Me.mtbPara5.AllowPromptAsInput = False
        Me.mtbPara5.AsciiOnly = True
        Me.mtbPara5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara5.Location = New System.Drawing.Point(62, 201)
        Me.mtbPara5.Mask = "09"
        Me.mtbPara5.Name = "mtbPara5"
        Me.mtbPara5.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara5.TabIndex = 250
        Me.mtbPara5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtbPara5.Visible = False
        '
        'mtbPara4
        '
        Me.mtbPara4.AllowPromptAsInput = False
        Me.mtbPara4.AsciiOnly = True
        Me.mtbPara4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara4.Location = New System.Drawing.Point(62, 157)
        Me.mtbPara4.Mask = "09"
        Me.mtbPara4.Name = "mtbPara4"
        Me.mtbPara4.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara4.TabIndex = 249
        Me.mtbPara4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara3
        '
        Me.mtbPara3.AllowPromptAsInput = False
        Me.mtbPara3.AsciiOnly = True
        Me.mtbPara3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara3.Location = New System.Drawing.Point(62, 131)
        Me.mtbPara3.Mask = "09"
        Me.mtbPara3.Name = "mtbPara3"
        Me.mtbPara3.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara3.TabIndex = 248
        Me.mtbPara3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara2
        '
        Me.mtbPara2.AllowPromptAsInput = False
        Me.mtbPara2.AsciiOnly = True
        Me.mtbPara2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara2.Location = New System.Drawing.Point(62, 105)
        Me.mtbPara2.Mask = "09"
        Me.mtbPara2.Name = "mtbPara2"
        Me.mtbPara2.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara2.TabIndex = 247
        Me.mtbPara2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbPara1
        '
        Me.mtbPara1.AllowPromptAsInput = False
        Me.mtbPara1.AsciiOnly = True
        Me.mtbPara1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbPara1.Location = New System.Drawing.Point(62, 79)
        Me.mtbPara1.Mask = "09"
        Me.mtbPara1.Name = "mtbPara1"
        Me.mtbPara1.Size = New System.Drawing.Size(33, 20)
        Me.mtbPara1.TabIndex = 246
        Me.mtbPara1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbFaderBank
        '
        Me.cbFaderBank.AutoSize = True
        Me.cbFaderBank.Checked = True
        Me.cbFaderBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFaderBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFaderBank.Location = New System.Drawing.Point(9, 231)
        Me.cbFaderBank.Name = "cbFaderBank"
        Me.cbFaderBank.Size = New System.Drawing.Size(15, 14)
        Me.cbFaderBank.TabIndex = 81
        Me.cbFaderBank.UseVisualStyleBackColor = True
        Me.cbFaderBank.Visible = False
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
        'mtbIPQualalio
        '
        Me.mtbIPQualalio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbIPQualalio.Location = New System.Drawing.Point(970, 32)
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
        Me.lbIPQualalio.Location = New System.Drawing.Point(970, 16)
        Me.lbIPQualalio.Name = "lbIPQualalio"
        Me.lbIPQualalio.Size = New System.Drawing.Size(119, 13)
        Me.lbIPQualalio.TabIndex = 42
        Me.lbIPQualalio.Text = "QUALALIO IP-Address"
        Me.lbIPQualalio.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(583, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lbARVIGOmotoNr
        '
        Me.lbARVIGOmotoNr.AutoSize = True
        Me.lbARVIGOmotoNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbARVIGOmotoNr.Location = New System.Drawing.Point(35, 110)
        Me.lbARVIGOmotoNr.Name = "lbARVIGOmotoNr"
        Me.lbARVIGOmotoNr.Size = New System.Drawing.Size(103, 13)
        Me.lbARVIGOmotoNr.TabIndex = 18
        Me.lbARVIGOmotoNr.Text = "ZenroDex Nr."
        '
        'cbARVIGOmotoNr
        '
        Me.cbARVIGOmotoNr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbARVIGOmotoNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbARVIGOmotoNr.FormattingEnabled = True
        Me.cbARVIGOmotoNr.Items.AddRange(New Object() {"ZenroDex 1", "ZenroDex 2", "ZenroDex 3", "ZenroDex 4", "ZenroDex 5", "ZenroDex 6", "ZenroDex 7", "ZenroDex 8", "ZenroDex 9"})
        Me.cbARVIGOmotoNr.Location = New System.Drawing.Point(35, 126)
        Me.cbARVIGOmotoNr.Name = "cbARVIGOmotoNr"
        Me.cbARVIGOmotoNr.Size = New System.Drawing.Size(106, 21)
        Me.cbARVIGOmotoNr.TabIndex = 17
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
        Me.gbFindQualalio.Text = "Find ZenroDex in network"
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
        Me.gbSetxPicoIP.Text = "Set ZenroDex IP"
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
        Me.Timer1.Interval = 120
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
        Me.TimerIdentify.Interval = 80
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
        Me.Controls.Add(Me.gbQUALALIOSetup)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.gbNetworkAdapter)
        Me.Controls.Add(Me.gbFWVersion)
        Me.Controls.Add(Me.lbDisconnectInfo2)
        Me.Controls.Add(Me.lbDisconnectInfo1)
        Me.Controls.Add(Me.gbDSP)
        Me.Controls.Add(Me.SSBottom)
        Me.Controls.Add(Me.gbFindQualalio)
        Me.Controls.Add(Me.gbNetworkSetup)
        Me.Controls.Add(Me.MSMenu)
        Me.Controls.Add(Me.pbLogo1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MSMenu
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northwind Audio Works: ZenroDex Setup Tool"
        Me.MSMenu.ResumeLayout(False)
        Me.MSMenu.PerformLayout()
        Me.gbQUALALIOSetup.ResumeLayout(False)
        Me.gbQUALALIOSetup.PerformLayout()
        Me.gbFader.ResumeLayout(False)
        Me.gbFader.PerformLayout()
        Me.gbButton.ResumeLayout(False)
        Me.gbButton.PerformLayout()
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

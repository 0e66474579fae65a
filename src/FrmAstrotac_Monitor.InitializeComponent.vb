Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System
Imports System.Drawing
Imports System.IO.Ports
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Partial Friend Class FrmAstrotac_Monitor
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAstrotac_Monitor))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtVoteTime = New System.Windows.Forms.TextBox()
        Me.TxtRunTime = New System.Windows.Forms.TextBox()
        Me.BtnClearStats = New System.Windows.Forms.Button()
        Me.BtnStats = New System.Windows.Forms.Button()
        Me.BtnShowVoter2 = New System.Windows.Forms.Button()
        Me.BtnControls = New System.Windows.Forms.Button()
        Me.BtnColors = New System.Windows.Forms.Button()
        Me.TxtVoterOutput = New System.Windows.Forms.RichTextBox()
        Me.BtnDisconnect = New System.Windows.Forms.Button()
        Me.BtnConnect = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSetupComPorts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSoftStat = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSetStatInterval = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPTTTrigger = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPTTVV = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPTTS1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVoter1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuVoter1Autoconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVoter2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuVoter2Autoconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuViewReadMe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TmrDisconnected = New System.Windows.Forms.Timer(Me.components)
        Me.TmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.TmrStatistics = New System.Windows.Forms.Timer(Me.components)
        Me.txtVOTE = New System.Windows.Forms.TextBox()
        Me.txtRX = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site16 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site15 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site14 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site13 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site12 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site11 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site10 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site9 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site8 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site7 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site6 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site5 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site4 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site3 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site2 = New System.Windows.Forms.TextBox()
        Me.txtVoter1Site1 = New System.Windows.Forms.TextBox()
        Me.txtPTT = New System.Windows.Forms.Label()
        Me.txtConnected = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ShpVoter1Site16 = New OvalShape()
        Me.ShpVoter1Site15 = New OvalShape()
        Me.ShpVoter1Site14 = New OvalShape()
        Me.ShpVoter1Site13 = New OvalShape()
        Me.ShpVoter1Site12 = New OvalShape()
        Me.ShpVoter1Site11 = New OvalShape()
        Me.ShpVoter1Site10 = New OvalShape()
        Me.ShpVoter1Site9 = New OvalShape()
        Me.ShpVoter1Site8 = New OvalShape()
        Me.ShpVoter1Site7 = New OvalShape()
        Me.ShpVoter1Site6 = New OvalShape()
        Me.ShpVoter1Site5 = New OvalShape()
        Me.ShpVoter1Site4 = New OvalShape()
        Me.ShpVoter1Site3 = New OvalShape()
        Me.ShpVoter1Site2 = New OvalShape()
        Me.ShpVoter1Site1 = New OvalShape()
        Me.ShpVoter1RX16 = New OvalShape()
        Me.ShpVoter1RX15 = New OvalShape()
        Me.ShpVoter1RX14 = New OvalShape()
        Me.ShpVoter1RX13 = New OvalShape()
        Me.ShpVoter1RX12 = New OvalShape()
        Me.ShpVoter1RX11 = New OvalShape()
        Me.ShpVoter1RX10 = New OvalShape()
        Me.ShpVoter1RX9 = New OvalShape()
        Me.ShpVoter1RX8 = New OvalShape()
        Me.ShpVoter1RX7 = New OvalShape()
        Me.ShpVoter1RX6 = New OvalShape()
        Me.ShpVoter1RX5 = New OvalShape()
        Me.ShpVoter1RX4 = New OvalShape()
        Me.ShpVoter1RX3 = New OvalShape()
        Me.ShpVoter1RX2 = New OvalShape()
        Me.ShpVoter1RX1 = New OvalShape()
        Me.shpPTT = New OvalShape()
        Me.shpConnected = New OvalShape()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtVoteTime
        '
        Me.txtVoteTime.AcceptsReturn = True
        Me.txtVoteTime.BackColor = System.Drawing.SystemColors.Control
        Me.txtVoteTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoteTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoteTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoteTime.Location = New System.Drawing.Point(280, 460)
        Me.txtVoteTime.MaxLength = 0
        Me.txtVoteTime.Name = "txtVoteTime"
        Me.txtVoteTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoteTime.Size = New System.Drawing.Size(106, 23)
        Me.txtVoteTime.TabIndex = 29
        Me.txtVoteTime.TabStop = False
        Me.txtVoteTime.Text = "Vote Time"
        Me.ToolTip1.SetToolTip(Me.txtVoteTime, "Voter 1 Total Vote Time (hh:mm)")
        '
        'TxtRunTime
        '
        Me.TxtRunTime.AcceptsReturn = True
        Me.TxtRunTime.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRunTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRunTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRunTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRunTime.Location = New System.Drawing.Point(392, 460)
        Me.TxtRunTime.MaxLength = 0
        Me.TxtRunTime.Name = "TxtRunTime"
        Me.TxtRunTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRunTime.Size = New System.Drawing.Size(106, 23)
        Me.TxtRunTime.TabIndex = 28
        Me.TxtRunTime.TabStop = False
        Me.TxtRunTime.Text = "Run Time"
        Me.ToolTip1.SetToolTip(Me.TxtRunTime, "Program Total Run Time (hh:mm)")
        '
        'BtnClearStats
        '
        Me.BtnClearStats.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClearStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnClearStats.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearStats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnClearStats.Location = New System.Drawing.Point(480, 224)
        Me.BtnClearStats.Name = "BtnClearStats"
        Me.BtnClearStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnClearStats.Size = New System.Drawing.Size(57, 33)
        Me.BtnClearStats.TabIndex = 27
        Me.BtnClearStats.Text = "C&lear Statistics"
        Me.ToolTip1.SetToolTip(Me.BtnClearStats, "Click this button to view the color legend.")
        Me.BtnClearStats.UseVisualStyleBackColor = False
        '
        'BtnStats
        '
        Me.BtnStats.BackColor = System.Drawing.SystemColors.Control
        Me.BtnStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnStats.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnStats.Location = New System.Drawing.Point(480, 272)
        Me.BtnStats.Name = "BtnStats"
        Me.BtnStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnStats.Size = New System.Drawing.Size(57, 33)
        Me.BtnStats.TabIndex = 26
        Me.BtnStats.Text = "Show S&tatistics"
        Me.ToolTip1.SetToolTip(Me.BtnStats, "Click this button to view the color legend.")
        Me.BtnStats.UseVisualStyleBackColor = False
        '
        'BtnShowVoter2
        '
        Me.BtnShowVoter2.BackColor = System.Drawing.SystemColors.Control
        Me.BtnShowVoter2.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnShowVoter2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShowVoter2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnShowVoter2.Location = New System.Drawing.Point(480, 320)
        Me.BtnShowVoter2.Name = "BtnShowVoter2"
        Me.BtnShowVoter2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnShowVoter2.Size = New System.Drawing.Size(57, 33)
        Me.BtnShowVoter2.TabIndex = 25
        Me.BtnShowVoter2.Text = "S&how Voter 2"
        Me.ToolTip1.SetToolTip(Me.BtnShowVoter2, "Click this button to view the color legend.")
        Me.BtnShowVoter2.UseVisualStyleBackColor = False
        '
        'BtnControls
        '
        Me.BtnControls.BackColor = System.Drawing.SystemColors.Control
        Me.BtnControls.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnControls.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnControls.Location = New System.Drawing.Point(184, 456)
        Me.BtnControls.Name = "BtnControls"
        Me.BtnControls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnControls.Size = New System.Drawing.Size(73, 33)
        Me.BtnControls.TabIndex = 3
        Me.BtnControls.Text = "&Site Controls"
        Me.ToolTip1.SetToolTip(Me.BtnControls, "Click this button to open the site controls window  where you can disable and for" &
        "ce vote sites.")
        Me.BtnControls.UseVisualStyleBackColor = False
        '
        'BtnColors
        '
        Me.BtnColors.BackColor = System.Drawing.SystemColors.Control
        Me.BtnColors.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnColors.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnColors.Location = New System.Drawing.Point(480, 368)
        Me.BtnColors.Name = "BtnColors"
        Me.BtnColors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnColors.Size = New System.Drawing.Size(57, 33)
        Me.BtnColors.TabIndex = 4
        Me.BtnColors.Text = "C&olor Legend"
        Me.ToolTip1.SetToolTip(Me.BtnColors, "Click this button to view the color legend.")
        Me.BtnColors.UseVisualStyleBackColor = False
        '
        'TxtVoterOutput
        '
        Me.TxtVoterOutput.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVoterOutput.Location = New System.Drawing.Point(8, 40)
        Me.TxtVoterOutput.Name = "TxtVoterOutput"
        Me.TxtVoterOutput.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.TxtVoterOutput.Size = New System.Drawing.Size(249, 409)
        Me.TxtVoterOutput.TabIndex = 7
        Me.TxtVoterOutput.TabStop = False
        Me.TxtVoterOutput.Text = ""
        Me.ToolTip1.SetToolTip(Me.TxtVoterOutput, "Click in the terminal window to set the focus here where you can directly enter c" &
        "ommnds to the voter.")
        '
        'BtnDisconnect
        '
        Me.BtnDisconnect.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDisconnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDisconnect.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDisconnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDisconnect.Location = New System.Drawing.Point(96, 456)
        Me.BtnDisconnect.Name = "BtnDisconnect"
        Me.BtnDisconnect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDisconnect.Size = New System.Drawing.Size(73, 33)
        Me.BtnDisconnect.TabIndex = 2
        Me.BtnDisconnect.Text = "&Disconnect Voter"
        Me.ToolTip1.SetToolTip(Me.BtnDisconnect, "Click this button to disconnect the voter.")
        Me.BtnDisconnect.UseVisualStyleBackColor = False
        '
        'BtnConnect
        '
        Me.BtnConnect.BackColor = System.Drawing.SystemColors.Control
        Me.BtnConnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnConnect.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnConnect.Location = New System.Drawing.Point(8, 456)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnConnect.Size = New System.Drawing.Size(73, 33)
        Me.BtnConnect.TabIndex = 1
        Me.BtnConnect.Text = "&Connect Voter"
        Me.ToolTip1.SetToolTip(Me.BtnConnect, "Click this button to connect the voter.")
        Me.BtnConnect.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnExit.Location = New System.Drawing.Point(480, 416)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnExit.Size = New System.Drawing.Size(57, 33)
        Me.BtnExit.TabIndex = 0
        Me.BtnExit.Text = "E&xit"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Click this button to exit Astrotac Monitor.")
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSetupComPorts, Me.mnuSettings, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(549, 30)
        Me.MainMenu1.TabIndex = 33
        '
        'MnuSetupComPorts
        '
        Me.MnuSetupComPorts.Name = "MnuSetupComPorts"
        Me.MnuSetupComPorts.Size = New System.Drawing.Size(132, 26)
        Me.MnuSetupComPorts.Text = "Setup Com &Ports"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSoftStat, Me.MnuSetStatInterval, Me.mnuPTTTrigger, Me.mnuVoter1, Me.mnuVoter2})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(76, 26)
        Me.mnuSettings.Text = "S&ettings"
        '
        'MnuSoftStat
        '
        Me.MnuSoftStat.Name = "MnuSoftStat"
        Me.MnuSoftStat.Size = New System.Drawing.Size(228, 26)
        Me.MnuSoftStat.Text = "Save &Soft Statistics"
        '
        'MnuSetStatInterval
        '
        Me.MnuSetStatInterval.Name = "MnuSetStatInterval"
        Me.MnuSetStatInterval.Size = New System.Drawing.Size(228, 26)
        Me.MnuSetStatInterval.Text = "Set Statistics &Interval"
        '
        'mnuPTTTrigger
        '
        Me.mnuPTTTrigger.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPTTVV, Me.MnuPTTS1})
        Me.mnuPTTTrigger.Name = "mnuPTTTrigger"
        Me.mnuPTTTrigger.Size = New System.Drawing.Size(228, 26)
        Me.mnuPTTTrigger.Text = "PTT Trigger"
        '
        'MnuPTTVV
        '
        Me.MnuPTTVV.Name = "MnuPTTVV"
        Me.MnuPTTVV.Size = New System.Drawing.Size(244, 26)
        Me.MnuPTTVV.Text = "Vote Indicate (VV)"
        '
        'MnuPTTS1
        '
        Me.MnuPTTS1.Name = "MnuPTTS1"
        Me.MnuPTTS1.Size = New System.Drawing.Size(244, 26)
        Me.MnuPTTS1.Text = "Any Site Receiving (S1)"
        '
        'mnuVoter1
        '
        Me.mnuVoter1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuVoter1Autoconnect})
        Me.mnuVoter1.Name = "mnuVoter1"
        Me.mnuVoter1.Size = New System.Drawing.Size(228, 26)
        Me.mnuVoter1.Text = "Voter &1"
        '
        'MnuVoter1Autoconnect
        '
        Me.MnuVoter1Autoconnect.Name = "MnuVoter1Autoconnect"
        Me.MnuVoter1Autoconnect.Size = New System.Drawing.Size(227, 26)
        Me.MnuVoter1Autoconnect.Text = "Voter 1 &Autoconnect"
        '
        'mnuVoter2
        '
        Me.mnuVoter2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuVoter2Autoconnect})
        Me.mnuVoter2.Name = "mnuVoter2"
        Me.mnuVoter2.Size = New System.Drawing.Size(228, 26)
        Me.mnuVoter2.Text = "Voter &2"
        '
        'MnuVoter2Autoconnect
        '
        Me.MnuVoter2Autoconnect.Name = "MnuVoter2Autoconnect"
        Me.MnuVoter2Autoconnect.Size = New System.Drawing.Size(227, 26)
        Me.MnuVoter2Autoconnect.Text = "Voter &2 Autoconnect"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuViewReadMe, Me.MnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(55, 26)
        Me.mnuHelp.Text = "&Help"
        '
        'MnuViewReadMe
        '
        Me.MnuViewReadMe.Name = "MnuViewReadMe"
        Me.MnuViewReadMe.Size = New System.Drawing.Size(210, 26)
        Me.MnuViewReadMe.Text = "View &Readme File"
        '
        'MnuHelpAbout
        '
        Me.MnuHelpAbout.Name = "MnuHelpAbout"
        Me.MnuHelpAbout.Size = New System.Drawing.Size(210, 26)
        Me.MnuHelpAbout.Text = "&About"
        '
        'TmrDisconnected
        '
        Me.TmrDisconnected.Enabled = True
        Me.TmrDisconnected.Interval = 65535
        '
        'TmrRunTime
        '
        Me.TmrRunTime.Enabled = True
        Me.TmrRunTime.Interval = 1000
        '
        'TmrStatistics
        '
        Me.TmrStatistics.Enabled = True
        Me.TmrStatistics.Interval = 1000
        '
        'txtVOTE
        '
        Me.txtVOTE.AcceptsReturn = True
        Me.txtVOTE.BackColor = System.Drawing.SystemColors.Control
        Me.txtVOTE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVOTE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVOTE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVOTE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVOTE.Location = New System.Drawing.Point(304, 424)
        Me.txtVOTE.MaxLength = 0
        Me.txtVOTE.Name = "txtVOTE"
        Me.txtVOTE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVOTE.Size = New System.Drawing.Size(33, 16)
        Me.txtVOTE.TabIndex = 23
        Me.txtVOTE.TabStop = False
        Me.txtVOTE.Text = "VOTE"
        Me.txtVOTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRX
        '
        Me.txtRX.AcceptsReturn = True
        Me.txtRX.BackColor = System.Drawing.SystemColors.Control
        Me.txtRX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRX.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRX.Location = New System.Drawing.Point(280, 424)
        Me.txtRX.MaxLength = 0
        Me.txtRX.Name = "txtRX"
        Me.txtRX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRX.Size = New System.Drawing.Size(17, 16)
        Me.txtRX.TabIndex = 22
        Me.txtRX.TabStop = False
        Me.txtRX.Text = "RX"
        Me.txtRX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVoter1Site16
        '
        Me.txtVoter1Site16.AcceptsReturn = True
        Me.txtVoter1Site16.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site16.Location = New System.Drawing.Point(352, 400)
        Me.txtVoter1Site16.MaxLength = 0
        Me.txtVoter1Site16.Name = "txtVoter1Site16"
        Me.txtVoter1Site16.ReadOnly = True
        Me.txtVoter1Site16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site16.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site16.TabIndex = 21
        Me.txtVoter1Site16.TabStop = False
        '
        'txtVoter1Site15
        '
        Me.txtVoter1Site15.AcceptsReturn = True
        Me.txtVoter1Site15.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site15.Location = New System.Drawing.Point(352, 376)
        Me.txtVoter1Site15.MaxLength = 0
        Me.txtVoter1Site15.Name = "txtVoter1Site15"
        Me.txtVoter1Site15.ReadOnly = True
        Me.txtVoter1Site15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site15.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site15.TabIndex = 20
        Me.txtVoter1Site15.TabStop = False
        '
        'txtVoter1Site14
        '
        Me.txtVoter1Site14.AcceptsReturn = True
        Me.txtVoter1Site14.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site14.Location = New System.Drawing.Point(352, 352)
        Me.txtVoter1Site14.MaxLength = 0
        Me.txtVoter1Site14.Name = "txtVoter1Site14"
        Me.txtVoter1Site14.ReadOnly = True
        Me.txtVoter1Site14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site14.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site14.TabIndex = 19
        Me.txtVoter1Site14.TabStop = False
        '
        'txtVoter1Site13
        '
        Me.txtVoter1Site13.AcceptsReturn = True
        Me.txtVoter1Site13.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site13.Location = New System.Drawing.Point(352, 328)
        Me.txtVoter1Site13.MaxLength = 0
        Me.txtVoter1Site13.Name = "txtVoter1Site13"
        Me.txtVoter1Site13.ReadOnly = True
        Me.txtVoter1Site13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site13.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site13.TabIndex = 18
        Me.txtVoter1Site13.TabStop = False
        '
        'txtVoter1Site12
        '
        Me.txtVoter1Site12.AcceptsReturn = True
        Me.txtVoter1Site12.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site12.Location = New System.Drawing.Point(352, 304)
        Me.txtVoter1Site12.MaxLength = 0
        Me.txtVoter1Site12.Name = "txtVoter1Site12"
        Me.txtVoter1Site12.ReadOnly = True
        Me.txtVoter1Site12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site12.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site12.TabIndex = 17
        Me.txtVoter1Site12.TabStop = False
        '
        'txtVoter1Site11
        '
        Me.txtVoter1Site11.AcceptsReturn = True
        Me.txtVoter1Site11.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site11.Location = New System.Drawing.Point(352, 280)
        Me.txtVoter1Site11.MaxLength = 0
        Me.txtVoter1Site11.Name = "txtVoter1Site11"
        Me.txtVoter1Site11.ReadOnly = True
        Me.txtVoter1Site11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site11.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site11.TabIndex = 16
        Me.txtVoter1Site11.TabStop = False
        '
        'txtVoter1Site10
        '
        Me.txtVoter1Site10.AcceptsReturn = True
        Me.txtVoter1Site10.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site10.Location = New System.Drawing.Point(352, 256)
        Me.txtVoter1Site10.MaxLength = 0
        Me.txtVoter1Site10.Name = "txtVoter1Site10"
        Me.txtVoter1Site10.ReadOnly = True
        Me.txtVoter1Site10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site10.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site10.TabIndex = 15
        Me.txtVoter1Site10.TabStop = False
        '
        'txtVoter1Site9
        '
        Me.txtVoter1Site9.AcceptsReturn = True
        Me.txtVoter1Site9.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site9.Location = New System.Drawing.Point(352, 232)
        Me.txtVoter1Site9.MaxLength = 0
        Me.txtVoter1Site9.Name = "txtVoter1Site9"
        Me.txtVoter1Site9.ReadOnly = True
        Me.txtVoter1Site9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site9.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site9.TabIndex = 14
        Me.txtVoter1Site9.TabStop = False
        '
        'txtVoter1Site8
        '
        Me.txtVoter1Site8.AcceptsReturn = True
        Me.txtVoter1Site8.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site8.Location = New System.Drawing.Point(352, 208)
        Me.txtVoter1Site8.MaxLength = 0
        Me.txtVoter1Site8.Name = "txtVoter1Site8"
        Me.txtVoter1Site8.ReadOnly = True
        Me.txtVoter1Site8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site8.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site8.TabIndex = 13
        Me.txtVoter1Site8.TabStop = False
        '
        'txtVoter1Site7
        '
        Me.txtVoter1Site7.AcceptsReturn = True
        Me.txtVoter1Site7.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site7.Location = New System.Drawing.Point(352, 184)
        Me.txtVoter1Site7.MaxLength = 0
        Me.txtVoter1Site7.Name = "txtVoter1Site7"
        Me.txtVoter1Site7.ReadOnly = True
        Me.txtVoter1Site7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site7.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site7.TabIndex = 12
        Me.txtVoter1Site7.TabStop = False
        '
        'txtVoter1Site6
        '
        Me.txtVoter1Site6.AcceptsReturn = True
        Me.txtVoter1Site6.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site6.Location = New System.Drawing.Point(352, 160)
        Me.txtVoter1Site6.MaxLength = 0
        Me.txtVoter1Site6.Name = "txtVoter1Site6"
        Me.txtVoter1Site6.ReadOnly = True
        Me.txtVoter1Site6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site6.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site6.TabIndex = 11
        Me.txtVoter1Site6.TabStop = False
        '
        'txtVoter1Site5
        '
        Me.txtVoter1Site5.AcceptsReturn = True
        Me.txtVoter1Site5.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site5.Location = New System.Drawing.Point(352, 136)
        Me.txtVoter1Site5.MaxLength = 0
        Me.txtVoter1Site5.Name = "txtVoter1Site5"
        Me.txtVoter1Site5.ReadOnly = True
        Me.txtVoter1Site5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site5.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site5.TabIndex = 10
        Me.txtVoter1Site5.TabStop = False
        '
        'txtVoter1Site4
        '
        Me.txtVoter1Site4.AcceptsReturn = True
        Me.txtVoter1Site4.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site4.Location = New System.Drawing.Point(352, 112)
        Me.txtVoter1Site4.MaxLength = 0
        Me.txtVoter1Site4.Name = "txtVoter1Site4"
        Me.txtVoter1Site4.ReadOnly = True
        Me.txtVoter1Site4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site4.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site4.TabIndex = 9
        Me.txtVoter1Site4.TabStop = False
        '
        'txtVoter1Site3
        '
        Me.txtVoter1Site3.AcceptsReturn = True
        Me.txtVoter1Site3.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site3.Location = New System.Drawing.Point(352, 88)
        Me.txtVoter1Site3.MaxLength = 0
        Me.txtVoter1Site3.Name = "txtVoter1Site3"
        Me.txtVoter1Site3.ReadOnly = True
        Me.txtVoter1Site3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site3.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site3.TabIndex = 8
        Me.txtVoter1Site3.TabStop = False
        '
        'txtVoter1Site2
        '
        Me.txtVoter1Site2.AcceptsReturn = True
        Me.txtVoter1Site2.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site2.Location = New System.Drawing.Point(352, 64)
        Me.txtVoter1Site2.MaxLength = 0
        Me.txtVoter1Site2.Name = "txtVoter1Site2"
        Me.txtVoter1Site2.ReadOnly = True
        Me.txtVoter1Site2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site2.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site2.TabIndex = 6
        Me.txtVoter1Site2.TabStop = False
        '
        'txtVoter1Site1
        '
        Me.txtVoter1Site1.AcceptsReturn = True
        Me.txtVoter1Site1.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site1.Location = New System.Drawing.Point(352, 40)
        Me.txtVoter1Site1.MaxLength = 0
        Me.txtVoter1Site1.Name = "txtVoter1Site1"
        Me.txtVoter1Site1.ReadOnly = True
        Me.txtVoter1Site1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site1.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site1.TabIndex = 5
        Me.txtVoter1Site1.TabStop = False
        '
        'txtPTT
        '
        Me.txtPTT.BackColor = System.Drawing.SystemColors.Control
        Me.txtPTT.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtPTT.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPTT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPTT.Location = New System.Drawing.Point(480, 120)
        Me.txtPTT.Name = "txtPTT"
        Me.txtPTT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPTT.Size = New System.Drawing.Size(57, 25)
        Me.txtPTT.TabIndex = 30
        Me.txtPTT.Text = "External PTT"
        Me.txtPTT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtConnected
        '
        Me.txtConnected.BackColor = System.Drawing.SystemColors.Control
        Me.txtConnected.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtConnected.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConnected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtConnected.Location = New System.Drawing.Point(471, 64)
        Me.txtConnected.Name = "txtConnected"
        Me.txtConnected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtConnected.Size = New System.Drawing.Size(75, 25)
        Me.txtConnected.TabIndex = 24
        Me.txtConnected.Text = "Connection Status"
        Me.txtConnected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(291, 446)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(74, 16)
        Me.TextBox1.TabIndex = 68
        Me.TextBox1.Text = "Vote Time"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(406, 446)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(59, 16)
        Me.TextBox2.TabIndex = 69
        Me.TextBox2.Text = "Run Time"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ShpVoter1Site16
        '
        Me.ShpVoter1Site16.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site16.BorderWidth = 1
        Me.ShpVoter1Site16.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site16.Location = New System.Drawing.Point(312, 400)
        Me.ShpVoter1Site16.Name = "ShpVoter1Site16"
        Me.ShpVoter1Site16.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site16.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site16, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site15
        '
        Me.ShpVoter1Site15.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site15.BorderWidth = 1
        Me.ShpVoter1Site15.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site15.Location = New System.Drawing.Point(312, 376)
        Me.ShpVoter1Site15.Name = "ShpVoter1Site15"
        Me.ShpVoter1Site15.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site15.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site15, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site14
        '
        Me.ShpVoter1Site14.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site14.BorderWidth = 1
        Me.ShpVoter1Site14.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site14.Location = New System.Drawing.Point(312, 352)
        Me.ShpVoter1Site14.Name = "ShpVoter1Site14"
        Me.ShpVoter1Site14.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site14.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site14, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site13
        '
        Me.ShpVoter1Site13.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site13.BorderWidth = 1
        Me.ShpVoter1Site13.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site13.Location = New System.Drawing.Point(312, 328)
        Me.ShpVoter1Site13.Name = "ShpVoter1Site13"
        Me.ShpVoter1Site13.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site13.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site13, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site12
        '
        Me.ShpVoter1Site12.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site12.BorderWidth = 1
        Me.ShpVoter1Site12.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site12.Location = New System.Drawing.Point(312, 304)
        Me.ShpVoter1Site12.Name = "ShpVoter1Site12"
        Me.ShpVoter1Site12.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site12.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site12, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site11
        '
        Me.ShpVoter1Site11.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site11.BorderWidth = 1
        Me.ShpVoter1Site11.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site11.Location = New System.Drawing.Point(312, 280)
        Me.ShpVoter1Site11.Name = "ShpVoter1Site11"
        Me.ShpVoter1Site11.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site11.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site11, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site10
        '
        Me.ShpVoter1Site10.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site10.BorderWidth = 1
        Me.ShpVoter1Site10.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site10.Location = New System.Drawing.Point(312, 256)
        Me.ShpVoter1Site10.Name = "ShpVoter1Site10"
        Me.ShpVoter1Site10.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site10.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site10, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site9
        '
        Me.ShpVoter1Site9.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site9.BorderWidth = 1
        Me.ShpVoter1Site9.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site9.Location = New System.Drawing.Point(312, 232)
        Me.ShpVoter1Site9.Name = "ShpVoter1Site9"
        Me.ShpVoter1Site9.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site9.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site9, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site8
        '
        Me.ShpVoter1Site8.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site8.BorderWidth = 1
        Me.ShpVoter1Site8.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site8.Location = New System.Drawing.Point(312, 208)
        Me.ShpVoter1Site8.Name = "ShpVoter1Site8"
        Me.ShpVoter1Site8.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site8.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site8, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site7
        '
        Me.ShpVoter1Site7.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site7.BorderWidth = 1
        Me.ShpVoter1Site7.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site7.Location = New System.Drawing.Point(312, 184)
        Me.ShpVoter1Site7.Name = "ShpVoter1Site7"
        Me.ShpVoter1Site7.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site7.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site7, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site6
        '
        Me.ShpVoter1Site6.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site6.BorderWidth = 1
        Me.ShpVoter1Site6.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site6.Location = New System.Drawing.Point(312, 160)
        Me.ShpVoter1Site6.Name = "ShpVoter1Site6"
        Me.ShpVoter1Site6.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site6.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site6, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site5
        '
        Me.ShpVoter1Site5.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site5.BorderWidth = 1
        Me.ShpVoter1Site5.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site5.Location = New System.Drawing.Point(312, 136)
        Me.ShpVoter1Site5.Name = "ShpVoter1Site5"
        Me.ShpVoter1Site5.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site5.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site5, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site4
        '
        Me.ShpVoter1Site4.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site4.BorderWidth = 1
        Me.ShpVoter1Site4.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site4.Location = New System.Drawing.Point(312, 112)
        Me.ShpVoter1Site4.Name = "ShpVoter1Site4"
        Me.ShpVoter1Site4.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site4.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site4, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site3
        '
        Me.ShpVoter1Site3.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site3.BorderWidth = 1
        Me.ShpVoter1Site3.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site3.Location = New System.Drawing.Point(312, 88)
        Me.ShpVoter1Site3.Name = "ShpVoter1Site3"
        Me.ShpVoter1Site3.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site3.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site3, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site2
        '
        Me.ShpVoter1Site2.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site2.BorderWidth = 1
        Me.ShpVoter1Site2.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site2.Location = New System.Drawing.Point(312, 64)
        Me.ShpVoter1Site2.Name = "ShpVoter1Site2"
        Me.ShpVoter1Site2.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site2.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site2, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site1
        '
        Me.ShpVoter1Site1.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site1.BorderWidth = 1
        Me.ShpVoter1Site1.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site1.Location = New System.Drawing.Point(312, 40)
        Me.ShpVoter1Site1.Name = "ShpVoter1Site1"
        Me.ShpVoter1Site1.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site1.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site1, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1RX16
        '
        Me.ShpVoter1RX16.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX16.BorderWidth = 1
        Me.ShpVoter1RX16.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX16.Location = New System.Drawing.Point(280, 400)
        Me.ShpVoter1RX16.Name = "ShpVoter1RX16"
        Me.ShpVoter1RX16.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX16.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX16, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX15
        '
        Me.ShpVoter1RX15.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX15.BorderWidth = 1
        Me.ShpVoter1RX15.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX15.Location = New System.Drawing.Point(280, 376)
        Me.ShpVoter1RX15.Name = "ShpVoter1RX15"
        Me.ShpVoter1RX15.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX15.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX15, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX14
        '
        Me.ShpVoter1RX14.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX14.BorderWidth = 1
        Me.ShpVoter1RX14.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX14.Location = New System.Drawing.Point(280, 352)
        Me.ShpVoter1RX14.Name = "ShpVoter1RX14"
        Me.ShpVoter1RX14.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX14.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX14, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX13
        '
        Me.ShpVoter1RX13.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX13.BorderWidth = 1
        Me.ShpVoter1RX13.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX13.Location = New System.Drawing.Point(280, 328)
        Me.ShpVoter1RX13.Name = "ShpVoter1RX13"
        Me.ShpVoter1RX13.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX13.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX13, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX12
        '
        Me.ShpVoter1RX12.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX12.BorderWidth = 1
        Me.ShpVoter1RX12.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX12.Location = New System.Drawing.Point(280, 304)
        Me.ShpVoter1RX12.Name = "ShpVoter1RX12"
        Me.ShpVoter1RX12.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX12.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX12, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX11
        '
        Me.ShpVoter1RX11.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX11.BorderWidth = 1
        Me.ShpVoter1RX11.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX11.Location = New System.Drawing.Point(280, 280)
        Me.ShpVoter1RX11.Name = "ShpVoter1RX11"
        Me.ShpVoter1RX11.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX11.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX11, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX10
        '
        Me.ShpVoter1RX10.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX10.BorderWidth = 1
        Me.ShpVoter1RX10.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX10.Location = New System.Drawing.Point(280, 256)
        Me.ShpVoter1RX10.Name = "ShpVoter1RX10"
        Me.ShpVoter1RX10.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX10.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX10, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX9
        '
        Me.ShpVoter1RX9.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX9.BorderWidth = 1
        Me.ShpVoter1RX9.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX9.Location = New System.Drawing.Point(280, 232)
        Me.ShpVoter1RX9.Name = "ShpVoter1RX9"
        Me.ShpVoter1RX9.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX9.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX9, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX8
        '
        Me.ShpVoter1RX8.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX8.BorderWidth = 1
        Me.ShpVoter1RX8.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX8.Location = New System.Drawing.Point(280, 208)
        Me.ShpVoter1RX8.Name = "ShpVoter1RX8"
        Me.ShpVoter1RX8.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX8.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX8, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX7
        '
        Me.ShpVoter1RX7.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX7.BorderWidth = 1
        Me.ShpVoter1RX7.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX7.Location = New System.Drawing.Point(280, 184)
        Me.ShpVoter1RX7.Name = "ShpVoter1RX7"
        Me.ShpVoter1RX7.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX7.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX7, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX6
        '
        Me.ShpVoter1RX6.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX6.BorderWidth = 1
        Me.ShpVoter1RX6.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX6.Location = New System.Drawing.Point(280, 160)
        Me.ShpVoter1RX6.Name = "ShpVoter1RX6"
        Me.ShpVoter1RX6.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX6.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX6, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX5
        '
        Me.ShpVoter1RX5.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX5.BorderWidth = 1
        Me.ShpVoter1RX5.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX5.Location = New System.Drawing.Point(280, 136)
        Me.ShpVoter1RX5.Name = "ShpVoter1RX5"
        Me.ShpVoter1RX5.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX5.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX5, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX4
        '
        Me.ShpVoter1RX4.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX4.BorderWidth = 1
        Me.ShpVoter1RX4.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX4.Location = New System.Drawing.Point(280, 112)
        Me.ShpVoter1RX4.Name = "ShpVoter1RX4"
        Me.ShpVoter1RX4.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX4.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX4, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX3
        '
        Me.ShpVoter1RX3.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX3.BorderWidth = 1
        Me.ShpVoter1RX3.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX3.Location = New System.Drawing.Point(280, 88)
        Me.ShpVoter1RX3.Name = "ShpVoter1RX3"
        Me.ShpVoter1RX3.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX3.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX3, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX2
        '
        Me.ShpVoter1RX2.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX2.BorderWidth = 1
        Me.ShpVoter1RX2.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX2.Location = New System.Drawing.Point(280, 64)
        Me.ShpVoter1RX2.Name = "ShpVoter1RX2"
        Me.ShpVoter1RX2.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX2.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX2, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX1
        '
        Me.ShpVoter1RX1.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX1.BorderWidth = 1
        Me.ShpVoter1RX1.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX1.Location = New System.Drawing.Point(280, 40)
        Me.ShpVoter1RX1.Name = "ShpVoter1RX1"
        Me.ShpVoter1RX1.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX1.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX1, "Click to toggle disable/enable for this receive site.")
        '
        'shpPTT
        '
        Me.shpPTT.BorderColor = System.Drawing.Color.Black
        Me.shpPTT.BorderWidth = 1
        Me.shpPTT.FillColor = System.Drawing.Color.Transparent
        Me.shpPTT.Location = New System.Drawing.Point(500, 96)
        Me.shpPTT.Name = "shpPTT"
        Me.shpPTT.Size = New System.Drawing.Size(17, 17)
        Me.shpPTT.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.shpPTT, "On when external PTT is asserted. Red is analog PTT, violet is digital PTT.")
        '
        'shpConnected
        '
        Me.shpConnected.BorderColor = System.Drawing.Color.Black
        Me.shpConnected.BorderWidth = 1
        Me.shpConnected.FillColor = System.Drawing.Color.Transparent
        Me.shpConnected.Location = New System.Drawing.Point(500, 40)
        Me.shpConnected.Name = "shpConnected"
        Me.shpConnected.Size = New System.Drawing.Size(17, 17)
        Me.shpConnected.TabIndex = 34
        '
        'FrmAstrotac_Monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(549, 500)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ShpVoter1Site16)
        Me.Controls.Add(Me.ShpVoter1Site15)
        Me.Controls.Add(Me.ShpVoter1Site14)
        Me.Controls.Add(Me.ShpVoter1Site13)
        Me.Controls.Add(Me.ShpVoter1Site12)
        Me.Controls.Add(Me.ShpVoter1Site11)
        Me.Controls.Add(Me.ShpVoter1Site10)
        Me.Controls.Add(Me.ShpVoter1Site9)
        Me.Controls.Add(Me.ShpVoter1Site8)
        Me.Controls.Add(Me.ShpVoter1Site7)
        Me.Controls.Add(Me.ShpVoter1Site6)
        Me.Controls.Add(Me.ShpVoter1Site5)
        Me.Controls.Add(Me.ShpVoter1Site4)
        Me.Controls.Add(Me.ShpVoter1Site3)
        Me.Controls.Add(Me.ShpVoter1Site2)
        Me.Controls.Add(Me.ShpVoter1Site1)
        Me.Controls.Add(Me.ShpVoter1RX16)
        Me.Controls.Add(Me.ShpVoter1RX15)
        Me.Controls.Add(Me.ShpVoter1RX14)
        Me.Controls.Add(Me.ShpVoter1RX13)
        Me.Controls.Add(Me.ShpVoter1RX12)
        Me.Controls.Add(Me.ShpVoter1RX11)
        Me.Controls.Add(Me.ShpVoter1RX10)
        Me.Controls.Add(Me.ShpVoter1RX9)
        Me.Controls.Add(Me.ShpVoter1RX8)
        Me.Controls.Add(Me.ShpVoter1RX7)
        Me.Controls.Add(Me.ShpVoter1RX6)
        Me.Controls.Add(Me.ShpVoter1RX5)
        Me.Controls.Add(Me.ShpVoter1RX4)
        Me.Controls.Add(Me.ShpVoter1RX3)
        Me.Controls.Add(Me.ShpVoter1RX2)
        Me.Controls.Add(Me.ShpVoter1RX1)
        Me.Controls.Add(Me.shpPTT)
        Me.Controls.Add(Me.shpConnected)
        Me.Controls.Add(Me.txtVoteTime)
        Me.Controls.Add(Me.TxtRunTime)
        Me.Controls.Add(Me.BtnClearStats)
        Me.Controls.Add(Me.BtnStats)
        Me.Controls.Add(Me.BtnShowVoter2)
        Me.Controls.Add(Me.BtnControls)
        Me.Controls.Add(Me.BtnColors)
        Me.Controls.Add(Me.txtVOTE)
        Me.Controls.Add(Me.txtRX)
        Me.Controls.Add(Me.txtVoter1Site16)
        Me.Controls.Add(Me.txtVoter1Site15)
        Me.Controls.Add(Me.txtVoter1Site14)
        Me.Controls.Add(Me.txtVoter1Site13)
        Me.Controls.Add(Me.txtVoter1Site12)
        Me.Controls.Add(Me.txtVoter1Site11)
        Me.Controls.Add(Me.txtVoter1Site10)
        Me.Controls.Add(Me.txtVoter1Site9)
        Me.Controls.Add(Me.txtVoter1Site8)
        Me.Controls.Add(Me.txtVoter1Site7)
        Me.Controls.Add(Me.txtVoter1Site6)
        Me.Controls.Add(Me.txtVoter1Site5)
        Me.Controls.Add(Me.txtVoter1Site4)
        Me.Controls.Add(Me.txtVoter1Site3)
        Me.Controls.Add(Me.TxtVoterOutput)
        Me.Controls.Add(Me.txtVoter1Site2)
        Me.Controls.Add(Me.txtVoter1Site1)
        Me.Controls.Add(Me.BtnDisconnect)
        Me.Controls.Add(Me.BtnConnect)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.txtPTT)
        Me.Controls.Add(Me.txtConnected)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 54)
        Me.Name = "FrmAstrotac_Monitor"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "AstroTAC Monitor"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class

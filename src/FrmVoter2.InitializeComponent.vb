Partial Friend Class FrmVoter2
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVoter2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.txtRunTime = New System.Windows.Forms.TextBox
        Me.txtVoteTime = New System.Windows.Forms.TextBox
        Me.BtnClearStats = New System.Windows.Forms.Button
        Me.BtnStats = New System.Windows.Forms.Button
        Me.BtnControls = New System.Windows.Forms.Button
        Me.BtnDisconnect = New System.Windows.Forms.Button
        Me.BtnConnect = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.TxtVoterOutput = New System.Windows.Forms.RichTextBox
        Me.TmrDisconnected = New System.Windows.Forms.Timer(components)
        Me.TmrRunTime = New System.Windows.Forms.Timer(components)
        Me.TmrStatistics = New System.Windows.Forms.Timer(components)
        Me.txtVOTE = New System.Windows.Forms.TextBox
        Me.txtRX = New System.Windows.Forms.TextBox
        Me.txtVoter1Site16 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site15 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site14 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site13 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site12 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site11 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site10 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site9 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site8 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site7 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site6 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site5 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site4 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site3 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site2 = New System.Windows.Forms.TextBox
        Me.txtVoter1Site1 = New System.Windows.Forms.TextBox
        Me.txtPTT = New System.Windows.Forms.Label
        Me.txtConnected = New System.Windows.Forms.Label
        Me.ShpVoter1RX1 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX2 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX3 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX4 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX5 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX6 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX7 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX8 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX9 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX10 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX11 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX12 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX13 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX14 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX15 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1RX16 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site1 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site2 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site3 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site4 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site5 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site6 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site7 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site8 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site9 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site10 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site11 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site12 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site13 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site14 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site15 = New Astrotac_Monitor.OvalShape
        Me.ShpVoter1Site16 = New Astrotac_Monitor.OvalShape
        Me.shpConnected = New Astrotac_Monitor.OvalShape
        Me.shpPtt = New Astrotac_Monitor.OvalShape
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPort2 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtRunTime
        '
        Me.txtRunTime.AcceptsReturn = True
        Me.txtRunTime.BackColor = System.Drawing.SystemColors.Control
        Me.txtRunTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRunTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRunTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRunTime.Location = New System.Drawing.Point(385, 452)
        Me.txtRunTime.MaxLength = 0
        Me.txtRunTime.Name = "txtRunTime"
        Me.txtRunTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRunTime.Size = New System.Drawing.Size(98, 23)
        Me.txtRunTime.TabIndex = 27
        Me.txtRunTime.TabStop = False
        Me.txtRunTime.Text = "Run Time"
        Me.ToolTip1.SetToolTip(Me.txtRunTime, "Voter 2 Window Run Time (hh:mm)")
        '
        'txtVoteTime
        '
        Me.txtVoteTime.AcceptsReturn = True
        Me.txtVoteTime.BackColor = System.Drawing.SystemColors.Control
        Me.txtVoteTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoteTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoteTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoteTime.Location = New System.Drawing.Point(272, 452)
        Me.txtVoteTime.MaxLength = 0
        Me.txtVoteTime.Name = "txtVoteTime"
        Me.txtVoteTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoteTime.Size = New System.Drawing.Size(101, 23)
        Me.txtVoteTime.TabIndex = 26
        Me.txtVoteTime.TabStop = False
        Me.txtVoteTime.Text = "Vote Time"
        Me.ToolTip1.SetToolTip(Me.txtVoteTime, "Voter 2 Total Vote Time (hh:mm)")
        '
        'BtnClearStats
        '
        Me.BtnClearStats.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClearStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnClearStats.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearStats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnClearStats.Location = New System.Drawing.Point(480, 312)
        Me.BtnClearStats.Name = "BtnClearStats"
        Me.BtnClearStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnClearStats.Size = New System.Drawing.Size(57, 33)
        Me.BtnClearStats.TabIndex = 25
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
        Me.BtnStats.Location = New System.Drawing.Point(480, 360)
        Me.BtnStats.Name = "BtnStats"
        Me.BtnStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnStats.Size = New System.Drawing.Size(57, 33)
        Me.BtnStats.TabIndex = 24
        Me.BtnStats.Text = "Show S&tatistics"
        Me.ToolTip1.SetToolTip(Me.BtnStats, "Click this button to view the color legend.")
        Me.BtnStats.UseVisualStyleBackColor = False
        '
        'BtnControls
        '
        Me.BtnControls.BackColor = System.Drawing.SystemColors.Control
        Me.BtnControls.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnControls.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControls.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnControls.Location = New System.Drawing.Point(184, 448)
        Me.BtnControls.Name = "BtnControls"
        Me.BtnControls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnControls.Size = New System.Drawing.Size(73, 33)
        Me.BtnControls.TabIndex = 3
        Me.BtnControls.Text = "&Site Controls"
        Me.ToolTip1.SetToolTip(Me.BtnControls, "Click this button to open the site controls window  where you can disable and fo" & _
                "rce vote sites.")
        Me.BtnControls.UseVisualStyleBackColor = False
        '
        'BtnDisconnect
        '
        Me.BtnDisconnect.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDisconnect.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDisconnect.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDisconnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDisconnect.Location = New System.Drawing.Point(96, 448)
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
        Me.BtnConnect.Location = New System.Drawing.Point(8, 448)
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
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnExit.Location = New System.Drawing.Point(480, 408)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnExit.Size = New System.Drawing.Size(57, 33)
        Me.BtnExit.TabIndex = 0
        Me.BtnExit.Text = "C&lose Voter 2"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Click this button to exit Astrotac Monitor.")
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'TxtVoterOutput
        '
        Me.TxtVoterOutput.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVoterOutput.Location = New System.Drawing.Point(8, 16)
        Me.TxtVoterOutput.Name = "TxtVoterOutput"
        Me.TxtVoterOutput.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.TxtVoterOutput.Size = New System.Drawing.Size(249, 417)
        Me.TxtVoterOutput.TabIndex = 23
        Me.TxtVoterOutput.TabStop = False
        Me.TxtVoterOutput.Text = ""
        Me.ToolTip1.SetToolTip(Me.TxtVoterOutput, "Click in the terminal window to set the focus here where you can directly enter c" & _
                "ommnds to the voter.")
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
        Me.txtVOTE.Location = New System.Drawing.Point(304, 400)
        Me.txtVOTE.MaxLength = 0
        Me.txtVOTE.Name = "txtVOTE"
        Me.txtVOTE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVOTE.Size = New System.Drawing.Size(33, 16)
        Me.txtVOTE.TabIndex = 21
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
        Me.txtRX.Location = New System.Drawing.Point(272, 400)
        Me.txtRX.MaxLength = 0
        Me.txtRX.Name = "txtRX"
        Me.txtRX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRX.Size = New System.Drawing.Size(25, 16)
        Me.txtRX.TabIndex = 20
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
        Me.txtVoter1Site16.Location = New System.Drawing.Point(352, 376)
        Me.txtVoter1Site16.MaxLength = 0
        Me.txtVoter1Site16.Name = "txtVoter1Site16"
        Me.txtVoter1Site16.ReadOnly = True
        Me.txtVoter1Site16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site16.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site16.TabIndex = 19
        Me.txtVoter1Site16.TabStop = False
        '
        'txtVoter1Site15
        '
        Me.txtVoter1Site15.AcceptsReturn = True
        Me.txtVoter1Site15.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site15.Location = New System.Drawing.Point(352, 352)
        Me.txtVoter1Site15.MaxLength = 0
        Me.txtVoter1Site15.Name = "txtVoter1Site15"
        Me.txtVoter1Site15.ReadOnly = True
        Me.txtVoter1Site15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site15.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site15.TabIndex = 18
        Me.txtVoter1Site15.TabStop = False
        '
        'txtVoter1Site14
        '
        Me.txtVoter1Site14.AcceptsReturn = True
        Me.txtVoter1Site14.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site14.Location = New System.Drawing.Point(352, 328)
        Me.txtVoter1Site14.MaxLength = 0
        Me.txtVoter1Site14.Name = "txtVoter1Site14"
        Me.txtVoter1Site14.ReadOnly = True
        Me.txtVoter1Site14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site14.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site14.TabIndex = 17
        Me.txtVoter1Site14.TabStop = False
        '
        'txtVoter1Site13
        '
        Me.txtVoter1Site13.AcceptsReturn = True
        Me.txtVoter1Site13.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site13.Location = New System.Drawing.Point(352, 304)
        Me.txtVoter1Site13.MaxLength = 0
        Me.txtVoter1Site13.Name = "txtVoter1Site13"
        Me.txtVoter1Site13.ReadOnly = True
        Me.txtVoter1Site13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site13.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site13.TabIndex = 16
        Me.txtVoter1Site13.TabStop = False
        '
        'txtVoter1Site12
        '
        Me.txtVoter1Site12.AcceptsReturn = True
        Me.txtVoter1Site12.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site12.Location = New System.Drawing.Point(352, 280)
        Me.txtVoter1Site12.MaxLength = 0
        Me.txtVoter1Site12.Name = "txtVoter1Site12"
        Me.txtVoter1Site12.ReadOnly = True
        Me.txtVoter1Site12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site12.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site12.TabIndex = 15
        Me.txtVoter1Site12.TabStop = False
        '
        'txtVoter1Site11
        '
        Me.txtVoter1Site11.AcceptsReturn = True
        Me.txtVoter1Site11.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site11.Location = New System.Drawing.Point(352, 256)
        Me.txtVoter1Site11.MaxLength = 0
        Me.txtVoter1Site11.Name = "txtVoter1Site11"
        Me.txtVoter1Site11.ReadOnly = True
        Me.txtVoter1Site11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site11.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site11.TabIndex = 14
        Me.txtVoter1Site11.TabStop = False
        '
        'txtVoter1Site10
        '
        Me.txtVoter1Site10.AcceptsReturn = True
        Me.txtVoter1Site10.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site10.Location = New System.Drawing.Point(352, 232)
        Me.txtVoter1Site10.MaxLength = 0
        Me.txtVoter1Site10.Name = "txtVoter1Site10"
        Me.txtVoter1Site10.ReadOnly = True
        Me.txtVoter1Site10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site10.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site10.TabIndex = 13
        Me.txtVoter1Site10.TabStop = False
        '
        'txtVoter1Site9
        '
        Me.txtVoter1Site9.AcceptsReturn = True
        Me.txtVoter1Site9.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site9.Location = New System.Drawing.Point(352, 208)
        Me.txtVoter1Site9.MaxLength = 0
        Me.txtVoter1Site9.Name = "txtVoter1Site9"
        Me.txtVoter1Site9.ReadOnly = True
        Me.txtVoter1Site9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site9.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site9.TabIndex = 12
        Me.txtVoter1Site9.TabStop = False
        '
        'txtVoter1Site8
        '
        Me.txtVoter1Site8.AcceptsReturn = True
        Me.txtVoter1Site8.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site8.Location = New System.Drawing.Point(352, 184)
        Me.txtVoter1Site8.MaxLength = 0
        Me.txtVoter1Site8.Name = "txtVoter1Site8"
        Me.txtVoter1Site8.ReadOnly = True
        Me.txtVoter1Site8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site8.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site8.TabIndex = 11
        Me.txtVoter1Site8.TabStop = False
        '
        'txtVoter1Site7
        '
        Me.txtVoter1Site7.AcceptsReturn = True
        Me.txtVoter1Site7.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site7.Location = New System.Drawing.Point(352, 160)
        Me.txtVoter1Site7.MaxLength = 0
        Me.txtVoter1Site7.Name = "txtVoter1Site7"
        Me.txtVoter1Site7.ReadOnly = True
        Me.txtVoter1Site7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site7.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site7.TabIndex = 10
        Me.txtVoter1Site7.TabStop = False
        '
        'txtVoter1Site6
        '
        Me.txtVoter1Site6.AcceptsReturn = True
        Me.txtVoter1Site6.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site6.Location = New System.Drawing.Point(352, 136)
        Me.txtVoter1Site6.MaxLength = 0
        Me.txtVoter1Site6.Name = "txtVoter1Site6"
        Me.txtVoter1Site6.ReadOnly = True
        Me.txtVoter1Site6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site6.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site6.TabIndex = 9
        Me.txtVoter1Site6.TabStop = False
        '
        'txtVoter1Site5
        '
        Me.txtVoter1Site5.AcceptsReturn = True
        Me.txtVoter1Site5.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site5.Location = New System.Drawing.Point(352, 112)
        Me.txtVoter1Site5.MaxLength = 0
        Me.txtVoter1Site5.Name = "txtVoter1Site5"
        Me.txtVoter1Site5.ReadOnly = True
        Me.txtVoter1Site5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site5.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site5.TabIndex = 8
        Me.txtVoter1Site5.TabStop = False
        '
        'txtVoter1Site4
        '
        Me.txtVoter1Site4.AcceptsReturn = True
        Me.txtVoter1Site4.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site4.Location = New System.Drawing.Point(352, 88)
        Me.txtVoter1Site4.MaxLength = 0
        Me.txtVoter1Site4.Name = "txtVoter1Site4"
        Me.txtVoter1Site4.ReadOnly = True
        Me.txtVoter1Site4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site4.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site4.TabIndex = 7
        Me.txtVoter1Site4.TabStop = False
        '
        'txtVoter1Site3
        '
        Me.txtVoter1Site3.AcceptsReturn = True
        Me.txtVoter1Site3.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site3.Location = New System.Drawing.Point(352, 64)
        Me.txtVoter1Site3.MaxLength = 0
        Me.txtVoter1Site3.Name = "txtVoter1Site3"
        Me.txtVoter1Site3.ReadOnly = True
        Me.txtVoter1Site3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site3.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site3.TabIndex = 6
        Me.txtVoter1Site3.TabStop = False
        '
        'txtVoter1Site2
        '
        Me.txtVoter1Site2.AcceptsReturn = True
        Me.txtVoter1Site2.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site2.Location = New System.Drawing.Point(352, 40)
        Me.txtVoter1Site2.MaxLength = 0
        Me.txtVoter1Site2.Name = "txtVoter1Site2"
        Me.txtVoter1Site2.ReadOnly = True
        Me.txtVoter1Site2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site2.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site2.TabIndex = 5
        Me.txtVoter1Site2.TabStop = False
        '
        'txtVoter1Site1
        '
        Me.txtVoter1Site1.AcceptsReturn = True
        Me.txtVoter1Site1.BackColor = System.Drawing.SystemColors.Menu
        Me.txtVoter1Site1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVoter1Site1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoter1Site1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVoter1Site1.Location = New System.Drawing.Point(352, 16)
        Me.txtVoter1Site1.MaxLength = 0
        Me.txtVoter1Site1.Name = "txtVoter1Site1"
        Me.txtVoter1Site1.ReadOnly = True
        Me.txtVoter1Site1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVoter1Site1.Size = New System.Drawing.Size(113, 23)
        Me.txtVoter1Site1.TabIndex = 4
        Me.txtVoter1Site1.TabStop = False
        '
        'txtPTT
        '
        Me.txtPTT.BackColor = System.Drawing.SystemColors.Control
        Me.txtPTT.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtPTT.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPTT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPTT.Location = New System.Drawing.Point(480, 96)
        Me.txtPTT.Name = "txtPTT"
        Me.txtPTT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPTT.Size = New System.Drawing.Size(57, 25)
        Me.txtPTT.TabIndex = 28
        Me.txtPTT.Text = "External PTT"
        Me.txtPTT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtConnected
        '
        Me.txtConnected.BackColor = System.Drawing.SystemColors.Control
        Me.txtConnected.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtConnected.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConnected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtConnected.Location = New System.Drawing.Point(471, 40)
        Me.txtConnected.Name = "txtConnected"
        Me.txtConnected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtConnected.Size = New System.Drawing.Size(75, 25)
        Me.txtConnected.TabIndex = 22
        Me.txtConnected.Text = "Connection Status"
        Me.txtConnected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ShpVoter1RX1
        '
        Me.ShpVoter1RX1.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX1.BorderWidth = 1
        Me.ShpVoter1RX1.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX1.Location = New System.Drawing.Point(280, 16)
        Me.ShpVoter1RX1.Name = "ShpVoter1RX1"
        Me.ShpVoter1RX1.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX1.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX1, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX2
        '
        Me.ShpVoter1RX2.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX2.BorderWidth = 1
        Me.ShpVoter1RX2.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX2.Location = New System.Drawing.Point(280, 40)
        Me.ShpVoter1RX2.Name = "ShpVoter1RX2"
        Me.ShpVoter1RX2.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX2.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX2, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX3
        '
        Me.ShpVoter1RX3.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX3.BorderWidth = 1
        Me.ShpVoter1RX3.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX3.Location = New System.Drawing.Point(280, 64)
        Me.ShpVoter1RX3.Name = "ShpVoter1RX3"
        Me.ShpVoter1RX3.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX3.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX3, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX4
        '
        Me.ShpVoter1RX4.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX4.BorderWidth = 1
        Me.ShpVoter1RX4.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX4.Location = New System.Drawing.Point(280, 88)
        Me.ShpVoter1RX4.Name = "ShpVoter1RX4"
        Me.ShpVoter1RX4.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX4.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX4, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX5
        '
        Me.ShpVoter1RX5.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX5.BorderWidth = 1
        Me.ShpVoter1RX5.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX5.Location = New System.Drawing.Point(280, 112)
        Me.ShpVoter1RX5.Name = "ShpVoter1RX5"
        Me.ShpVoter1RX5.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX5.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX5, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX6
        '
        Me.ShpVoter1RX6.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX6.BorderWidth = 1
        Me.ShpVoter1RX6.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX6.Location = New System.Drawing.Point(280, 136)
        Me.ShpVoter1RX6.Name = "ShpVoter1RX6"
        Me.ShpVoter1RX6.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX6.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX6, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX7
        '
        Me.ShpVoter1RX7.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX7.BorderWidth = 1
        Me.ShpVoter1RX7.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX7.Location = New System.Drawing.Point(280, 160)
        Me.ShpVoter1RX7.Name = "ShpVoter1RX7"
        Me.ShpVoter1RX7.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX7.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX7, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX8
        '
        Me.ShpVoter1RX8.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX8.BorderWidth = 1
        Me.ShpVoter1RX8.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX8.Location = New System.Drawing.Point(280, 184)
        Me.ShpVoter1RX8.Name = "ShpVoter1RX8"
        Me.ShpVoter1RX8.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX8.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX8, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX9
        '
        Me.ShpVoter1RX9.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX9.BorderWidth = 1
        Me.ShpVoter1RX9.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX9.Location = New System.Drawing.Point(280, 208)
        Me.ShpVoter1RX9.Name = "ShpVoter1RX9"
        Me.ShpVoter1RX9.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX9.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX9, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX10
        '
        Me.ShpVoter1RX10.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX10.BorderWidth = 1
        Me.ShpVoter1RX10.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX10.Location = New System.Drawing.Point(280, 232)
        Me.ShpVoter1RX10.Name = "ShpVoter1RX10"
        Me.ShpVoter1RX10.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX10.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX10, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX11
        '
        Me.ShpVoter1RX11.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX11.BorderWidth = 1
        Me.ShpVoter1RX11.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX11.Location = New System.Drawing.Point(280, 256)
        Me.ShpVoter1RX11.Name = "ShpVoter1RX11"
        Me.ShpVoter1RX11.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX11.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX11, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX12
        '
        Me.ShpVoter1RX12.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX12.BorderWidth = 1
        Me.ShpVoter1RX12.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX12.Location = New System.Drawing.Point(280, 280)
        Me.ShpVoter1RX12.Name = "ShpVoter1RX12"
        Me.ShpVoter1RX12.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX12.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX12, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX13
        '
        Me.ShpVoter1RX13.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX13.BorderWidth = 1
        Me.ShpVoter1RX13.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX13.Location = New System.Drawing.Point(280, 304)
        Me.ShpVoter1RX13.Name = "ShpVoter1RX13"
        Me.ShpVoter1RX13.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX13.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX13, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX14
        '
        Me.ShpVoter1RX14.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX14.BorderWidth = 1
        Me.ShpVoter1RX14.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX14.Location = New System.Drawing.Point(280, 328)
        Me.ShpVoter1RX14.Name = "ShpVoter1RX14"
        Me.ShpVoter1RX14.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX14.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX14, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX15
        '
        Me.ShpVoter1RX15.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX15.BorderWidth = 1
        Me.ShpVoter1RX15.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX15.Location = New System.Drawing.Point(280, 352)
        Me.ShpVoter1RX15.Name = "ShpVoter1RX15"
        Me.ShpVoter1RX15.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX15.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX15, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1RX16
        '
        Me.ShpVoter1RX16.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1RX16.BorderWidth = 1
        Me.ShpVoter1RX16.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1RX16.Location = New System.Drawing.Point(280, 376)
        Me.ShpVoter1RX16.Name = "ShpVoter1RX16"
        Me.ShpVoter1RX16.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1RX16.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.ShpVoter1RX16, "Click to toggle disable/enable for this receive site.")
        '
        'ShpVoter1Site1
        '
        Me.ShpVoter1Site1.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site1.BorderWidth = 1
        Me.ShpVoter1Site1.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site1.Location = New System.Drawing.Point(312, 16)
        Me.ShpVoter1Site1.Name = "ShpVoter1Site1"
        Me.ShpVoter1Site1.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site1.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site1, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site2
        '
        Me.ShpVoter1Site2.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site2.BorderWidth = 1
        Me.ShpVoter1Site2.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site2.Location = New System.Drawing.Point(312, 40)
        Me.ShpVoter1Site2.Name = "ShpVoter1Site2"
        Me.ShpVoter1Site2.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site2.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site2, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site3
        '
        Me.ShpVoter1Site3.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site3.BorderWidth = 1
        Me.ShpVoter1Site3.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site3.Location = New System.Drawing.Point(312, 64)
        Me.ShpVoter1Site3.Name = "ShpVoter1Site3"
        Me.ShpVoter1Site3.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site3.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site3, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site4
        '
        Me.ShpVoter1Site4.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site4.BorderWidth = 1
        Me.ShpVoter1Site4.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site4.Location = New System.Drawing.Point(312, 88)
        Me.ShpVoter1Site4.Name = "ShpVoter1Site4"
        Me.ShpVoter1Site4.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site4.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site4, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site5
        '
        Me.ShpVoter1Site5.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site5.BorderWidth = 1
        Me.ShpVoter1Site5.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site5.Location = New System.Drawing.Point(312, 112)
        Me.ShpVoter1Site5.Name = "ShpVoter1Site5"
        Me.ShpVoter1Site5.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site5.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site5, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site6
        '
        Me.ShpVoter1Site6.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site6.BorderWidth = 1
        Me.ShpVoter1Site6.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site6.Location = New System.Drawing.Point(312, 136)
        Me.ShpVoter1Site6.Name = "ShpVoter1Site6"
        Me.ShpVoter1Site6.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site6.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site6, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site7
        '
        Me.ShpVoter1Site7.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site7.BorderWidth = 1
        Me.ShpVoter1Site7.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site7.Location = New System.Drawing.Point(312, 160)
        Me.ShpVoter1Site7.Name = "ShpVoter1Site7"
        Me.ShpVoter1Site7.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site7.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site7, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site8
        '
        Me.ShpVoter1Site8.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site8.BorderWidth = 1
        Me.ShpVoter1Site8.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site8.Location = New System.Drawing.Point(312, 184)
        Me.ShpVoter1Site8.Name = "ShpVoter1Site8"
        Me.ShpVoter1Site8.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site8.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site8, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site9
        '
        Me.ShpVoter1Site9.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site9.BorderWidth = 1
        Me.ShpVoter1Site9.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site9.Location = New System.Drawing.Point(312, 208)
        Me.ShpVoter1Site9.Name = "ShpVoter1Site9"
        Me.ShpVoter1Site9.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site9.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site9, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site10
        '
        Me.ShpVoter1Site10.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site10.BorderWidth = 1
        Me.ShpVoter1Site10.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site10.Location = New System.Drawing.Point(312, 232)
        Me.ShpVoter1Site10.Name = "ShpVoter1Site10"
        Me.ShpVoter1Site10.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site10.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site10, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site11
        '
        Me.ShpVoter1Site11.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site11.BorderWidth = 1
        Me.ShpVoter1Site11.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site11.Location = New System.Drawing.Point(312, 256)
        Me.ShpVoter1Site11.Name = "ShpVoter1Site11"
        Me.ShpVoter1Site11.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site11.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site11, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site12
        '
        Me.ShpVoter1Site12.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site12.BorderWidth = 1
        Me.ShpVoter1Site12.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site12.Location = New System.Drawing.Point(312, 280)
        Me.ShpVoter1Site12.Name = "ShpVoter1Site12"
        Me.ShpVoter1Site12.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site12.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site12, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site13
        '
        Me.ShpVoter1Site13.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site13.BorderWidth = 1
        Me.ShpVoter1Site13.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site13.Location = New System.Drawing.Point(312, 304)
        Me.ShpVoter1Site13.Name = "ShpVoter1Site13"
        Me.ShpVoter1Site13.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site13.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site13, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site14
        '
        Me.ShpVoter1Site14.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site14.BorderWidth = 1
        Me.ShpVoter1Site14.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site14.Location = New System.Drawing.Point(312, 328)
        Me.ShpVoter1Site14.Name = "ShpVoter1Site14"
        Me.ShpVoter1Site14.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site14.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site14, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site15
        '
        Me.ShpVoter1Site15.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site15.BorderWidth = 1
        Me.ShpVoter1Site15.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site15.Location = New System.Drawing.Point(312, 352)
        Me.ShpVoter1Site15.Name = "ShpVoter1Site15"
        Me.ShpVoter1Site15.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site15.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site15, "Click to toggle force vote for this receive site.")
        '
        'ShpVoter1Site16
        '
        Me.ShpVoter1Site16.BorderColor = System.Drawing.Color.Black
        Me.ShpVoter1Site16.BorderWidth = 1
        Me.ShpVoter1Site16.FillColor = System.Drawing.Color.Transparent
        Me.ShpVoter1Site16.Location = New System.Drawing.Point(312, 376)
        Me.ShpVoter1Site16.Name = "ShpVoter1Site16"
        Me.ShpVoter1Site16.Size = New System.Drawing.Size(17, 17)
        Me.ShpVoter1Site16.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.ShpVoter1Site16, "Click to toggle force vote for this receive site.")
        '
        'shpConnected
        '
        Me.shpConnected.BorderColor = System.Drawing.Color.Black
        Me.shpConnected.BorderWidth = 1
        Me.shpConnected.FillColor = System.Drawing.Color.Transparent
        Me.shpConnected.Location = New System.Drawing.Point(500, 16)
        Me.shpConnected.Name = "shpConnected"
        Me.shpConnected.Size = New System.Drawing.Size(17, 17)
        Me.shpConnected.TabIndex = 63
        '
        'shpPtt
        '
        Me.shpPtt.BorderColor = System.Drawing.Color.Black
        Me.shpPtt.BorderWidth = 1
        Me.shpPtt.FillColor = System.Drawing.Color.Transparent
        Me.shpPtt.Location = New System.Drawing.Point(500, 72)
        Me.shpPtt.Name = "shpPtt"
        Me.shpPtt.Size = New System.Drawing.Size(17, 17)
        Me.shpPtt.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.shpPtt, "On when external PTT is asserted. Red is analog PTT, violet is digital PTT.")
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(280, 439)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(74, 16)
        Me.TextBox1.TabIndex = 69
        Me.TextBox1.Text = "Vote Time"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(392, 439)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(73, 16)
        Me.TextBox2.TabIndex = 70
        Me.TextBox2.Text = "Run Time"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmVoter2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(549, 496)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.shpPtt)
        Me.Controls.Add(Me.shpConnected)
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
        Me.Controls.Add(Me.txtRunTime)
        Me.Controls.Add(Me.txtVoteTime)
        Me.Controls.Add(Me.BtnClearStats)
        Me.Controls.Add(Me.BtnStats)
        Me.Controls.Add(Me.BtnControls)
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
        Me.Controls.Add(Me.txtVoter1Site2)
        Me.Controls.Add(Me.txtVoter1Site1)
        Me.Controls.Add(Me.BtnDisconnect)
        Me.Controls.Add(Me.BtnConnect)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.TxtVoterOutput)
        Me.Controls.Add(Me.txtPTT)
        Me.Controls.Add(Me.txtConnected)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 34)
        Me.Name = "FrmVoter2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "AstroTAC Monitor - Voter 2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class

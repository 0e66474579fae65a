<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmColors
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents BtnExit As System.Windows.Forms.Button
	Public WithEvents txtDisabled As System.Windows.Forms.Label
	Public WithEvents txtForced As System.Windows.Forms.Label
	Public WithEvents txtUnconfigured As System.Windows.Forms.Label
	Public WithEvents txtDigital As System.Windows.Forms.Label
	Public WithEvents txtAnalog As System.Windows.Forms.Label
	Public WithEvents txtSiteIdle As System.Windows.Forms.Label
	Public WithEvents txtFailed As System.Windows.Forms.Label
	Public WithEvents txtVoted As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColors))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.BtnExit = New System.Windows.Forms.Button()
		Me.txtDisabled = New System.Windows.Forms.Label()
		Me.txtForced = New System.Windows.Forms.Label()
		Me.txtUnconfigured = New System.Windows.Forms.Label()
		Me.txtDigital = New System.Windows.Forms.Label()
		Me.txtAnalog = New System.Windows.Forms.Label()
		Me.txtSiteIdle = New System.Windows.Forms.Label()
		Me.txtFailed = New System.Windows.Forms.Label()
		Me.txtVoted = New System.Windows.Forms.Label()
		Me.OvalShape8 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape7 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape6 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape5 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape4 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape3 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape2 = New Astrotac_Monitor.OvalShape()
		Me.OvalShape1 = New Astrotac_Monitor.OvalShape()
		Me.SuspendLayout()
		'
		'BtnExit
		'
		Me.BtnExit.BackColor = System.Drawing.SystemColors.Control
		Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnExit.Location = New System.Drawing.Point(88, 272)
		Me.BtnExit.Name = "BtnExit"
		Me.BtnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnExit.Size = New System.Drawing.Size(57, 33)
		Me.BtnExit.TabIndex = 0
		Me.BtnExit.Text = "E&xit"
		Me.ToolTip1.SetToolTip(Me.BtnExit, "Click this button to exit back to the main window.")
		Me.BtnExit.UseVisualStyleBackColor = False
		'
		'txtDisabled
		'
		Me.txtDisabled.BackColor = System.Drawing.Color.Transparent
		Me.txtDisabled.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtDisabled.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDisabled.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtDisabled.Location = New System.Drawing.Point(88, 200)
		Me.txtDisabled.Name = "txtDisabled"
		Me.txtDisabled.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDisabled.Size = New System.Drawing.Size(137, 25)
		Me.txtDisabled.TabIndex = 8
		Me.txtDisabled.Text = "Vote Disabled"
		'
		'txtForced
		'
		Me.txtForced.BackColor = System.Drawing.Color.Transparent
		Me.txtForced.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtForced.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtForced.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtForced.Location = New System.Drawing.Point(88, 168)
		Me.txtForced.Name = "txtForced"
		Me.txtForced.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtForced.Size = New System.Drawing.Size(137, 25)
		Me.txtForced.TabIndex = 7
		Me.txtForced.Text = "Forced Vote"
		'
		'txtUnconfigured
		'
		Me.txtUnconfigured.BackColor = System.Drawing.Color.Transparent
		Me.txtUnconfigured.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtUnconfigured.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUnconfigured.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtUnconfigured.Location = New System.Drawing.Point(88, 232)
		Me.txtUnconfigured.Name = "txtUnconfigured"
		Me.txtUnconfigured.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUnconfigured.Size = New System.Drawing.Size(118, 25)
		Me.txtUnconfigured.TabIndex = 6
		Me.txtUnconfigured.Text = "Unconfigured"
		'
		'txtDigital
		'
		Me.txtDigital.BackColor = System.Drawing.Color.Transparent
		Me.txtDigital.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtDigital.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDigital.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtDigital.Location = New System.Drawing.Point(88, 136)
		Me.txtDigital.Name = "txtDigital"
		Me.txtDigital.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDigital.Size = New System.Drawing.Size(97, 25)
		Me.txtDigital.TabIndex = 5
		Me.txtDigital.Text = "Digital RX"
		'
		'txtAnalog
		'
		Me.txtAnalog.BackColor = System.Drawing.Color.Transparent
		Me.txtAnalog.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtAnalog.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAnalog.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtAnalog.Location = New System.Drawing.Point(88, 104)
		Me.txtAnalog.Name = "txtAnalog"
		Me.txtAnalog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAnalog.Size = New System.Drawing.Size(97, 25)
		Me.txtAnalog.TabIndex = 4
		Me.txtAnalog.Text = "Analog RX"
		'
		'txtSiteIdle
		'
		Me.txtSiteIdle.BackColor = System.Drawing.Color.Transparent
		Me.txtSiteIdle.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtSiteIdle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSiteIdle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtSiteIdle.Location = New System.Drawing.Point(88, 72)
		Me.txtSiteIdle.Name = "txtSiteIdle"
		Me.txtSiteIdle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSiteIdle.Size = New System.Drawing.Size(97, 25)
		Me.txtSiteIdle.TabIndex = 3
		Me.txtSiteIdle.Text = "Site Idle"
		'
		'txtFailed
		'
		Me.txtFailed.BackColor = System.Drawing.Color.Transparent
		Me.txtFailed.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtFailed.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFailed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtFailed.Location = New System.Drawing.Point(88, 40)
		Me.txtFailed.Name = "txtFailed"
		Me.txtFailed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFailed.Size = New System.Drawing.Size(97, 25)
		Me.txtFailed.TabIndex = 2
		Me.txtFailed.Text = "Site Failed"
		'
		'txtVoted
		'
		Me.txtVoted.BackColor = System.Drawing.Color.Transparent
		Me.txtVoted.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtVoted.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtVoted.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtVoted.Location = New System.Drawing.Point(88, 8)
		Me.txtVoted.Name = "txtVoted"
		Me.txtVoted.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtVoted.Size = New System.Drawing.Size(97, 25)
		Me.txtVoted.TabIndex = 1
		Me.txtVoted.Text = "Site Voted"
		'
		'OvalShape8
		'
		Me.OvalShape8.BorderColor = System.Drawing.Color.Black
		Me.OvalShape8.BorderWidth = 1
		Me.OvalShape8.FillColor = System.Drawing.SystemColors.Control
		Me.OvalShape8.Location = New System.Drawing.Point(56, 232)
		Me.OvalShape8.Name = "OvalShape8"
		Me.OvalShape8.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape8.TabIndex = 17
		Me.OvalShape8.Text = "OvalShape8"
		'
		'OvalShape7
		'
		Me.OvalShape7.BorderColor = System.Drawing.Color.Black
		Me.OvalShape7.BorderWidth = 1
		Me.OvalShape7.FillColor = System.Drawing.Color.Orange
		Me.OvalShape7.Location = New System.Drawing.Point(56, 200)
		Me.OvalShape7.Name = "OvalShape7"
		Me.OvalShape7.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape7.TabIndex = 16
		Me.OvalShape7.Text = "OvalShape7"
		'
		'OvalShape6
		'
		Me.OvalShape6.BorderColor = System.Drawing.Color.Black
		Me.OvalShape6.BorderWidth = 1
		Me.OvalShape6.FillColor = System.Drawing.Color.Magenta
		Me.OvalShape6.Location = New System.Drawing.Point(56, 168)
		Me.OvalShape6.Name = "OvalShape6"
		Me.OvalShape6.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape6.TabIndex = 15
		Me.OvalShape6.Text = "OvalShape6"
		'
		'OvalShape5
		'
		Me.OvalShape5.BorderColor = System.Drawing.Color.Black
		Me.OvalShape5.BorderWidth = 1
		Me.OvalShape5.FillColor = System.Drawing.Color.Cyan
		Me.OvalShape5.Location = New System.Drawing.Point(56, 136)
		Me.OvalShape5.Name = "OvalShape5"
		Me.OvalShape5.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape5.TabIndex = 14
		Me.OvalShape5.Text = "OvalShape5"
		'
		'OvalShape4
		'
		Me.OvalShape4.BorderColor = System.Drawing.Color.Black
		Me.OvalShape4.BorderWidth = 1
		Me.OvalShape4.FillColor = System.Drawing.Color.Blue
		Me.OvalShape4.Location = New System.Drawing.Point(56, 104)
		Me.OvalShape4.Name = "OvalShape4"
		Me.OvalShape4.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape4.TabIndex = 13
		Me.OvalShape4.Text = "OvalShape4"
		'
		'OvalShape3
		'
		Me.OvalShape3.BorderColor = System.Drawing.Color.Black
		Me.OvalShape3.BorderWidth = 1
		Me.OvalShape3.FillColor = System.Drawing.Color.Yellow
		Me.OvalShape3.Location = New System.Drawing.Point(56, 72)
		Me.OvalShape3.Name = "OvalShape3"
		Me.OvalShape3.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape3.TabIndex = 12
		Me.OvalShape3.Text = "OvalShape3"
		'
		'OvalShape2
		'
		Me.OvalShape2.BorderColor = System.Drawing.Color.Black
		Me.OvalShape2.BorderWidth = 1
		Me.OvalShape2.FillColor = System.Drawing.Color.Red
		Me.OvalShape2.Location = New System.Drawing.Point(56, 40)
		Me.OvalShape2.Name = "OvalShape2"
		Me.OvalShape2.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape2.TabIndex = 11
		Me.OvalShape2.Text = "OvalShape2"
		'
		'OvalShape1
		'
		Me.OvalShape1.BorderColor = System.Drawing.Color.Black
		Me.OvalShape1.BorderWidth = 1
		Me.OvalShape1.FillColor = System.Drawing.Color.Lime
		Me.OvalShape1.Location = New System.Drawing.Point(56, 8)
		Me.OvalShape1.Name = "OvalShape1"
		Me.OvalShape1.Size = New System.Drawing.Size(17, 17)
		Me.OvalShape1.TabIndex = 10
		Me.OvalShape1.Text = "OvalShape1"
		'
		'frmColors
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(245, 316)
		Me.Controls.Add(Me.OvalShape8)
		Me.Controls.Add(Me.OvalShape7)
		Me.Controls.Add(Me.OvalShape6)
		Me.Controls.Add(Me.OvalShape5)
		Me.Controls.Add(Me.OvalShape4)
		Me.Controls.Add(Me.OvalShape3)
		Me.Controls.Add(Me.OvalShape2)
		Me.Controls.Add(Me.OvalShape1)
		Me.Controls.Add(Me.BtnExit)
		Me.Controls.Add(Me.txtDisabled)
		Me.Controls.Add(Me.txtForced)
		Me.Controls.Add(Me.txtUnconfigured)
		Me.Controls.Add(Me.txtDigital)
		Me.Controls.Add(Me.txtAnalog)
		Me.Controls.Add(Me.txtSiteIdle)
		Me.Controls.Add(Me.txtFailed)
		Me.Controls.Add(Me.txtVoted)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 27)
		Me.Name = "frmColors"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Color Legend"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents OvalShape1 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape2 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape3 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape4 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape5 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape6 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape7 As Astrotac_Monitor.OvalShape
	Friend WithEvents OvalShape8 As Astrotac_Monitor.OvalShape
#End Region
End Class

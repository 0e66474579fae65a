<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmStatistics
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txts16rx As System.Windows.Forms.TextBox
	Public WithEvents txts16vote As System.Windows.Forms.TextBox
	Public WithEvents txts15rx As System.Windows.Forms.TextBox
	Public WithEvents txts15vote As System.Windows.Forms.TextBox
	Public WithEvents txts14rx As System.Windows.Forms.TextBox
	Public WithEvents txts14vote As System.Windows.Forms.TextBox
	Public WithEvents txts13rx As System.Windows.Forms.TextBox
	Public WithEvents txts13vote As System.Windows.Forms.TextBox
	Public WithEvents txts12rx As System.Windows.Forms.TextBox
	Public WithEvents txts12vote As System.Windows.Forms.TextBox
	Public WithEvents txts11rx As System.Windows.Forms.TextBox
	Public WithEvents txts11vote As System.Windows.Forms.TextBox
	Public WithEvents txts10rx As System.Windows.Forms.TextBox
	Public WithEvents txts10vote As System.Windows.Forms.TextBox
	Public WithEvents txts9rx As System.Windows.Forms.TextBox
	Public WithEvents txts9vote As System.Windows.Forms.TextBox
	Public WithEvents txts8rx As System.Windows.Forms.TextBox
	Public WithEvents txts8vote As System.Windows.Forms.TextBox
	Public WithEvents txts7rx As System.Windows.Forms.TextBox
	Public WithEvents txts7vote As System.Windows.Forms.TextBox
	Public WithEvents txts6rx As System.Windows.Forms.TextBox
	Public WithEvents txts6vote As System.Windows.Forms.TextBox
	Public WithEvents txts5rx As System.Windows.Forms.TextBox
	Public WithEvents txts5vote As System.Windows.Forms.TextBox
	Public WithEvents txts4rx As System.Windows.Forms.TextBox
	Public WithEvents txts4vote As System.Windows.Forms.TextBox
	Public WithEvents txts3rx As System.Windows.Forms.TextBox
	Public WithEvents txts3vote As System.Windows.Forms.TextBox
	Public WithEvents txts2rx As System.Windows.Forms.TextBox
	Public WithEvents txts2vote As System.Windows.Forms.TextBox
	Public WithEvents txts1rx As System.Windows.Forms.TextBox
	Public WithEvents txts1vote As System.Windows.Forms.TextBox
	Public WithEvents BtnExit As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lbls16name As System.Windows.Forms.Label
	Public WithEvents lbls15name As System.Windows.Forms.Label
	Public WithEvents lbls14name As System.Windows.Forms.Label
	Public WithEvents lbls13name As System.Windows.Forms.Label
	Public WithEvents lbls12name As System.Windows.Forms.Label
	Public WithEvents lbls11name As System.Windows.Forms.Label
	Public WithEvents lbls10name As System.Windows.Forms.Label
	Public WithEvents lbls9name As System.Windows.Forms.Label
	Public WithEvents lbls8name As System.Windows.Forms.Label
	Public WithEvents lbls7name As System.Windows.Forms.Label
	Public WithEvents lbls6name As System.Windows.Forms.Label
	Public WithEvents lbls5name As System.Windows.Forms.Label
	Public WithEvents lbls4name As System.Windows.Forms.Label
	Public WithEvents lbls3name As System.Windows.Forms.Label
	Public WithEvents lbls2name As System.Windows.Forms.Label
	Public WithEvents lbls1name As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> private sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStatistics))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.BtnExit = New System.Windows.Forms.Button()
		Me.txts16rx = New System.Windows.Forms.TextBox()
		Me.txts16vote = New System.Windows.Forms.TextBox()
		Me.txts15rx = New System.Windows.Forms.TextBox()
		Me.txts15vote = New System.Windows.Forms.TextBox()
		Me.txts14rx = New System.Windows.Forms.TextBox()
		Me.txts14vote = New System.Windows.Forms.TextBox()
		Me.txts13rx = New System.Windows.Forms.TextBox()
		Me.txts13vote = New System.Windows.Forms.TextBox()
		Me.txts12rx = New System.Windows.Forms.TextBox()
		Me.txts12vote = New System.Windows.Forms.TextBox()
		Me.txts11rx = New System.Windows.Forms.TextBox()
		Me.txts11vote = New System.Windows.Forms.TextBox()
		Me.txts10rx = New System.Windows.Forms.TextBox()
		Me.txts10vote = New System.Windows.Forms.TextBox()
		Me.txts9rx = New System.Windows.Forms.TextBox()
		Me.txts9vote = New System.Windows.Forms.TextBox()
		Me.txts8rx = New System.Windows.Forms.TextBox()
		Me.txts8vote = New System.Windows.Forms.TextBox()
		Me.txts7rx = New System.Windows.Forms.TextBox()
		Me.txts7vote = New System.Windows.Forms.TextBox()
		Me.txts6rx = New System.Windows.Forms.TextBox()
		Me.txts6vote = New System.Windows.Forms.TextBox()
		Me.txts5rx = New System.Windows.Forms.TextBox()
		Me.txts5vote = New System.Windows.Forms.TextBox()
		Me.txts4rx = New System.Windows.Forms.TextBox()
		Me.txts4vote = New System.Windows.Forms.TextBox()
		Me.txts3rx = New System.Windows.Forms.TextBox()
		Me.txts3vote = New System.Windows.Forms.TextBox()
		Me.txts2rx = New System.Windows.Forms.TextBox()
		Me.txts2vote = New System.Windows.Forms.TextBox()
		Me.txts1rx = New System.Windows.Forms.TextBox()
		Me.txts1vote = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lbls16name = New System.Windows.Forms.Label()
		Me.lbls15name = New System.Windows.Forms.Label()
		Me.lbls14name = New System.Windows.Forms.Label()
		Me.lbls13name = New System.Windows.Forms.Label()
		Me.lbls12name = New System.Windows.Forms.Label()
		Me.lbls11name = New System.Windows.Forms.Label()
		Me.lbls10name = New System.Windows.Forms.Label()
		Me.lbls9name = New System.Windows.Forms.Label()
		Me.lbls8name = New System.Windows.Forms.Label()
		Me.lbls7name = New System.Windows.Forms.Label()
		Me.lbls6name = New System.Windows.Forms.Label()
		Me.lbls5name = New System.Windows.Forms.Label()
		Me.lbls4name = New System.Windows.Forms.Label()
		Me.lbls3name = New System.Windows.Forms.Label()
		Me.lbls2name = New System.Windows.Forms.Label()
		Me.lbls1name = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'BtnExit
		'
		Me.BtnExit.BackColor = System.Drawing.SystemColors.Control
		Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnExit.Location = New System.Drawing.Point(120, 544)
		Me.BtnExit.Name = "BtnExit"
		Me.BtnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnExit.Size = New System.Drawing.Size(57, 33)
		Me.BtnExit.TabIndex = 0
		Me.BtnExit.Text = "E&xit"
		Me.ToolTip1.SetToolTip(Me.BtnExit, "Click this button to exit Astrotac Monitor.")
		Me.BtnExit.UseVisualStyleBackColor = False
		'
		'txts16rx
		'
		Me.txts16rx.AcceptsReturn = True
		Me.txts16rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts16rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts16rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts16rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts16rx.Location = New System.Drawing.Point(200, 504)
		Me.txts16rx.MaxLength = 0
		Me.txts16rx.Name = "txts16rx"
		Me.txts16rx.ReadOnly = True
		Me.txts16rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts16rx.Size = New System.Drawing.Size(49, 25)
		Me.txts16rx.TabIndex = 48
		'
		'txts16vote
		'
		Me.txts16vote.AcceptsReturn = True
		Me.txts16vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts16vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts16vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts16vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts16vote.Location = New System.Drawing.Point(136, 504)
		Me.txts16vote.MaxLength = 0
		Me.txts16vote.Name = "txts16vote"
		Me.txts16vote.ReadOnly = True
		Me.txts16vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts16vote.Size = New System.Drawing.Size(49, 25)
		Me.txts16vote.TabIndex = 46
		'
		'txts15rx
		'
		Me.txts15rx.AcceptsReturn = True
		Me.txts15rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts15rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts15rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts15rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts15rx.Location = New System.Drawing.Point(200, 472)
		Me.txts15rx.MaxLength = 0
		Me.txts15rx.Name = "txts15rx"
		Me.txts15rx.ReadOnly = True
		Me.txts15rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts15rx.Size = New System.Drawing.Size(49, 25)
		Me.txts15rx.TabIndex = 45
		'
		'txts15vote
		'
		Me.txts15vote.AcceptsReturn = True
		Me.txts15vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts15vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts15vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts15vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts15vote.Location = New System.Drawing.Point(136, 472)
		Me.txts15vote.MaxLength = 0
		Me.txts15vote.Name = "txts15vote"
		Me.txts15vote.ReadOnly = True
		Me.txts15vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts15vote.Size = New System.Drawing.Size(49, 25)
		Me.txts15vote.TabIndex = 43
		'
		'txts14rx
		'
		Me.txts14rx.AcceptsReturn = True
		Me.txts14rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts14rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts14rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts14rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts14rx.Location = New System.Drawing.Point(200, 440)
		Me.txts14rx.MaxLength = 0
		Me.txts14rx.Name = "txts14rx"
		Me.txts14rx.ReadOnly = True
		Me.txts14rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts14rx.Size = New System.Drawing.Size(49, 25)
		Me.txts14rx.TabIndex = 42
		'
		'txts14vote
		'
		Me.txts14vote.AcceptsReturn = True
		Me.txts14vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts14vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts14vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts14vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts14vote.Location = New System.Drawing.Point(136, 440)
		Me.txts14vote.MaxLength = 0
		Me.txts14vote.Name = "txts14vote"
		Me.txts14vote.ReadOnly = True
		Me.txts14vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts14vote.Size = New System.Drawing.Size(49, 25)
		Me.txts14vote.TabIndex = 40
		'
		'txts13rx
		'
		Me.txts13rx.AcceptsReturn = True
		Me.txts13rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts13rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts13rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts13rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts13rx.Location = New System.Drawing.Point(200, 408)
		Me.txts13rx.MaxLength = 0
		Me.txts13rx.Name = "txts13rx"
		Me.txts13rx.ReadOnly = True
		Me.txts13rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts13rx.Size = New System.Drawing.Size(49, 25)
		Me.txts13rx.TabIndex = 39
		'
		'txts13vote
		'
		Me.txts13vote.AcceptsReturn = True
		Me.txts13vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts13vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts13vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts13vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts13vote.Location = New System.Drawing.Point(136, 408)
		Me.txts13vote.MaxLength = 0
		Me.txts13vote.Name = "txts13vote"
		Me.txts13vote.ReadOnly = True
		Me.txts13vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts13vote.Size = New System.Drawing.Size(49, 25)
		Me.txts13vote.TabIndex = 37
		'
		'txts12rx
		'
		Me.txts12rx.AcceptsReturn = True
		Me.txts12rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts12rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts12rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts12rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts12rx.Location = New System.Drawing.Point(200, 376)
		Me.txts12rx.MaxLength = 0
		Me.txts12rx.Name = "txts12rx"
		Me.txts12rx.ReadOnly = True
		Me.txts12rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts12rx.Size = New System.Drawing.Size(49, 25)
		Me.txts12rx.TabIndex = 36
		'
		'txts12vote
		'
		Me.txts12vote.AcceptsReturn = True
		Me.txts12vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts12vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts12vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts12vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts12vote.Location = New System.Drawing.Point(136, 376)
		Me.txts12vote.MaxLength = 0
		Me.txts12vote.Name = "txts12vote"
		Me.txts12vote.ReadOnly = True
		Me.txts12vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts12vote.Size = New System.Drawing.Size(49, 25)
		Me.txts12vote.TabIndex = 34
		'
		'txts11rx
		'
		Me.txts11rx.AcceptsReturn = True
		Me.txts11rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts11rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts11rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts11rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts11rx.Location = New System.Drawing.Point(200, 344)
		Me.txts11rx.MaxLength = 0
		Me.txts11rx.Name = "txts11rx"
		Me.txts11rx.ReadOnly = True
		Me.txts11rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts11rx.Size = New System.Drawing.Size(49, 25)
		Me.txts11rx.TabIndex = 33
		'
		'txts11vote
		'
		Me.txts11vote.AcceptsReturn = True
		Me.txts11vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts11vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts11vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts11vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts11vote.Location = New System.Drawing.Point(136, 344)
		Me.txts11vote.MaxLength = 0
		Me.txts11vote.Name = "txts11vote"
		Me.txts11vote.ReadOnly = True
		Me.txts11vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts11vote.Size = New System.Drawing.Size(49, 25)
		Me.txts11vote.TabIndex = 31
		'
		'txts10rx
		'
		Me.txts10rx.AcceptsReturn = True
		Me.txts10rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts10rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts10rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts10rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts10rx.Location = New System.Drawing.Point(200, 312)
		Me.txts10rx.MaxLength = 0
		Me.txts10rx.Name = "txts10rx"
		Me.txts10rx.ReadOnly = True
		Me.txts10rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts10rx.Size = New System.Drawing.Size(49, 25)
		Me.txts10rx.TabIndex = 30
		'
		'txts10vote
		'
		Me.txts10vote.AcceptsReturn = True
		Me.txts10vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts10vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts10vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts10vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts10vote.Location = New System.Drawing.Point(136, 312)
		Me.txts10vote.MaxLength = 0
		Me.txts10vote.Name = "txts10vote"
		Me.txts10vote.ReadOnly = True
		Me.txts10vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts10vote.Size = New System.Drawing.Size(49, 25)
		Me.txts10vote.TabIndex = 28
		'
		'txts9rx
		'
		Me.txts9rx.AcceptsReturn = True
		Me.txts9rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts9rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts9rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts9rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts9rx.Location = New System.Drawing.Point(200, 280)
		Me.txts9rx.MaxLength = 0
		Me.txts9rx.Name = "txts9rx"
		Me.txts9rx.ReadOnly = True
		Me.txts9rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts9rx.Size = New System.Drawing.Size(49, 25)
		Me.txts9rx.TabIndex = 27
		'
		'txts9vote
		'
		Me.txts9vote.AcceptsReturn = True
		Me.txts9vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts9vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts9vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts9vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts9vote.Location = New System.Drawing.Point(136, 280)
		Me.txts9vote.MaxLength = 0
		Me.txts9vote.Name = "txts9vote"
		Me.txts9vote.ReadOnly = True
		Me.txts9vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts9vote.Size = New System.Drawing.Size(49, 25)
		Me.txts9vote.TabIndex = 25
		'
		'txts8rx
		'
		Me.txts8rx.AcceptsReturn = True
		Me.txts8rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts8rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts8rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts8rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts8rx.Location = New System.Drawing.Point(200, 248)
		Me.txts8rx.MaxLength = 0
		Me.txts8rx.Name = "txts8rx"
		Me.txts8rx.ReadOnly = True
		Me.txts8rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts8rx.Size = New System.Drawing.Size(49, 25)
		Me.txts8rx.TabIndex = 24
		'
		'txts8vote
		'
		Me.txts8vote.AcceptsReturn = True
		Me.txts8vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts8vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts8vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts8vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts8vote.Location = New System.Drawing.Point(136, 248)
		Me.txts8vote.MaxLength = 0
		Me.txts8vote.Name = "txts8vote"
		Me.txts8vote.ReadOnly = True
		Me.txts8vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts8vote.Size = New System.Drawing.Size(49, 25)
		Me.txts8vote.TabIndex = 22
		'
		'txts7rx
		'
		Me.txts7rx.AcceptsReturn = True
		Me.txts7rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts7rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts7rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts7rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts7rx.Location = New System.Drawing.Point(200, 216)
		Me.txts7rx.MaxLength = 0
		Me.txts7rx.Name = "txts7rx"
		Me.txts7rx.ReadOnly = True
		Me.txts7rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts7rx.Size = New System.Drawing.Size(49, 25)
		Me.txts7rx.TabIndex = 21
		'
		'txts7vote
		'
		Me.txts7vote.AcceptsReturn = True
		Me.txts7vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts7vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts7vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts7vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts7vote.Location = New System.Drawing.Point(136, 216)
		Me.txts7vote.MaxLength = 0
		Me.txts7vote.Name = "txts7vote"
		Me.txts7vote.ReadOnly = True
		Me.txts7vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts7vote.Size = New System.Drawing.Size(49, 25)
		Me.txts7vote.TabIndex = 19
		'
		'txts6rx
		'
		Me.txts6rx.AcceptsReturn = True
		Me.txts6rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts6rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts6rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts6rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts6rx.Location = New System.Drawing.Point(200, 184)
		Me.txts6rx.MaxLength = 0
		Me.txts6rx.Name = "txts6rx"
		Me.txts6rx.ReadOnly = True
		Me.txts6rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts6rx.Size = New System.Drawing.Size(49, 25)
		Me.txts6rx.TabIndex = 18
		'
		'txts6vote
		'
		Me.txts6vote.AcceptsReturn = True
		Me.txts6vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts6vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts6vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts6vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts6vote.Location = New System.Drawing.Point(136, 184)
		Me.txts6vote.MaxLength = 0
		Me.txts6vote.Name = "txts6vote"
		Me.txts6vote.ReadOnly = True
		Me.txts6vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts6vote.Size = New System.Drawing.Size(49, 25)
		Me.txts6vote.TabIndex = 16
		'
		'txts5rx
		'
		Me.txts5rx.AcceptsReturn = True
		Me.txts5rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts5rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts5rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts5rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts5rx.Location = New System.Drawing.Point(200, 152)
		Me.txts5rx.MaxLength = 0
		Me.txts5rx.Name = "txts5rx"
		Me.txts5rx.ReadOnly = True
		Me.txts5rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts5rx.Size = New System.Drawing.Size(49, 25)
		Me.txts5rx.TabIndex = 15
		'
		'txts5vote
		'
		Me.txts5vote.AcceptsReturn = True
		Me.txts5vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts5vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts5vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts5vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts5vote.Location = New System.Drawing.Point(136, 152)
		Me.txts5vote.MaxLength = 0
		Me.txts5vote.Name = "txts5vote"
		Me.txts5vote.ReadOnly = True
		Me.txts5vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts5vote.Size = New System.Drawing.Size(49, 25)
		Me.txts5vote.TabIndex = 13
		'
		'txts4rx
		'
		Me.txts4rx.AcceptsReturn = True
		Me.txts4rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts4rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts4rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts4rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts4rx.Location = New System.Drawing.Point(200, 120)
		Me.txts4rx.MaxLength = 0
		Me.txts4rx.Name = "txts4rx"
		Me.txts4rx.ReadOnly = True
		Me.txts4rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts4rx.Size = New System.Drawing.Size(49, 25)
		Me.txts4rx.TabIndex = 12
		'
		'txts4vote
		'
		Me.txts4vote.AcceptsReturn = True
		Me.txts4vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts4vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts4vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts4vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts4vote.Location = New System.Drawing.Point(136, 120)
		Me.txts4vote.MaxLength = 0
		Me.txts4vote.Name = "txts4vote"
		Me.txts4vote.ReadOnly = True
		Me.txts4vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts4vote.Size = New System.Drawing.Size(49, 25)
		Me.txts4vote.TabIndex = 10
		'
		'txts3rx
		'
		Me.txts3rx.AcceptsReturn = True
		Me.txts3rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts3rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts3rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts3rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts3rx.Location = New System.Drawing.Point(200, 88)
		Me.txts3rx.MaxLength = 0
		Me.txts3rx.Name = "txts3rx"
		Me.txts3rx.ReadOnly = True
		Me.txts3rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts3rx.Size = New System.Drawing.Size(49, 25)
		Me.txts3rx.TabIndex = 9
		'
		'txts3vote
		'
		Me.txts3vote.AcceptsReturn = True
		Me.txts3vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts3vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts3vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts3vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts3vote.Location = New System.Drawing.Point(136, 88)
		Me.txts3vote.MaxLength = 0
		Me.txts3vote.Name = "txts3vote"
		Me.txts3vote.ReadOnly = True
		Me.txts3vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts3vote.Size = New System.Drawing.Size(49, 25)
		Me.txts3vote.TabIndex = 7
		'
		'txts2rx
		'
		Me.txts2rx.AcceptsReturn = True
		Me.txts2rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts2rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts2rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts2rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts2rx.Location = New System.Drawing.Point(200, 56)
		Me.txts2rx.MaxLength = 0
		Me.txts2rx.Name = "txts2rx"
		Me.txts2rx.ReadOnly = True
		Me.txts2rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts2rx.Size = New System.Drawing.Size(49, 25)
		Me.txts2rx.TabIndex = 6
		'
		'txts2vote
		'
		Me.txts2vote.AcceptsReturn = True
		Me.txts2vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts2vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts2vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts2vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts2vote.Location = New System.Drawing.Point(136, 56)
		Me.txts2vote.MaxLength = 0
		Me.txts2vote.Name = "txts2vote"
		Me.txts2vote.ReadOnly = True
		Me.txts2vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts2vote.Size = New System.Drawing.Size(49, 25)
		Me.txts2vote.TabIndex = 4
		'
		'txts1rx
		'
		Me.txts1rx.AcceptsReturn = True
		Me.txts1rx.BackColor = System.Drawing.SystemColors.Control
		Me.txts1rx.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts1rx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts1rx.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts1rx.Location = New System.Drawing.Point(200, 24)
		Me.txts1rx.MaxLength = 0
		Me.txts1rx.Name = "txts1rx"
		Me.txts1rx.ReadOnly = True
		Me.txts1rx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts1rx.Size = New System.Drawing.Size(49, 25)
		Me.txts1rx.TabIndex = 3
		'
		'txts1vote
		'
		Me.txts1vote.AcceptsReturn = True
		Me.txts1vote.BackColor = System.Drawing.SystemColors.Control
		Me.txts1vote.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txts1vote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txts1vote.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txts1vote.Location = New System.Drawing.Point(136, 24)
		Me.txts1vote.MaxLength = 0
		Me.txts1vote.Name = "txts1vote"
		Me.txts1vote.ReadOnly = True
		Me.txts1vote.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txts1vote.Size = New System.Drawing.Size(49, 25)
		Me.txts1vote.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(208, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(33, 17)
		Me.Label2.TabIndex = 50
		Me.Label2.Text = "RX %"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(144, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(41, 17)
		Me.Label1.TabIndex = 49
		Me.Label1.Text = "VOTE %"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lbls16name
		'
		Me.lbls16name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls16name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls16name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls16name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls16name.Location = New System.Drawing.Point(24, 512)
		Me.lbls16name.Name = "lbls16name"
		Me.lbls16name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls16name.Size = New System.Drawing.Size(97, 17)
		Me.lbls16name.TabIndex = 47
		Me.lbls16name.Text = "Site 16"
		'
		'lbls15name
		'
		Me.lbls15name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls15name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls15name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls15name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls15name.Location = New System.Drawing.Point(24, 480)
		Me.lbls15name.Name = "lbls15name"
		Me.lbls15name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls15name.Size = New System.Drawing.Size(97, 17)
		Me.lbls15name.TabIndex = 44
		Me.lbls15name.Text = "Site 15"
		'
		'lbls14name
		'
		Me.lbls14name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls14name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls14name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls14name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls14name.Location = New System.Drawing.Point(24, 448)
		Me.lbls14name.Name = "lbls14name"
		Me.lbls14name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls14name.Size = New System.Drawing.Size(97, 17)
		Me.lbls14name.TabIndex = 41
		Me.lbls14name.Text = "Site 14"
		'
		'lbls13name
		'
		Me.lbls13name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls13name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls13name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls13name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls13name.Location = New System.Drawing.Point(24, 416)
		Me.lbls13name.Name = "lbls13name"
		Me.lbls13name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls13name.Size = New System.Drawing.Size(97, 17)
		Me.lbls13name.TabIndex = 38
		Me.lbls13name.Text = "Site 13"
		'
		'lbls12name
		'
		Me.lbls12name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls12name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls12name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls12name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls12name.Location = New System.Drawing.Point(24, 384)
		Me.lbls12name.Name = "lbls12name"
		Me.lbls12name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls12name.Size = New System.Drawing.Size(97, 17)
		Me.lbls12name.TabIndex = 35
		Me.lbls12name.Text = "Site 12"
		'
		'lbls11name
		'
		Me.lbls11name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls11name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls11name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls11name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls11name.Location = New System.Drawing.Point(24, 352)
		Me.lbls11name.Name = "lbls11name"
		Me.lbls11name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls11name.Size = New System.Drawing.Size(97, 17)
		Me.lbls11name.TabIndex = 32
		Me.lbls11name.Text = "Site 11"
		'
		'lbls10name
		'
		Me.lbls10name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls10name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls10name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls10name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls10name.Location = New System.Drawing.Point(24, 320)
		Me.lbls10name.Name = "lbls10name"
		Me.lbls10name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls10name.Size = New System.Drawing.Size(97, 17)
		Me.lbls10name.TabIndex = 29
		Me.lbls10name.Text = "Site 10"
		'
		'lbls9name
		'
		Me.lbls9name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls9name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls9name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls9name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls9name.Location = New System.Drawing.Point(24, 288)
		Me.lbls9name.Name = "lbls9name"
		Me.lbls9name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls9name.Size = New System.Drawing.Size(97, 17)
		Me.lbls9name.TabIndex = 26
		Me.lbls9name.Text = "Site 9"
		'
		'lbls8name
		'
		Me.lbls8name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls8name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls8name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls8name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls8name.Location = New System.Drawing.Point(24, 256)
		Me.lbls8name.Name = "lbls8name"
		Me.lbls8name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls8name.Size = New System.Drawing.Size(97, 17)
		Me.lbls8name.TabIndex = 23
		Me.lbls8name.Text = "Site 8"
		'
		'lbls7name
		'
		Me.lbls7name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls7name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls7name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls7name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls7name.Location = New System.Drawing.Point(24, 224)
		Me.lbls7name.Name = "lbls7name"
		Me.lbls7name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls7name.Size = New System.Drawing.Size(97, 17)
		Me.lbls7name.TabIndex = 20
		Me.lbls7name.Text = "Site 7"
		'
		'lbls6name
		'
		Me.lbls6name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls6name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls6name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls6name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls6name.Location = New System.Drawing.Point(24, 192)
		Me.lbls6name.Name = "lbls6name"
		Me.lbls6name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls6name.Size = New System.Drawing.Size(97, 17)
		Me.lbls6name.TabIndex = 17
		Me.lbls6name.Text = "Site 6"
		'
		'lbls5name
		'
		Me.lbls5name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls5name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls5name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls5name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls5name.Location = New System.Drawing.Point(24, 160)
		Me.lbls5name.Name = "lbls5name"
		Me.lbls5name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls5name.Size = New System.Drawing.Size(97, 17)
		Me.lbls5name.TabIndex = 14
		Me.lbls5name.Text = "Site 5"
		'
		'lbls4name
		'
		Me.lbls4name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls4name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls4name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls4name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls4name.Location = New System.Drawing.Point(24, 128)
		Me.lbls4name.Name = "lbls4name"
		Me.lbls4name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls4name.Size = New System.Drawing.Size(97, 17)
		Me.lbls4name.TabIndex = 11
		Me.lbls4name.Text = "Site 4"
		'
		'lbls3name
		'
		Me.lbls3name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls3name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls3name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls3name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls3name.Location = New System.Drawing.Point(24, 96)
		Me.lbls3name.Name = "lbls3name"
		Me.lbls3name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls3name.Size = New System.Drawing.Size(97, 17)
		Me.lbls3name.TabIndex = 8
		Me.lbls3name.Text = "Site 3"
		'
		'lbls2name
		'
		Me.lbls2name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls2name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls2name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls2name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls2name.Location = New System.Drawing.Point(24, 64)
		Me.lbls2name.Name = "lbls2name"
		Me.lbls2name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls2name.Size = New System.Drawing.Size(97, 17)
		Me.lbls2name.TabIndex = 5
		Me.lbls2name.Text = "Site 2"
		'
		'lbls1name
		'
		Me.lbls1name.BackColor = System.Drawing.SystemColors.Control
		Me.lbls1name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbls1name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbls1name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbls1name.Location = New System.Drawing.Point(24, 32)
		Me.lbls1name.Name = "lbls1name"
		Me.lbls1name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbls1name.Size = New System.Drawing.Size(97, 17)
		Me.lbls1name.TabIndex = 2
		Me.lbls1name.Text = "Site 1"
		'
		'FrmStatistics
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(312, 590)
		Me.Controls.Add(Me.txts16rx)
		Me.Controls.Add(Me.txts16vote)
		Me.Controls.Add(Me.txts15rx)
		Me.Controls.Add(Me.txts15vote)
		Me.Controls.Add(Me.txts14rx)
		Me.Controls.Add(Me.txts14vote)
		Me.Controls.Add(Me.txts13rx)
		Me.Controls.Add(Me.txts13vote)
		Me.Controls.Add(Me.txts12rx)
		Me.Controls.Add(Me.txts12vote)
		Me.Controls.Add(Me.txts11rx)
		Me.Controls.Add(Me.txts11vote)
		Me.Controls.Add(Me.txts10rx)
		Me.Controls.Add(Me.txts10vote)
		Me.Controls.Add(Me.txts9rx)
		Me.Controls.Add(Me.txts9vote)
		Me.Controls.Add(Me.txts8rx)
		Me.Controls.Add(Me.txts8vote)
		Me.Controls.Add(Me.txts7rx)
		Me.Controls.Add(Me.txts7vote)
		Me.Controls.Add(Me.txts6rx)
		Me.Controls.Add(Me.txts6vote)
		Me.Controls.Add(Me.txts5rx)
		Me.Controls.Add(Me.txts5vote)
		Me.Controls.Add(Me.txts4rx)
		Me.Controls.Add(Me.txts4vote)
		Me.Controls.Add(Me.txts3rx)
		Me.Controls.Add(Me.txts3vote)
		Me.Controls.Add(Me.txts2rx)
		Me.Controls.Add(Me.txts2vote)
		Me.Controls.Add(Me.txts1rx)
		Me.Controls.Add(Me.txts1vote)
		Me.Controls.Add(Me.BtnExit)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lbls16name)
		Me.Controls.Add(Me.lbls15name)
		Me.Controls.Add(Me.lbls14name)
		Me.Controls.Add(Me.lbls13name)
		Me.Controls.Add(Me.lbls12name)
		Me.Controls.Add(Me.lbls11name)
		Me.Controls.Add(Me.lbls10name)
		Me.Controls.Add(Me.lbls9name)
		Me.Controls.Add(Me.lbls8name)
		Me.Controls.Add(Me.lbls7name)
		Me.Controls.Add(Me.lbls6name)
		Me.Controls.Add(Me.lbls5name)
		Me.Controls.Add(Me.lbls4name)
		Me.Controls.Add(Me.lbls3name)
		Me.Controls.Add(Me.lbls2name)
		Me.Controls.Add(Me.lbls1name)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 27)
		Me.Name = "FrmStatistics"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Voter 1 Statistics"
		Me.ResumeLayout(false)

End Sub
#End Region 
End Class

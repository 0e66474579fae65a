' Restores the monitor's saved state when the form loads and starts serial communication with the
' voters. Each value is read from the per-user VB settings store under "Astrotac Monitor" and
' written straight back, so a default used on first run becomes a stored value. The values then
' drive menu check marks, the statistics timer, the window position, the site-name text boxes and
' the labels on FrmStatistics and FrmStatistics2. Two serial ports here and two on FrmVoter2 are
' set to 9600 baud, 8 data bits, no parity and one stop bit, and only then opened. After the ports
' are open, voter 1 may be connected through BtnConnect_Click and FrmVoter2 may be shown.
Partial Friend Class FrmAstrotac_Monitor
	Inherits System.Windows.Forms.Form

	Private Sub FrmAstrotac_Monitor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any runtime error from here on, such as a COM port that will not open or a stored value
		' that cannot convert, jumps to localError. All later steps are skipped, including the
		' auto-connect at the end.
		On Error GoTo localError
		'determines if ptt is set to var or mec
		ptttype = Val(GetSetting("Astrotac Monitor", "settings", "ptttype", "0"))
		' Writing the value back means the key exists after the first run, even when only the
		' default "0" was read.
		SaveSetting("Astrotac Monitor", "settings", "ptttype", ptttype)
		' Only 0 and 1 are handled; any other stored number leaves both PTT menu items as the
		' designer set them.
		Select Case ptttype
			Case 0
				Me.MnuPTTS1.Checked = False
				Me.MnuPTTVV.Checked = True
			Case 1
				Me.MnuPTTS1.Checked = True
				Me.MnuPTTVV.Checked = False
		End Select

		'used for ptt
		fvon = False

		'timer interval for checking for rx stopping timeout and tx timeout
		statinterval = Val(GetSetting("Astrotac Monitor", "settings", "statinterval", "500"))
		' Str(500) gives " 500" with a leading space; Val strips it again on the next read.
		SaveSetting("Astrotac Monitor", "settings", "statinterval", Str(statinterval))
		' A Windows Forms Timer rejects an Interval below 1, so a stored 0 would raise an error
		' and go to localError.
		TmrStatistics.Interval = statinterval

		'starts rx stop/tx timeout timers
		TmrStatistics.Enabled = True

		'sets where on screen the form starts
		Me.Top = GetSetting("Astrotac Monitor", "settings", "FormTop", "0")
		' Top and Left convert the stored strings implicitly, so a value that is not numeric
		' raises an error.
		Me.Left = GetSetting("Astrotac Monitor", "settings", "FormLeft", "0")
		' Only X and Y are applied; the zero width and height are ignored because BoundsSpecified
		' names just the position.
		SetBounds(Me.Left, Me.Top, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

		'sets port autoconnect
		autoconnect1 = GetSetting("Astrotac Monitor", "settings", "autoconnect1", "0")
		' The auto-connect flags are acted on twice: as menu check marks further down, and by the
		' Select Case blocks at the end after the ports are open.
		SaveSetting("Astrotac Monitor", "settings", "autoconnect1", autoconnect1)
		autoconnect2 = GetSetting("Astrotac Monitor", "settings", "autoconnect2", "0")
		SaveSetting("Astrotac Monitor", "settings", "autoconnect2", autoconnect2)

		'sets comm ports for voters
		port1 = GetSetting("Astrotac Monitor", "settings", "port1", "0")
		' A port number of 0 means the port is not used; it is skipped both in the conflict checks
		' and when ports are opened.
		SaveSetting("Astrotac Monitor", "settings", "port1", port1)
		port2 = GetSetting("Astrotac Monitor", "settings", "port2", "0")
		SaveSetting("Astrotac Monitor", "settings", "port2", port2)
		' port3 and port4 are stored under the keys elport1 and elport2, not port3 and port4.
		port3 = GetSetting("Astrotac Monitor", "settings", "elport1", "0")
		SaveSetting("Astrotac Monitor", "settings", "elport1", port3)
		port4 = GetSetting("Astrotac Monitor", "settings", "elport2", "0")
		SaveSetting("Astrotac Monitor", "settings", "elport2", port4)

		'checks for port conflicts
		If port1 = port2 And port1 > 0 Then MsgBox("Com port conflict, one or more com ports are set to the same port. Please select another com port.", MsgBoxStyle.Information, "Select Com Port")
		' All six pairs of the four ports are compared, and each matching pair gives its own
		' message. For example, port1 = port2 = port3 = 3 gives three messages (1-2, 1-3, 2-3).
		' The check only warns; loading goes on and tries to open every nonzero port.
		If port1 = port3 And port1 > 0 Then MsgBox("Com port conflict, one or more com ports are set to the same port. Please select another com port.", MsgBoxStyle.Information, "Select Com Port")
		If port1 = port4 And port1 > 0 Then MsgBox("Com port conflict, one or more com ports are set to the same port. Please select another com port.", MsgBoxStyle.Information, "Select Com Port")

		If port2 = port3 And port2 > 0 Then MsgBox("Com port conflict, one or more com ports are set to the same port. Please select another com port.", MsgBoxStyle.Information, "Select Com Port")
		If port2 = port4 And port2 > 0 Then MsgBox("Com port conflict, one or more com ports are set to the same port. Please select another com port.", MsgBoxStyle.Information, "Select Com Port")

		If port3 = port4 And port3 > 0 Then MsgBox("Com port conflict, one or more com ports are set to the same port. Please select another com port.", MsgBoxStyle.Information, "Select Com Port")

		'retreives the site names
		'voter 1
		v1s1 = GetSetting("Astrotac Monitor", "site names", "v1s1", "Voter 1 Site 1")
		' Each of the 16 site names per voter has a default of the form "Voter n Site m", stored
		' in the "site names" section.
		SaveSetting("Astrotac Monitor", "site names", "v1s1", v1s1)
		v1s2 = GetSetting("Astrotac Monitor", "site names", "v1s2", "Voter 1 Site 2")
		SaveSetting("Astrotac Monitor", "site names", "v1s2", v1s2)
		v1s3 = GetSetting("Astrotac Monitor", "site names", "v1s3", "Voter 1 Site 3")
		SaveSetting("Astrotac Monitor", "site names", "v1s3", v1s3)
		v1s4 = GetSetting("Astrotac Monitor", "site names", "v1s4", "Voter 1 Site 4")
		SaveSetting("Astrotac Monitor", "site names", "v1s4", v1s4)
		v1s5 = GetSetting("Astrotac Monitor", "site names", "v1s5", "Voter 1 Site 5")
		SaveSetting("Astrotac Monitor", "site names", "v1s5", v1s5)
		v1s6 = GetSetting("Astrotac Monitor", "site names", "v1s6", "Voter 1 Site 6")
		SaveSetting("Astrotac Monitor", "site names", "v1s6", v1s6)
		v1s7 = GetSetting("Astrotac Monitor", "site names", "v1s7", "Voter 1 Site 7")
		SaveSetting("Astrotac Monitor", "site names", "v1s7", v1s7)
		v1s8 = GetSetting("Astrotac Monitor", "site names", "v1s8", "Voter 1 Site 8")
		SaveSetting("Astrotac Monitor", "site names", "v1s8", v1s8)
		v1s9 = GetSetting("Astrotac Monitor", "site names", "v1s9", "Voter 1 Site 9")
		SaveSetting("Astrotac Monitor", "site names", "v1s9", v1s9)
		v1s10 = GetSetting("Astrotac Monitor", "site names", "v1s10", "Voter 1 Site 10")
		SaveSetting("Astrotac Monitor", "site names", "v1s10", v1s10)
		v1s11 = GetSetting("Astrotac Monitor", "site names", "v1s11", "Voter 1 Site 11")
		SaveSetting("Astrotac Monitor", "site names", "v1s11", v1s11)
		v1s12 = GetSetting("Astrotac Monitor", "site names", "v1s12", "Voter 1 Site 12")
		SaveSetting("Astrotac Monitor", "site names", "v1s12", v1s12)
		v1s13 = GetSetting("Astrotac Monitor", "site names", "v1s13", "Voter 1 Site 13")
		SaveSetting("Astrotac Monitor", "site names", "v1s13", v1s13)
		v1s14 = GetSetting("Astrotac Monitor", "site names", "v1s14", "Voter 1 Site 14")
		SaveSetting("Astrotac Monitor", "site names", "v1s14", v1s14)
		v1s15 = GetSetting("Astrotac Monitor", "site names", "v1s15", "Voter 1 Site 15")
		SaveSetting("Astrotac Monitor", "site names", "v1s15", v1s15)
		v1s16 = GetSetting("Astrotac Monitor", "site names", "v1s16", "Voter 1 Site 16")
		SaveSetting("Astrotac Monitor", "site names", "v1s16", v1s16)

		'voter 2
		v2s1 = GetSetting("Astrotac Monitor", "site names", "v2s1", "Voter 2 Site 1")
		' The voter 2 names follow the same pattern under keys v2s1 to v2s16.
		SaveSetting("Astrotac Monitor", "site names", "v2s1", v2s1)
		v2s2 = GetSetting("Astrotac Monitor", "site names", "v2s2", "Voter 2 Site 2")
		SaveSetting("Astrotac Monitor", "site names", "v2s2", v2s2)
		v2s3 = GetSetting("Astrotac Monitor", "site names", "v2s3", "Voter 2 Site 3")
		SaveSetting("Astrotac Monitor", "site names", "v2s3", v2s3)
		v2s4 = GetSetting("Astrotac Monitor", "site names", "v2s4", "Voter 2 Site 4")
		SaveSetting("Astrotac Monitor", "site names", "v2s4", v2s4)
		v2s5 = GetSetting("Astrotac Monitor", "site names", "v2s5", "Voter 2 Site 5")
		SaveSetting("Astrotac Monitor", "site names", "v2s5", v2s5)
		v2s6 = GetSetting("Astrotac Monitor", "site names", "v2s6", "Voter 2 Site 6")
		SaveSetting("Astrotac Monitor", "site names", "v2s6", v2s6)
		v2s7 = GetSetting("Astrotac Monitor", "site names", "v2s7", "Voter 2 Site 7")
		SaveSetting("Astrotac Monitor", "site names", "v2s7", v2s7)
		v2s8 = GetSetting("Astrotac Monitor", "site names", "v2s8", "Voter 2 Site 8")
		SaveSetting("Astrotac Monitor", "site names", "v2s8", v2s8)
		v2s9 = GetSetting("Astrotac Monitor", "site names", "v2s9", "Voter 2 Site 9")
		SaveSetting("Astrotac Monitor", "site names", "v2s9", v2s9)
		v2s10 = GetSetting("Astrotac Monitor", "site names", "v2s10", "Voter 2 Site 10")
		SaveSetting("Astrotac Monitor", "site names", "v2s10", v2s10)
		v2s11 = GetSetting("Astrotac Monitor", "site names", "v2s11", "Voter 2 Site 11")
		SaveSetting("Astrotac Monitor", "site names", "v2s11", v2s11)
		v2s12 = GetSetting("Astrotac Monitor", "site names", "v2s12", "Voter 2 Site 12")
		SaveSetting("Astrotac Monitor", "site names", "v2s12", v2s12)
		v2s13 = GetSetting("Astrotac Monitor", "site names", "v2s13", "Voter 2 Site 13")
		SaveSetting("Astrotac Monitor", "site names", "v2s13", v2s13)
		v2s14 = GetSetting("Astrotac Monitor", "site names", "v2s14", "Voter 2 Site 14")
		SaveSetting("Astrotac Monitor", "site names", "v2s14", v2s14)
		v2s15 = GetSetting("Astrotac Monitor", "site names", "v2s15", "Voter 2 Site 15")
		SaveSetting("Astrotac Monitor", "site names", "v2s15", v2s15)
		v2s16 = GetSetting("Astrotac Monitor", "site names", "v2s16", "Voter 2 Site 16")
		SaveSetting("Astrotac Monitor", "site names", "v2s16", v2s16)

		'retreives all rx time
		allrxtime = Val(GetSetting("Astrotac Monitor", "statisticsv1", "allrxtime", "1"))
		' allrxtime defaults to 1, while the per-site counters below default to 0.
		SaveSetting("Astrotac Monitor", "statisticsv1", "allrxtime", Str(allrxtime))
		' rtime and vtime are indexed 1 to 16, so both arrays need an upper bound of at least 16.
		' The keys are rtime1 to rtime16 and vtime1 to vtime16 in "statisticsv1".
		For lp = 1 To 16
			'retreives rx time
			rtime(lp) = Val(GetSetting("Astrotac Monitor", "statisticsv1", "rtime" & lp, "0"))
			SaveSetting("Astrotac Monitor", "statisticsv1", "rtime" & lp, Str(rtime(lp)))
			'retreives voted time
			vtime(lp) = Val(GetSetting("Astrotac Monitor", "statisticsv1", "vtime" & lp, "0"))
			SaveSetting("Astrotac Monitor", "statisticsv1", "vtime" & lp, Str(vtime(lp)))
		Next lp

		'retreives soft stat enable
		softstat = GetSetting("Astrotac Monitor", "settings", "softstat", "0")
		' Str adds a leading space for positive numbers, so the stored value is " 1" rather than
		' "1".
		SaveSetting("Astrotac Monitor", "settings", "softstat", Str(softstat))

		'converts the statistics to time for display
		rseconds = 0 : rminutes = 0 : rhours = 0 : rdays = 0
		' allrxtime is treated as a count of statinterval periods. For example, 7322 periods at
		' 500 ms is 7322 × 0.5 = 3661 seconds.
		inSeconds = allrxtime * (statinterval / 1000)
		' Each step takes the remainder for one unit and then divides out that unit. Continuing
		' the example, 3661 Mod 60 = 1 second and (3661 − 1) / 60 = 61 minutes.
		vseconds = inSeconds Mod 60
		inSeconds = (inSeconds - vseconds) / 60

		vminutes = inSeconds Mod 60
		' Continuing the example, 61 Mod 60 = 1 minute and (61 − 1) / 60 = 1 hour.
		inSeconds = (inSeconds - vminutes) / 60

		vhours = inSeconds Mod 24
		' Continuing the example, 1 Mod 24 = 1 hour and (1 − 1) / 24 leaves 0 whole days.
		inSeconds = (inSeconds - vhours) / 24

		Dim h As Short
		' A Short holds at most 32767 days; a larger day count raises an overflow, which goes to
		' localError.
		h = inSeconds

		'prints names in boxes
		'voter 1
		txtVoter1Site1.Text = v1s1
		' Only voter 1's names go into this form's text boxes; voter 2's names go only to the
		' FrmStatistics2 labels below.
		txtVoter1Site2.Text = v1s2
		txtVoter1Site3.Text = v1s3
		txtVoter1Site4.Text = v1s4
		txtVoter1Site5.Text = v1s5
		txtVoter1Site6.Text = v1s6
		txtVoter1Site7.Text = v1s7
		txtVoter1Site8.Text = v1s8
		txtVoter1Site9.Text = v1s9
		txtVoter1Site10.Text = v1s10
		txtVoter1Site11.Text = v1s11
		txtVoter1Site12.Text = v1s12
		txtVoter1Site13.Text = v1s13
		txtVoter1Site14.Text = v1s14
		txtVoter1Site15.Text = v1s15
		txtVoter1Site16.Text = v1s16

		'statistics names
		'voter 1 
		FrmStatistics.lbls1name.Text = v1s1
		' FrmStatistics is reached through its default form instance, so its labels carry the
		' voter 1 site names.
		FrmStatistics.lbls2name.Text = v1s2
		FrmStatistics.lbls3name.Text = v1s3
		FrmStatistics.lbls4name.Text = v1s4
		FrmStatistics.lbls5name.Text = v1s5
		FrmStatistics.lbls6name.Text = v1s6
		FrmStatistics.lbls7name.Text = v1s7
		FrmStatistics.lbls8name.Text = v1s8
		FrmStatistics.lbls9name.Text = v1s9
		FrmStatistics.lbls10name.Text = v1s10
		FrmStatistics.lbls11name.Text = v1s11
		FrmStatistics.lbls12name.Text = v1s12
		FrmStatistics.lbls13name.Text = v1s13
		FrmStatistics.lbls14name.Text = v1s14
		FrmStatistics.lbls15name.Text = v1s15
		FrmStatistics.lbls16name.Text = v1s16

		'voter 2 
		FrmStatistics2.lbls1name.Text = v2s1
		FrmStatistics2.lbls2name.Text = v2s2
		FrmStatistics2.lbls3name.Text = v2s3
		FrmStatistics2.lbls4name.Text = v2s4
		FrmStatistics2.lbls5name.Text = v2s5
		FrmStatistics2.lbls6name.Text = v2s6
		FrmStatistics2.lbls7name.Text = v2s7
		FrmStatistics2.lbls8name.Text = v2s8
		FrmStatistics2.lbls9name.Text = v2s9
		FrmStatistics2.lbls10name.Text = v2s10
		FrmStatistics2.lbls11name.Text = v2s11
		FrmStatistics2.lbls12name.Text = v2s12
		FrmStatistics2.lbls13name.Text = v2s13
		FrmStatistics2.lbls14name.Text = v2s14
		FrmStatistics2.lbls15name.Text = v2s15
		FrmStatistics2.lbls16name.Text = v2s16

		' As with PTT, only 0 and 1 change the check mark; other values leave it unchanged.
		Select Case autoconnect1
			Case 0
				MnuVoter1Autoconnect.Checked = False
			Case 1
				MnuVoter1Autoconnect.Checked = True
		End Select

		Select Case autoconnect2
			Case 0
				MnuVoter2Autoconnect.Checked = False
			Case 1
				MnuVoter2Autoconnect.Checked = True
		End Select

		Select Case softstat
			Case 0
				MnuSoftStat.Checked = False
			Case 1
				MnuSoftStat.Checked = True
		End Select
		'sets serial port protocol variables
		'voter1
		SerialPort1.ReceivedBytesThreshold = 1
		SerialPort1.RtsEnable = False
		SerialPort1.DtrEnable = False
		SerialPort1.BaudRate = 9600
		SerialPort1.Parity = IO.Ports.Parity.None
		SerialPort1.StopBits = IO.Ports.StopBits.One
		SerialPort1.DataBits = 8

		' SerialPort2 is the port that port3 (elport1) opens below.
		SerialPort2.ReceivedBytesThreshold = 1
		SerialPort2.RtsEnable = False
		SerialPort2.DtrEnable = False
		SerialPort2.BaudRate = 9600
		SerialPort2.Parity = IO.Ports.Parity.None
		SerialPort2.StopBits = IO.Ports.StopBits.One
		SerialPort2.DataBits = 8

		'voter2
		FrmVoter2.SerialPort1.ReceivedBytesThreshold = 1
		FrmVoter2.SerialPort1.RtsEnable = False
		FrmVoter2.SerialPort1.DtrEnable = False
		FrmVoter2.SerialPort1.BaudRate = 9600
		FrmVoter2.SerialPort1.Parity = IO.Ports.Parity.None
		FrmVoter2.SerialPort1.StopBits = IO.Ports.StopBits.One
		FrmVoter2.SerialPort1.DataBits = 8

		FrmVoter2.SerialPort2.ReceivedBytesThreshold = 1
		FrmVoter2.SerialPort2.RtsEnable = False
		FrmVoter2.SerialPort2.DtrEnable = False
		FrmVoter2.SerialPort2.BaudRate = 9600
		FrmVoter2.SerialPort2.Parity = IO.Ports.Parity.None
		FrmVoter2.SerialPort2.StopBits = IO.Ports.StopBits.One
		FrmVoter2.SerialPort2.DataBits = 8

		'opens comm ports at startup
		'voter 1 
		If port1 <> 0 Then
			' PortName cannot be changed while a port is open, so an open port is closed first.
			' For example, port1 = 3 gives "COM3". If Open fails because the port is missing or in
			' use, the error goes to localError.
			If SerialPort1.IsOpen Then SerialPort1.Close()
			SerialPort1.PortName = "COM" & CShort(port1)
			SerialPort1.Open()
		End If
		If port2 <> 0 Then
			If FrmVoter2.SerialPort1.IsOpen Then FrmVoter2.SerialPort1.Close()
			FrmVoter2.SerialPort1.PortName = "COM" & CShort(port2)
			FrmVoter2.SerialPort1.Open()
		End If
		If port3 <> 0 Then
			If SerialPort2.IsOpen Then SerialPort2.Close()
			SerialPort2.PortName = "COM" & CShort(port3)
			SerialPort2.Open()
		End If
		If port4 <> 0 Then
			If FrmVoter2.SerialPort2.IsOpen Then FrmVoter2.SerialPort2.Close()
			FrmVoter2.SerialPort2.PortName = "COM" & CShort(port4)
			FrmVoter2.SerialPort2.Open()
		End If

		'checks to see if ports are set to connect on startup
		'port1
		Select Case autoconnect1
			Case 0
			Case 1
				' The connect button's click handler is called directly, with BtnConnect as the
				' sender, only after the ports above have been opened.
				BtnConnect_Click(BtnConnect, New System.EventArgs())
		End Select

		'port2
		Select Case autoconnect2
			Case 0
			Case 1
				' For voter 2, auto-connect here only shows FrmVoter2.
				FrmVoter2.Show()
		End Select

		' Debug.Print output appears only in builds where DEBUG is defined.
		Debug.Print(Me.Name & " loaded successfully")
		' LTrim removes the leading space that Str adds to softstat.
		Debug.Print("port1:" & port1 & " port2:" & port2 & " port3:" & port3 & " port4:" & port4 & " autoconnect1:" & autoconnect1 & " autoconnect2:" & autoconnect2 & " softstat:" & LTrim(Str(softstat)))
		Exit Sub
localError: 
		' The message shows the VB error number and description. The handler then ends, so
		' settings applied before the error stay in place and the rest are not applied.
		MsgBox("vb.NET runtime error (FrmAstrotac_Monitor.Load): " & Err.Number & " - " & Err.Description, MsgBoxStyle.MsgBoxSetForeground)

	End Sub

End Class

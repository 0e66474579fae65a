Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO.Ports
Imports System.Threading


Partial Friend Class FrmAstrotac_Monitor
	Inherits System.Windows.Forms.Form
	
#Region "Screen Control"
	
	'UPGRADE_ISSUE: Declaring a parameter 'As Any' is not supported. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="FAE78A8D-8978-4FD4-8208-5B7324A8F795"'
	Private Sub UpdateScreen(ByRef result As Object)
		
		' Handles one status line from the comparator. The steps run in a fixed order: link
		' indicator, AL text, S1 receive status, VV vote, then FV forced site. For the link
		' indicator, "]-O" or "RSS:" turn it yellow and "LS:" then turns it lime, so a line
		' containing both ends lime. Any runtime error jumps to the handler, which shows a message
		' box and drops the remaining steps for that line.
		On Error GoTo UpdateScreen_voter1_Error
		
		
		''''The result comes back as a string
		'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If InStr(result, "]-O") Then shpConnected.FillColor = System.Drawing.Color.Yellow
		''''The result comes back as a string
		'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If InStr(result, "RSS:") Then shpConnected.FillColor = System.Drawing.Color.Yellow
		''''The result comes back as a string
		'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If InStr(result, "LS:") <> 0 Then shpConnected.FillColor = System.Drawing.Color.Lime
		
		' DataReceived calls this on the UI thread; off that thread, only the AL text box updates
		' would go to UpdateScreenUI through Invoke. The AL text is taken from character 11 to the
		' end of the line, because "LS: AL 01 " and "]-O AL 01 " are 10 characters each. Mid stops
		' at the end of the string when the requested length runs past it.
		If Not Me.InvokeRequired Then
			
			' We are in the same thread and control may be updated directly
			
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 01") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "]-O AL 01") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 02") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site2.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 03") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site3.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 04") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site4.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 05") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site5.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 06") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site6.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 07") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site7.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 08") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site8.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 09") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site9.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 10") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site10.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 11") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site11.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 12") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site12.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 13") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site13.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 14") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site14.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 15") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site15.Text = Mid(result, 11, Len(result) - 1)
			End If
			''''The result comes back as a string
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If InStr(result, "LS: AL 16") <> 0 Then
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtVoter1Site16.Text = Mid(result, 11, Len(result) - 1)
			End If
			
		Else
			' We are in a different thread, need to use Invoke
			
			
			Dim newUpdateHandler As New UpdateUIHandler(AddressOf UpdateScreenUI)
			' Invoke waits until UpdateScreenUI has run on the UI thread before the S1, VV and FV
			' steps below continue. result is passed as the single element of the argument array.
			Me.Invoke(newUpdateHandler, New Object() {result})
			
		End If
		''''On result string with a LS: (RX ON)
		'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If InStr(result, "LS: S1") <> 0 Then
			
			' An S1 line counts as a live link and overrides any yellow set on the indicator
			' above.
			connected = 1
			shpConnected.FillColor = System.Drawing.Color.Lime
			''''Set radios of one site to zero
			For lp3 = 1 To 16
				''''Check for a timeslot for the site ie 1
				'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Select Case Mid(result, 7 + lp3, 1)
					''''If in sync
					Case "6"
						' Status "6" clears both shapes and the fv and sd flags, but
						' leaves rxon as it was.
						CType(Me.Controls("ShpVoter1Site" & lp3.ToString), OvalShape).FillColor = Me.BackColor
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Me.BackColor
						' The "chkv1s" & n & "d" check box mirrors sd for that site. Only status
						' "b" checks it; every other listed status unchecks it.
						CType(FrmControls.Controls.Item("chkv1s" & lp3.ToString & "d"), CheckBox).Checked = False
						fv(lp3) = False
						sd(lp3) = False
					Case "1"
						''''Cancel Rx on
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = System.Drawing.Color.Yellow
						CType(FrmControls.Controls.Item("chkv1s" & lp3.ToString & "d"), CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 0
					Case "2"
						''''Set FV on and turn on only this site ===============================================================
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = System.Drawing.Color.Blue
						CType(FrmControls.Controls.Item("chkv1s" & lp3.ToString & "d"), CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 1 ''''prevents lockup per timeframe
						v1mode = 1 ''''FV
						' On the S1 line, keying happens only when ptttype is 1. PTTOn receives
						' the mode just set: 1 for status "2", 2 for status "3".
						If ptttype = 1 Then PTTOn(v1mode) ''''Key up hardware
						
						
					Case "3"
						''''Set VV1 on and turn on only this site ================================================================
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = System.Drawing.Color.Cyan
						CType(FrmControls.Controls.Item("chkv1s" & lp3.ToString & "d"), CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 1 ''''prevents lockup per timeframe
						v1mode = 2 ''''Voter 1
						If ptttype = 1 Then PTTOn(v1mode) ''''Key up hardware
						
						
					Case "5"
						''''Analog Voter 1 Does Not Vote This Site - This has reached Rx timeout
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = System.Drawing.Color.Red
						CType(FrmControls.Controls.Item("chkv1s" & lp3.ToString & "d"), CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 0 ''''Means this site is not aktive
					Case "b"
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = System.Drawing.Color.Orange
						CType(FrmControls.Controls.Item("chkv1s" & lp3.ToString & "d"), CheckBox).Checked = True
						sd(lp3) = True ''''Analog Voter 1 Does Not Vote This Site - This has reached Rx timeout - True means Do not solicit votes
						rxon(lp3) = 0 ''''Means this site is not aktive
				End Select
			Next 
			' With ptttype 1, keying follows the receive status in the S1 line. With ptttype 0, it
			' follows the VV vote line further down.
			If ptttype = 1 Then
				'''The Analog voter 1 rx has timed by setting v1mode=0 out and Digital site
				'''Telephone interconnect has not been activated. The site's TX is inactive (7 transparent)
				If InStr(1, result, "2") = 0 And InStr(1, result, "3") = 0 Then
					v1mode = 0
					shpPTT.FillColor = Me.BackColor
					' Clearing both DTR and RTS is the key-down state, the same pair the vote
					' block clears for ptttype 0.
					SerialPort2.DtrEnable = False ''''Key down hardware
					SerialPort2.RtsEnable = False
				End If
			End If
		End If
		
		
		''''if Analog Voter 1 is activating on this site
		'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If InStr(result, "LS: FV ") <> 0 Then
		ElseIf InStr(result, "LS: VV ") <> 0 Then
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case Mid(result, 8, 2)
				' Characters 8 and 9 hold the two-digit voted site after "LS: VV "; for example,
				' "LS: VV 05" gives "05". An unlisted value changes nothing. A line containing
				' "LS: FV " never reaches this Select, because the FV test comes first and has an
				' empty body; FV lines are handled by the block below.
				Case "00"
					''turn up backcolor forms
					For lp1 = 1 To 16
						' Str puts a leading space before a positive number, so Str(5) is " 5".
						' LTrim is needed to build "ShpVoter1Site5"; the S1 loop gets the same
						' name from ToString.
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					' Once v1mode is cleared here, a later vote line keys up with mode 0 until an
					' S1 line sets it to 1 or 2 again.
					sitevoted = 0
					v1mode = 0
					If ptttype = 0 Then
						' For ptttype 0, a "00" vote is the only key-down. Clearing both DTR and
						' RTS on SerialPort2 is the unkeyed state.
						shpPTT.FillColor = Me.BackColor
						SerialPort2.DtrEnable = False ''''Key down hardware
						SerialPort2.RtsEnable = False
					End If
				Case "01"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					' fvon was set by an earlier FV line, not by this one. A voted site therefore
					' shows magenta while a forced vote is in effect and lime otherwise.
					Select Case fvon
						Case False
							ShpVoter1Site1.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site1.FillColor = System.Drawing.Color.Magenta
					End Select
					
					sitevoted = 1
					' PTTOn receives v1mode as it was last left: 1 or 2 by an S1 line, or 0 by a
					' "00" vote or an S1 key-down. A vote line never changes v1mode except on
					' "00".
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "02"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site2.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site2.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 2
					
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "03"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site3.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site3.FillColor = System.Drawing.Color.Magenta
					End Select
					
					sitevoted = 3
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "04"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site4.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site4.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 4
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "05"
					''turn up backcolor forms
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site5.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site5.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 5
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "06"
					''turn up backcolor forms
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site6.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site6.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 6
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "07"
					''turn up backcolor forms
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site7.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site7.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 7
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "08"
					''turn up backcolor forms
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site8.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site8.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 8
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "09"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site9.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site9.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 9
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "10"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site10.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site10.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 10
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "11"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site11.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site11.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 11
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "12"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site12.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site12.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 12
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "13"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site13.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site13.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 13
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "14"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site14.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site14.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 14
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "15"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site15.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site15.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 15
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case "16"
					''turn up backcolor forms
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
						
						
					Next lp1
					Select Case fvon
						Case False
							ShpVoter1Site16.FillColor = System.Drawing.Color.Lime
						Case True
							ShpVoter1Site16.FillColor = System.Drawing.Color.Magenta
					End Select
					sitevoted = 16
					
					If ptttype = 0 Then PTTOn(v1mode) ''''Key up hardware
				Case Else
					
			End Select
		End If
		
		''***************************************************
		'''''''''''''''''''''''''''''''''''''''''''''''''''
		If InStr(result, "LS: FV ") <> 0 Then
			
			'UPGRADE_WARNING: Couldn't resolve default property of object Result. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case Mid(result, 8, 2)
				' "00" is the only FV value that clears forced state. It resets all sixteen
				' shapes, radio buttons and fv entries and turns fvon off.
				Case "00"
					For lp2 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp2))), OvalShape).FillColor = Me.BackColor
						' The radio buttons on FrmControls mirror the forced site, so the control
						' panel matches this screen.
						CType(FrmControls.Controls.Item("optv1s" & LTrim(Str(lp2))), RadioButton).Checked = False
						fvon = False ''''Means this site is not aktive
						fv(lp2) = False ''''Means this site is not aktive
					Next lp2
				Case "01"
					' A site number sets only that site. The other sites' fv entries and
					' shapes stay as they were until a "00" line arrives.
					ShpVoter1Site1.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s1"), RadioButton).Checked = True
					fvon = True ''''Means this site is  aktive
					fv(1) = True ''''Means this site is  aktive
				Case "02"
					ShpVoter1Site2.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s2"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(2) = True ''''Means this site is aktive
				Case "03"
					ShpVoter1Site3.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s3"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(3) = True ''''Means this site is aktive
				Case "04"
					ShpVoter1Site4.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s4"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(4) = True ''''Means this site is aktive
				Case "05"
					ShpVoter1Site5.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s5"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(5) = True ''''Means this site is aktive
				Case "06"
					ShpVoter1Site6.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s6"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(6) = True ''''Means this site is aktive
				Case "07"
					ShpVoter1Site7.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s7"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(7) = True ''''Means this site is aktive
				Case "08"
					ShpVoter1Site8.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s8"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(8) = True ''''Means this site is aktive
				Case "09"
					ShpVoter1Site9.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s9"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(9) = True ''''Means this site is aktive
				Case "10"
					ShpVoter1Site10.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s10"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(10) = True ''''Means this site is aktive
				Case "11"
					ShpVoter1Site11.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s11"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(11) = True ''''Means this site is aktive
				Case "12"
					ShpVoter1Site12.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s12"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(12) = True ''''Means this site is aktive
				Case "13"
					ShpVoter1Site13.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s13"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(13) = True ''''Means this site is aktive
				Case "14"
					ShpVoter1Site14.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s14"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(14) = True ''''Means this site is aktive
				Case "15"
					ShpVoter1Site15.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s15"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(15) = True ''''Means this site is aktive
				Case "16"
					ShpVoter1Site16.FillColor = System.Drawing.Color.Magenta
					CType(FrmControls.Controls.Item("optv1s16"), RadioButton).Checked = True
					fvon = True ''''Means this site is aktive
					fv(16) = True ''''Means this site is aktive
			End Select
		End If
		
		
		
		
		
		'''''''''''''''''''''''''''''''''''''''''''''''
UpdateScreen_voter1_Exit: 
		
		' Exit Sub keeps normal flow from falling into the error handler.
		Exit Sub
UpdateScreen_voter1_Error: 
		' After the message box the sub ends without resuming. A line that fails partway leaves
		' the shapes, flags and PTT lines as far as they got.
		MsgBox("vb.NET runtime error (UpdateScreen_voter1): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub
	
#End Region
	
End Class

' Turns one text reply from the voter link into screen and state updates on this form and on
' FrmControls2. The reply passes through four independent checks in a fixed order: the connection
' lamp and per-site text, then a 16-character status string, then a site-voted code, then a lock
' code. Each section tests for its own prefix, so one reply can touch several sections. The vote
' and status sections share fvon, v2mode, fv, sd and rxon with other replies, so a lock or status
' reply changes how a later vote reply is drawn and keyed. Depending on ptttype, either the status
' section or the vote section drives PTTOn and the DTR/RTS lines of SerialPort2.
Partial Friend Class FrmVoter2
	Inherits System.Windows.Forms.Form
	
	
	Private Sub UpdateScreen(ByRef result As Object)
		' Any runtime error jumps to errval. Every section after the failing line is skipped, but
		' changes already made stay in place.
		On Error GoTo errval
		
		'searches for a reply to the status command
		
		If InStr(result, "]-O") Then
			' The order of these three tests matters: "LS:" is tested last, so a reply that also
			' contains "]-O" or "RSS:" still leaves the lamp lime.
			shpConnected.FillColor = Color.Yellow
		End If
		If InStr(result, "RSS:") Then
			shpConnected.FillColor = Color.Yellow
		End If
		If InStr(result, "LS:") Then
			shpConnected.FillColor = Color.Lime
		End If
		' DataReceived calls this on the form's thread. Off that thread, only the site text boxes
		' would be handed to UpdateScreenUI; the status, vote and lock sections below would not.
		If InvokeRequired Then
			Invoke(New UpdateUIHandler(AddressOf UpdateScreenUI), result)
		Else
			If InStr(result, "LS: AL 01") Then
				' Every prefix here is exactly 10 characters, so the text starts at character 11.
				' For "LS: AL 01 abc", Mid returns "abc". The length argument runs past the end
				' and Mid clamps it to the rest of the string.
				txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			' Only site 1 also accepts the "]-O" form of the prefix.
			If InStr(result, "]-O AL 01") Then
				txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			' Site codes are zero-padded to two digits, so "LS: AL 01" can never match inside a
			' reply for site 10 or higher.
			If InStr(result, "LS: AL 02") Then
				txtVoter1Site2.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 03") Then
				txtVoter1Site3.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 04") Then
				txtVoter1Site4.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 05") Then
				txtVoter1Site5.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 06") Then
				txtVoter1Site6.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 07") Then
				txtVoter1Site7.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 08") Then
				txtVoter1Site8.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 09") Then
				txtVoter1Site9.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 10") Then
				txtVoter1Site10.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 11") Then
				txtVoter1Site11.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 12") Then
				txtVoter1Site12.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 13") Then
				txtVoter1Site13.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 14") Then
				txtVoter1Site14.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 15") Then
				txtVoter1Site15.Text = Mid(result, 11, Len(result) - 1)
			End If
			
			If InStr(result, "LS: AL 16") Then
				txtVoter1Site16.Text = Mid(result, 11, Len(result) - 1)
			End If
		End If
		
		'post voting status
		If InStr(result, "LS: S1") Then
			' Any "LS: S1" reply marks the link connected, whatever its per-site characters are.
			connected = 1
			shpConnected.FillColor = Color.Lime
			For lp3 = 1 To 16
				'NO LOCK
				Select Case Mid(result, 7 + lp3, 1)
					Case "6"
						' Control names are built from the loop index, such as "ShpVoter1Site5".
						' If a name is not found, the lookup returns Nothing and the property
						' access raises an error that lands in errval.
						CType(Me.Controls("ShpVoter1Site" & lp3.ToString), OvalShape).FillColor = Me.BackColor
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Me.BackColor
						
						CType(FrmControls2.Controls("chkv1s" & lp3.ToString & "d"), System.Windows.Forms.CheckBox).Checked = False
						fv(lp3) = False
						sd(lp3) = False
					Case "1"
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Color.Yellow
						
						CType(FrmControls2.Controls("chkv1s" & lp3.ToString & "d"), System.Windows.Forms.CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 0
					' Codes "2" and "3" both set rxon. v2mode keeps the value from the last such
					' site in the loop. For example, site 3 at "2" and site 7 at "3" leaves v2mode
					' at 2, and PTTOn is called twice.
					Case "2"
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Color.Blue
						
						CType(FrmControls2.Controls("chkv1s" & lp3.ToString & "d"), System.Windows.Forms.CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 1
						v2mode = 1
						If ptttype = 1 Then
							PTTOn(v2mode)
						End If
					Case "3"
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Color.Cyan
						
						CType(FrmControls2.Controls("chkv1s" & lp3.ToString & "d"), System.Windows.Forms.CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 1
						v2mode = 2
						If ptttype = 1 Then
							PTTOn(v2mode)
						End If
					Case "5"
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Color.Red
						
						CType(FrmControls2.Controls("chkv1s" & lp3.ToString & "d"), System.Windows.Forms.CheckBox).Checked = False
						sd(lp3) = False
						rxon(lp3) = 0
					' "b" is the only code that checks the chkv1sNd box and sets sd to True. Every
					' other listed code clears both.
					Case "b"
						CType(Me.Controls("ShpVoter1RX" & lp3.ToString), OvalShape).FillColor = Color.Orange
						
						CType(FrmControls2.Controls("chkv1s" & lp3.ToString & "d"), System.Windows.Forms.CheckBox).Checked = True
						sd(lp3) = True
						rxon(lp3) = 0
						
				End Select
			Next lp3
			
			If ptttype = 1 Then
				' InStr scans the whole reply, not only the 16 status characters. The "LS: S1"
				' prefix holds neither digit. In mode 1, PTT is released only when no site reports
				' "2" or "3".
				If InStr(1, result, "2") = 0 And InStr(1, result, "3") = 0 Then
					v2mode = 0
					shpPtt.FillColor = Me.BackColor
					SerialPort2.DtrEnable = False
					SerialPort2.RtsEnable = False
				End If
			End If
			
			
		End If
		
		
		' This empty branch keeps lock replies out of the vote handling. They are handled only by
		' the lock section at the end.
		If InStr(result, "LS: FV ") Then
			'just ignore
			
		ElseIf InStr(result, "LS: VV ") Then 'site has voted
			Debug.Print("site voted: " & Mid(result, 8, 2))
			' The vote code sits at characters 8 and 9, after "LS: VV ". For example, "LS: VV 07"
			' gives "07".
			Select Case Mid(result, 8, 2)
				' "00" means no site has voted. PTT is released here only in mode 0. In mode 1,
				' the status section releases it.
				Case "00"
					For lp1 = 1 To 16
						' Str puts a leading space before positive numbers. LTrim removes it, so
						' this builds the same names as lp3.ToString.
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					sitevoted = 0
					
					v2mode = 0
					If ptttype = 0 Then
						shpPtt.FillColor = Me.BackColor
						SerialPort2.DtrEnable = False
						SerialPort2.RtsEnable = False
					End If
					
				Case "01"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					' Each site case first clears all 16 lamps, so at most one lamp stays lit. It
					' is magenta if an earlier lock reply left fvon True, and lime otherwise.
					Select Case fvon
						Case False
							ShpVoter1Site1.FillColor = Color.Lime
						Case True
							ShpVoter1Site1.FillColor = Color.Magenta
					End Select
					
					sitevoted = 1
					' In mode 0, a vote keys PTT. v2mode is whatever the most recent status reply
					' left it at.
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
					
					
				Case "02"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site2.FillColor = Color.Lime
						Case True
							ShpVoter1Site2.FillColor = Color.Magenta
					End Select
					sitevoted = 2
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
					
				Case "03"
					
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site3.FillColor = Color.Lime
						Case True
							ShpVoter1Site3.FillColor = Color.Magenta
					End Select
					sitevoted = 3
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
					
				Case "04"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site4.FillColor = Color.Lime
						Case True
							ShpVoter1Site4.FillColor = Color.Magenta
					End Select
					sitevoted = 4
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "05"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site5.FillColor = Color.Lime
						Case True
							ShpVoter1Site5.FillColor = Color.Magenta
					End Select
					sitevoted = 5
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "06"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site6.FillColor = Color.Lime
						Case True
							ShpVoter1Site6.FillColor = Color.Magenta
					End Select
					sitevoted = 6
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "07"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site7.FillColor = Color.Lime
						Case True
							ShpVoter1Site7.FillColor = Color.Magenta
					End Select
					sitevoted = 7
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "08"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site8.FillColor = Color.Lime
						Case True
							ShpVoter1Site8.FillColor = Color.Magenta
					End Select
					sitevoted = 8
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "09"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site9.FillColor = Color.Lime
						Case True
							ShpVoter1Site9.FillColor = Color.Magenta
					End Select
					sitevoted = 9
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "10"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site10.FillColor = Color.Lime
						Case True
							ShpVoter1Site10.FillColor = Color.Magenta
					End Select
					sitevoted = 10
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "11"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site11.FillColor = Color.Lime
						Case True
							ShpVoter1Site11.FillColor = Color.Magenta
					End Select
					sitevoted = 11
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "12"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site12.FillColor = Color.Lime
						Case True
							ShpVoter1Site12.FillColor = Color.Magenta
					End Select
					sitevoted = 12
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "13"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site13.FillColor = Color.Lime
						Case True
							ShpVoter1Site13.FillColor = Color.Magenta
					End Select
					sitevoted = 13
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "14"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site14.FillColor = Color.Lime
						Case True
							ShpVoter1Site14.FillColor = Color.Magenta
					End Select
					sitevoted = 14
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "15"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site15.FillColor = Color.Lime
						Case True
							ShpVoter1Site15.FillColor = Color.Magenta
					End Select
					sitevoted = 15
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
				Case "16"
					For lp1 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp1))), OvalShape).FillColor = Me.BackColor
					Next lp1
					
					Select Case fvon
						Case False
							ShpVoter1Site16.FillColor = Color.Lime
						Case True
							ShpVoter1Site16.FillColor = Color.Magenta
					End Select
					sitevoted = 16
					If ptttype = 0 Then
						PTTOn(v2mode)
					End If
					
					
				' Codes outside "00" to "16" leave the lamps and sitevoted unchanged.
				Case Else
					
			End Select
		End If
		
		
		'lock response
		If InStr(result, "LS: FV ") Then 'obtain the current FV lock
			' The lock code uses the same layout as the vote code: characters 8 and 9 after "LS:
			' FV ". Values outside "00" to "16" are ignored.
			Select Case Mid(result, 8, 2)
				' "00" releases the lock: every lamp and radio button is cleared and every
				' fv entry is reset.
				Case "00"
					For lp2 = 1 To 16
						CType(Me.Controls("ShpVoter1Site" & LTrim(Str(lp2))), OvalShape).FillColor = Me.BackColor
						' The matching radio buttons on FrmControls2 are named optv1s1 through
						' optv1s16.
						CType(FrmControls2.Controls("optv1s" & LTrim(Str(lp2))), System.Windows.Forms.RadioButton).Checked = False
						fvon = False
						fv(lp2) = False
					Next lp2
				Case "01"
					' A lock sets only the named site's flag and radio button. Other fv
					' entries keep their values until a "00" reply.
					ShpVoter1Site1.FillColor = Color.Magenta
					
					CType(FrmControls2.Controls("optv1s1"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(1) = True
				Case "02"
					ShpVoter1Site2.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s2"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(2) = True
				Case "03"
					ShpVoter1Site3.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s3"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(3) = True
				Case "04"
					ShpVoter1Site4.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s4"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(4) = True
				Case "05"
					ShpVoter1Site5.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s5"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(5) = True
				Case "06"
					ShpVoter1Site6.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s6"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(6) = True
				Case "07"
					ShpVoter1Site7.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s7"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(7) = True
				Case "08"
					ShpVoter1Site8.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s8"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(8) = True
				Case "09"
					ShpVoter1Site9.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s9"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(9) = True
				Case "10"
					ShpVoter1Site10.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s10"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(10) = True
				Case "11"
					ShpVoter1Site11.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s11"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(11) = True
				Case "12"
					ShpVoter1Site12.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s12"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(12) = True
				Case "13"
					ShpVoter1Site13.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s13"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(13) = True
				Case "14"
					ShpVoter1Site14.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s14"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(14) = True
				Case "15"
					ShpVoter1Site15.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s15"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(15) = True
				Case "16"
					ShpVoter1Site16.FillColor = Color.Magenta
					CType(FrmControls2.Controls("optv1s16"), System.Windows.Forms.RadioButton).Checked = True
					fvon = True
					fv(16) = True
			End Select
		End If
		' This exit is needed so that a normal pass does not fall into the error handler below.
		Exit Sub
		
errval: 
		' The handler shows the error number and text, then returns normally. It does not resume
		' and does not rethrow, so the caller cannot tell that the reply was only partly applied.
		MsgBox("vb.NET runtime error (UpdateScreen_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub
End Class

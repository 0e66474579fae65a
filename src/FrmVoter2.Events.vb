' Loads this voter form's settings, opens its serial ports and keeps running statistics for
' sixteen sites. Load reads every setting and writes it straight back, so missing keys are stored
' with their defaults, then starts the statistics timer. TmrStatistics counts half-second ticks
' into vtime, rtime and allrxtime. TmrRunTime turns those tick counts into uptime and vote-time
' text. Serial input is split into CR-ended lines for UpdateScreen, and the raw text is echoed
' into TxtVoterOutput on the form's thread.
#Const DEBUG = True

Partial Friend Class FrmVoter2
	Inherits System.Windows.Forms.Form

	Private Sub FrmVoter2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		On Error GoTo ErrorHandler

		' Each statistics tick stands for statinterval milliseconds, so one counted unit is half a
		' second.
		ptttype = Val(GetSetting("Astrotac Monitor", "settings", "ptttype", "0"))
		softstat = GetSetting("Astrotac Monitor", "settings", "softstat", "0")
		statinterval = 500
		TmrStatistics.Interval = statinterval
		TmrStatistics.Enabled = True

		' Only the position is restored; SetBounds with the X and Y flags leaves the designer size
		' as it is.
		Me.Top = GetSetting("Astrotac Monitor", "settings", "FormTop2", "0")
		Me.Left = GetSetting("Astrotac Monitor", "settings", "FormLeft2", "0")
		Me.SetBounds(Me.Left, Me.Top, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

		' Each GetSetting is followed by SaveSetting with the same key, so a first run writes the
		' default into the registry.
		autoconnect1 = GetSetting("Astrotac Monitor", "settings", "autoconnect1", "0")
		SaveSetting("Astrotac Monitor", "settings", "autoconnect1", autoconnect1)
		autoconnect2 = GetSetting("Astrotac Monitor", "settings", "autoconnect2", "0")
		SaveSetting("Astrotac Monitor", "settings", "autoconnect2", autoconnect2)
		port1 = GetSetting("Astrotac Monitor", "settings", "port1", "0")
		SaveSetting("Astrotac Monitor", "settings", "port1", port1)
		port2 = GetSetting("Astrotac Monitor", "settings", "port2", "0")
		SaveSetting("Astrotac Monitor", "settings", "port2", port2)
		port3 = GetSetting("Astrotac Monitor", "settings", "elport1", "0")
		SaveSetting("Astrotac Monitor", "settings", "elport1", port3)
		port4 = GetSetting("Astrotac Monitor", "settings", "elport2", "0")
		SaveSetting("Astrotac Monitor", "settings", "elport2", port4)

		v1s1 = GetSetting("Astrotac Monitor", "site names", "v1s1", "Voter 1 Site 1")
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

		v2s1 = GetSetting("Astrotac Monitor", "site names", "v2s1", "Voter 2 Site 1")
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

		' allrxtime starts at 1 rather than 0 when no value is stored; the rtime and vtime arrays
		' use indexes 1 to 16.
		allrxtime = Val(GetSetting("Astrotac Monitor", "statisticsv2", "allrxtime", "1"))
		SaveSetting("Astrotac Monitor", "statisticsv2", "allrxtime", Str(allrxtime))
		Dim j As Short
		For j = 1 To 16
			rtime(j) = Val(GetSetting("Astrotac Monitor", "statisticsv2", "rtime" & j, "0"))
			SaveSetting("Astrotac Monitor", "statisticsv2", "rtime" & j, Str(rtime(j)))
			vtime(j) = Val(GetSetting("Astrotac Monitor", "statisticsv2", "vtime" & j, "0"))
			SaveSetting("Astrotac Monitor", "statisticsv2", "vtime" & j, Str(vtime(j)))
		Next j

		rseconds = 0
		rminutes = 0
		rhours = 0
		rdays = 0
		' Converts the tick count into days, hours, minutes and seconds of vote time, in the same
		' way as TmrRunTime. For example, 7200 ticks give 3600 seconds, which is 0 seconds and 60
		' minutes, then 0 minutes and 1 hour, then 1 hour and 0 days.
		Dim value As String = allrxtime * (statinterval / 1000)
		vseconds = value Mod 60
		value = (value - vseconds) / 60
		vminutes = value Mod 60
		value = (value - vminutes) / 60
		vhours = value Mod 24
		value = (value - vhours) / 24
		Dim days As Short = value

		txtVoter1Site1.Text = v2s1
		txtVoter1Site2.Text = v2s2
		txtVoter1Site3.Text = v2s3
		txtVoter1Site4.Text = v2s4
		txtVoter1Site5.Text = v2s5
		txtVoter1Site6.Text = v2s6
		txtVoter1Site7.Text = v2s7
		txtVoter1Site8.Text = v2s8
		txtVoter1Site9.Text = v2s9
		txtVoter1Site10.Text = v2s10
		txtVoter1Site11.Text = v2s11
		txtVoter1Site12.Text = v2s12
		txtVoter1Site13.Text = v2s13
		txtVoter1Site14.Text = v2s14
		txtVoter1Site15.Text = v2s15
		txtVoter1Site16.Text = v2s16

		' port2 drives SerialPort1 and the elport2 value drives SerialPort2. A port is closed
		' before its name is changed because SerialPort refuses a new PortName while it is open.
		' If Open fails, control goes to ErrorHandler and the rest of Load, including autoconnect,
		' is skipped.
		If port2 <> 0 Then
			If SerialPort1.IsOpen Then
				SerialPort1.Close()
			End If
			SerialPort1.PortName = "COM" & CShort(port2)
			SerialPort1.Open()
		End If
		If port4 <> 0 Then
			If SerialPort2.IsOpen Then
				SerialPort2.Close()
			End If
			SerialPort2.PortName = "COM" & CShort(port4)
			SerialPort2.Open()
		End If
		' When autoconnect2 is 1, the connect button's handler is called directly as if it had
		' been clicked.
		Select Case autoconnect2
			Case 0
			Case 1
				BtnConnect_Click(BtnConnect, New System.EventArgs())
		End Select

		Debug.Print(Me.Name & " loaded successfully")

		Exit Sub

ErrorHandler:
		' Error 57, which a port that does not exist raises, and the access error of a port that is
		' in use are handled as a wrong port choice: a prompt is shown and the indicator turns red.
		' Every other error shows its number and text.
		If Err.Number = 57 Or TypeOf Err.GetException() Is UnauthorizedAccessException Then
			MsgBox("Please select a valid com port for voter 2 and click Connect Voter.", MsgBoxStyle.Information)
			shpConnected.FillColor = System.Drawing.Color.Red
		Else
			MsgBox("vb.NET runtime error (frmVoter2.Load): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
		End If

	End Sub

	Private Sub FrmVoter2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

		On Error GoTo ErrorHandler

		System.Diagnostics.Debug.Print(Me.Name & " form closed event")

		' Child forms are closed, ports released and settings saved only while this form is
		' visible; a hidden form closes without saving.
		Select Case Me.Visible
			Case True
				FrmControls2.Close()
				FrmStatistics2.Close()
				ClosePorts()
				SaveRegistry()
		End Select

		Exit Sub

ErrorHandler:
		MsgBox("vb.NET runtime error (frmVoter2.Unload): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub TmrDisconnected_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TmrDisconnected.Tick

		On Error GoTo ErrorHandler

		' Acts as a watchdog. A tick that finds connected at 1 clears it, and the next tick turns
		' the indicator red unless connected has been set to 1 again in between.
		Select Case connected
			Case 0
				shpConnected.FillColor = System.Drawing.Color.Red
			Case 1
				connected = 0
		End Select

		Exit Sub

ErrorHandler:
		MsgBox("vb.NET runtime error (tmrDisconnected2.Timer): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub TmrRunTime_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TmrRunTime.Tick
		Dim runtime As TimeSpan
		Dim votetime As TimeSpan
		Dim value As String

		On Error GoTo ErrorHandler

		' Each tick adds one second, and the carries run in sequence within the same tick. From 0
		' days 23:59:59, seconds reach 60, then minutes reach 60, then hours reach 24, giving 1
		' day 00:00:00.
		rseconds = rseconds + 1
		If rseconds = 60 Then
			rseconds = 0
			rminutes = rminutes + 1
		End If
		If rminutes = 60 Then
			rminutes = 0
			rhours = rhours + 1
		End If
		If rhours = 24 Then
			rhours = 0
			rdays = rdays + 1
		End If
		' The TimeSpan is given only hours, minutes and seconds under 24 hours, and the day count
		' is shown as a separate number.
		runtime = New TimeSpan(rhours, rminutes, rseconds)
		txtRunTime.Text = Str(rdays) & " days " & runtime.ToString
		' Vote time is derived again from allrxtime on each tick rather than counted here, so it
		' follows whatever the statistics timer has accumulated.
		value = allrxtime * (statinterval / 1000)
		vseconds = value Mod 60
		value = (value - vseconds) / 60
		vminutes = value Mod 60
		value = (value - vminutes) / 60
		vhours = value Mod 24
		value = (value - vhours) / 24
		vdays = value
		votetime = New TimeSpan(vhours, vminutes, vseconds)
		txtVoteTime.Text = Str(vdays) & " days " & votetime.ToString

		Exit Sub

ErrorHandler:
		MsgBox("vb.NET runtime error (tmrRunTime.Timer2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub TmrStatistics_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TmrStatistics.Tick
		Dim j As Short
		Dim stationtime As Short

		On Error GoTo ErrorHandler

		stationtime = 1
		' While sitevoted is 0, the tick returns before anything is counted or FillStat is called.
		' A value outside 1 to 16 skips vtime but still counts receive time.
		Select Case sitevoted
			Case 0
				Exit Sub
			Case 1
				vtime(1) += stationtime
			Case 2
				vtime(2) += stationtime
			Case 3
				vtime(3) += stationtime
			Case 4
				vtime(4) += stationtime
			Case 5
				vtime(5) += stationtime
			Case 6
				vtime(6) += stationtime
			Case 7
				vtime(7) += stationtime
			Case 8
				vtime(8) += stationtime
			Case 9
				vtime(9) += stationtime
			Case 10
				vtime(10) += stationtime
			Case 11
				vtime(11) += stationtime
			Case 12
				vtime(12) += stationtime
			Case 13
				vtime(13) += stationtime
			Case 14
				vtime(14) += stationtime
			Case 15
				vtime(15) += stationtime
			Case 16
				vtime(16) += stationtime
		End Select

		' Any site whose rxon flag is 1 gains one tick of receive time, so several sites can count
		' in the same tick.
		For j = 1 To 16
			If rxon(j) = 1 Then
				rtime(j) += stationtime
			End If
		Next j

		' allrxtime is increased after FillStat, so FillStat sees the total from before this tick.
		FillStat()
		allrxtime += stationtime

		Exit Sub

ErrorHandler:
		MsgBox("vb.NET runtime error (tmrStatistics.Timer2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub TxtVoterOutput_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtVoterOutput.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

		On Error GoTo ErrorHandler

		' Each typed character is sent to SerialPort1 as it is typed, without waiting for a line
		' end.
		If SerialPort1.IsOpen Then
			SerialPort1.Write(Chr(KeyAscii))
		End If

		GoTo skip
ErrorHandler:
		MsgBox("vb.NET runtime error (txtVoterOutput_2.Keypress): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
skip:
		' The character is written back unchanged; only a key code of 0 is marked handled and kept
		' out of the text box.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub SerialPort1_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
		On Error GoTo ErrorHandler
		' DataReceived is raised on a worker thread. ReadExisting returns whatever has arrived so
		' far, which may be part of a line.
		rxdata = SerialPort1.ReadExisting
		With Me
			For i = 1 To Len(rxdata)
				c = Mid(rxdata, i, 1)
				' buffer persists between events, so a line split over reads is rebuilt. For
				' example, "AB" followed by "C" and CR LF yields the single line "ABC". LF
				' characters are dropped and CR ends a line.
				If c <> vbCr And c <> vbLf Then buffer = buffer & c
				If c = vbCr Then
					result = buffer
					Debug.Print("Voter2 DataReceived result=" & result)
					buffer = ""
					' CRLF pairs and repeated CRs give empty lines, and those are not passed on. Each
					' line goes to UpdateScreen on the form's thread, where FrmControls2 is the
					' window shown.
					If Len(result) > 0 Then Me.Invoke(New UpdateScreenHandler(AddressOf UpdateScreen), result)
				End If
			Next i
		End With

		' The raw chunk, including its CR and LF, is appended to the output box. From this worker
		' thread the append goes through Invoke.
		If Me.InvokeRequired Then
			Me.Invoke(New UpdateUIHandler(AddressOf UpdateVoterOutputUI), rxdata)
		Else
			TxtVoterOutput.Text += rxdata
			TxtVoterOutput.Focus()
			TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
		End If

		Exit Sub

ErrorHandler:
		MsgBox("vb.NET runtime error (SerialPort1.DataReceived_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	''' <summary>
	''' Moves focus to the output box and places the caret after the last character, so the box
	''' scrolls to the newest text.
	''' </summary>
	Private Sub UpdateVoterOutputUI(ByVal rxdata As String)
		Me.TxtVoterOutput.Text += rxdata
		Me.TxtVoterOutput.Focus()
		Me.TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
	End Sub

End Class

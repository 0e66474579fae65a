' Drives the second voter from this form. SetPTT and PTTOn key a transmitter by raising DTR or RTS
' on SerialPort2, but only while port4 is non-zero, and shpPtt shows the state by colour. The
' connect and disconnect buttons talk to the voter's text console on SerialPort1, and shpConnected
' shows progress: yellow while negotiating, lime once "LS:" arrives, red after a failed search.
' Per-site receive and vote totals in rtime and vtime, with allrxtime as their common divisor, are
' shared by FillStat, SaveRegistry and the clear button. Most routines catch runtime errors and
' report them in a message box instead of raising them.
Option Strict Off
Option Explicit On

#Region "Imports statements"
Imports VB = Microsoft.VisualBasic
#End Region

Partial Friend Class FrmVoter2
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' v2mode 1 raises DTR and shows red, 2 raises RTS and shows magenta, and any other value
	''' changes nothing. No line is ever lowered here; SetPTT with "off" does that.
	''' </summary>
	Private Sub PTTOn(ByRef v2mode As Object)
		On Error GoTo ErrorHandler
		Debug.Print("port4=" & port4 & " v2mode=" & Str(v2mode))
		If CDbl(port4) <> 0 Then
			Select Case v2mode
				Case 1
					shpPtt.FillColor = Color.Red
					SerialPort2.DtrEnable = True
				Case 2
					shpPtt.FillColor = Color.Magenta
					SerialPort2.RtsEnable = True
			End Select
		End If
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (PTTOn2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	''' <summary>
	''' status must be exactly "on" or "off", and any other text does nothing. PTTtype 1 keys DTR, 2
	''' keys RTS, 3 keys both, and 0 unkeys both even when status is "on".
	''' </summary>
	Private Sub SetPTT(ByRef PTTtype As Object, ByRef status As Object)
		On Error GoTo ErrorHandler
		Debug.Print("port4=" & port4 & " PTTtype=" & PTTtype & " status: " & status)
		' A port4 value that is not numeric makes CDbl fail, and the handler reports it.
		If CDbl(port4) = 0 Then Exit Sub
		Select Case status
			Case "on"
				Select Case PTTtype
					Case 0
						shpPtt.FillColor = SystemColors.Control
						SerialPort2.DtrEnable = False
						SerialPort2.RtsEnable = False
					Case 1
						shpPtt.FillColor = Color.Red
						SerialPort2.DtrEnable = True
					Case 2
						shpPtt.FillColor = Color.Red
						SerialPort2.RtsEnable = True
					Case 3
						shpPtt.FillColor = Color.Red
						SerialPort2.DtrEnable = True
						SerialPort2.RtsEnable = True
				End Select
			' Every PTTtype, including unknown ones, is handled alike: both lines drop and the
			' lamp returns to the control colour.
			Case "off"
				Select Case PTTtype
					Case 0
						shpPtt.FillColor = SystemColors.Control
						SerialPort2.DtrEnable = False
						SerialPort2.RtsEnable = False
					Case 1
						shpPtt.FillColor = SystemColors.Control
						SerialPort2.DtrEnable = False
						SerialPort2.RtsEnable = False
					Case 2
						shpPtt.FillColor = SystemColors.Control
						SerialPort2.DtrEnable = False
						SerialPort2.RtsEnable = False
					Case 3
						shpPtt.FillColor = SystemColors.Control
						SerialPort2.DtrEnable = False
						SerialPort2.RtsEnable = False
				End Select
		End Select
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (SetPTTT2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub StopTimers()
		TmrDisconnected.Stop()
		TmrStatistics.Stop()
		TmrRunTime.Stop()
	End Sub

	Private Sub SaveRegistry()
		On Error GoTo ErrorHandler
		' A minimized window is off the screen, so its position is not saved.
		If Me.WindowState <> FormWindowState.Minimized Then
			SaveSetting("Astrotac Monitor", "settings", "FormTop2", CStr(Me.Top))
			SaveSetting("Astrotac Monitor", "settings", "FormLeft2", CStr(Me.Left))
		End If
		' softstat 0 stores raw totals. softstat 1 stores each site as a rounded percentage and
		' sets allrxtime to 100 so the saved set stays self-consistent. Example: rtime 25 with
		' allrxtime 200 gives 12.5, which Math.Round turns into 12 because it rounds halves to
		' even.
		Select Case softstat
			Case 0
				For lp = 1 To 16
					' The same allrxtime value is written on each of the sixteen passes.
					SaveSetting("Astrotac Monitor", "statisticsv2", "allrxtime", Str(allrxtime))
					SaveSetting("Astrotac Monitor", "statisticsv2", "rtime" & lp, Str(rtime(lp)))
					SaveSetting("Astrotac Monitor", "statisticsv2", "vtime" & lp, Str(vtime(lp)))
				Next
			Case 1
				For lp = 1 To 16
					SaveSetting("Astrotac Monitor", "statisticsv2", "allrxtime", "100")
					SaveSetting("Astrotac Monitor", "statisticsv2", "rtime" & lp, Str(Math.Round(rtime(lp) / allrxtime * 100, 0)))
					SaveSetting("Astrotac Monitor", "statisticsv2", "vtime" & lp, Str(Math.Round(vtime(lp) / allrxtime * 100, 0)))
				Next
		End Select
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (SaveRegistry2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	''' <summary>
	''' The console on SerialPort1 is told "exit" before its port closes. SerialPort2 is used here
	''' only for DTR and RTS, so it is closed directly.
	''' </summary>
	Private Sub ClosePorts()
		On Error GoTo ErrorHandler
		If SerialPort1.IsOpen Then
			shpConnected.FillColor = SystemColors.Control
			SerialPort1.Write("exit" & vbCrLf)
			SerialPort1.Close()
		End If
		If SerialPort2.IsOpen Then
			SerialPort2.Close()
		End If
		Exit Sub
		' The error is shown, then the routine goes on with the next statement, so a failed write
		' of "exit" still closes both ports.
ErrorHandler:
		MsgBox("vb.NET runtime error (ClosePorts2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
		Resume Next
	End Sub

	''' <summary>
	''' Controls are found by name, so sites 1 to 16 must have matching "lbls", "txts" and
	''' "txtVoter1Site" controls. A missing one returns Nothing, the handler fires, and the
	''' remaining sites are left unfilled.
	''' </summary>
	Private Sub FillStat()
		On Error GoTo ErrorHandler
		Dim i As Short
		For i = 1 To 16
			My.Forms.FrmStatistics2.Controls("lbls" & i & "name").Text = Me.Controls("txtVoter1Site" & i).Text
			My.Forms.FrmStatistics2.Controls("txts" & i & "vote").Text = Str(Math.Round(vtime(i) / allrxtime * 100, 0)) & "%"
			My.Forms.FrmStatistics2.Controls("txts" & i & "rx").Text = Str(Math.Round(rtime(i) / allrxtime * 100, 0)) & "%"
		Next
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (FillStat2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub BtnClearStats_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles BtnClearStats.Click
		On Error GoTo ErrorHandler
		Select Case MsgBox("Do you really want to clear all statistics from this voter?", MsgBoxStyle.YesNo, "Clear Statistics")
			Case MsgBoxResult.Yes
				' Setting allrxtime to 1 rather than 0 keeps the later divisions finite, so a
				' cleared voter shows 0% everywhere.
				allrxtime = 1
				Dim i As Short
				For i = 1 To 16
					rtime(i) = 0
					vtime(i) = 0
				Next
				SaveSetting("Astrotac Monitor", "statisticsv2", "allrxtime", "1")
				For i = 1 To 16
					SaveSetting("Astrotac Monitor", "statisticsv2", "rtime" & i, "0")
					SaveSetting("Astrotac Monitor", "statisticsv2", "vtime" & i, "0")
				Next
				FillStat()
			Case MsgBoxResult.No
		End Select
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (BtnClearStats_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub BtnConnect_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles BtnConnect.Click
		On Error GoTo ErrorHandler
		' attempt starts at 1 and the loop stops when it reaches 10, so at most nine polls are
		' made, each roughly 100 ms plus the wait for any command sent.
		Dim attempt As Short = 1
		Do
			SerialPort1.Write(vbCrLf)
			' DoEvents lets the form repaint, and the 50 ms pause gives the voter time to answer
			' before ReadExisting collects whatever has arrived.
			Application.DoEvents()
			Sleep(50)
			rxdata = SerialPort1.ReadExisting()
			TxtVoterOutput.Text = TxtVoterOutput.Text & rxdata
			TxtVoterOutput.Focus()
			TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
			' This test reads result, not the freshly received rxdata. On a match it turns echo
			' off and asks for "dols".
			If InStr(result, "]-O") <> 0 Then
				shpConnected.FillColor = Color.Yellow
				SerialPort1.Write("PCTL -ECHO OFF" & vbCrLf)
				Application.DoEvents()
				Sleep(50)
				SerialPort1.Write("dols" & vbCrLf)
				Application.DoEvents()
				Sleep(50)
			End If
			' An "RSS:" reply gets "exit" sent back, and polling goes on.
			If InStr(rxdata, "RSS:") <> 0 Then
				shpConnected.FillColor = Color.Yellow
				SerialPort1.Write("exit" & vbCrLf)
				Application.DoEvents()
				Sleep(50)
			End If
			' "LS:" in the reply is the only success path; it leaves before the failure message.
			If InStr(rxdata, "LS:") <> 0 Then
				shpConnected.FillColor = Color.Lime
				Exit Sub
			End If
			attempt = attempt + 1
			Application.DoEvents()
			Sleep(50)
		Loop Until attempt = 10
		' The loop exits only with attempt at 10, so this test is always true when reached.
		If attempt = 10 Then
			shpConnected.FillColor = Color.Red
			MsgBox("Voter 2 not found!", MsgBoxStyle.Exclamation, "AstroTAC Monitor")
			TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
		End If
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (BtnConnect_voter2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub BtnControls_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles BtnControls.Click
		On Error GoTo ErrorHandler
		My.Forms.FrmControls2.Show()
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (BtnControls_voter2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	''' <summary>
	''' Sends "exit", then a bare CR after 100 ms. The port stays open and the lamp stays yellow.
	''' </summary>
	Private Sub BtnDisconnect_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles BtnDisconnect.Click
		On Error GoTo ErrorHandler
		shpConnected.FillColor = Color.Yellow
		SerialPort1.Write("exit" & vbCr)
		Application.DoEvents()
		Sleep(100)
		SerialPort1.Write(vbCr)
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (BtnDisconnect_voter2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	''' <summary>
	''' Timers stop first, then both child forms close before this one. Ports and settings are not
	''' touched here.
	''' </summary>
	Private Sub BtnExit_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles BtnExit.Click
		On Error GoTo ErrorHandler
		Debug.Print("voter 2 exit clicked")
		StopTimers()
		My.Forms.FrmControls2.Close()
		My.Forms.FrmStatistics2.Close()
		Me.Close()
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (BtnExit_voter2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub

	Private Sub BtnStats_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles BtnStats.Click
		On Error GoTo ErrorHandler
		' FillStat runs before Show so the window opens with current figures.
		FillStat()
		My.Forms.FrmStatistics2.Show()
		Exit Sub
ErrorHandler:
		MsgBox("vb.NET runtime error (BtnStats_voter2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub
End Class

' Handles the monitor form's buttons and the serial traffic behind them. SerialPort1 carries text
' commands to the voter, and in ForceVoteOnOff and EnableDisable each port command is preceded by
' "lcm on" and a short pause. SerialPort2 is driven only through its DTR and RTS lines to show
' PTT. Receive statistics for sites 1 to 16 live in the shared allrxtime, rtime and vtime values.
' SaveRegistry and BtnClearStats_Click write them to the settings store, and FillStat turns them
' into percentages on FrmStatistics. The fill colour of shpConnected shows the connection state
' and is set by connect, disconnect and close.
Partial Friend Class FrmAstrotac_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keys PTT on SerialPort2 by raising a modem control line rather than writing data: mode 1
    ''' raises DTR and paints the indicator red, mode 2 raises RTS and paints it magenta.
    ''' </summary>
    Private Sub PTTOn(ByRef v1mode As Object)
        On Error GoTo err1
        ' When port3 is zero nothing happens, and any mode other than 1 or 2 also leaves both the
        ' lines and the indicator untouched.
        If port3 <> 0 Then
            Select Case v1mode
                Case 1
                    shpPTT.FillColor = Color.Red
                    SerialPort2.DtrEnable = True
                Case 2
                    shpPTT.FillColor = Color.Magenta
                    SerialPort2.RtsEnable = True
            End Select
        End If
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (PTTOn): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Called by BtnExit_Click before the form closes.
    ''' </summary>
    Private Sub StopTimers()
        TmrDisconnected.Stop()
        TmrStatistics.Stop()
        TmrRunTime.Stop()
    End Sub

    Private Sub SaveRegistry()
        On Error GoTo err1
        ' A minimized window is off the screen, so its position is not saved.
        If Me.WindowState <> FormWindowState.Minimized Then
            SaveSetting("Astrotac Monitor", "settings", "FormTop", Me.Top)
            SaveSetting("Astrotac Monitor", "settings", "FormLeft", Me.Left)
        End If
        ' A softstat of 0 saves the raw times, 1 saves percentages, and any other value saves only
        ' the window position.
        Select Case softstat
            Case 0
                lp = 1
                Do
                    SaveSetting("Astrotac Monitor", "statisticsv1", "allrxtime", Str(allrxtime))
                    SaveSetting("Astrotac Monitor", "statisticsv1", "rtime" & lp, Str(rtime(lp)))
                    SaveSetting("Astrotac Monitor", "statisticsv1", "vtime" & lp, Str(vtime(lp)))
                    lp = lp + 1
                Loop Until lp > 16
            Case 1
                lp = 1
                Do
                    ' Saving allrxtime as 100 keeps the percentages readable as ratios: rtime 30
                    ' of allrxtime 120 is stored as 25, and 25 / 100 * 100 still gives 25%.
                    SaveSetting("Astrotac Monitor", "statisticsv1", "allrxtime", "100")
                    SaveSetting("Astrotac Monitor", "statisticsv1", "rtime" & lp, Str(Math.Round(rtime(lp) / allrxtime * 100, 0)))
                    SaveSetting("Astrotac Monitor", "statisticsv1", "vtime" & lp, Str(Math.Round(vtime(lp) / allrxtime * 100, 0)))
                    lp = lp + 1
                Loop Until lp > 16
        End Select
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (SaveRegistry): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ClosePorts()
        On Error GoTo err1
        If SerialPort1.IsOpen Then
            shpConnected.FillColor = SystemColors.Control
            ' The voter is sent "exit" before its port is closed, but SerialPort2 is closed
            ' without any command.
            SerialPort1.Write("exit" & vbCrLf)
            SerialPort1.Close()
        End If
        If SerialPort2.IsOpen Then
            SerialPort2.Close()
        End If
        Exit Sub

' The error is shown, then the routine goes on with the next statement, so a failed write of
' "exit" still closes both ports.
err1:
        MsgBox("vb.NET runtime error (ClosePorts): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
        Resume Next
    End Sub

    Private Sub FillStat()
        On Error GoTo err1
        Dim i As Short
        For i = 1 To 16
            ' Controls are looked up by names built from the index. If one name is missing, the
            ' Text access raises an error, and the error handler stops the fill at that site.
            FrmStatistics.Controls("lbls" & i & "name").Text = Me.Controls("txtVoter1Site" & i).Text
            ' Each site's time is shown as a whole-number share of allrxtime: vtime 45 of 180
            ' gives 25. Str adds a leading space, so the label reads " 25%".
            FrmStatistics.Controls("txts" & i & "vote").Text = Str(Math.Round(vtime(i) / allrxtime * 100, 0)) & "%"
            FrmStatistics.Controls("txts" & i & "rx").Text = Str(Math.Round(rtime(i) / allrxtime * 100, 0)) & "%"
        Next i
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (FillStat): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Sends the opposite of the state held in fv. The array is not changed here, so it
    ''' must be kept current elsewhere or the next call repeats the same command.
    ''' </summary>
    Private Sub ForceVoteOnOff(ByVal s As Integer)
        On Error GoTo err1
        Debug.Print("fv(" & s.ToString & ")=" & fv(s))
        Select Case fv(s)
            Case True
                Debug.Print("force vote on, turning off " & s)
                ' The "lcm on" command is sent first, then DoEvents and a 100 ms sleep let it go
                ' out before the force vote command. Format pads the site number to two digits, so
                ' site 7 becomes "fvp 07 off".
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("fvp " & Format(s, "00") & " off" & vbCr)
            Case False
                Debug.Print("force vote off, turning on " & s)
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("fvp " & Format(s, "00") & " on" & vbCr)
        End Select
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (ForceVoteOnOff_Voter1): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ForceVoteOnOff but reads sd and sends "vdp". For example, site
    ''' 12 with sd(12) False sends "vdp 12 on". The sd array is not updated here.
    ''' </summary>
    Private Sub EnableDisable(ByVal s As Integer)
        On Error GoTo err1
        Select Case sd(s)
            Case True
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("vdp " & Format(s, "00") & " off" & vbCr)
            Case False
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("vdp " & Format(s, "00") & " on" & vbCr)
        End Select
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (EnableDisable_Voter1): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnClearStats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnClearStats.Click
        On Error GoTo err1
        Dim i As Short
        Select Case MsgBox("Do you really want to clear all statistics from this voter?", MsgBoxStyle.YesNo, "Clear Statistics")
            Case MsgBoxResult.Yes
                ' Resetting allrxtime to 1 rather than 0 keeps the divisor in FillStat nonzero, so
                ' every site shows 0% after clearing.
                allrxtime = 1
                For i = 1 To 16
                    rtime(i) = 0
                    vtime(i) = 0
                Next i
                SaveSetting("Astrotac Monitor", "statisticsv1", "allrxtime", "1")
                For i = 1 To 16
                    SaveSetting("Astrotac Monitor", "statisticsv1", "rtime" & i, "0")
                    SaveSetting("Astrotac Monitor", "statisticsv1", "vtime" & i, "0")
                Next i
                ' Refreshes the statistics form so it matches the values just cleared.
                FillStat()
            Case MsgBoxResult.No
        End Select
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnClearStats_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnColors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnColors.Click
        On Error GoTo err1
        frmColors.Show()
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnColors_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnConnect.Click
        On Error GoTo err1
        Dim i As Short
        ' Makes up to nine attempts. Each one sends a bare line ending, waits 50 ms and appends
        ' whatever has arrived to the output box.
        For i = 1 To 9
            SerialPort1.Write(vbCrLf)
            Application.DoEvents()
            Sleep(50)
            ' rxdata is a shared field, so it holds only the latest read and is replaced on every
            ' pass.
            rxdata = SerialPort1.ReadExisting()
            TxtVoterOutput.Text = TxtVoterOutput.Text & rxdata
            TxtVoterOutput.Focus()
            TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
            If InStr(result, "]-O") Then
                shpConnected.FillColor = Color.Yellow
                SerialPort1.Write("PCTL -ECHO OFF" & vbCrLf)
                Application.DoEvents()
                Sleep(50)
                SerialPort1.Write("dols" & vbCrLf)
                Application.DoEvents()
                Sleep(50)
            End If
            ' An "RSS:" reply is answered with "exit", and the loop keeps going.
            If InStr(rxdata, "RSS:") <> 0 Then
                shpConnected.FillColor = Color.Yellow
                SerialPort1.Write("exit" & vbCrLf)
                Application.DoEvents()
                Sleep(50)
            End If
            ' An "LS:" reply counts as connected: the indicator turns lime and the routine returns
            ' at once, skipping the failure check.
            If InStr(rxdata, "LS:") <> 0 Then
                shpConnected.FillColor = Color.Lime
                Exit Sub
            End If
            Application.DoEvents()
            Sleep(50)
        Next i
        'failed to connect
        If i = 10 Then
            ' Reached only when all nine passes ran without an "LS:" reply, since the For loop
            ' then leaves i at 10.
            shpConnected.FillColor = Color.Red
            MsgBox("Voter 1 not found!", MsgBoxStyle.Exclamation, "AstroTAC Monitor")
            TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
        End If
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnConnect_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnControls_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnControls.Click
        On Error GoTo err1
        FrmControls.Show()
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnControls_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnDisconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnDisconnect.Click
        On Error GoTo err1
        ' Only "exit" is sent and the indicator turns yellow; the port itself stays open, unlike
        ' in ClosePorts.
        shpConnected.FillColor = Color.Yellow
        SerialPort1.Write("exit" & vbCrLf)
        Application.DoEvents()
        Sleep(100)
        TxtVoterOutput.Select(TxtVoterOutput.Text.Length, 0)
        TxtVoterOutput.Focus()
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnDisconnect_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnExit.Click
        On Error GoTo err1
        Debug.Print("voter 1 exit clicked")
        ' The timers are stopped first so that none of them fires while the form is closing.
        StopTimers()
        Me.Close()
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnExit_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnShowVoter2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnShowVoter2.Click
        On Error GoTo err1
        FrmVoter2.Show()
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnShowVoter2_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub BtnStats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnStats.Click
        On Error GoTo err1
        ' Filled before the form is shown so the percentages reflect the current times.
        FillStat()
        FrmStatistics.Show()
        Exit Sub

err1:
        MsgBox("vb.NET runtime error (BtnStats_voter1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
End Class

' Event handlers for the main monitor form. Closing the form closes the other forms and the ports,
' saves settings and ends the program. Menu items flip or change values and store them with
' SaveSetting under "Astrotac Monitor"/"settings". Two timers share state: TmrStatistics counts
' ticks into vtime, rtime and allrxtime, and TmrRunTime turns allrxtime into a
' day/hour/minute/second display using statinterval. Keys typed in the output box go out on
' SerialPort1. Clicks on the receiver and site shapes pass a fixed index to EnableDisable or
' ForceVoteOnOff.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class FrmAstrotac_Monitor
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Shutdown runs in this order: the secondary forms, a pause, the ports, the registry save,
    ''' then End. If any Close raises an error, control jumps to vb_er1. The steps after it,
    ''' including ClosePorts, SaveRegistry and End, are then skipped, and the message box is the
    ''' only result.
    ''' </summary>
    Private Sub FrmAstrotac_Monitor_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo vb_er1
        Debug.Print(Me.Name & " form closed event")

        'shut down the application
        frmColors.Close()
        FrmControls.Close()
        FrmControls2.Close()
        FrmVoter2.Close()
        FrmStatistics.Close()
        FrmStatistics2.Close()
        FrmSplash.Close()
        ' A fixed 200 ms pause between closing the forms and closing the ports.
        Call Sleep(200)
        Call ClosePorts()
        Call SaveRegistry()
        End


        ' End stops the process, so normal flow never reaches this line. It only keeps the body
        ' apart from the error handler below.
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (FrmAstrotac_Monitor.FormClosed): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	Public Sub MnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuHelpAbout.Click
        On Error GoTo vb_er1
        'display program information
        MsgBox("       AstroTAC Monitor " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & " by K0XYZ" & vbCrLf & "Copyright " & Chr(169) & " 2024-" & Year(Today) & " Jordan Sample", MsgBoxStyle.OkOnly, "AstroTAC Monitor")

        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (MnuHelpAbout.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' The prompt is prefilled with the current statinterval. Cancel and an empty entry both return
	''' "", so they leave everything unchanged. Text that CDbl cannot parse raises an error and
	''' shows the runtime error box instead of the range message.
	''' </summary>
	Public Sub MnuSetStatInterval_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSetStatInterval.Click
        On Error GoTo vb_er1
        Dim response As String
        'opens a dialog box to allow user to change the interval between statistics
        response = InputBox("Enter new statistics interval timer value in milliseconds (suggested 500 - for 1/2 second). This controls how frequently the statistics are sampled.", "Set Statistics Interval", statinterval)
        If response = "" Then
            Exit Sub
        End If
        ' The bounds are inclusive: 100 and 5000 pass, while 99 or 5001 show the range message and
        ' nothing is stored.
        If CDbl(response) < 100 Or CDbl(response) > 5000 Then
            MsgBox("Please enter a timer value between 100 and 5000.", , "Statistics Timer Interval Value Error")
            Exit Sub
        End If
        ' The setting and the running value both take the number that the range check tested, so
        ' "1,000" gives 1000. Both are updated only after the range check passes.
        SaveSetting("Astrotac Monitor", "settings", "statinterval", CDbl(response))
        statinterval = CDbl(response)
        ' The timer takes the new interval at once. TmrRunTime also reads statinterval to scale
        ' allrxtime, so the displayed vote time uses the new value on its next tick.
        TmrStatistics.Interval = statinterval
        Debug.Print("statinterval changed to " & statinterval)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (MnuSetStatInterval.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' Toggles softstat between 0 and 1 and keeps the menu check mark matching it. A value other
	''' than 0 or 1 matches neither case, so it stays as it is but is still saved.
	''' </summary>
	Public Sub MnuSoftStat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSoftStat.Click
        On Error GoTo vb_er1
        'software statistics mode - when enabled, this means that the software statistics
        'are always running and able to start or stop ANY voter RX from being enabled
        'when soft statistics mode is disabled, statistics only operate based on
        'whether or not a voter RX control is selected - and those that are selected
        'are the ones where the statistics will run.

        Select Case softstat
            Case 0
                softstat = 1
                MnuSoftStat.Checked = True
            Case 1
                softstat = 0
                MnuSoftStat.Checked = False
        End Select

        ' Saved on every click, so the choice persists under the "softstat" key.
        SaveSetting("Astrotac Monitor", "settings", "softstat", softstat)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (MnuSoftStat_click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' The path is the program's own folder plus readme.txt, passed to notepad on the command line
	''' without quotes.
	''' </summary>
	Public Sub MnuViewReadMe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuViewReadMe.Click
        On Error GoTo vb_er1
        Dim fname As String
        'opens Notepad with the readme.txt file
        fname = My.Application.Info.DirectoryPath & "\readme.txt"
        Shell("notepad " & fname, AppWinStyle.NormalFocus)

        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (MnuViewReadme_click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' autoconnect1 is held as the string "0" or "1", and the cases compare strings. Any other text
	''' matches neither case, so both the value and the check mark stay unchanged, and the value is
	''' saved as is.
	''' </summary>
	Public Sub MnuVoter1Autoconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVoter1Autoconnect.Click
        On Error GoTo vb_er1
        'when autoconnect is 1, then the program will autoconnect to the voter at RunInit
        'when autoconnect is 0, it does not autoconnect
        Select Case autoconnect1
            Case "0" 'this means it is set to disable autoconnect and is off now
                autoconnect1 = "1" 'so set bot data value and menu to connect immediately
                MnuVoter1Autoconnect.Checked = True
            Case "1" 'this means it is set to immediately connect at program startup
                autoconnect1 = "0"
                MnuVoter1Autoconnect.Checked = False
        End Select

        ' Saved right away, so the next start reads the new autoconnect1 value.
        SaveSetting("Astrotac Monitor", "settings", "autoconnect1", autoconnect1)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (MnuVoter1Autoconnect_click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' Same string toggle as the first voter, but for autoconnect2 and its own menu item and
	''' setting key.
	''' </summary>
	Public Sub MnuVoter2Autoconnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuVoter2Autoconnect.Click
        On Error GoTo vb_er1
        'when autoconnect is 1, then the program will autoconnect to the voter at RunInit
        'when autoconnect is 0, it does not autoconnect
        Select Case autoconnect2
            Case "0" 'this means it is set to disable autoconnect and is off now
                autoconnect2 = "1" 'so set bot data value and menu to connect immediately
                MnuVoter2Autoconnect.Checked = True
            Case "1" 'this means it is set to immediately connect at program startup
                autoconnect2 = "0"
                MnuVoter2Autoconnect.Checked = False
        End Select

        SaveSetting("Astrotac Monitor", "settings", "autoconnect2", autoconnect2)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (MnuVoter2Autoconnect_click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' Each tick either paints shpConnected red or clears connected. If connected is 1, the tick
	''' only resets it to 0. The next tick then paints red unless connected has been set back to 1
	''' in between, so red appears after one full tick with no reset. Nothing here turns the shape
	''' back from red.
	''' </summary>
	Private Sub TmrDisconnected_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TmrDisconnected.Tick
        On Error GoTo vb_er1
        'turn the color of the disconnected shape from grey to red
        'only turn it read for approximately 1/2 second
        Select Case connected
            Case 0
                shpConnected.FillColor = Color.Red
            Case 1
                connected = 0
        End Select

        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (TmrDisconnected.Timer): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' Each tick adds one second to the run clock. The carries cascade in order within one tick.
	''' Example: at 0 days 23:59:59, rseconds reaches 60 and becomes 0, which makes rminutes 60 and
	''' then 0, then rhours 24 and then 0, and rdays goes up by one.
	''' </summary>
	Private Sub TmrRunTime_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TmrRunTime.Tick
        On Error GoTo vb_er1
        Dim tempstring As String
        Dim runtime As TimeSpan
        Dim votetime As TimeSpan
        'keeps track of the voter runtime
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
        ' TimeSpan prints hh:mm:ss. Str puts a leading space before a positive day count, which
        ' gives text like " 2 days 03:04:05".
        runtime = New TimeSpan(rhours, rminutes, rseconds)
        TxtRunTime.Text = Str(rdays) & " days " & runtime.ToString()
        ' Converts the tick total to seconds: ticks times seconds per tick. tempstring holds each
        ' step as text, and CDbl turns it back into a number. Subtracting the remainder before
        ' dividing keeps each quotient whole. Example: statinterval 1000 and allrxtime 90061 give
        ' 90061 s. That yields vseconds 1 and 1501 left, vminutes 1 and 25 left, vhours 1 and 1
        ' left, then vdays 1, for " 1 days 01:01:01".
        tempstring = allrxtime * (statinterval / 1000)
        vseconds = CDbl(tempstring) Mod 60
        tempstring = (CDbl(tempstring) - vseconds) / 60
        vminutes = CDbl(tempstring) Mod 60
        tempstring = (CDbl(tempstring) - vminutes) / 60
        vhours = CDbl(tempstring) Mod 24
        tempstring = (CDbl(tempstring) - vhours) / 24
        vdays = tempstring
        votetime = New TimeSpan(vhours, vminutes, vseconds)
        txtVoteTime.Text = Str(vdays) & " days " & votetime.ToString()

        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (TmrRunTime.Tick): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
	
	''' <summary>
	''' Counts one unit per tick for whichever site voted and for each receiver that is on. The tick
	''' is the unit, so turning counts into time depends on statinterval.
	''' </summary>
	Private Sub TmrStatistics_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TmrStatistics.Tick
        On Error GoTo vb_er1
        Dim i As Short
        Dim incmultiplier As Short

        'add a constant 1 second to the counter, to avoid problems
        'due to lag and other errors. It results in additional stability
        incmultiplier = 1

        ' When sitevoted is 0, the sub exits at once. No receiver time and no allrxtime is added
        ' while no site is voting. Values above 16 match no case and skip the vtime step but still
        ' reach the loop below.
        Select Case sitevoted
            Case 0
                Exit Sub
            Case 1
                vtime(1) = vtime(1) + incmultiplier
            Case 2
                vtime(2) = vtime(2) + incmultiplier
            Case 3
                vtime(3) = vtime(3) + incmultiplier
            Case 4
                vtime(4) = vtime(4) + incmultiplier
            Case 5
                vtime(5) = vtime(5) + incmultiplier
            Case 6
                vtime(6) = vtime(6) + incmultiplier
            Case 7
                vtime(7) = vtime(7) + incmultiplier
            Case 8
                vtime(8) = vtime(8) + incmultiplier
            Case 9
                vtime(9) = vtime(9) + incmultiplier
            Case 10
                vtime(10) = vtime(10) + incmultiplier
            Case 11
                vtime(11) = vtime(11) + incmultiplier
            Case 12
                vtime(12) = vtime(12) + incmultiplier
            Case 13
                vtime(13) = vtime(13) + incmultiplier
            Case 14
                vtime(14) = vtime(14) + incmultiplier
            Case 15
                vtime(15) = vtime(15) + incmultiplier
            Case 16
                vtime(16) = vtime(16) + incmultiplier
        End Select

        'vote time statistics - count the time for each RX on and set the label

        For i = 1 To 16
            ' Only the value 1 counts as on. The loop reads rxon and rtime at indexes 1 to 16.
            If rxon(i) = 1 Then
                rtime(i) = rtime(i) + incmultiplier
            End If
        Next i
        ' FillStat runs after this tick's receiver counts are added but before allrxtime is
        ' increased. So it sees the per-receiver totals for this tick and the overall total from
        ' the previous tick.
        Call FillStat()
        ' allrxtime is the tick count that TmrRunTime converts into the vote time display.
        allrxtime = allrxtime + incmultiplier

        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (TmrStatistics.Tick): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' The key code is read before On Error, so a failure in Asc is not caught by vb_er1.
    ''' </summary>
    Private Sub TxtVoterOutput_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtVoterOutput.KeyPress
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        On Error GoTo vb_er1
        'when keys are pressed, send them to the serial port
        'this permits using the software to remotely control the voter
        'as long as the voterspeed baud rate is set correctly
        If SerialPort1.IsOpen Then
            ' Sends exactly the character typed, one per keypress. When the port is closed, the
            ' key is not sent anywhere, but it still reaches the text box.
            SerialPort1.Write(Chr(Keyascii))
        End If

        ' On success, this jumps past the error handler. After an error, the handler falls through
        ' to the same exit code.
        GoTo EventExitSub
vb_er1:
        MsgBox("vb.NET runtime error (TxtVoterOutput_1.Keypress): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)


' KeyChar gets back the unchanged character. Handled is set only for code 0, so typed characters
' still appear in the text box as well as going to the port.
EventExitSub:
        eventArgs.KeyChar = Chr(Keyascii)
        If Keyascii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	
	''' <summary>
	''' Each receiver shape has its own handler that passes its fixed number, 1 through 16, to
	''' EnableDisable. The number is all that EnableDisable receives, so it must match the shape.
	''' </summary>
	Private Sub ShpVoter1RX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX1.Click
        On Error GoTo vb_er1

        EnableDisable(1)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX2.Click
        On Error GoTo vb_er1

        EnableDisable(2)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX3.Click
        On Error GoTo vb_er1

        EnableDisable(3)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX3.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX4.Click
        On Error GoTo vb_er1

        EnableDisable(4)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX4.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX5.Click
        On Error GoTo vb_er1

        EnableDisable(5)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX5.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX6.Click
        On Error GoTo vb_er1

        EnableDisable(6)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX6.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX7.Click
        On Error GoTo vb_er1

        EnableDisable(7)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX7.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX8.Click
        On Error GoTo vb_er1

        EnableDisable(8)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX8.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Receiver shape 9 passes index 9. As in every handler of this group, an error shows a message
    ''' naming this shape.
    ''' </summary>
    Private Sub ShpVoter1RX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX9.Click
        On Error GoTo vb_er1

        EnableDisable(9)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX9.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub 
    Private Sub ShpVoter1RX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX10.Click
        On Error GoTo vb_er1

        EnableDisable(10)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX10.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX11.Click
        On Error GoTo vb_er1

        EnableDisable(11)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX11.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX12.Click
        On Error GoTo vb_er1

        EnableDisable(12)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX12.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX13.Click
        On Error GoTo vb_er1

        EnableDisable(13)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX13.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX14.Click
        On Error GoTo vb_er1

        EnableDisable(14)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX14.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX15.Click
        On Error GoTo vb_er1

        EnableDisable(15)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX15.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Index 16 is the highest receiver number. It matches the upper bound of the rxon and rtime
    ''' loop in TmrStatistics_Tick.
    ''' </summary>
    Private Sub ShpVoter1RX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1RX16.Click
        On Error GoTo vb_er1

        EnableDisable(16)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1RX16.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Site shapes pass their fixed site number to ForceVoteOnOff in the same way the receiver
    ''' shapes pass theirs to EnableDisable.
    ''' </summary>
    Private Sub ShpVoter1Site1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site1.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(1)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site2.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(2)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site3.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(3)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site3.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site4.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(4)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site4.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site5.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(5)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site5.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site6.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(6)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site6.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site7.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(7)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site7.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site8.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(8)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site8.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub ShpVoter1Site9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site9.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(9)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site9.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Site shape 10 is the last site handler in this class, and it passes index 10 to
    ''' ForceVoteOnOff.
    ''' </summary>
    Private Sub ShpVoter1Site10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShpVoter1Site10.Click
        On Error GoTo vb_er1

        ForceVoteOnOff(10)
        Exit Sub
vb_er1:
        MsgBox("vb.NET runtime error (ShpVoter1Site10.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub
End Class

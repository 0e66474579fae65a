''' <summary>
''' The Voter 2 window, opened from the main window, with Voter 2 on its serial ports.
''' </summary>
Public Class Voter2Tests

    ''' <summary>
    ''' Opens the main window, then the Voter 2 window from it; the pump lets that window appear
    ''' before it is looked up.
    ''' </summary>
    Private Shared Function ShowVoter2() As FrmVoter2
        StartMain().BtnShowVoter2.PerformClick()
        Pump(100)
        Return Application.OpenForms.OfType(Of FrmVoter2).First()
    End Function

    ''' <summary>
    ''' Voter 2 uses COM2 and, with withPtt, COM4 for its PTT. The values are the numbers after COM,
    ''' as in Voter 1's settings.
    ''' </summary>
    Private Shared Sub UsePorts(Optional ByVal withPtt As Boolean = False)
        SaveSetting("Astrotac Monitor", "settings", "port2", "2")
        If withPtt Then SaveSetting("Astrotac Monitor", "settings", "elport2", "4")
    End Sub

    <Fact>
    Public Sub AutoconnectOpensTheWindowWithItsNamesAndConnects()
        OnFormsThread(
            Sub()
                ' The answer string begins 3112151. With the digit colours from Voter1Tests, 3
                ' gives cyan, 1 yellow, 2 blue and 5 red, which is what the connect test expects
                ' of lamps 1, 2, 4 and 6.
                Using voter As New Line("COM2", "3112151111166666"), ptt As New Line("COM4")
                    UsePorts(True)
                    ' autoconnect2 opens the Voter 2 window during the main window's start and
                    ' connects it, so no button is pressed here.
                    SaveSetting("Astrotac Monitor", "settings", "autoconnect2", "1")
                    SaveSetting("Astrotac Monitor", "site names", "v2s16", "Ridge")
                    StartMain()
                    Dim voter2 As FrmVoter2 = Application.OpenForms.OfType(Of FrmVoter2).First()
                    Assert.True(voter2.SerialPort1.IsOpen And voter2.SerialPort2.IsOpen)
                    Assert.Equal(Color.Lime, voter2.shpConnected.FillColor)
                    ' Site 16 takes the name saved under v2s16, while site 15, with nothing saved,
                    ' shows its default.
                    Assert.Equal("Ridge", voter2.txtVoter1Site16.Text)
                    Assert.Equal("Voter 2 Site 15", voter2.txtVoter1Site15.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub APortThatCannotBeOpenedTurnsTheLampRed()
        OnFormsThread(
            Sub()
                ' port2 "7" names COM7, which no Line provides, so the Voter 2 port cannot be
                ' opened.
                SaveSetting("Astrotac Monitor", "settings", "port2", "7")
                Dim main As FrmAstrotac_Monitor
                ' This first box covers any message of the start; the one made after StartMain
                ' answers the Voter 2 window.
                Dim box As New BoxAnswer(DialogResult.OK)
                main = StartMain()
                box = New BoxAnswer(DialogResult.OK)
                main.BtnShowVoter2.PerformClick()
                Pump(100)
                Assert.Equal("Please select a valid com port for voter 2 and click Connect Voter.", box.Text)
                Assert.Equal(Color.Red, Application.OpenForms.OfType(Of FrmVoter2).First().shpConnected.FillColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheStatusKeysThePttAndTypingAndDisconnectStopIt()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM2", "3112151111166666"), ptt As New Line("COM4")
                    UsePorts(True)
                    Dim voter2 As FrmVoter2 = ShowVoter2()
                    voter2.BtnConnect.PerformClick()
                    Dim expected As Color() = {Color.Cyan, Color.Yellow, Color.Blue, Color.Red, Color.Lime}
                    ' All five lamps are compared together inside WaitFor because status arrives
                    ' over time; SequenceEqual checks them in this order.
                    Assert.True(WaitFor(Function() expected.SequenceEqual({voter2.ShpVoter1RX1, voter2.ShpVoter1RX2, voter2.ShpVoter1RX4, voter2.ShpVoter1RX6, voter2.ShpVoter1Site1}.Select(Function(l) l.FillColor))))
                    ' With the lamps lit, the default trigger has already keyed the PTT: DTR is
                    ' raised and the lamp is red.
                    Assert.True(voter2.SerialPort2.DtrEnable)
                    Assert.Equal(Color.Red, voter2.shpPtt.FillColor)
                    TypeKeys(voter2.TxtVoterOutput, "exit" & vbCr)
                    Pump(1500)
                    ' Splitting on LS: S1 gives one piece more than the number of status lines,
                    ' enough for a before-and-after comparison.
                    Dim statusLines As Integer = Split(voter2.TxtVoterOutput.Text, "LS: S1").Length
                    voter2.BtnDisconnect.PerformClick()
                    ' Disconnect turns the lamp yellow at once; the shortened timer then turns it
                    ' red.
                    Assert.Equal(Color.Yellow, voter2.shpConnected.FillColor)
                    voter2.TmrDisconnected.Interval = 300
                    Assert.True(WaitFor(Function() voter2.shpConnected.FillColor = Color.Red))
                    ' The count is unchanged, so no status line arrived after disconnect.
                    Assert.Equal(statusLines, Split(voter2.TxtVoterOutput.Text, "LS: S1").Length)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub EveryLampSendsItsSiteCommand()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM2")
                    UsePorts()
                    Dim voter2 As FrmVoter2 = ShowVoter2()
                    For site As Integer = 1 To 16
                        ClickLamp(voter2.Controls("ShpVoter1RX" & site))
                        ClickLamp(voter2.Controls("ShpVoter1Site" & site))
                        ' A receive lamp sends lcm on then vdp NN on, and a vote lamp sends lcm on
                        ' then fvp NN on. NN is two digits from Format "00", so site 7 expects vdp
                        ' 07 and fvp 07.
                        Assert.True(WaitFor(Function() voter.Received.EndsWith("lcm on" & vbCr & "vdp " & Format(site, "00") & " on" & vbCr & "lcm on" & vbCr & "fvp " & Format(site, "00") & " on" & vbCr)))
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SiteControlsShowTheDisabledAndForcedSites()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM2")
                    UsePorts()
                    Dim voter2 As FrmVoter2 = ShowVoter2()
                    voter2.BtnControls.PerformClick()
                    Dim controls As FrmControls2 = Application.OpenForms.OfType(Of FrmControls2).First()
                    ' The b in second place marks site 2 disabled, and FV 05 forces site 5.
                    voter.Send("LS: S1 1b11111111111111", "LS: FV 05")
                    Assert.True(WaitFor(Function() CType(controls.Controls("optv1s5"), RadioButton).Checked))
                    Assert.True(CType(controls.Controls("chkv1s2d"), CheckBox).Checked)
                    ' Site 3 holds a 1, so its disabled box stays clear.
                    Assert.False(CType(controls.Controls("chkv1s3d"), CheckBox).Checked)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsShowThePercentagesAndClearAsks()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM2")
                    UsePorts()
                    Dim voter2 As FrmVoter2 = ShowVoter2()
                    ' Site 3 is received and voted for 1600 ms, then VV 00 stops the vote so the
                    ' shares are fixed before the window opens.
                    voter.Send("LS: AL 03 Summit", "LS: S1 1131111111111111", "LS: VV 03")
                    Pump(1600)
                    voter.Send("LS: VV 00")
                    Pump(300)
                    voter2.BtnStats.PerformClick()
                    Dim stats As FrmStatistics2 = Application.OpenForms.OfType(Of FrmStatistics2).First()
                    Assert.Equal("Summit", stats.lbls3name.Text)
                    Dim share As String = stats.txts3vote.Text
                    Assert.NotEqual(" 0%", share)
                    ' Site 3 was received and voted for the same time, so both shares match.
                    Assert.Equal(share, stats.txts3rx.Text)
                    Dim box As New BoxAnswer(DialogResult.No)
                    ' No keeps the shares. Yes clears them along with site 3's saved vote time
                    ' under statisticsv2.
                    voter2.BtnClearStats.PerformClick()
                    Assert.Equal("Do you really want to clear all statistics from this voter?", box.Text)
                    Assert.Equal(share, stats.txts3vote.Text)
                    box = New BoxAnswer(DialogResult.Yes)
                    voter2.BtnClearStats.PerformClick()
                    Assert.Equal(" 0%", stats.txts3vote.Text)
                    Assert.Equal("0", GetSetting("Astrotac Monitor", "statisticsv2", "vtime3"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesItsWindowsAndPortsAndSavesPercentages()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM2")
                    UsePorts()
                    SaveSetting("Astrotac Monitor", "settings", "softstat", "1")
                    Dim voter2 As FrmVoter2 = ShowVoter2()
                    voter2.BtnControls.PerformClick()
                    voter2.BtnStats.PerformClick()
                    ' With softstat on, Exit saves percentages: the total as 100 and site 3
                    ' between 50 and 99.
                    voter.Send("LS: S1 1131111111111111", "LS: VV 03")
                    Pump(1600)
                    ' Exit closes the Voter 2 window and the controls and statistics windows
                    ' opened from it. It also sends exit ending in CR LF and closes its port.
                    voter2.BtnExit.PerformClick()
                    Pump(100)
                    Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f Is FrmVoter2 OrElse TypeOf f Is FrmControls OrElse TypeOf f Is FrmStatistics2))
                    Assert.False(voter2.SerialPort1.IsOpen)
                    Assert.EndsWith("exit" & vbCrLf, voter.Received)
                    Assert.Equal("100", GetSetting("Astrotac Monitor", "statisticsv2", "allrxtime"))
                    Assert.InRange(Val(GetSetting("Astrotac Monitor", "statisticsv2", "vtime3")), 50, 99)
                    ' Site 3 was received only while it was voted, so its saved receive percentage
                    ' equals its vote percentage.
                    Assert.Equal(GetSetting("Astrotac Monitor", "statisticsv2", "vtime3"), GetSetting("Astrotac Monitor", "statisticsv2", "rtime3"))
                    ' Voter 2's window position is saved under its own key, FormTop2.
                    Assert.NotEqual("", GetSetting("Astrotac Monitor", "settings", "FormTop2"))
                End Using
            End Sub)
    End Sub
End Class

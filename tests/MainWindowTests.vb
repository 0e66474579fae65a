Imports System.IO

''' <summary>
''' Statistics, the Settings and Help menus, the small windows and Exit of the main window.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Runs the program's main window in a process of its own for the given milliseconds, then
    ''' presses Exit, which ends that process; peer is the other end of its Voter 1 port.
    ''' </summary>
    Private Shared Sub RunAndExit(ByVal peer As Line, ByVal milliseconds As Integer)
        ' Program.Main in this same assembly is the entry point, so mono runs the test assembly as
        ' a program. The milliseconds go in as its only argument, which Main hands to Pump before
        ' it presses Exit. The inner quotes keep an assembly path with spaces as one argument.
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(MainWindowTests).Assembly.Location & """ " & milliseconds) With {.UseShellExecute = False})
        ' The pause gives the child time to start and open its Voter 1 port before the status
        ' lines go out. With a 3000 ms run, site 2 is then voted for roughly the later half, which
        ' is what the callers' ranges (50 to 99 percent, or 2 to 10 counts) allow for.
        Threading.Thread.Sleep(1500)
        ' From here until the child exits, site 2 is the voted site, so its statistics keep
        ' growing for the rest of the run.
        peer.Send("LS: S1 1211111111111111", "LS: VV 02")
        ' Exit must end the child on its own within 20 seconds; a hang fails here instead of
        ' blocking the test run.
        Assert.True(child.WaitForExit(20000))
        ' Exit code 0 shows the child ended through Exit and not through an unhandled exception.
        Assert.Equal(0, child.ExitCode)
    End Sub

    <Fact>
    Public Sub StatisticsCountTheVotedSiteAndClearAsks()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1")
                    ' The port setting holds the number after COM, so "1" makes the main window
                    ' open COM1, the port this Line serves.
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' AL gives site 2 the name Summit, and the S1 line followed by VV 02 makes
                    ' site 2 the voted site.
                    voter.Send("LS: AL 02 Summit", "LS: S1 1211111111111111", "LS: VV 02")
                    main.BtnStats.PerformClick()
                    ' BtnStats opens the statistics window without blocking, so the window is
                    ' found among the open forms.
                    Dim stats As FrmStatistics = Application.OpenForms.OfType(Of FrmStatistics).First()
                    ' Pumping for 2500 ms lets the statistics timer run several times (500 ms, per
                    ' the interval tests). Site 2's share then rises above zero and both clocks
                    ' move past 00:00:00.
                    Pump(2500)
                    Assert.Equal("Summit", stats.lbls2name.Text)
                    ' Site 2 was received and voted for the same time, so its vote and receive
                    ' shares match. Site 3 was never voted and keeps " 0%", with the leading space
                    ' the display uses for a zero share.
                    Assert.NotEqual(" 0%", stats.txts2vote.Text)
                    Assert.Equal(stats.txts2vote.Text, stats.txts2rx.Text)
                    Assert.Equal(" 0%", stats.txts3vote.Text)
                    ' Both clocks have counted since the start and since the vote, so neither
                    ' still reads zero.
                    Assert.DoesNotContain("00:00:00", main.txtVoteTime.Text)
                    Assert.DoesNotContain("00:00:00", main.TxtRunTime.Text)
                    ' VV 00 ends the vote so the share stops moving and can be compared before and
                    ' after the clear.
                    voter.Send("LS: VV 00")
                    Pump(300)
                    Dim share As String = stats.txts2vote.Text
                    ' Answering No refuses the confirmation, so the shown share must stay exactly
                    ' as captured.
                    Dim box As New BoxAnswer(DialogResult.No)
                    main.BtnClearStats.PerformClick()
                    Assert.Equal("Do you really want to clear all statistics from this voter?", box.Text)
                    Assert.Equal(share, stats.txts2vote.Text)
                    ' Answering Yes clears both the shown share and site 2's saved vote time under
                    ' statisticsv1, which becomes "0".
                    box = New BoxAnswer(DialogResult.Yes)
                    main.BtnClearStats.PerformClick()
                    Assert.Equal(" 0%", stats.txts2vote.Text)
                    Assert.Equal("0", GetSetting("Astrotac Monitor", "statisticsv1", "vtime2"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SoftStatisticsTogglesAndIsSaved()
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                ' Each click flips the check mark and writes the new state at once as "1" or "0",
                ' with no exit needed.
                main.MnuSoftStat.PerformClick()
                Assert.True(main.MnuSoftStat.Checked)
                Assert.Equal("1", GetSetting("Astrotac Monitor", "settings", "softstat"))
                main.MnuSoftStat.PerformClick()
                Assert.False(main.MnuSoftStat.Checked)
                Assert.Equal("0", GetSetting("Astrotac Monitor", "settings", "softstat"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitWithSoftStatisticsSavesPercentagesThatTheNextStartShows()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    ' With soft statistics on, Exit saves percentages instead of counts; compare
                    ' the count-based values the next test expects.
                    SaveSetting("Astrotac Monitor", "settings", "softstat", "1")
                    RunAndExit(voter, 3000)
                    ' In percentage form the total receive time is stored as exactly 100. Site 2,
                    ' voted for about half of the 3000 ms run, must land between 50 and 99.
                    Assert.Equal("100", GetSetting("Astrotac Monitor", "statisticsv1", "allrxtime"))
                    Dim saved As String = GetSetting("Astrotac Monitor", "statisticsv1", "vtime2")
                    Assert.InRange(Val(saved), 50, 99)
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.BtnStats.PerformClick()
                    ' A fresh start loads the saved percentage, and the statistics window shows
                    ' that text followed by a % sign.
                    Assert.Equal(saved & "%", Application.OpenForms.OfType(Of FrmStatistics).First().txts2vote.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitSendsExitClosesThePortsAndSavesTheCountsAndPosition()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    RunAndExit(voter, 3000)
                    ' Exit sends exit ending in CR LF to the voter, whereas keys typed into the
                    ' output box go out with CR alone (see Voter1Tests).
                    Assert.EndsWith("exit" & vbCrLf, voter.Received)
                    Dim votes As Double = Val(GetSetting("Astrotac Monitor", "statisticsv1", "vtime2"))
                    ' Without soft statistics the saved values are counts. With the 500 ms
                    ' interval and roughly 1500 ms of voting, the range 2 to 10 leaves room for a
                    ' slow child start.
                    Assert.InRange(votes, 2, 10)
                    ' The saved total receive count is exactly one more than site 2's vote count;
                    ' for example, 4 votes give allrxtime 5.
                    Assert.Equal(votes + 1, Val(GetSetting("Astrotac Monitor", "statisticsv1", "allrxtime")))
                    ' Exit saves the main window's top position; the child never moved the window,
                    ' and 0 is expected.
                    Assert.Equal("0", GetSetting("Astrotac Monitor", "settings", "FormTop"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsIntervalIsSavedAndUsedAtOnce()
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                ' The prompt is answered OK with 250, which lies inside the 100 to 5000 bounds. It
                ' is therefore saved and set on the statistics timer straight away.
                Dim box As New BoxAnswer(DialogResult.OK, "250")
                main.MnuSetStatInterval.PerformClick()
                Assert.StartsWith("Enter new statistics interval", box.Text)
                Assert.Equal("250", GetSetting("Astrotac Monitor", "settings", "statinterval"))
                Assert.Equal(250, main.TmrStatistics.Interval)
                ' Text with a thousands separator is accepted: 1,000 is saved without the comma as
                ' 1000 and becomes the timer interval.
                box = New BoxAnswer(DialogResult.OK, "1,000")
                main.MnuSetStatInterval.PerformClick()
                Assert.Equal("1000", GetSetting("Astrotac Monitor", "settings", "statinterval"))
                Assert.Equal(1000, main.TmrStatistics.Interval)
            End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsIntervalOutsideTheBoundsOrCancelledChangesNothing()
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                ' 5001 is one above the 5000 bound named in the message that refused receives, so
                ' the value is turned down.
                Dim typed As New BoxAnswer(DialogResult.OK, "5001")
                Dim refused As New BoxAnswer(DialogResult.OK)
                main.MnuSetStatInterval.PerformClick()
                Assert.Equal("Please enter a timer value between 100 and 5000.", refused.Text)
                ' Cancel must change nothing even though the 300 typed with it is within bounds.
                Dim cancelled As New BoxAnswer(DialogResult.Cancel, "300")
                main.MnuSetStatInterval.PerformClick()
                ' Neither the refused nor the cancelled value reaches the setting. It still holds
                ' " 500", leading space included, and the timer still ticks every 500 ms.
                Assert.Equal(" 500", GetSetting("Astrotac Monitor", "settings", "statinterval"))
                Assert.Equal(500, main.TmrStatistics.Interval)
            End Sub)
    End Sub

    <Fact>
    Public Sub PttTriggerChecksOneSavesItAndTheNextStartReadsIt()
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                ' With no saved choice, the VV trigger is the checked one.
                Assert.True(main.MnuPTTVV.Checked)
                ' Only one trigger stays checked: choosing S1 clears VV and saves ptttype "1".
                main.MnuPTTS1.PerformClick()
                Assert.True(main.MnuPTTS1.Checked)
                Assert.False(main.MnuPTTVV.Checked)
                Assert.Equal("1", GetSetting("Astrotac Monitor", "settings", "ptttype"))
            End Sub)
        ' keepSettings:=True carries the saved ptttype into this second start, which must check S1
        ' from it.
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                Assert.True(main.MnuPTTS1.Checked)
                Assert.False(main.MnuPTTVV.Checked)
            End Sub, keepSettings:=True)
    End Sub

    <Fact>
    Public Sub AutoconnectSettingsConnectVoter1AndOpenVoter2AtTheNextStart()
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                ' Both autoconnect items turn on and save "1" at once.
                main.MnuVoter1Autoconnect.PerformClick()
                main.MnuVoter2Autoconnect.PerformClick()
                Assert.True(main.MnuVoter1Autoconnect.Checked And main.MnuVoter2Autoconnect.Checked)
                Assert.Equal("1", GetSetting("Astrotac Monitor", "settings", "autoconnect1"))
                Assert.Equal("1", GetSetting("Astrotac Monitor", "settings", "autoconnect2"))
            End Sub)
        OnFormsThread(
            Sub()
                ' Voter 1's Line gets an answer string, as in the connect tests that succeed.
                ' Voter 2's Line gets none, as in the not-found test.
                Using voter1 As New Line("COM1", "1231511166666666"), silent2 As New Line("COM2")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    SaveSetting("Astrotac Monitor", "settings", "port2", "2")
                    ' The box is set up before the start because autoconnect runs during it.
                    Dim box As New BoxAnswer(DialogResult.OK)
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' Autoconnect connects Voter 1 during the start without Connect being pressed.
                    ' Voter 2's window still opens even though its voter is not found.
                    Assert.Equal(Color.Lime, main.shpConnected.FillColor)
                    Assert.Equal("Voter 2 not found!", box.Text)
                    Assert.True(Application.OpenForms.OfType(Of FrmVoter2).First().Visible)
                End Using
            End Sub, keepSettings:=True)
    End Sub

    <Fact>
    Public Sub ViewReadmeOpensTheReadmeInNotepad()
        OnFormsThread(
            Sub()
                ' The fake notepad lives in a folder under the working directory.
                Dim bin As String = Path.GetFullPath("notepad-bin")
                Directory.CreateDirectory(bin)
                ' The script writes its first argument, the path it was asked to open, to a file
                ' named opened. It writes no trailing newline, so the EndsWith check below can
                ' match.
                File.WriteAllText(Path.Combine(bin, "notepad"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & bin & "/opened""" & vbLf)
                Process.Start("chmod", "+x """ & bin & "/notepad""").WaitForExit()
                ' Putting the folder first on PATH makes the program's start of notepad find this
                ' script before any other.
                Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
                Dim main As FrmAstrotac_Monitor = StartMain()
                main.MnuViewReadMe.PerformClick()
                ' The program passes a Windows-style path ending in \readme.txt. WaitFor polls
                ' because the script runs as a separate process.
                Assert.True(WaitFor(Function() File.Exists(bin & "/opened") AndAlso File.ReadAllText(bin & "/opened").EndsWith("\readme.txt")))
                Dim opened As String = File.ReadAllText(bin & "/opened")
                ' Turning backslashes into slashes gives a path this system can read, and the
                ' readme found there must name the program.
                Assert.Contains("AstroTAC Monitor", File.ReadAllText(opened.Replace("\", "/")))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutGivesTheNameVersionAndCopyright()
        OnFormsThread(
            Sub()
                Dim main As FrmAstrotac_Monitor = StartMain()
                Dim box As New BoxAnswer(DialogResult.OK)
                main.MnuHelpAbout.PerformClick()
                Assert.Equal("       AstroTAC Monitor 1.0.0 by K0XYZ" & vbCrLf & "Copyright " & ChrW(169) & " 2024-" & Year(Today) & " Jordan Sample", box.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ColorLegendShowsItsLampsAndOpensWhereItWasClosed()
        OnFormsThread(
            Sub()
                ' The legend takes its top from ColorsTop and its left from ColorsLeft, so 120 and
                ' 300 give Point(300, 120), X first.
                SaveSetting("Astrotac Monitor", "settings", "ColorsTop", "120")
                SaveSetting("Astrotac Monitor", "settings", "ColorsLeft", "300")
                Dim main As FrmAstrotac_Monitor = StartMain()
                main.BtnColors.PerformClick()
                Dim legend As frmColors = Application.OpenForms.OfType(Of frmColors).First()
                Assert.Equal(New Point(300, 120), legend.Location)
                ' Eight different lamp colours must be shown; Distinct ignores any lamps that
                ' share a colour.
                Assert.Equal(8, legend.Controls.OfType(Of OvalShape).Select(Function(l) l.FillColor).Distinct().Count())
                ' Moving the legend before Exit checks that Exit saves where the legend is now,
                ' not where it opened.
                legend.Location = New Point(40, 60)
                legend.BtnExit.PerformClick()
                Assert.Equal("60", GetSetting("Astrotac Monitor", "settings", "ColorsTop"))
                Assert.Equal("40", GetSetting("Astrotac Monitor", "settings", "ColorsLeft"))
            End Sub)
    End Sub
End Class

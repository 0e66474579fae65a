''' <summary>
''' The main window with Voter 1 on its serial ports.
''' </summary>
Public Class Voter1Tests

    ''' <summary>
    ''' The exact type comparison picks only a form whose type is FrmControls itself and skips forms
    ''' of any derived type, which OfType alone would include.
    ''' </summary>
    Private Shared Function Controls1() As FrmControls
        Return Application.OpenForms.OfType(Of FrmControls).First(Function(f) f.GetType() Is GetType(FrmControls))
    End Function

    <Fact>
    Public Sub SetupComPortsSavesAndOpensThePorts()
        OnFormsThread(
            Sub()
                ' The four Lines give the setup window four ports to list; COM4 is later taken
                ' away to test Refresh.
                Using com1 As New Line("COM1"), com2 As New Line("COM2"), com3 As New Line("COM3"), com4 As New Line("COM4")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.MnuSetupComPorts.PerformClick()
                    Dim setup As SetupComPorts = Application.OpenForms.OfType(Of SetupComPorts).First()
                    ' Each PTT list holds NONE followed by the ports found, in port order.
                    Assert.Equal({"NONE", "COM1", "COM2", "COM3", "COM4"}, setup.Voter1PTT.Items.Cast(Of String)())
                    setup.Voter1Com.SelectedItem = "COM1"
                    setup.Voter1PTT.SelectedItem = "COM3"
                    ' Apply saves the number after COM for each choice (COM1 as "1", COM3 as "3").
                    ' It opens both ports at once: the voter on SerialPort1 and the PTT on
                    ' SerialPort2.
                    setup.BtnApply.PerformClick()
                    Assert.Equal("1", GetSetting("Astrotac Monitor", "settings", "port1"))
                    Assert.Equal("3", GetSetting("Astrotac Monitor", "settings", "elport1"))
                    Assert.True(main.SerialPort1.IsOpen And main.SerialPort2.IsOpen)
                    ' Disposing com4 takes COM4 away, so Refresh must drop it from the lists while
                    ' keeping the choice already made for Voter 1.
                    com4.Dispose()
                    setup.BtnRefresh.PerformClick()
                    Assert.Equal({"NONE", "COM1", "COM2", "COM3"}, setup.Voter2PTT.Items.Cast(Of String)())
                    Assert.Equal("COM1", setup.Voter1Com.Text)
                    ' Exit with a valid choice closes and disposes the setup window.
                    setup.BtnExit.PerformClick()
                    Assert.True(setup.IsDisposed)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SetupComPortsRefusesTwoListsOnOnePortAndCancelSavesNothing()
        OnFormsThread(
            Sub()
                Using com1 As New Line("COM1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.MnuSetupComPorts.PerformClick()
                    Dim setup As SetupComPorts = Application.OpenForms.OfType(Of SetupComPorts).First()
                    ' Putting both voters on COM1 sets up the clash that Exit must refuse.
                    setup.Voter1Com.SelectedItem = "COM1"
                    setup.Voter2Com.SelectedItem = "COM1"
                    Dim box As New BoxAnswer(DialogResult.OK)
                    ' Exit is refused with a message, and the window stays open so the choice can
                    ' be corrected.
                    setup.BtnExit.PerformClick()
                    Assert.Equal("Two Com ports are set to the same Com port, please correct this.", box.Text)
                    Assert.False(setup.IsDisposed)
                    ' Index 0 removes the clash on Voter 2 before Cancel is tried.
                    setup.Voter2Com.SelectedIndex = 0
                    ' Cancel discards the COM1 choice for Voter 1: port1 keeps "0" and no port
                    ' opens.
                    setup.BtnCancel.PerformClick()
                    Assert.True(setup.IsDisposed)
                    Assert.Equal("0", GetSetting("Astrotac Monitor", "settings", "port1"))
                    Assert.False(main.SerialPort1.IsOpen)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub SetupComPortsSetsAPortThatIsNotThereToNone()
        OnFormsThread(
            Sub()
                Using com1 As New Line("COM1")
                    ' elport1 "7" names COM7, which no Line creates, so the saved PTT port does
                    ' not exist.
                    SaveSetting("Astrotac Monitor", "settings", "elport1", "7")
                    ' This first box takes any message the start shows. The second, made after
                    ' StartMain, is the one the setup window answers.
                    Dim box As New BoxAnswer(DialogResult.OK)
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    box = New BoxAnswer(DialogResult.OK)
                    main.MnuSetupComPorts.PerformClick()
                    ' Pumping lets the setup window load and show its message before the check.
                    Pump(200)
                    ' The message lists the ports actually found, here only COM1, and the PTT
                    ' choice falls back to NONE.
                    Assert.StartsWith("Voter 1 PTT Port COM7 can't be found on this system. Available ports are COM1.", box.Text)
                    Assert.Equal("NONE", Application.OpenForms.OfType(Of SetupComPorts).First().Voter1PTT.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TheStartOpensTheSavedPorts()
        OnFormsThread(
            Sub()
                Using com1 As New Line("COM1"), com3 As New Line("COM3")
                    ' The start opens both the saved voter port and the saved PTT port, with no
                    ' setup window and no Connect press.
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    SaveSetting("Astrotac Monitor", "settings", "elport1", "3")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    Assert.True(main.SerialPort1.IsOpen And main.SerialPort2.IsOpen)
                    ' SerialPort2 is the PTT port, named from elport1 "3".
                    Assert.Equal("COM3", main.SerialPort2.PortName)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectShakesHandsWithTheVoter()
        OnFormsThread(
            Sub()
                ' The answer string matches the lamps seen afterwards. Its fifth character is 5,
                ' and after the handshake the fifth receive lamp turns red, as a 5 does in the
                ' status test's S1 line.
                Using voter As New Line("COM1", "1231511166666666")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' The handshake completes within Connect, so the lamp is already lime when the
                    ' click returns. The receive lamps need WaitFor because they change as status
                    ' arrives.
                    main.BtnConnect.PerformClick()
                    Assert.Equal(Color.Lime, main.shpConnected.FillColor)
                    Assert.True(WaitFor(Function() main.ShpVoter1RX5.FillColor = Color.Red))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectWithNoVoterAnsweringSaysItIsNotFound()
        OnFormsThread(
            Sub()
                ' A Line without an answer string does not answer the handshake.
                Using silent As New Line("COM1")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' The box takes the not-found message, and the connected lamp turns red
                    ' instead of lime.
                    Dim box As New BoxAnswer(DialogResult.OK)
                    main.BtnConnect.PerformClick()
                    Assert.Equal("Voter 1 not found!", box.Text)
                    Assert.Equal(Color.Red, main.shpConnected.FillColor)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusLinesLightTheLampsAndTheSiteControls()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.BtnControls.PerformClick()
                    ' These status lines arrive without any Connect press. AL names site 2, S1
                    ' sets the receive lamps, FV 00 forces no site and VV 03 votes site 3.
                    voter.Send("LS: AL 02 Hilltop", "LS: S1 1235b61111111111", "LS: FV 00", "LS: VV 03")
                    Assert.True(WaitFor(Function() main.ShpVoter1Site3.FillColor = Color.Lime))
                    Assert.Equal("Hilltop", main.txtVoter1Site2.Text)
                    Assert.Equal({Color.Yellow, Color.Blue, Color.Cyan, Color.Red, Color.Orange, main.BackColor},
                                 {main.ShpVoter1RX1, main.ShpVoter1RX2, main.ShpVoter1RX3, main.ShpVoter1RX4, main.ShpVoter1RX5, main.ShpVoter1RX6}.Select(Function(l) l.FillColor))
                    ' Status arriving on its own is enough to mark the voter connected.
                    Assert.Equal(Color.Lime, main.shpConnected.FillColor)
                    ' Each received line is echoed into the output box.
                    Assert.Contains("LS: VV 03", main.TxtVoterOutput.Text)
                    ' The b in fifth place both turns that lamp orange and checks site 5's
                    ' disabled box in the controls window.
                    Assert.True(CType(Controls1().Controls("chkv1s5d"), CheckBox).Checked)
                    ' FV 04 forces site 4, whose lamp turns magenta; with the vote now on site 4,
                    ' site 3's lamp goes dark.
                    voter.Send("LS: FV 04", "LS: VV 04")
                    Assert.True(WaitFor(Function() main.ShpVoter1Site4.FillColor = Color.Magenta))
                    Assert.Equal(main.BackColor, main.ShpVoter1Site3.FillColor)
                    ' The controls window follows the forced site with its radio buttons.
                    Assert.True(CType(Controls1().Controls("optv1s4"), RadioButton).Checked)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAReceiveLampDisablesTheSiteAndAgainEnablesIt()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1", "1231511166666666")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.BtnConnect.PerformClick()
                    ' The first click disables site 2, shown orange like a b in a status line. The
                    ' second click restores blue, the colour of the 2 in second place of the
                    ' answer string.
                    ClickLamp(main.ShpVoter1RX2)
                    Assert.True(WaitFor(Function() main.ShpVoter1RX2.FillColor = Color.Orange))
                    ClickLamp(main.ShpVoter1RX2)
                    Assert.True(WaitFor(Function() main.ShpVoter1RX2.FillColor = Color.Blue))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAVoteLampForcesTheVoteAndAgainReleasesIt()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1", "1231511166666666")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.BtnConnect.PerformClick()
                    ' The first click forces site 7, lit magenta. The second releases it, and the
                    ' vote returns to site 2, lit lime.
                    ClickLamp(main.ShpVoter1Site7)
                    Assert.True(WaitFor(Function() main.ShpVoter1Site7.FillColor = Color.Magenta))
                    ClickLamp(main.ShpVoter1Site7)
                    Assert.True(WaitFor(Function() main.ShpVoter1Site2.FillColor = Color.Lime))
                    Assert.Equal(main.BackColor, main.ShpVoter1Site7.FillColor)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub KeysTypedInTheOutputBoxGoToTheVoter()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' Each key typed into the output box goes straight to the voter, and Received
                    ' must hold exactly what was typed, ending in CR alone.
                    TypeKeys(main.TxtVoterOutput, "exit" & vbCr)
                    Assert.True(WaitFor(Function() voter.Received = "exit" & vbCr))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VoteIndicateKeysThePttLineOnAVoteAndUnkeysItOnNone()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1"), ptt As New Line("COM3")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    SaveSetting("Astrotac Monitor", "settings", "elport1", "3")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' Under the default VV trigger, a vote keys the PTT by raising DTR on
                    ' SerialPort2 and lights the PTT lamp red. VV 00 together with an all-1 S1
                    ' line releases both.
                    voter.Send("LS: S1 1211111111111111", "LS: VV 02")
                    Assert.True(WaitFor(Function() main.SerialPort2.DtrEnable))
                    Assert.Equal(Color.Red, main.shpPTT.FillColor)
                    voter.Send("LS: S1 1111111111111111", "LS: VV 00")
                    Assert.True(WaitFor(Function() Not main.SerialPort2.DtrEnable))
                    ' Once unkeyed, the PTT lamp returns to the window's back colour.
                    Assert.Equal(main.BackColor, main.shpPTT.FillColor)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnySiteReceivingKeysThePttLineWhileASiteReceives()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1"), ptt As New Line("COM3")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    SaveSetting("Astrotac Monitor", "settings", "elport1", "3")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    ' The S1 trigger keys through RTS instead of DTR, and its lamp turns magenta
                    ' instead of red.
                    main.MnuPTTS1.PerformClick()
                    ' Only an S1 line is sent, with no VV line, so the PTT keys on the site status
                    ' alone.
                    voter.Send("LS: S1 1131111111111111")
                    Assert.True(WaitFor(Function() main.SerialPort2.RtsEnable))
                    Assert.Equal(Color.Magenta, main.shpPTT.FillColor)
                    ' An all-1 S1 line, every lamp yellow per the status test, lets RTS drop
                    ' again.
                    voter.Send("LS: VV 00", "LS: S1 1111111111111111")
                    Assert.True(WaitFor(Function() Not main.SerialPort2.RtsEnable))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectStopsTheStatusAndTheLampTurnsRed()
        OnFormsThread(
            Sub()
                Using voter As New Line("COM1", "1231511166666666")
                    SaveSetting("Astrotac Monitor", "settings", "port1", "1")
                    Dim main As FrmAstrotac_Monitor = StartMain()
                    main.BtnConnect.PerformClick()
                    main.BtnDisconnect.PerformClick()
                    ' Pumping lets any status already in flight arrive before the output is
                    ' captured.
                    Pump(500)
                    Dim output As String = main.TxtVoterOutput.Text
                    ' Shortening the disconnect timer lets the lamp turn red within WaitFor's
                    ' wait.
                    main.TmrDisconnected.Interval = 300
                    Assert.True(WaitFor(Function() main.shpConnected.FillColor = Color.Red))
                    Pump(1500)
                    ' The output is unchanged 1500 ms later, so no more status lines appear after
                    ' disconnect.
                    Assert.Equal(output, main.TxtVoterOutput.Text)
                End Using
            End Sub)
    End Sub
End Class

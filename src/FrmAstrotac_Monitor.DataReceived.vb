' Serial text arrives on SerialPort1 and is split into CR-ended lines. Each non-empty line goes to
' UpdateScreen on the form's thread, and the raw chunk is appended to TxtVoterOutput. Because
' buffer is not local to the handler, a partial line is kept from one DataReceived event to the
' next. UpdateScreenUI matches "LS: AL nn" markers and copies the text from character 11 into the
' matching site box. Six click handlers pass site numbers 11 to 16 to ForceVoteOnOff, and two menu
' handlers set ptttype to 0 or 1, check one item, uncheck the other and save the value.
Friend Partial Class FrmAstrotac_Monitor
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region






    ''' <summary>
    ''' Matches UpdateVoterOutputUI, so the raw serial text can be passed to the UI thread through
    ''' Invoke.
    ''' </summary>
    Private Delegate Sub UpdateUIHandler(ByVal rxdata As String)
    ''' <summary>
    ''' Matches UpdateScreen; the line is given as the single Invoke argument.
    ''' </summary>
    Private Delegate Sub UpdateScreenHandler(ByRef result As Object)

    Private Sub ShpVoter1Site11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShpVoter1Site11.Click
        ' Any error raised by ForceVoteOnOff is caught here and shown in a message box, so the
        ' click never throws out of the handler; sites 12 to 16 below follow the same pattern.
        On Error GoTo ErrorHandler

        ForceVoteOnOff(11)
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (ShpVoter1Site11.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShpVoter1Site12.Click
        On Error GoTo ErrorHandler

        ForceVoteOnOff(12)
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (ShpVoter1Site12.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShpVoter1Site13.Click
        On Error GoTo ErrorHandler

        ForceVoteOnOff(13)
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (ShpVoter1Site13.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShpVoter1Site14.Click
        On Error GoTo ErrorHandler

        ForceVoteOnOff(14)
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (ShpVoter1Site14.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShpVoter1Site15.Click
        On Error GoTo ErrorHandler

        ForceVoteOnOff(15)
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (ShpVoter1Site15.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShpVoter1Site16.Click
        On Error GoTo ErrorHandler

        ForceVoteOnOff(16)
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (ShpVoter1Site16.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub MnuPTTVV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPTTVV.Click
        On Error GoTo ErrorHandler

        ' Value 0 goes with MnuPTTVV checked and value 1 with MnuPTTS1, so the stored number and
        ' the menu check marks stay in step.
        ptttype = 0

        Me.MnuPTTS1.Checked = False
        Me.MnuPTTVV.Checked = True


        ' SaveSetting writes the value under the application, section and key names, so the same
        ' three strings are needed to read it back.
        SaveSetting("Astrotac Monitor", "settings", "ptttype", ptttype)

        Exit Sub
ErrorHandler:
        MsgBox("VB6 runtime error (MnuPTTVV_click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)

    End Sub

    Private Sub MnuPTTS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPTTS1.Click
        On Error GoTo ErrorHandler

        ptttype = 1
        Me.MnuPTTS1.Checked = True
        Me.MnuPTTVV.Checked = False

        SaveSetting("Astrotac Monitor", "settings", "ptttype", ptttype)

        Exit Sub
ErrorHandler:
        MsgBox("VB6 runtime error (MnuPTTS1_click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' SerialPort raises this event on a worker thread, not the form's thread, so every control
    ''' update below must go through Invoke.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        On Error GoTo ErrorHandler

        ' ReadExisting returns whatever bytes are waiting, so a chunk may hold part of a line,
        ' several lines, or end partway through one.
        rxdata = SerialPort1.ReadExisting()

        ' Example: with buffer empty, the chunk "AB" & vbCr & vbLf & "C" gives result "AB" at the
        ' CR and skips the LF. "C" is left in buffer for the next event.
        For i = 1 To Len(rxdata)
            c = Mid(rxdata, i, 1)
            If c <> vbCr And c <> vbLf Then
                buffer &= c
            End If
            If c = vbCr Then
                result = buffer
                Debug.Print("Voter1 DataReceived result=" & result)
                buffer = ""
                ' A CR right after another line end gives an empty result, which is skipped. Each
                ' line is handed to UpdateScreen on the form's thread, where FrmControls is the
                ' window shown; Invoke waits until it has run.
                If Len(result) > 0 Then
                    Me.Invoke(New UpdateScreenHandler(AddressOf UpdateScreen), result)
                End If
            End If
        Next

        ' On the serial worker thread InvokeRequired is True, so the Else branch runs only if this
        ' code is called on the UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New UpdateUIHandler(AddressOf UpdateVoterOutputUI), rxdata)
        Else
            ' The whole chunk is appended, including CR and LF characters and any partial line.
            Me.TxtVoterOutput.Text = Me.TxtVoterOutput.Text + rxdata
            Me.TxtVoterOutput.Focus()
            ' A zero-length selection at the end puts the caret after the newest text, so the box
            ' scrolls to it.
            Me.TxtVoterOutput.Select(Me.TxtVoterOutput.Text.Length, 0)

        End If
        Exit Sub
ErrorHandler:
        MsgBox("vb.NET runtime error (SerialPort1.DataReceived_voter1): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Does the same work as the Else branch above, but is reached through Invoke.
    ''' </summary>
    Private Sub UpdateVoterOutputUI(ByVal rxdata As String)
        Me.TxtVoterOutput.Text = Me.TxtVoterOutput.Text + rxdata
        Me.TxtVoterOutput.Focus()
        Me.TxtVoterOutput.Select(Me.TxtVoterOutput.Text.Length, 0)
    End Sub

    ''' <summary>
    ''' Each test relies on InStr returning a position, where nonzero counts as True. The tests are
    ''' separate Ifs rather than ElseIf, so one line containing several markers updates several
    ''' boxes.
    ''' </summary>
    Private Sub UpdateScreenUI(ByVal result As String)


        If InStr(result, "LS: AL 01") Then

            ' The copy always starts at character 11, wherever the marker sits. Example: "LS: AL
            ' 01 -73dB" gives "-73dB". The length Len-1 runs past the end, so Mid just stops at
            ' the last character.
            Me.txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)
        End If
        ' A line with "]-O AL 01" also writes to the site 1 box, using the same fixed offset.
        If InStr(result, "]-O AL 01") Then

            Me.txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 02") Then

            Me.txtVoter1Site2.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 03") Then

            Me.txtVoter1Site3.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 04") Then

            Me.txtVoter1Site4.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 05") Then

            Me.txtVoter1Site5.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 06") Then

            Me.txtVoter1Site6.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 07") Then

            Me.txtVoter1Site7.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 08") Then

            Me.txtVoter1Site8.Text = Mid(result, 11, Len(result) - 1)
        End If

        If InStr(result, "LS: AL 09") Then

            Me.txtVoter1Site9.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 10") Then

            Me.txtVoter1Site10.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 11") Then

            Me.txtVoter1Site11.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 12") Then

            Me.txtVoter1Site12.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 13") Then

            Me.txtVoter1Site13.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 14") Then

            Me.txtVoter1Site14.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 15") Then

            Me.txtVoter1Site15.Text = Mid(result, 11, Len(result) - 1)
        End If
        If InStr(result, "LS: AL 16") Then

            Me.txtVoter1Site16.Text = Mid(result, 11, Len(result) - 1)
        End If
    End Sub


    Private Sub MnuSetupComPorts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSetupComPorts.Click
        ' Opens the port setup form without blocking, so this form stays usable.
        SetupComPorts.Show()
    End Sub
End Class

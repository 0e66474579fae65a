' Toggles two per-index settings on a device behind SerialPort1, each time sending the opposite of
' the flag currently held in an array. Both methods send "lcm on", yield to the UI, wait 100 ms,
' then send a two-digit-indexed on or off command. Any runtime error ends in a message box.
Partial Friend Class FrmVoter2
    Inherits System.Windows.Forms.Form

    ' force voteon(off)



    'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
    Private Sub ForceVoteOnOff(ByVal s As Integer)
        'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
        On Error GoTo err_ForceVoteOnOff_Voter2
        Debug.Print("fv(" & s.ToString & ")=" & fv(s))
        ' False sends on and True sends off, and the flag itself is not changed here.
        Select Case fv(s)
            Case False
                Debug.Print("force vote off, turning on " & s)
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                ' Format pads s to two digits, so s = 3 sends "fvp 03 on" and a carriage return.
                SerialPort1.Write("fvp " & Format(s, "00") & " " & "on" & vbCr)
            Case True
                Debug.Print("force vote on, turning off " & s)
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("fvp " & Format(s, "00") & " " & "off" & vbCr)
        End Select
        Exit Sub

err_ForceVoteOnOff_Voter2:
        MsgBox("vb.NET runtime error (ForceVoteOnOff_Voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)

    End Sub

    'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
    Private Sub EnableDisable(ByVal s As Integer)
        'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
        On Error GoTo err_EnableDisable_Voter2
        ' Same toggle pattern, reading sd and sending the vdp command.
        Select Case sd(s)
            Case False
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("vdp " & Format(s, "00") & " " & "on" & vbCr)
            Case True
                SerialPort1.Write("lcm on" & vbCr)
                Application.DoEvents()
                Sleep(100)
                SerialPort1.Write("vdp " & Format(s, "00") & " " & "off" & vbCr)
        End Select
        ' Exit Sub keeps normal flow out of the error handler.
        Exit Sub
err_EnableDisable_Voter2:
        MsgBox("vb.NET runtime error (EnableDisable_Voter1): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub


End Class ' FrmVoter2

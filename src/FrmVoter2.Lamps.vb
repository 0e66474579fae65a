' Takes status text lines and shows the part after a fixed ten-character prefix in one of sixteen
' site text boxes, chosen by the zero-padded "AL nn" marker the line contains. Sixteen RX shapes
' and sixteen site shapes each have a click handler that passes its fixed index, 1 to 16, to
' EnableDisable or ForceVoteOnOff respectively. Every handler traps runtime errors with On Error
' and reports them in an informational message box instead of letting them escape the event.
' Option Strict is off so the Integer result of InStr can stand directly as an If condition.
Option Strict Off
Option Explicit On
Partial Friend Class FrmVoter2
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Has the same signature as UpdateScreenUI, a single ByVal String, so an instance of this
    ''' delegate can wrap that method, for example to hand it to Control.Invoke from a thread that
    ''' does not own the form.
    ''' </summary>
    Private Delegate Sub UpdateUIHandler(ByVal rxdata As String)
    ''' <summary>
    ''' Takes its argument ByRef as Object, so unlike UpdateUIHandler it does not match
    ''' UpdateScreenUI's ByVal String signature.
    ''' </summary>
    Private Delegate Sub UpdateScreenHandler(ByRef result As Object)

    ''' <summary>
    ''' Tests the line against all seventeen markers in turn with separate If blocks rather than
    ''' ElseIf, so a line holding more than one marker updates every matching box. It writes control
    ''' Text directly, so it must run on the thread that owns the form; callers on other threads
    ''' have to marshal through the form first. When no marker matches, nothing on the form changes.
    ''' </summary>
    Private Sub UpdateScreenUI(ByVal result As String)

        ' InStr returns the 1-based position of the marker or 0 when it is absent, and any nonzero
        ' position converts to True, so the marker may appear anywhere in the line, not only at
        ' its start.
        If InStr(result, "LS: AL 01") Then

            ' Mid starts at character 11 and asks for Len - 1 characters, which is more than
            ' remain, so it returns everything from position 11 to the end. Example: "LS: AL 01
            ' Rx" is 12 characters; the first ten, "LS: AL 01 ", are dropped and the box shows
            ' "Rx". A line of ten characters or fewer yields an empty string.
            txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)

        End If

        ' Second form of the site 1 marker; it writes the same slice into the same box, so a line
        ' containing both markers is written twice with the same text. The slice always starts at
        ' position 11, wherever the marker sits in the line.
        If InStr(result, "]-O AL 01") Then

            txtVoter1Site1.Text = Mid(result, 11, Len(result) - 1)

        End If
        ' From here each block pairs "LS: AL nn" with the box of the same number; the two-digit
        ' zero padding keeps the site 1 marker "LS: AL 01" from matching lines marked 10 through
        ' 16.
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

            ' Last block; a line marked for any site above 16 contains none of the tested markers
            ' and is ignored.
            txtVoter1Site16.Text = Mid(result, 11, Len(result) - 1)

        End If

    End Sub
    ''' <summary>
    ''' Clicking the first RX shape passes index 1 to EnableDisable; the fifteen handlers after it
    ''' differ only in that index and in the shape name inside the error text.
    ''' </summary>
    Private Sub ShpVoter1RX1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX1.Click

        ' From here any runtime error raised inside EnableDisable jumps to UIError instead of
        ' propagating out of the click event.
        On Error GoTo UIError
        EnableDisable(1)

        ' Leaves before the label so a successful call does not fall into the error message.
        Exit Sub
UIError:
        ' Err.Number and Err.Description still hold the trapped error here; the tag in parentheses
        ' names the shape and carries a "_voter2" suffix so the message identifies which handler
        ' failed.
        MsgBox("vb.NET runtime error (ShpVoter1RX1.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX2.Click

        On Error GoTo UIError
        EnableDisable(2)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX2.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX3.Click

        On Error GoTo UIError
        EnableDisable(3)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX3.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX4.Click

        On Error GoTo UIError
        EnableDisable(4)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX4.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX5.Click

        On Error GoTo UIError
        EnableDisable(5)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX5.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX6.Click

        On Error GoTo UIError
        EnableDisable(6)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX6.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX7.Click

        On Error GoTo UIError
        EnableDisable(7)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX7.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX8.Click

        On Error GoTo UIError
        EnableDisable(8)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX8.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX9.Click

        On Error GoTo UIError
        EnableDisable(9)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX9.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX10.Click

        On Error GoTo UIError
        EnableDisable(10)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX10.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX11.Click

        On Error GoTo UIError
        EnableDisable(11)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX11.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX12.Click

        On Error GoTo UIError
        EnableDisable(12)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX12.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX13.Click

        On Error GoTo UIError
        EnableDisable(13)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX13.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX14.Click

        On Error GoTo UIError
        EnableDisable(14)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX14.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX15.Click

        On Error GoTo UIError
        EnableDisable(15)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX15.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1RX16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1RX16.Click

        On Error GoTo UIError
        ' Last RX handler; 16 is the highest index any RX shape passes.
        EnableDisable(16)

        Exit Sub
UIError:
        MsgBox("vb.NET runtime error (ShpVoter1RX16.Click_voter2): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Clicking a site shape passes its index to ForceVoteOnOff, with the same error trapping as
    ''' the RX handlers.
    ''' </summary>
    Private Sub ShpVoter1Site1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site1.Click

        On Error GoTo UIError

        ' The site number comes from the shape name; each of the sixteen site shapes has its own
        ' click handler in this form.
        ForceVoteOnOff(1)
        ' Skips the UIError label on success, as every handler in this class does.
        Exit Sub

UIError:
        ' Unlike the RX handlers, the site handlers' message tag has no "_voter2" suffix, only the
        ' shape name and event.
        MsgBox("vb.NET runtime error (ShpVoter1Site1.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site2.Click

        On Error GoTo UIError

        ForceVoteOnOff(2)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site2.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site3.Click

        On Error GoTo UIError

        ForceVoteOnOff(3)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site3.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site4.Click

        On Error GoTo UIError

        ForceVoteOnOff(4)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site4.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site5.Click

        On Error GoTo UIError

        ForceVoteOnOff(5)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site5.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site6.Click

        On Error GoTo UIError

        ForceVoteOnOff(6)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site6.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site7.Click

        On Error GoTo UIError

        ForceVoteOnOff(7)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site7.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site8.Click

        On Error GoTo UIError

        ForceVoteOnOff(8)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site8.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site9.Click

        On Error GoTo UIError

        ForceVoteOnOff(9)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site9.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site10.Click

        On Error GoTo UIError

        ForceVoteOnOff(10)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site10.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site11.Click

        On Error GoTo UIError

        ForceVoteOnOff(11)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site11.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site12.Click

        On Error GoTo UIError

        ForceVoteOnOff(12)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site12.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site13.Click

        On Error GoTo UIError

        ForceVoteOnOff(13)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site13.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site14.Click

        On Error GoTo UIError

        ForceVoteOnOff(14)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site14.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site15.Click

        On Error GoTo UIError

        ForceVoteOnOff(15)
        Exit Sub

UIError:
        MsgBox("vb.NET runtime error (ShpVoter1Site15.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub ShpVoter1Site16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShpVoter1Site16.Click

        On Error GoTo UIError

        ' Last site handler; like the others it passes a literal index, so a seventeenth site
        ' would need its own shape, handler and UpdateScreenUI block.
        ForceVoteOnOff(16)
        Exit Sub

UIError:
        ' Whatever ForceVoteOnOff raised is reported here and the handler then ends normally, so
        ' the click event never rethrows.
        MsgBox("vb.NET runtime error (ShpVoter1Site16.Click): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
    End Sub

End Class

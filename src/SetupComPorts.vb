' Lets the user map four serial port roles (Voter 1 data and PTT, Voter 2 data and PTT) to COM
' ports, keeping the chosen numbers in the port1 to port4 fields of FrmAstrotac_Monitor. On load,
' GetPorts fills the four combo boxes with "NONE" plus the system's port names and preselects each
' stored port if it still exists. Apply and Exit run VerifyPorts first and continue only if no two
' roles share a port. ApplyRegistry then copies the combo selections into the port fields and
' saves them, and SetPorts reopens the four SerialPort objects from those fields, so that order of
' calls must be kept.
Imports System.IO.Ports

Public Class SetupComPorts
    ''' <summary>
    ''' Loop counter shared by the four search loops in GetPorts; after a match it holds the
    ''' matching combo index.
    ''' </summary>
    Dim lp As Int32
    ''' <summary>
    ''' The portNmatch flags are set by GetPorts when the stored port number is found in its combo
    ''' list; a False flag sends that combo back to "NONE".
    ''' </summary>
    Dim port1match As Boolean
    Dim port2match As Boolean
    Dim port3match As Boolean
    Dim port4match As Boolean
    ''' <summary>
    ''' VerifyPorts result: 0 means no duplicates, 1 means a duplicate was found.
    ''' </summary>
    Dim result As Int32

    ''' <summary>
    ''' Role mapping: port1 goes to FrmAstrotac_Monitor.SerialPort1, port3 to
    ''' FrmAstrotac_Monitor.SerialPort2, port2 to FrmVoter2.SerialPort1 and port4 to
    ''' FrmVoter2.SerialPort2. Each port is closed before PortName is changed, because SerialPort
    ''' refuses a new PortName while open.
    ''' </summary>
    Private Sub SetPorts() 'EXTRACT PORT NUMBER AND OPEN COM PORT

        'Close serial port
        If FrmAstrotac_Monitor.SerialPort1.IsOpen = True Then
            ' A port number of 0 means "NONE", so the port is closed here and left closed.
            FrmAstrotac_Monitor.SerialPort1.Close()
        End If
        'Open new serial ports
        If FrmAstrotac_Monitor.port1 <> 0 Then 'checks to make sure that the port number has been set
            FrmAstrotac_Monitor.SerialPort1.PortName = "COM" & FrmAstrotac_Monitor.port1 'sets com port to the selected port number
            Try
                FrmAstrotac_Monitor.SerialPort1.Open() 'opens the com port
            Catch ex As Exception
                Debug.Print("exception message:" & ex.Message)
                MsgBox(ex.Message, MsgBoxStyle.Information, "Invalid Com Port")
                ' Only the failing role is cleared; the other roles are still attempted, and the
                ' saved setting is not rewritten here.
                FrmAstrotac_Monitor.port1 = 0 'reset failed com port setting
                Voter1Com.SelectedIndex = 0 'reset failed com port in combo list
            End Try
        End If
        If FrmAstrotac_Monitor.SerialPort2.IsOpen = True Then
            FrmAstrotac_Monitor.SerialPort2.Close()
        End If
        If FrmAstrotac_Monitor.port3 <> 0 Then 'checks to make sure that the port number has been set
            FrmAstrotac_Monitor.SerialPort2.PortName = "COM" & FrmAstrotac_Monitor.port3 'sets com port to the selected port number
            Try
                FrmAstrotac_Monitor.SerialPort2.Open() 'opens the com port
            Catch ex As Exception
                Debug.Print("exception message:" & ex.Message)
                MsgBox(ex.Message, MsgBoxStyle.Information, "Invalid Com Port")
                FrmAstrotac_Monitor.port3 = 0 'reset failed com port setting
                Voter1PTT.SelectedIndex = 0 'reset failed com port in combo list
            End Try
        End If
        If FrmVoter2.SerialPort1.IsOpen = True Then
            FrmVoter2.SerialPort1.Close()
        End If
        If FrmAstrotac_Monitor.port2 <> 0 Then 'checks to make sure that the port number has been set
            FrmVoter2.SerialPort1.PortName = "COM" & FrmAstrotac_Monitor.port2 'sets com port to the selected port number
            Try
                FrmVoter2.SerialPort1.Open() 'opens the com port
            Catch ex As Exception
                Debug.Print("exception message:" & ex.Message)
                MsgBox(ex.Message, MsgBoxStyle.Information, "Invalid Com Port")
                FrmAstrotac_Monitor.port2 = 0 'reset failed com port setting
                Voter2Com.SelectedIndex = 0 'reset failed com port in combo list
            End Try
        End If
        If FrmVoter2.SerialPort2.IsOpen = True Then
            FrmVoter2.SerialPort2.Close()
        End If
        If FrmAstrotac_Monitor.port4 <> 0 Then 'checks to make sure that the port number has been set
            FrmVoter2.SerialPort2.PortName = "COM" & FrmAstrotac_Monitor.port4 'sets com port to the selected port number
            Try
                FrmVoter2.SerialPort2.Open() 'opens the com port
            Catch ex As Exception
                Debug.Print("exception message:" & ex.Message)
                MsgBox(ex.Message, MsgBoxStyle.Information, "Invalid Com Port")
                FrmAstrotac_Monitor.port4 = 0 'reset failed com port setting
                Voter2PTT.SelectedIndex = 0 'reset failed com port in combo list
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Index 0 of every combo is always "NONE", so index 0 and port number 0 mean the same thing
    ''' throughout this form.
    ''' </summary>
    Private Sub GetPorts() 'create list of available ports
        '==============================================================================
        '       SET PUBLIC VARIABLES
        '==============================================================================
        port1match = False
        port2match = False
        port3match = False
        port4match = False

        '==============================================================================
        '       CLEAR COM PORT LISTS
        '==============================================================================
        Voter1Com.Items.Clear()
        Voter1PTT.Items.Clear()
        Voter2Com.Items.Clear()
        Voter2PTT.Items.Clear()
        Voter1Com.Items.Add("NONE")
        Voter1PTT.Items.Add("NONE")
        Voter2Com.Items.Add("NONE")
        Voter2PTT.Items.Add("NONE")
        ' The sort compares strings, so "COM10" comes before "COM2".
        For Each sp As String In From portName In My.Computer.Ports.SerialPortNames Order By portName ' sort ports in ascending order
            Voter1Com.Items.Add(sp)
            Voter1PTT.Items.Add(sp)
            Voter2Com.Items.Add(sp)
            Voter2PTT.Items.Add(sp)
        Next

        '==============================================================================
        '       CHECK THAT COM PORTS ARE AVAILABLE
        '==============================================================================
        If FrmAstrotac_Monitor.port1 > 0 Then 'verify port actually exists
            ' Index 0 is skipped so "NONE" is never compared. Each candidate is selected in turn,
            ' so on a match the combo is left showing that port.
            For lp = 1 To Voter1Com.Items.Count - 1 'Step 1
                Voter1Com.SelectedIndex = lp
                ' Mid from character 4 removes the "COM" prefix, so "COM12" gives "12", which is
                ' compared with the stored number 12.
                If FrmAstrotac_Monitor.port1 = Mid(Voter1Com.Text, 4) Then
                    port1match = True
                    Exit For
                End If
            Next lp
            If port1match = False Then
                ' Only the combo goes back to "NONE" (at the end of GetPorts); the stored port1
                ' keeps its value until Apply or Exit calls ApplyRegistry.
                MsgBox("Voter 1 Com Port COM" & FrmAstrotac_Monitor.port1 & " can't be found on this system. Available ports are " & String.Join(", ", My.Computer.Ports.SerialPortNames().ToArray) & ". Setting port to NONE.", MsgBoxStyle.Information, "Com Port Not Found")
            End If
        End If
        If FrmAstrotac_Monitor.port2 > 0 Then 'verify port actually exists
            For lp = 1 To Voter2Com.Items.Count - 1 'Step 1
                Voter2Com.SelectedIndex = lp
                If FrmAstrotac_Monitor.port2 = Mid(Voter2Com.Text, 4) Then
                    port2match = True
                    Exit For
                End If
            Next lp
            If port2match = False Then
                MsgBox("Voter 2 Com Port COM" & FrmAstrotac_Monitor.port2 & " can't be found on this system. Available ports are " & String.Join(", ", My.Computer.Ports.SerialPortNames().ToArray) & ". Setting port to NONE.", MsgBoxStyle.Information, "Com Port Not Found")
            End If
        End If
        If FrmAstrotac_Monitor.port3 > 0 Then 'verify port actually exists
            For lp = 1 To Voter1PTT.Items.Count - 1 'Step 1
                Voter1PTT.SelectedIndex = lp
                If FrmAstrotac_Monitor.port3 = Mid(Voter1PTT.Text, 4) Then
                    port3match = True
                    Exit For
                End If
            Next lp
            If port3match = False Then
                MsgBox("Voter 1 PTT Port COM" & FrmAstrotac_Monitor.port3 & " can't be found on this system. Available ports are " & String.Join(", ", My.Computer.Ports.SerialPortNames().ToArray) & ". Setting port to NONE.", MsgBoxStyle.Information, "Com Port Not Found")
            End If
        End If
        If FrmAstrotac_Monitor.port4 > 0 Then 'verify port actually exists
            For lp = 1 To Voter2PTT.Items.Count - 1 'Step 1
                Voter2PTT.SelectedIndex = lp
                If FrmAstrotac_Monitor.port4 = Mid(Voter2PTT.Text, 4) Then
                    port4match = True
                    Exit For
                End If
            Next lp
            If port4match = False Then
                MsgBox("Voter 2 PTT Port COM" & FrmAstrotac_Monitor.port4 & " can't be found on this system. Available ports are " & String.Join(", ", My.Computer.Ports.SerialPortNames().ToArray) & ". Setting port to NONE.", MsgBoxStyle.Information, "Com Port Not Found")
            End If
        End If
        ' With no match the search loop leaves the last item selected, so each unmatched combo,
        ' including those whose port is 0, is reset to "NONE" here.
        If port1match = False Then Voter1Com.SelectedIndex = 0
        If port2match = False Then Voter2Com.SelectedIndex = 0
        If port3match = False Then Voter1PTT.SelectedIndex = 0
        If port4match = False Then Voter2PTT.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Turns the selections back into port numbers by removing the "COM" prefix, with index 0
    ''' giving 0, and stores each under the "Astrotac Monitor" / "settings" keys read back
    ''' elsewhere. The PTT roles use the keys elport1 (port3) and elport2 (port4).
    ''' </summary>
    Private Sub ApplyRegistry()
        If Voter1Com.SelectedIndex = 0 Then
            FrmAstrotac_Monitor.port1 = 0
        Else
            FrmAstrotac_Monitor.port1 = Mid(Voter1Com.SelectedItem, 4)
        End If
        SaveSetting("Astrotac Monitor", "settings", "port1", FrmAstrotac_Monitor.port1)
        If Voter1PTT.SelectedIndex = 0 Then
            FrmAstrotac_Monitor.port3 = 0
        Else
            FrmAstrotac_Monitor.port3 = Mid(Voter1PTT.SelectedItem, 4)
        End If
        SaveSetting("Astrotac Monitor", "settings", "elport1", FrmAstrotac_Monitor.port3)
        If Voter2Com.SelectedIndex = 0 Then
            FrmAstrotac_Monitor.port2 = 0
        Else
            FrmAstrotac_Monitor.port2 = Mid(Voter2Com.SelectedItem, 4)
        End If
        SaveSetting("Astrotac Monitor", "settings", "port2", FrmAstrotac_Monitor.port2)
        If Voter2PTT.SelectedIndex = 0 Then
            FrmAstrotac_Monitor.port4 = 0
        Else
            FrmAstrotac_Monitor.port4 = Mid(Voter2PTT.SelectedItem, 4)
        End If
        SaveSetting("Astrotac Monitor", "settings", "elport2", FrmAstrotac_Monitor.port4)
    End Sub
    ''' <summary>
    ''' Returns 1 at the first pair of roles set to the same port, or 0 if all are distinct.
    ''' </summary>
    Private Function VerifyPorts() As Int32
        Dim array(3) As String
        Dim i, j As Integer

        '==============================================================================
        '       CHECK FOR DUPLICATE PORTS
        '==============================================================================
        Debug.Print(Voter1Com.SelectedIndex & Voter1PTT.SelectedIndex & Voter2Com.SelectedIndex & Voter2PTT.SelectedIndex)
        ' Each "NONE" is replaced by its own letter so several roles set to NONE never count as
        ' duplicates; A to D cannot equal a port name such as "COM3".
        If Voter1Com.SelectedIndex = 0 Then
            array(0) = "A"
        Else
            array(0) = Voter1Com.SelectedItem
        End If
        If Voter1PTT.SelectedIndex = 0 Then
            array(1) = "B"
        Else
            array(1) = Voter1PTT.SelectedItem
        End If
        If Voter2Com.SelectedIndex = 0 Then
            array(2) = "C"
        Else
            array(2) = Voter2Com.SelectedItem
        End If
        If Voter2PTT.SelectedIndex = 0 Then
            array(3) = "D"
        Else
            array(3) = Voter2PTT.SelectedItem
        End If

        ' Every pair is compared once. Example: Voter1Com = "COM3" and Voter2PTT = "COM3" gives
        ' array(0) = array(3), so the message appears and 1 is returned.
        For i = 0 To array.Length - 2
            For j = i + 1 To array.Length - 1
                If array(i) = array(j) Then
                    MsgBox("Two Com ports are set to the same Com port, please correct this.", MsgBoxStyle.Information, "Invalid Com Port")
                    Return 1 'duplicate ports, correct before applying
                End If
            Next
        Next
        Return 0 'no duplicate ports, applying will be successful
    End Function
    Private Sub SetupComPorts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '==============================================================================
        '       RESTORE FORM LOCATION FROM REGISTRY
        '==============================================================================
        Me.Top = GetSetting("Astrotac Monitor", "settings", "SetupComPortsTop", "0")
        Me.Left = GetSetting("Astrotac Monitor", "settings", "SetupComPortsLeft", "0")
        ' BoundsSpecified.Location applies only X and Y, so the zero width and height are ignored.
        Me.SetBounds(Me.Left, Me.Top, 0, 0, Windows.Forms.BoundsSpecified.Location)

        ' Fills the combos and preselects the stored ports, so the form opens showing the current
        ' settings.
        GetPorts()

        Debug.Print("port1=" & FrmAstrotac_Monitor.port1 & " port2=" & FrmAstrotac_Monitor.port2 _
                    & " port3=" & FrmAstrotac_Monitor.port3 & "port4=" & FrmAstrotac_Monitor.port4)
        Me.BtnExit.Select()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        ' Any runtime error in verifying, saving or reopening is reported here instead of ending
        ' the program. Failures to open a port are caught inside SetPorts and do not reach this
        ' handler.
        On Error GoTo errorhandler

        Debug.Print("exit clicked")
        result = VerifyPorts()
        ' The form stays open when a duplicate is found so the user can correct it.
        If result = 0 Then
            ApplyRegistry()
            ' SetPorts must follow ApplyRegistry because it reads the port fields that
            ' ApplyRegistry has just updated.
            SetPorts()
            Me.Close()
        End If
        Exit Sub
errorhandler:
        MsgBox("vb.NET runtime error (SetupComPorts.BtnExit.Click): " & Err.Number & " - " &
               Err.Description, MsgBoxStyle.Information)
    End Sub
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        ' Rebuilds the lists from the stored port fields, so selections not yet applied are
        ' replaced by the stored ones.
        GetPorts()
    End Sub
    ''' <summary>
    ''' Same steps as Exit, but the form stays open afterwards.
    ''' </summary>
    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        result = VerifyPorts()
        If result = 0 Then
            ApplyRegistry()
            SetPorts()
        End If
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Closes without ApplyRegistry or SetPorts, so the port fields, saved settings and open
        ' ports stay as they were.
        Me.Close()
    End Sub
    Private Sub SetupComPorts_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '==============================================================================
        '       SAVE SETUP COM PORTS TOP AND LEFT LOCATION TO REGISTRY
        '       (NOT WHEN MINIMIZED, WHERE THE LOCATION IS OFF THE SCREEN)
        '==============================================================================
        If Me.WindowState <> FormWindowState.Minimized Then
            SaveSetting("Astrotac Monitor", "settings", "SetupComPortsTop", Me.Top)
            SaveSetting("Astrotac Monitor", "settings", "SetupComPortsLeft", Me.Left)
        End If
    End Sub
End Class

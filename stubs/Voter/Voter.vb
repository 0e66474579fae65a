' Stand-in for a voting comparator at the end of a serial line, run by socat behind a COM port.
' Its argument holds the 16 site statuses, site 1 first (1 idle, 2 analog receive, 3 digital
' receive, 5 failed, 6 unconfigured). It reads commands from standard input, each ending at CR
' (LF ignored), and answers in lines ending in CR LF on standard output.
Imports System.IO
Imports System.Text
Imports System.Threading

Module Voter

    Private status As String
    Private forced As Integer
    Private disabled(16) As Boolean
    Private sending As Boolean
    Private output As Stream = Console.OpenStandardOutput()

    Sub Main(ByVal args As String())
        status = args(0)
        Dim ticker As New Thread(AddressOf SendStatus)
        ticker.IsBackground = True
        ticker.Start()
        Dim input As Stream = Console.OpenStandardInput()
        Dim command As New StringBuilder()
        Dim b As Integer = input.ReadByte()
        While b >= 0
            If b = 13 Then
                Obey(command.ToString().Trim())
                command.Clear()
            ElseIf b <> 10 Then
                command.Append(ChrW(b))
            End If
            b = input.ReadByte()
        End While
    End Sub

    Private Sub Obey(ByVal command As String)
        Dim words As String() = command.Split(" "c)
        SyncLock output
            If command = "" AndAlso Not sending Then
                Send("VOTER ]-O")
            ElseIf command = "dols" Then
                sending = True
                For site As Integer = 1 To 16
                    If Mid(status, site, 1) <> "6" Then Send("LS: AL " & Format(site, "00") & " Receiver " & site)
                Next
                SendLines()
            ElseIf command = "exit" Then
                sending = False
            ElseIf words.Length = 3 AndAlso words(0) = "fvp" Then
                forced = If(words(2) = "on", CInt(words(1)), 0)
            ElseIf words.Length = 3 AndAlso words(0) = "vdp" Then
                disabled(CInt(words(1))) = (words(2) = "on")
            End If
        End SyncLock
    End Sub

    Private Sub SendStatus()
        Do
            Thread.Sleep(1000)
            SyncLock output
                If sending Then SendLines()
            End SyncLock
        Loop
    End Sub

    ''' <summary>
    ''' The status line, the forced site and the voted site: the forced one, else the first site
    ''' receiving that is not disabled, else none.
    ''' </summary>
    Private Sub SendLines()
        Dim line As New StringBuilder("LS: S1 ")
        Dim voted As Integer = forced
        For site As Integer = 1 To 16
            Dim s As String = Mid(status, site, 1)
            line.Append(If(disabled(site), "b", s))
            If voted = 0 AndAlso Not disabled(site) AndAlso (s = "2" OrElse s = "3") Then voted = site
        Next
        Send(line.ToString())
        Send("LS: FV " & Format(forced, "00"))
        Send("LS: VV " & Format(voted, "00"))
    End Sub

    Private Sub Send(ByVal line As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(line & vbCrLf)
        output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub
End Module

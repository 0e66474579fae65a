Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms for a test on a thread of their own, so each test has its own default
''' form instances; answers the message and input boxes they open; waits while the forms run.
''' </summary>
Friend Module Helpers

    ''' <summary>
    ''' xunit runs the tests in the folder of their build, which outlasts a run; they go back to the
    ''' folder that tests/run made for this run, so that no port or file an earlier run left is taken
    ''' for one of this run. Before the tests' domain unloads, the settings are written.
    ''' </summary>
    Sub New()
        Directory.SetCurrentDirectory(Environment.GetEnvironmentVariable("PWD"))
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf WaitForSettingsWritten
    End Sub

    ''' <summary>
    ''' Mono writes settings from timers that run three seconds after a change. Unloading the domain
    ''' while they are still due can abort their scheduler in the middle of its work, which the runner
    ''' takes for an unhandled exception and hangs on; so the unload waits until none is left.
    ''' </summary>
    Private Sub WaitForSettingsWritten(ByVal sender As Object, ByVal e As EventArgs)
        Dim scheduler As Type = GetType(Threading.Timer).GetNestedType("Scheduler", BindingFlags.NonPublic)
        Dim instance As Object = scheduler?.GetField("instance", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        If instance Is Nothing Then Exit Sub
        Dim timers As ICollection = CType(scheduler.GetField("list", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(instance), ICollection)
        Dim until As Date = Now.AddSeconds(10)
        Do While timers.Count > 0 AndAlso Now < until
            Thread.Sleep(10)
        Loop
    End Sub

    Public ReadOnly Property VoterExe As String
        Get
            Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/Voter/bin/Debug/net48/Voter.exe"))
        End Get
    End Property

    ''' <summary>
    ''' Runs body on a new thread, with the settings cleared unless kept, then disposes the forms
    ''' it left open.
    ''' </summary>
    Public Sub OnFormsThread(ByVal body As Action, Optional ByVal keepSettings As Boolean = False)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    Try
                        If Not keepSettings Then DeleteSetting("Astrotac Monitor")
                    Catch
                    End Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    WaitFor(Function() Not Application.OpenForms.Cast(Of Form).Any(AddressOf Reading))
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.IsBackground = True
        worker.Start()
        If Not worker.Join(60000) Then
            ' The boxes left open are closed, so that their forms end before the next test starts.
            Dim boxes As Form() = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToArray()
            For Each box As Form In boxes
                box.BeginInvoke(Sub() box.DialogResult = DialogResult.Cancel)
            Next
            worker.Join(10000)
            Throw New TimeoutException("The forms did not finish within a minute; boxes left open: " & String.Join(", ", boxes.Select(AddressOf BoxText)))
        End If
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' What a message or input box says.
    ''' </summary>
    Public Function BoxText(ByVal box As Form) As String
        Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If message IsNot Nothing Then Return CStr(message.GetValue(box))
        Return box.Controls.OfType(Of Label).Select(Function(l) l.Text).LastOrDefault()
    End Function

    ''' <summary>
    ''' Whether a serial port of the form still reads. A port hands what it reads to its form through
    ''' Invoke, which waits for the forms' thread; so that thread runs the forms until the readers,
    ''' whose lines are gone by then, have ended, and no reader is left waiting on a disposed form.
    ''' </summary>
    Private Function Reading(ByVal f As Form) As Boolean
        For Each field As FieldInfo In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim port As Object = field.GetValue(f)
            If field.FieldType.FullName = "System.IO.Ports.SerialPort" AndAlso port IsNot Nothing Then
                Dim reader As Thread = CType(field.FieldType.GetField("readThread", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(port), Thread)
                If reader IsNot Nothing AndAlso reader.IsAlive Then Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The start as the program makes it: My.MyApplication creates the main form, which is shown.
    ''' </summary>
    Public Function StartMain() As FrmAstrotac_Monitor
        Dim app As New Global.Astrotac_Monitor.My.MyApplication()
        Dim base As Type = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        base.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As FrmAstrotac_Monitor = CType(base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), FrmAstrotac_Monitor)
        main.Show()
        Pump(100)
        Return main
    End Function

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>
    ''' Keeps the forms running until condition holds or ten seconds pass; returns the condition.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(10)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Clicks a lamp as the mouse does.
    ''' </summary>
    Public Sub ClickLamp(ByVal lamp As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lamp, New Object() {EventArgs.Empty})
        Pump(50)
    End Sub

    ''' <summary>
    ''' Types a key into a control as the keyboard does.
    ''' </summary>
    Public Sub TypeKeys(ByVal box As Control, ByVal keys As String)
        For Each key As Char In keys
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {New KeyPressEventArgs(key)})
        Next
    End Sub
End Module

''' <summary>
''' Answers the next modal box that opens on this thread: types into its text box when there is
''' one, then presses the given button. Text holds what the box said.
''' </summary>
Friend Class BoxAnswer
    Public Text As String
    Public Caption As String
    Private WithEvents watch As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
    Private Shared ReadOnly answered As New List(Of Form)
    Private ReadOnly reply As DialogResult
    Private ReadOnly typed As String

    Public Sub New(ByVal reply As DialogResult, Optional ByVal typed As String = Nothing)
        Me.reply = reply
        Me.typed = typed
    End Sub

    Private Sub watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watch.Tick
        For Each box As Form In Application.OpenForms
            If box.Modal AndAlso Not answered.Contains(box) Then
                answered.Add(box)
                watch.Stop()
                Caption = box.Text
                Text = BoxText(box)
                For Each c As TextBox In box.Controls.OfType(Of TextBox)
                    If typed IsNot Nothing Then c.Text = typed
                Next
                box.DialogResult = reply
                Exit Sub
            End If
        Next
    End Sub
End Class

''' <summary>
''' A serial port of the program's (COMn in the working directory) whose other end is this test:
''' a pseudo-terminal pair that socat makes.
''' </summary>
Friend Class Line
    Implements IDisposable

    Private ReadOnly socat As Process
    Private ReadOnly port As String
    Private stream As FileStream
    Private ReadOnly incoming As New StringBuilder()

    ''' <summary>
    ''' With a voter status, the other end is the voter stand-in rather than the test.
    ''' </summary>
    Public Sub New(ByVal port As String, Optional ByVal voterStatus As String = Nothing)
        Me.port = port
        Dim other As String = If(voterStatus Is Nothing, "pty,link=peer." & port & ",raw,echo=0", "EXEC:""mono " & VoterExe & " " & voterStatus & """")
        socat = Process.Start(New ProcessStartInfo("socat", "pty,link=" & port & ",raw,echo=0 " & other) With {.UseShellExecute = False})
        WaitFor(Function() File.Exists(port) AndAlso (voterStatus IsNot Nothing OrElse File.Exists("peer." & port)))
        If voterStatus Is Nothing Then
            stream = New FileStream("peer." & port, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Dim reader As New Thread(AddressOf ReadLoop) With {.IsBackground = True}
            reader.Start()
        Else
            ' The voter has started once it answers a CR with its prompt.
            Using voter As New FileStream(port, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
                voter.WriteByte(13)
                voter.Flush()
                Call New StreamReader(voter).ReadLine()
            End Using
        End If
    End Sub

    Private Sub ReadLoop()
        Dim buffer(255) As Byte
        Try
            Do
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                If count <= 0 Then Exit Do
                SyncLock incoming
                    incoming.Append(Encoding.ASCII.GetString(buffer, 0, count))
                End SyncLock
            Loop
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' All that the program has written to the port so far.
    ''' </summary>
    Public ReadOnly Property Received As String
        Get
            SyncLock incoming
                Return incoming.ToString()
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Sends lines as the voter does, each ending in CR LF.
    ''' </summary>
    Public Sub Send(ParamArray lines As String())
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(String.Join("", lines.Select(Function(l) l & vbCrLf)))
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If stream IsNot Nothing Then stream.Dispose()
        If Not socat.HasExited Then socat.Kill()
        socat.WaitForExit()
        File.Delete(port)
        File.Delete("peer." & port)
    End Sub
End Class

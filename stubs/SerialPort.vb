' Stand-in for System.IO.Ports.SerialPort and SerialDataReceivedEventArgs of System.dll, which
' cannot run this program under Mono. Compiled in only where the build is not on Windows, it takes
' their place for the whole program. The port is the file named PortName in the working directory:
' a pseudo-terminal that socat makes. A pseudo-terminal carries no DTR or RTS, so each change of
' DtrEnable or RtsEnable on an open port is written to standard output.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort
        Inherits Component

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property StopBits As StopBits = StopBits.One
        Public Property DataBits As Integer = 8
        Public Property ReceivedBytesThreshold As Integer = 1

        Public Event DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

        Private reader As FileStream
        Private writer As FileStream
        Private readThread As Thread
        Private received As New StringBuilder()
        Private dtr As Boolean
        Private rts As Boolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return reader IsNot Nothing
            End Get
        End Property

        Public Property DtrEnable As Boolean
            Get
                Return dtr
            End Get
            Set(ByVal value As Boolean)
                If IsOpen AndAlso value <> dtr Then Console.WriteLine(PortName & " DTR " & value)
                dtr = value
            End Set
        End Property

        Public Property RtsEnable As Boolean
            Get
                Return rts
            End Get
            Set(ByVal value As Boolean)
                If IsOpen AndAlso value <> rts Then Console.WriteLine(PortName & " RTS " & value)
                rts = value
            End Set
        End Property

        ''' <summary>
        ''' Fails, as the real port does, when there is no such port.
        ''' </summary>
        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            If Not File.Exists(PortName) Then Throw New IOException("The port '" & PortName & "' does not exist.")
            writer = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            reader = New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            readThread = New Thread(AddressOf ReadLoop)
            readThread.IsBackground = True
            readThread.Start(reader)
        End Sub

        Public Sub Close()
            If Not IsOpen Then Exit Sub
            Dim stream As FileStream = reader
            reader = Nothing
            stream.Dispose()
            writer.Dispose()
            writer = Nothing
        End Sub

        Public Sub Write(ByVal text As String)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
            writer.Write(bytes, 0, bytes.Length)
            writer.Flush()
        End Sub

        Public Function ReadExisting() As String
            SyncLock received
                ReadExisting = received.ToString()
                received.Clear()
            End SyncLock
        End Function

        ''' <summary>
        ''' Keeps what comes and raises DataReceived on this thread, until the port closes.
        ''' </summary>
        Private Sub ReadLoop(ByVal stream As Object)
            Dim buffer(255) As Byte
            Dim count As Integer
            Do
                Try
                    count = CType(stream, FileStream).Read(buffer, 0, buffer.Length)
                Catch ex As Exception
                    Exit Do
                End Try
                If count <= 0 OrElse Not IsOpen Then Exit Do
                SyncLock received
                    received.Append(Encoding.ASCII.GetString(buffer, 0, count))
                End SyncLock
                RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs())
                ' A read that was waiting when the port closed and opened again ends here.
                If reader IsNot stream Then Exit Do
            Loop
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

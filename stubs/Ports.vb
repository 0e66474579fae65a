' Stand-in for My.Computer.Ports, whose SerialPortNames lists no COM name under Mono. Compiled in
' only where the build is not on Windows: the ports are the files starting with COM in the
' working directory, where the start makes them.
Imports System.Collections.ObjectModel
Imports System.IO

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Ports As ComPorts
            Get
                Return New ComPorts()
            End Get
        End Property
    End Class

    Friend Class ComPorts

        Public ReadOnly Property SerialPortNames As ReadOnlyCollection(Of String)
            Get
                Dim names As New List(Of String)
                For Each name As String In Directory.GetFiles(".", "COM*")
                    names.Add(Path.GetFileName(name))
                Next
                Return names.AsReadOnly()
            End Get
        End Property
    End Class
End Namespace

''' <summary>
''' Exit ends the process, so the tests of it run this in a process of its own: the main window
''' starts as the program starts it, runs for a while, and its Exit button is pressed.
''' </summary>
Friend Module Program

    Sub Main(ByVal args As String())
        Dim main As FrmAstrotac_Monitor = StartMain()
        Pump(CInt(args(0)))
        main.BtnExit.PerformClick()
    End Sub
End Module

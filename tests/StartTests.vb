''' <summary>
''' The start: the application model creates the main window, which loads the saved site names.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadsTheSiteNames()
        OnFormsThread(
            Sub()
                SaveSetting("Astrotac Monitor", "site names", "v1s3", "North Hill")
                Dim main As FrmAstrotac_Monitor = StartMain()
                Assert.Equal("North Hill", main.txtVoter1Site3.Text)
                Assert.Equal("Voter 1 Site 16", main.txtVoter1Site16.Text)
            End Sub)
    End Sub
End Class

Option Strict Off
Option Explicit On

Friend Class FrmStatistics

	Private Sub BtnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnExit.Click
		SaveSetting("Astrotac Monitor", "settings", "StatisticsTop", Top)
		SaveSetting("Astrotac Monitor", "settings", "StatisticsLeft", Left)
		Me.Close()
	End Sub

	Private Sub FrmStatistics_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

		On Error GoTo StatsLoadError

		' A missing key gives "0", the screen's top-left; a non-numeric value jumps to
		' StatsLoadError.
		Top = CInt(GetSetting("Astrotac Monitor", "settings", "StatisticsTop", "0"))
		Left = CInt(GetSetting("Astrotac Monitor", "settings", "StatisticsLeft", "0"))
		' Zero width and height are ignored; BoundsSpecified.Location applies only the position.
		SetBounds(Left, Top, 0, 0, Windows.Forms.BoundsSpecified.Location)

		Debug.Print(Name & " loaded successfully")
		Exit Sub
StatsLoadError:
		MsgBox("vb.NET runtime error (frmStatistics.Load): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)

	End Sub

	''' <summary>
	''' Runs on every close, so closing from the title bar also saves the position; a minimized
	''' window, whose position is off the screen, keeps the position saved before.
	''' </summary>
	Private Sub FrmStatistics_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Debug.Print(Me.Name & " form closed event")
		If WindowState <> FormWindowState.Minimized Then
			SaveSetting("Astrotac Monitor", "settings", "StatisticsTop", CStr(Me.Top))
			SaveSetting("Astrotac Monitor", "settings", "StatisticsLeft", CStr(Me.Left))
		End If
	End Sub

End Class

' Remembers the window's screen position between runs: Top and Left are saved as settings on exit
' or close and restored on load, each defaulting to 0.
Option Strict Off
Option Explicit On
Friend Class FrmStatistics2
	Inherits System.Windows.Forms.Form
	
	Private Sub BtnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnExit.Click
        ' These keys must match the ones FrmStatistics2_Load reads back.
        SaveSetting("Astrotac Monitor", "settings", "Statistics2Top", Top)
        SaveSetting("Astrotac Monitor", "settings", "Statistics2Left", Left)
		Me.Close()
	End Sub
	
	
	Private Sub Label9_Click()
		
	End Sub
	
	
	Private Sub FrmStatistics2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' If reading or applying the position fails, a message is shown and the form stays where
        ' it opened.
        On Error GoTo StatsLoadError
        ' CInt raises an error for non-numeric text, which jumps to StatsLoadError; Val below
        ' reads such text as 0 instead.
        Top = CInt(GetSetting("Astrotac Monitor", "settings", "Statistics2Top", "0"))
        Left = Val(GetSetting("Astrotac Monitor", "settings", "Statistics2Left", "0"))
        ' Only X and Y are applied, so the zero width and height leave the size unchanged.
        SetBounds(Left, Top, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
        Exit Sub
StatsLoadError:
        MsgBox("vb.NET runtime error (frmStatistics2.Load): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
		
	End Sub
	
	''' <summary>
	''' Saves position however the window closes, not only through BtnExit; a minimized window,
	''' whose position is off the screen, keeps the position saved before.
	''' </summary>
	Private Sub FrmStatistics2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Debug.Print(Me.Name & " form closed event")
		If WindowState <> FormWindowState.Minimized Then
			SaveSetting("Astrotac Monitor", "settings", "Statistics2Top", Top)
			SaveSetting("Astrotac Monitor", "settings", "Statistics2Left", Left)
		End If
	End Sub
End Class

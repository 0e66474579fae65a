''' <summary>
''' Remembers this form's screen position across runs: the load handler reads the stored top and
''' left values from the "Astrotac Monitor" settings and applies them, while the exit button and the
''' closed event write them back.
''' </summary>
Friend Class frmColors
	Inherits System.Windows.Forms.Form
	
	Private Sub BtnExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnExit.Click
		' Me.Close below raises FormClosed, which saves the same two values again unless the form
		' is minimized.
		SaveSetting("Astrotac Monitor", "settings", "ColorsTop", CStr(Me.Top))
		SaveSetting("Astrotac Monitor", "settings", "ColorsLeft", CStr(Me.Left))
		Me.Close()
	End Sub
	
	Private Sub frmColors_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		On Error GoTo vbHandler
		
		' A default of "0" puts the form at the screen's top-left corner on first run; a stored
		' value that CInt cannot convert jumps to vbHandler and skips the repositioning.
		Me.Top = CInt(GetSetting("Astrotac Monitor", "settings", "ColorsTop", "0"))
		Me.Left = CInt(GetSetting("Astrotac Monitor", "settings", "ColorsLeft", "0"))
		
		'this loads the last size and location of the window

		Me.SetBounds(Left, Top, 0, 0, BoundsSpecified.Location)
		Debug.Print(Me.Name & " loaded successfully")
		Exit Sub
vbHandler: 
		MsgBox("vb.NET runtime error (frmColors.Load): " & Err.Number & " - " & Err.Description, MsgBoxStyle.Information)
	End Sub
	
	Private Sub frmColors_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

		Debug.Print(Me.Name & " form closed event")
        
		'this saves the form location, unless it is minimized and so off the screen
		If WindowState <> FormWindowState.Minimized Then
			SaveSetting("Astrotac Monitor", "settings", "ColorsTop", CStr(Me.Top))
			SaveSetting("Astrotac Monitor", "settings", "ColorsLeft", CStr(Me.Left))
		End If
	End Sub
End Class

' Declares the fields of a Windows Forms window: 32 lamp shapes in two rows of sixteen, connection
' and PTT lamps, text boxes, buttons, three timers and two serial ports, plus the public and
' private state those parts share. The constructor runs the base Form constructor and then
' InitializeComponent, so every control field stays Nothing until that call returns.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmVoter2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Win32 Sleep blocks the calling thread for the given milliseconds; on the form's UI thread no
	''' painting, timer ticks or input are handled until it returns.
	''' </summary>
	Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
	
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets Handles clauses attach to this timer; assigning a new Timer to the field
	''' moves those handlers to the new object.
	''' </summary>
	Public WithEvents TmrDisconnected As System.Windows.Forms.Timer
	Public WithEvents txtRunTime As System.Windows.Forms.TextBox
	Public WithEvents txtVoteTime As System.Windows.Forms.TextBox
	Public WithEvents TmrRunTime As System.Windows.Forms.Timer
	Public WithEvents BtnClearStats As System.Windows.Forms.Button
	Public WithEvents TmrStatistics As System.Windows.Forms.Timer
	Public WithEvents BtnStats As System.Windows.Forms.Button
	Public WithEvents BtnControls As System.Windows.Forms.Button
	Public WithEvents txtVOTE As System.Windows.Forms.TextBox
	Public WithEvents txtRX As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site16 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site15 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site14 As System.Windows.Forms.TextBox
	''' <summary>
	''' OvalShape is the program's own lamp control.
	''' </summary>
	Friend WithEvents ShpVoter1RX1 As OvalShape
	Friend WithEvents ShpVoter1RX2 As OvalShape
	Friend WithEvents ShpVoter1RX3 As OvalShape
	Friend WithEvents ShpVoter1RX4 As OvalShape
	Friend WithEvents ShpVoter1RX5 As OvalShape
	Friend WithEvents ShpVoter1RX6 As OvalShape
	Friend WithEvents ShpVoter1RX7 As OvalShape
	Friend WithEvents ShpVoter1RX8 As OvalShape
	Friend WithEvents ShpVoter1RX9 As OvalShape
	Friend WithEvents ShpVoter1RX10 As OvalShape
	Friend WithEvents ShpVoter1RX11 As OvalShape
	Friend WithEvents ShpVoter1RX12 As OvalShape
	Friend WithEvents ShpVoter1RX13 As OvalShape
	Friend WithEvents ShpVoter1RX14 As OvalShape
	Friend WithEvents ShpVoter1RX15 As OvalShape
	Friend WithEvents ShpVoter1RX16 As OvalShape
	Friend WithEvents ShpVoter1Site1 As OvalShape
	Friend WithEvents ShpVoter1Site2 As OvalShape
	Friend WithEvents ShpVoter1Site3 As OvalShape
	Friend WithEvents ShpVoter1Site4 As OvalShape
	Friend WithEvents ShpVoter1Site5 As OvalShape
	Friend WithEvents ShpVoter1Site6 As OvalShape
	Friend WithEvents ShpVoter1Site7 As OvalShape
	Friend WithEvents ShpVoter1Site8 As OvalShape
	Friend WithEvents ShpVoter1Site9 As OvalShape
	Friend WithEvents ShpVoter1Site10 As OvalShape
	Friend WithEvents ShpVoter1Site11 As OvalShape
	Friend WithEvents ShpVoter1Site12 As OvalShape
	Friend WithEvents ShpVoter1Site13 As OvalShape
	Friend WithEvents ShpVoter1Site14 As OvalShape
	Friend WithEvents ShpVoter1Site15 As OvalShape
	Friend WithEvents ShpVoter1Site16 As OvalShape
	Friend WithEvents shpConnected As OvalShape
	Friend WithEvents shpPtt As OvalShape
	''' <summary>
	''' Both ports are declared WithEvents, so Handles clauses can bind to their events, and each
	''' needs its own handler binding.
	''' </summary>
	Friend WithEvents SerialPort1 As SerialPort
	Friend WithEvents SerialPort2 As SerialPort
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	
	Public port1 As String
	Public port2 As String
	Public port3 As String
	Public port4 As String
	
	Public autoconnect1 As String
	Public autoconnect2 As String
	
	Public fvon As Boolean
	
	''' <summary>
	''' An unsized array, Nothing until it is assigned or ReDim'd, so indexing it earlier throws.
	''' </summary>
	Dim MyArray() As String
	
	Public v1s1 As String
	Public v1s2 As String
	Public v1s3 As String
	Public v1s4 As String
	Public v1s5 As String
	Public v1s6 As String
	Public v1s7 As String
	Public v1s8 As String
	Public v1s9 As String
	Public v1s10 As String
	Public v1s11 As String
	Public v1s12 As String
	Public v1s13 As String
	Public v1s14 As String
	Public v1s15 As String
	Public v1s16 As String
	
	Public v2s1 As String
	Public v2s2 As String
	Public v2s3 As String
	Public v2s4 As String
	Public v2s5 As String
	Public v2s6 As String
	Public v2s7 As String
	Public v2s8 As String
	Public v2s9 As String
	Public v2s10 As String
	Public v2s11 As String
	Public v2s12 As String
	Public v2s13 As String
	Public v2s14 As String
	Public v2s15 As String
	Public v2s16 As String
	
	Public statinterval As Integer
	Public sitevoted As Integer
	Public siterx As Integer
	Public allrxtime As Integer
	
	''' <summary>
	''' VB array bounds are upper bounds, so vtime(16) has 17 slots, 0 through 16, and a site number
	''' 1 to 16 indexes it with no offset; rtime, rxon, sd and fv are sized the same way.
	''' </summary>
	Dim vtime(16) As Integer
	Dim rtime(16) As Integer
	Dim rxon(16) As Short
	Dim softstat As Short
	
	
	Dim sd(16) As Boolean
	Dim fv(16) As Boolean
	
	''' <summary>
	''' Short tops out at 32767, so these run-time parts wrap or overflow only far beyond any day,
	''' hour, minute or second count.
	''' </summary>
	Public rdays As Short
	Public rhours As Short
	Public rminutes As Short
	Public rseconds As Short
	
	Public vdays As Short
	Public vhours As Short
	Public vminutes As Short
	Public vseconds As Short
	
	Public v1ptt As String
	Public v2ptt As String
	Public v2mode As Short
	
	''' <summary>
	''' These scratch variables live at class scope, so every method that uses lp, i, buffer or
	''' result shares one copy; a method that calls another using the same variable has its value
	''' overwritten.
	''' </summary>
	Dim rxdata As String
	Dim lp As Short
	Dim lp1 As Short
	Dim lp2 As Short
	Dim lp3 As Short
	Dim ub As Short
	Dim result As String
	Dim buffer As String
	Dim i As Short
	Dim c As String
	
	Public ptttype As Integer
	Public connected As Integer
	
	''' <summary>
	''' DebuggerNonUserCode makes the debugger step over this constructor by default.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
End Class

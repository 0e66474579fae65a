' Declares the monitor form's menu items, timers, buttons, text boxes and labels as public
' WithEvents fields. Any part of this partial class can attach handlers to them with Handles
' clauses and read or set them directly. Option Strict Off allows late binding and implicit
' narrowing conversions throughout the file.
Option Strict Off
Option Explicit On

Partial Friend Class FrmAstrotac_Monitor
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code"
	''' <summary>
	''' These menu items are public fields, so code anywhere in the assembly can reach them, not
	''' just the form itself.
	''' </summary>
	Public WithEvents MnuSoftStat As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuSetStatInterval As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuVoter1Autoconnect As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuVoter1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuVoter2Autoconnect As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuVoter2 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuViewReadMe As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	''' <summary>
	''' TmrDisconnected, TmrRunTime and TmrStatistics are Windows Forms timers. Their Tick events
	''' run on the UI thread, so handlers can update these controls without Invoke.
	''' </summary>
	Public WithEvents TmrDisconnected As System.Windows.Forms.Timer
	Public WithEvents txtVoteTime As System.Windows.Forms.TextBox
	Public WithEvents TmrRunTime As System.Windows.Forms.Timer
	Public WithEvents TxtRunTime As System.Windows.Forms.TextBox
	Public WithEvents BtnClearStats As System.Windows.Forms.Button
	Public WithEvents BtnStats As System.Windows.Forms.Button
	Public WithEvents TmrStatistics As System.Windows.Forms.Timer
	Public WithEvents BtnShowVoter2 As System.Windows.Forms.Button
	Public WithEvents BtnControls As System.Windows.Forms.Button
	Public WithEvents BtnColors As System.Windows.Forms.Button
	Public WithEvents txtVOTE As System.Windows.Forms.TextBox
	Public WithEvents txtRX As System.Windows.Forms.TextBox
	''' <summary>
	''' The sixteen site boxes, txtVoter1Site1 to txtVoter1Site16, are separate fields declared in
	''' descending order, not elements of an array.
	''' </summary>
	Public WithEvents txtVoter1Site16 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site15 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site14 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site13 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site12 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site11 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site10 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site9 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site8 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site7 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site6 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site5 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site4 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site3 As System.Windows.Forms.TextBox
	''' <summary>
	''' Unlike the plain TextBox fields around it, this RichTextBox can format ranges of its text,
	''' such as by colour.
	''' </summary>
	Public WithEvents TxtVoterOutput As System.Windows.Forms.RichTextBox
	Public WithEvents txtVoter1Site2 As System.Windows.Forms.TextBox
	Public WithEvents txtVoter1Site1 As System.Windows.Forms.TextBox
	Public WithEvents BtnDisconnect As System.Windows.Forms.Button
	Public WithEvents BtnConnect As System.Windows.Forms.Button
	Public WithEvents BtnExit As System.Windows.Forms.Button
	''' <summary>
	''' txtPTT and txtConnected are Label controls despite the txt prefix, so they display text but
	''' take no typing.
	''' </summary>
	Public WithEvents txtPTT As System.Windows.Forms.Label
	Public WithEvents txtConnected As System.Windows.Forms.Label
#End Region 
End Class

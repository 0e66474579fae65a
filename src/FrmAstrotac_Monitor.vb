' The DesignerGenerated attribute marks this partial class as one the Windows Forms designer
' maintains, so designer edits can rewrite its generated members.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmAstrotac_Monitor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Declared without bounds, MyArray stays Nothing until a ReDim or an array assignment gives it
    ''' a size, so indexing it before then throws.
    ''' </summary>
    Private MyArray() As String
    Public port1 As String
    Public port2 As String
    Public port3 As String
    Public port4 As String
    Public autoconnect1 As String
    Public autoconnect2 As String
    Public fvon As Boolean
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
    ''' In Visual Basic the number in parentheses is the upper bound, so every array declared here
    ''' with (16) holds 17 elements, indices 0 through 16.
    ''' </summary>
    Private vtime(16) As Integer
    Private rtime(16) As Integer
    Private rxon(16) As Short
    Private softstat As Short
    Private sd(16) As Boolean
    Private fv(16) As Boolean
    ''' <summary>
    ''' These counters are Short, so they top out at 32767; with the default overflow checking,
    ''' assigning a larger value raises an OverflowException.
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
    Public v1mode As Short
    Private rxdata As String
    Private lp As Short
    Private lp1 As Short
    Private lp2 As Short
    Private lp3 As Short
    Private ub As Short
    Private result As String
    Private buffer As String
    Private i As Short
    Private c As String
    Private inSeconds As String
    Public ptttype As Integer
    Public connected As Integer

    ''' <summary>
    ''' Win32 Sleep blocks the calling thread for dwMilliseconds, so a call on the form's UI thread
    ''' freezes repainting and input for that time.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor; keep InitializeComponent
    ''' right after MyBase.New so the form's setup runs before any added constructor code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

End Class

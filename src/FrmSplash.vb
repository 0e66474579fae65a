''' <summary>
''' The splash screen of the start: the program's name and version, worded as in the About box.
''' </summary>
Friend Class FrmSplash
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Left empty by InitializeComponent; its text is set only when the form loads.
    ''' </summary>
    Friend WithEvents lblVersion As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(0, 40)
        Me.lblTitle.Size = New System.Drawing.Size(360, 32)
        Me.lblTitle.Text = "AstroTAC Monitor"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblVersion.Location = New System.Drawing.Point(0, 90)
        Me.lblVersion.Size = New System.Drawing.Size(360, 40)
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(360, 160)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FrmSplash"
        Me.Text = "AstroTAC Monitor"
        Me.ResumeLayout(False)
    End Sub

    Private Sub FrmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & " by K0XYZ" & vbCrLf & "Copyright " & Chr(169) & " 2024-" & Year(Today) & " Jordan Sample"
    End Sub
End Class

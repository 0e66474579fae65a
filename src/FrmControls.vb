''' <summary>
''' Site Controls of Voter 1: per site, chkv1s{n}d shows the site vote disabled and optv1s{n} shows
''' it forced. The voter window sets them from the status lines; they have no handlers.
''' </summary>
Friend Class FrmControls
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim n As Integer
        Dim chk As System.Windows.Forms.CheckBox
        Dim opt As System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        For n = 1 To 16
            opt = New System.Windows.Forms.RadioButton()
            opt.Name = "optv1s" & n
            opt.Text = "Site " & n & " forced"
            opt.Location = New System.Drawing.Point(8, 8 + (n - 1) * 24)
            opt.Size = New System.Drawing.Size(120, 20)
            Me.Controls.Add(opt)
            chk = New System.Windows.Forms.CheckBox()
            chk.Name = "chkv1s" & n & "d"
            chk.Text = "Site " & n & " disabled"
            chk.Location = New System.Drawing.Point(136, 8 + (n - 1) * 24)
            chk.Size = New System.Drawing.Size(130, 20)
            Me.Controls.Add(chk)
        Next n
        Me.ClientSize = New System.Drawing.Size(276, 396)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmControls"
        Me.Text = "Voter 1 Site Controls"
        Me.ResumeLayout(False)
    End Sub
End Class

''' <summary>
''' Site Controls of Voter 2, with the same control names.
''' </summary>
Friend Class FrmControls2
    Inherits FrmControls

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmControls2"
        Me.Text = "Voter 2 Site Controls"
    End Sub
End Class

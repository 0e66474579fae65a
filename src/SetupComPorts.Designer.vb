<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupComPorts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Voter1Com = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Voter1PTT = New System.Windows.Forms.ComboBox()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.BtnApply = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Voter2PTT = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Voter2Com = New System.Windows.Forms.ComboBox()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Voter1Com
        '
        Me.Voter1Com.FormattingEnabled = True
        Me.Voter1Com.Location = New System.Drawing.Point(153, 11)
        Me.Voter1Com.Margin = New System.Windows.Forms.Padding(4)
        Me.Voter1Com.Name = "Voter1Com"
        Me.Voter1Com.Size = New System.Drawing.Size(109, 24)
        Me.Voter1Com.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Voter 1 Com Port"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Voter 1 PTT Port"
        '
        'Voter1PTT
        '
        Me.Voter1PTT.FormattingEnabled = True
        Me.Voter1PTT.Location = New System.Drawing.Point(153, 44)
        Me.Voter1PTT.Margin = New System.Windows.Forms.Padding(4)
        Me.Voter1PTT.Name = "Voter1PTT"
        Me.Voter1PTT.Size = New System.Drawing.Size(109, 24)
        Me.Voter1PTT.TabIndex = 1
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnExit.Location = New System.Drawing.Point(52, 158)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnExit.Size = New System.Drawing.Size(76, 41)
        Me.BtnExit.TabIndex = 6
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnApply
        '
        Me.BtnApply.BackColor = System.Drawing.SystemColors.Control
        Me.BtnApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnApply.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnApply.Location = New System.Drawing.Point(151, 158)
        Me.BtnApply.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnApply.Size = New System.Drawing.Size(76, 41)
        Me.BtnApply.TabIndex = 5
        Me.BtnApply.Text = "&Apply"
        Me.BtnApply.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 114)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Voter 2 PTT Port"
        '
        'Voter2PTT
        '
        Me.Voter2PTT.FormattingEnabled = True
        Me.Voter2PTT.Location = New System.Drawing.Point(153, 111)
        Me.Voter2PTT.Margin = New System.Windows.Forms.Padding(4)
        Me.Voter2PTT.Name = "Voter2PTT"
        Me.Voter2PTT.Size = New System.Drawing.Size(109, 24)
        Me.Voter2PTT.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 81)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Voter 2 Com Port"
        '
        'Voter2Com
        '
        Me.Voter2Com.FormattingEnabled = True
        Me.Voter2Com.Location = New System.Drawing.Point(153, 78)
        Me.Voter2Com.Margin = New System.Windows.Forms.Padding(4)
        Me.Voter2Com.Name = "Voter2Com"
        Me.Voter2Com.Size = New System.Drawing.Size(109, 24)
        Me.Voter2Com.TabIndex = 2
        '
        'BtnRefresh
        '
        Me.BtnRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRefresh.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRefresh.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRefresh.Location = New System.Drawing.Point(287, 48)
        Me.BtnRefresh.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRefresh.Size = New System.Drawing.Size(76, 47)
        Me.BtnRefresh.TabIndex = 4
        Me.BtnRefresh.Text = "&Refresh Port List"
        Me.BtnRefresh.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCancel.Location = New System.Drawing.Point(248, 158)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCancel.Size = New System.Drawing.Size(76, 41)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.Text = "&Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'SetupComPorts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 210)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnRefresh)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Voter2PTT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Voter2Com)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Voter1PTT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Voter1Com)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "SetupComPorts"
        Me.Text = "Setup Com Ports"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Voter1PTT As System.Windows.Forms.ComboBox
    Public WithEvents BtnExit As System.Windows.Forms.Button
    Public WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Voter2PTT As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Voter2Com As System.Windows.Forms.ComboBox
    Public WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents Voter1Com As System.Windows.Forms.ComboBox
    Public WithEvents BtnCancel As System.Windows.Forms.Button
End Class

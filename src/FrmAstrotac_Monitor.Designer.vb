Partial Class FrmAstrotac_Monitor
    Inherits System.Windows.Forms.Form

    Friend WithEvents shpConnected As OvalShape
    Friend WithEvents shpPTT As OvalShape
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
    Friend WithEvents mnuPTTTrigger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPTTVV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPTTS1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents SerialPort2 As System.IO.Ports.SerialPort
    Public WithEvents MnuSetupComPorts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class

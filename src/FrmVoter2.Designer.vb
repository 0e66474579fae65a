Partial Class FrmVoter2
    Inherits System.Windows.Forms.Form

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
    Public WithEvents txtVoter1Site2 As System.Windows.Forms.TextBox
    Public WithEvents txtVoter1Site1 As System.Windows.Forms.TextBox
    Public WithEvents BtnDisconnect As System.Windows.Forms.Button
    Public WithEvents BtnConnect As System.Windows.Forms.Button
    Public WithEvents BtnExit As System.Windows.Forms.Button
    Public WithEvents TxtVoterOutput As System.Windows.Forms.RichTextBox
    Public WithEvents txtPTT As System.Windows.Forms.Label
    Public WithEvents txtConnected As System.Windows.Forms.Label
End Class

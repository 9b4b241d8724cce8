Partial Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form

    Public WithEvents cmdSalva As VBLibrary.VB6CommandButton
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
    Public WithEvents lblRepasse As VBLibrary.VB6Label
    Public WithEvents lblUnNeg As VBLibrary.VB6Label
    Public WithEvents lblBeneficiario As VBLibrary.VB6Label
    Public WithEvents Label44 As VBLibrary.VB6Label
    Public WithEvents Label42 As VBLibrary.VB6Label
    Public WithEvents Label40 As VBLibrary.VB6Label
    Public WithEvents Label37 As VBLibrary.VB6Label
    Public WithEvents lblBenef As VBLibrary.VB6Label
    Public WithEvents lblPlano As VBLibrary.VB6Label
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
End Class

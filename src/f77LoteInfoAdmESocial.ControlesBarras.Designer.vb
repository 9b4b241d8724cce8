Partial Class f77LoteInfoAdmESocial
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
	Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
#End Region 
End Class

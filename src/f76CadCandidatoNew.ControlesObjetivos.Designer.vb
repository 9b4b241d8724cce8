Partial Class f76CadCandidatoNew
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	Public WithEvents chkPossuiOutros As VBLibrary.VB6CheckBox
	Public WithEvents chkPossuiComputador As VBLibrary.VB6CheckBox
	Public WithEvents chkPossuiTelefone As VBLibrary.VB6CheckBox
	Friend WithEvents SSTab1_TabPage10 As System.Windows.Forms.TabPage
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents txObjetivos As System.Windows.Forms.TextBox
#End Region 
End Class

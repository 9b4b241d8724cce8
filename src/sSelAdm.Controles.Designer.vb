Partial Class sSelAdm
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	Public WithEvents frMatrInicial As VBLibrary.VB6Frame
	Public WithEvents txMatrInicial As VBLibrary.VB6TextBox
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents lblTabSalNome As VBLibrary.VB6Label
	Public WithEvents cmdPrograma As VBLibrary.VB6CommandButton
	Public WithEvents List1 As VBLibrary.VB6CheckedListBox
	Public WithEvents cmdDesmarcaTodos As VBLibrary.VB6CommandButton
	Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
	Public WithEvents cmdOK As VBLibrary.VB6CommandButton
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents txOpcao2 As VBLibrary.VB6MaskEdBox
	Public WithEvents txOpcao1 As VBLibrary.VB6MaskEdBox
	Public WithEvents grcot As VBLibrary.VB6MSFlexGrid
	Public WithEvents cmdCancel As VBLibrary.VB6CommandButton
	Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
	Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
	Public WithEvents cmdExecSelec As VBLibrary.VB6CommandButton
	Public WithEvents cbCond2 As VBLibrary.VB6ComboBox
	Public WithEvents cmdPList_001 As VBLibrary.VB6CommandButton
	Public WithEvents cbCond1 As VBLibrary.VB6ComboBox
	Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
	Public WithEvents cbCampo As VBLibrary.VB6ComboBox
	Public WithEvents Shape1 As VBLibrary.VB6Shape
	Public WithEvents Label1 As VBLibrary.VB6Label
#End Region 
End Class

Partial Friend Class sCadBasico
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	Public WithEvents Label41 As VBLibrary.VB6Label
	Public WithEvents Label40 As VBLibrary.VB6Label
	Public WithEvents Label39 As VBLibrary.VB6Label
	Public WithEvents Label38 As VBLibrary.VB6Label
	Public WithEvents Label37 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents lblNacMae As VBLibrary.VB6Label
	Public WithEvents lblNacPai As VBLibrary.VB6Label
	Public WithEvents txCampo_021 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_020 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_019 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_018 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_017 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_016 As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_005 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlist_006 As VBLibrary.VB6CommandButton
	Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents Label21 As VBLibrary.VB6Label
	Public WithEvents Label20 As VBLibrary.VB6Label
	Public WithEvents Label19 As VBLibrary.VB6Label
	Public WithEvents Label18 As VBLibrary.VB6Label
	Public WithEvents Label17 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Label15 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label22 As VBLibrary.VB6Label
	Public WithEvents Label91 As VBLibrary.VB6Label
	Public WithEvents Label90 As VBLibrary.VB6Label
	Public WithEvents Label92 As VBLibrary.VB6Label
	Public WithEvents Label93 As VBLibrary.VB6Label
	Public WithEvents txeCampo_006 As VBLibrary.VB6MaskEdBox
	Public WithEvents txCampo_029 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_027 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_022 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_023 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_024 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_058 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_025 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_026 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_028 As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_007 As VBLibrary.VB6CommandButton
	Public WithEvents txCampo_059 As VBLibrary.VB6TextBox
	Public WithEvents frAcesso As VBLibrary.VB6Frame
	Public WithEvents _
		txUsrPwd As VBLibrary.VB6TextBox
	Public WithEvents _
		txUsrID As VBLibrary.VB6TextBox
	Public WithEvents Label85 As VBLibrary.VB6Label
	Public WithEvents Label23 As VBLibrary.VB6Label
	Public WithEvents txCampo_061 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_062 As VBLibrary.VB6TextBox
	Public WithEvents txCampo_060 As VBLibrary.VB6TextBox
	Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
	Public WithEvents Label46 As VBLibrary.VB6Label
	Public WithEvents Label45 As VBLibrary.VB6Label
	Public WithEvents Label44 As VBLibrary.VB6Label
	Public WithEvents Label43 As VBLibrary.VB6Label
	Public WithEvents Label42 As VBLibrary.VB6Label
	Public WithEvents Label54 As VBLibrary.VB6Label
	Public WithEvents Label55 As VBLibrary.VB6Label
	Public WithEvents Label56 As VBLibrary.VB6Label
	Public WithEvents Label57 As VBLibrary.VB6Label
	Public WithEvents Label58 As VBLibrary.VB6Label
	Public WithEvents Label64 As VBLibrary.VB6Label
	Public WithEvents Label63 As VBLibrary.VB6Label
	Public WithEvents Label62 As VBLibrary.VB6Label
	Public WithEvents Label61 As VBLibrary.VB6Label
	Public WithEvents Label60 As VBLibrary.VB6Label
	Public WithEvents Label59 As VBLibrary.VB6Label
	Public WithEvents Label67 As VBLibrary.VB6Label
	Public WithEvents Label66 As VBLibrary.VB6Label
	Public WithEvents Label65 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
#End Region 
End Class

Partial Class f77CadBasico
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
   Public WithEvents frAcessoIndiv As VBLibrary.VB6Frame
	Public WithEvents txPrazoValidadeSenha As VBLibrary.VB6TextBox
	Public WithEvents chkTrocaProxAcesso As VBLibrary.VB6CheckBox
	Public WithEvents chkValidadeSenha As VBLibrary.VB6CheckBox
	Public WithEvents txUsrID As VBLibrary.VB6TextBox
	Public WithEvents txUsrPwd As VBLibrary.VB6TextBox
	Public WithEvents Label109 As VBLibrary.VB6Label
	Public WithEvents lblPrazo As VBLibrary.VB6Label
	Public WithEvents lblUserID As VBLibrary.VB6Label
	Public WithEvents lblUserPwd As VBLibrary.VB6Label
	Public WithEvents cmdPlist_013 As VBLibrary.VB6CommandButton
	Public WithEvents optLogin_000 As VBLibrary.VB6OptionButton
	Public WithEvents txLoginPadrao As VBLibrary.VB6TextBox
	Public WithEvents optLogin_001 As VBLibrary.VB6OptionButton
	Public WithEvents Label102 As VBLibrary.VB6Label
	Public WithEvents lblLogin As VBLibrary.VB6Label
	Public WithEvents chkOrdenador As VBLibrary.VB6CheckBox
	Public WithEvents chkSolicitaRescisao As VBLibrary.VB6CheckBox
	Public WithEvents chkAdminPortal As VBLibrary.VB6CheckBox
	Public WithEvents chkAcessaPortal As VBLibrary.VB6CheckBox
	Public WithEvents chkAcessaPontoWeb As VBLibrary.VB6CheckBox
	Public WithEvents cmdExtensao As VBLibrary.VB6CommandButton
	Public WithEvents frAprovacao As VBLibrary.VB6Frame
	Public WithEvents opAprovacao_001 As VBLibrary.VB6OptionButton
	Public WithEvents opAprovacao_000 As VBLibrary.VB6OptionButton
   Public WithEvents chkAcColab_002 As VBLibrary.VB6OptionButton
   Public WithEvents chkAcColab_001 As VBLibrary.VB6OptionButton
   Public WithEvents chkAcColab_000 As VBLibrary.VB6OptionButton
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents cmdDadosFuncionais As VBLibrary.VB6CommandButton
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents Label95 As VBLibrary.VB6Label
	Public WithEvents stBar As VBLibrary.VB6StatusBar
	Public WithEvents cmdDadosCandidato As VBLibrary.VB6CommandButton
	Public WithEvents cmdDependentes As VBLibrary.VB6CommandButton
	Public WithEvents cmdAdmissao As VBLibrary.VB6CommandButton
   Public WithEvents cmdDocumentos As VBLibrary.VB6CommandButton
   Public WithEvents frInclusao As VBLibrary.VB6Frame
   Public WithEvents CRTPES1 As CRTPes80.CRTPES
   Public WithEvents cbFilial As VBLibrary.VB6ComboBox
   Public WithEvents frMatricula As VBLibrary.VB6Frame
   Public WithEvents chkAutomatica As VBLibrary.VB6CheckBox
   Public WithEvents txMatric As VBLibrary.VB6TextBox
   Public WithEvents txNome As VBLibrary.VB6TextBox
   Public WithEvents cmdGera As VBLibrary.VB6CommandButton
   Public WithEvents lblMatric As VBLibrary.VB6Label
   Public WithEvents Label101 As VBLibrary.VB6Label
   Public WithEvents txePIS As VBLibrary.VB6MaskEdBox
   Public WithEvents txeRG As VBLibrary.VB6MaskEdBox
   Public WithEvents txeCPF As VBLibrary.VB6MaskEdBox
   Public WithEvents fraHistSubt As VBLibrary.VB6Frame
#End Region 
End Class

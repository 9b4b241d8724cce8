Imports VBLibrary

Partial Friend Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    Public WithEvents chkPossuiCarro As VB6CheckBox
	Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents txObservacaoVaga As VB6TextBox
	Public WithEvents txCodAlojamento As VB6TextBox
	Public WithEvents cmdPlist_007 As VB6CommandButton
	Public WithEvents chkAlojar As VB6CheckBox
    Public WithEvents cmdHistSitProc As VB6CommandButton
    Public WithEvents cmdHistProcSelet As VB6CommandButton
    Public WithEvents Frame5 As VB6Frame
    Public WithEvents cbSituacao As VB6ComboBox
    Public WithEvents txeDataAltSit As VB6MaskEdBox
    Public WithEvents CRDater1_002 As CRDater80.CRDater
    Public WithEvents Label13 As VB6Label
    Public WithEvents cmdSalvaInicProcAtual As VB6CommandButton
	Public WithEvents chkRequisVaga As VB6CheckBox
	Public WithEvents chkDireitoBaixada As VB6CheckBox
	Public WithEvents cmdPlist_005 As VB6CommandButton
	Public WithEvents txCodHorario As VB6TextBox
	Public WithEvents txSalario As VB6TextBox
	Public WithEvents cmdPlist_004 As VB6CommandButton
	Public WithEvents txTipoSalario As VB6TextBox
	Public WithEvents cmdPlist_003 As VB6CommandButton
	Public WithEvents txCdProcesso As VB6TextBox
	Public WithEvents txeDataRecrutamento As VB6MaskEdBox
    Public WithEvents CRDater1_001 As CRDater80.CRDater
    Public WithEvents Line4 As VB6Line
	Public WithEvents Line3 As VB6Line
	Public WithEvents Label25 As VB6Label
	Public WithEvents Label14 As VB6Label
	Public WithEvents lblNomeAlojamento As VB6Label
	Public WithEvents Line2 As VB6Line
	Public WithEvents lblNroQtdeDispCPreAdm As VB6Label
	Public WithEvents lblNroQtdeVagasAdm As VB6Label
	Public WithEvents lblNroVagasDisp As VB6Label
	Public WithEvents lblNroCandProcesso As VB6Label
	Public WithEvents lblNroQtdeCandPreAdm As VB6Label
	Public WithEvents lblNroQtdeVagas As VB6Label
	Public WithEvents lblFilial As VB6Label
	Public WithEvents Line1 As VB6Line
	Public WithEvents lblQtdeDispCPreAdm As VB6Label
	Public WithEvents lblQtdeCandPreAdm As VB6Label
	Public WithEvents lblCandProcesso As VB6Label
	Public WithEvents lblVagasDisp As VB6Label
	Public WithEvents lblQtdeVagasAdm As VB6Label
	Public WithEvents lblQtdeVagas As VB6Label
	Public WithEvents lblRequisitante As VB6Label
	Public WithEvents lblCargoVaga As VB6Label
	Public WithEvents lblLotacao As VB6Label
	Public WithEvents Label10 As VB6Label
	Public WithEvents lblNomeHorario As VB6Label
	Public WithEvents Label20 As VB6Label
	Public WithEvents Label19 As VB6Label
	Public WithEvents lblTipoSalario As VB6Label
	Public WithEvents Label27 As VB6Label
	Public WithEvents lblVaga As VB6Label
	Public WithEvents lblProcesso As VB6Label
    Public WithEvents Label4 As VB6Label
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
#End Region 
End Class

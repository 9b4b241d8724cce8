Imports VBLibrary

Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    Public WithEvents Label36 As VB6Label
    Public WithEvents lblBancoFGTS As VB6Label
    Public WithEvents Label29_008 As VB6Label
    Public WithEvents lblTpAdmFGTS As VB6Label
    Public WithEvents Label29_009 As VB6Label
    Public WithEvents Label29_007 As VB6Label
    Public WithEvents frRAIS As VB6Frame
    Public WithEvents txCampo_025 As VB6TextBox
    Public WithEvents txCampo_024 As VB6TextBox
    Public WithEvents txCampo_023 As VB6TextBox
    Public WithEvents txCampo_042 As VB6TextBox
    Public WithEvents cmdPlist_008 As VB6CommandButton
    Public WithEvents cmdPlist_018 As VB6CommandButton
    Public WithEvents txCampo_028 As VB6TextBox
    Public WithEvents cmdPlist_017 As VB6CommandButton
    Public WithEvents txCampo_027 As VB6TextBox
    Public WithEvents cmdPlist_016 As VB6CommandButton
    Public WithEvents txCampo_026 As VB6TextBox
    Public WithEvents Frame6 As VB6Frame
    Public WithEvents opOpc_004 As VB6OptionButton
    Public WithEvents opOpc_003 As VB6OptionButton
    Public WithEvents opOpc_002 As VB6OptionButton
    Public WithEvents chkOpc_003 As VB6CheckBox
    Public WithEvents Label29_006 As VB6Label
    Public WithEvents Label29_005 As VB6Label
    Public WithEvents Label29_004 As VB6Label
    Public WithEvents Label29_003 As VB6Label
    Public WithEvents lblRacaCor As VB6Label
    Public WithEvents lblVinculo As VB6Label
    Public WithEvents Label29_002 As VB6Label
    Public WithEvents lblTpSalRAIS As VB6Label
    Public WithEvents Label29_001 As VB6Label
    Public WithEvents lblTpAdmRAIS As VB6Label
    Public WithEvents Label29_000 As VB6Label
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents chkOpc_010 As VB6CheckBox
    Public WithEvents chkOpc_007 As VB6CheckBox
    Public WithEvents SSTab3 As VB6SSTab
    Public WithEvents SSTab3_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents cbESIndAdmissao As VB6ComboBox
    Public WithEvents frESNatAtividade As VB6Frame
    Public WithEvents opESNatAtividade_000 As VB6OptionButton
    Public WithEvents opESNatAtividade_001 As VB6OptionButton
    Public WithEvents cbESTpAdmissao As VB6ComboBox
    Public WithEvents frRegimeJor As VB6Frame
    Public WithEvents opEStpRegimeJor_000 As VB6OptionButton
    Public WithEvents opEStpRegimeJor_001 As VB6OptionButton
    Public WithEvents opEStpRegimeJor_002 As VB6OptionButton
    Public WithEvents Label71 As VB6Label
    Public WithEvents Label69 As VB6Label
    Public WithEvents SSTab3_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label2 As VB6Label
    Public WithEvents Label6 As VB6Label
    Public WithEvents Label21 As VB6Label
    Public WithEvents txeCampo_037 As VB6MaskEdBox
    Public WithEvents txeCampo_032 As VB6MaskEdBox
    Public WithEvents cbESTpProvimento As VB6ComboBox
    Public WithEvents SSTab3_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label19 As VB6Label
    Public WithEvents Frame11 As VB6Frame
    Public WithEvents opNRESindNIF_000 As VB6OptionButton
    Public WithEvents opNRESindNIF_001 As VB6OptionButton
    Public WithEvents opNRESindNIF_002 As VB6OptionButton
    Public WithEvents txCampo_073 As VB6TextBox
    Public WithEvents frAlvaraJudicial As VB6Frame
    Public WithEvents cmdPlist_052 As VB6CommandButton
    Public WithEvents txCampo_050 As VB6TextBox
    Public WithEvents Label74 As VB6Label
    Public WithEvents frSalarioVariavel As VB6Frame
    Public WithEvents cmdPlist_045 As VB6CommandButton
    Public WithEvents txCampo_021 As VB6TextBox
#End Region
End Class

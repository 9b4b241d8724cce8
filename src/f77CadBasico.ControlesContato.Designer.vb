Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    Public WithEvents frContatoEmerg As VBLibrary.VB6Frame
    Public WithEvents txCampo_112 As VBLibrary.VB6TextBox
    Public WithEvents VB6Label8 As VBLibrary.VB6Label
    Public WithEvents txCampo_111 As VBLibrary.VB6TextBox
    Public WithEvents VB6Label7 As VBLibrary.VB6Label
    Public WithEvents txCampo_110 As VBLibrary.VB6TextBox
    Public WithEvents VB6Label6 As VBLibrary.VB6Label
    Public WithEvents chkAprovaVaga1 As VBLibrary.VB6CheckBox
    Public WithEvents chkAprovaAQ As VBLibrary.VB6CheckBox
    Public WithEvents chkAdminTrabConosco As VBLibrary.VB6CheckBox
    Public WithEvents VB6Label9 As VBLibrary.VB6Label
    Public WithEvents txtEmailPessoal As VBLibrary.VB6TextBox
    Public WithEvents lblPaisRFB As VBLibrary.VB6Label
    Public WithEvents VB6Frame1 As VBLibrary.VB6Frame
    Public WithEvents opTmpResid_002 As VBLibrary.VB6OptionButton
    Public WithEvents opTmpResid_000 As VBLibrary.VB6OptionButton
    Public WithEvents opTmpResid_001 As VBLibrary.VB6OptionButton
    Public WithEvents chkAdminDash As VBLibrary.VB6CheckBox
End Class

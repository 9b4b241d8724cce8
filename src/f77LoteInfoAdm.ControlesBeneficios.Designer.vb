Partial Friend Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form
#Region "Variáveis Form Designer"
    Public WithEvents txBeneficiario As VBLibrary.VB6TextBox
    Public WithEvents cbFaixa As VBLibrary.VB6ComboBox
    Public WithEvents txCodPlano As VBLibrary.VB6TextBox
    Public WithEvents txCodBenef As VBLibrary.VB6TextBox
    Public WithEvents cmdSalva As VBLibrary.VB6CommandButton
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
    Public WithEvents lblRepasse As VBLibrary.VB6Label
    Public WithEvents lblUnNeg As VBLibrary.VB6Label
    Public WithEvents lblBeneficiario As VBLibrary.VB6Label
    Public WithEvents Label44 As VBLibrary.VB6Label
    Public WithEvents Label42 As VBLibrary.VB6Label
    Public WithEvents Label40 As VBLibrary.VB6Label
    Public WithEvents Label37 As VBLibrary.VB6Label
#End Region
End Class

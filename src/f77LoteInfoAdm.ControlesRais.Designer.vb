Imports VBLibrary

Partial Friend Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form
#Region "Código gerado pelo Windows Form Designer"
    Public WithEvents Label57 As VB6Label
    Public WithEvents lblGrupo As VB6Label
    Public WithEvents Label17 As VB6Label
    Public WithEvents frHistSal As VB6Frame
    Public WithEvents Label38 As VB6Label
    Public WithEvents lblHistAdm As VB6Label
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents grCot As VB6MSFlexGrid
    Public WithEvents cmdInclui As VB6CommandButton
    Public WithEvents cmdExclui As VB6CommandButton
    Public WithEvents Label2 As VB6Label
    Public WithEvents SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents Frame6 As VB6Frame
    Public WithEvents lblRacaCor As VB6Label
    Public WithEvents Label53 As VB6Label
    Public WithEvents Label30 As VB6Label
    Public WithEvents Label29 As VB6Label
    Public WithEvents Label28 As VB6Label
    Public WithEvents lblTpAdmRAIS As VB6Label
    Public WithEvents lblTpSalRAIS As VB6Label
    Public WithEvents lblVinculo As VB6Label
    Public WithEvents SSTab1_TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents Label43 As VB6Label
    Public WithEvents Label35 As VB6Label
    Public WithEvents Label34 As VB6Label
    Public WithEvents lblTpAdmFGTS As VB6Label
    Public WithEvents lblBancoFGTS As VB6Label
    Public WithEvents lblTpAdmCAGED As VB6Label
    Public WithEvents SSTab1_TabPage8 As System.Windows.Forms.TabPage
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents Label47 As VB6Label
    Public WithEvents frBaixada As VB6Frame
    Public WithEvents lblNomeAlojamento As VB6Label
    Public WithEvents Label64 As VB6Label
    Public WithEvents grCua As VB6MSFlexGrid
    Public WithEvents SSTab1_TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents cmdOK As VB6CommandButton
    Public WithEvents frEdicao As VB6Frame
    Public WithEvents chkEnquadramento As VB6CheckBox
    Public WithEvents txRepasse As VB6TextBox
    Public WithEvents txUnNeg As VB6TextBox
#End Region
End Class

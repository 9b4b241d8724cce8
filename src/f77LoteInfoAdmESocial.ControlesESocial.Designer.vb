Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary

Partial Class f77LoteInfoAdmESocial
    Inherits VB6Form

    Public WithEvents lblRepasse As VBLibrary.VB6Label
    Public WithEvents lblUnNeg As VBLibrary.VB6Label
    Public WithEvents Label44 As VBLibrary.VB6Label
    Public WithEvents Label42 As VBLibrary.VB6Label
    Public WithEvents Label40 As VBLibrary.VB6Label
    Public WithEvents Label37 As VBLibrary.VB6Label
    Public WithEvents cmdAtribui As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage10 As System.Windows.Forms.TabPage
    Public WithEvents frRegimeJor As VBLibrary.VB6Frame
    Public WithEvents frRegimeTrab As VBLibrary.VB6Frame
    Public WithEvents cbESIndAdmissao As VBLibrary.VB6ComboBox
    Public WithEvents frESNatAtividade As VBLibrary.VB6Frame
    Public WithEvents cbESTpAdmissao As VBLibrary.VB6ComboBox
    Public WithEvents cbESTpRegimePrev As VBLibrary.VB6ComboBox
    Public WithEvents frESocial As VBLibrary.VB6Frame
    Public WithEvents cbESIndMV As VBLibrary.VB6ComboBox
    Public WithEvents cbESIndSimples As VBLibrary.VB6ComboBox
    Public WithEvents frESTpContaBancaria As VBLibrary.VB6Frame
    Public WithEvents Label66 As VBLibrary.VB6Label
    Public WithEvents Label67 As VBLibrary.VB6Label
    Public WithEvents Label68 As VBLibrary.VB6Label
    Public WithEvents lblESCodCateg As VBLibrary.VB6Label
    Public WithEvents Label70 As VBLibrary.VB6Label
    Public WithEvents lblESGrauExp As VBLibrary.VB6Label
    Public WithEvents Label71 As VBLibrary.VB6Label
    Public WithEvents Label69 As VBLibrary.VB6Label
    Public WithEvents Label72 As VBLibrary.VB6Label
    Public WithEvents stBar As VBLibrary.VB6StatusBar
End Class

Partial Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form

    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lblLotac As VBLibrary.VB6Label
    Public WithEvents lblFilial As VBLibrary.VB6Label
    Public WithEvents Label41 As VBLibrary.VB6Label
    Public WithEvents lblTipoPessoa As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label39 As VBLibrary.VB6Label
    Public WithEvents Label27 As VBLibrary.VB6Label
    Public WithEvents lblEmpresa As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents Label31 As VBLibrary.VB6Label
    Public WithEvents Label26 As VBLibrary.VB6Label
    Public WithEvents Label25 As VBLibrary.VB6Label
    Public WithEvents Label24 As VBLibrary.VB6Label
    Public WithEvents Label21 As VBLibrary.VB6Label
    Public WithEvents Label20 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents FrSexo As VBLibrary.VB6Frame
    Public WithEvents Label36 As VBLibrary.VB6Label
    Public WithEvents Label33 As VBLibrary.VB6Label
    Public WithEvents Label32 As VBLibrary.VB6Label
    Public WithEvents lblEstCiv As VBLibrary.VB6Label
    Public WithEvents lblNacion As VBLibrary.VB6Label
    Public WithEvents lblGrauInstr As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents Label23 As VBLibrary.VB6Label
    Public WithEvents Label22 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
End Class

Partial Class f77ProcSelCadastroNewRequis
    Inherits VBLibrary.VB6Form

    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage

    Public WithEvents txVagasDispCPreAdm As VBLibrary.VB6TextBox
    Public WithEvents txCandPreAdm As VBLibrary.VB6TextBox
    Public WithEvents txQtdeDisponivel As VBLibrary.VB6TextBox
    Public WithEvents txCandProcesso As VBLibrary.VB6TextBox
    Public WithEvents txVagasAdmitidas As VBLibrary.VB6TextBox

    Public WithEvents Label26 As VBLibrary.VB6Label
    Public WithEvents Label25 As VBLibrary.VB6Label
    Public WithEvents Label24 As VBLibrary.VB6Label
    Public WithEvents Label22 As VBLibrary.VB6Label
    Public WithEvents Label23 As VBLibrary.VB6Label
    Public WithEvents Label18 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
    Public WithEvents grGrid As VBLibrary.VB6MSFlexGrid
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents txObservacao As VBLibrary.VB6TextBox
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents TWProcSel As VBLibrary.VB6TreeView
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label15 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Friend WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents txRequisitos As VBLibrary.VB6TextBox
    Public WithEvents VB6Label1 As VBLibrary.VB6Label
End Class

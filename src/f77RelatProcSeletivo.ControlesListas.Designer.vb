Partial Friend Class f77RelatProcSeletivo
    Inherits VBLibrary.VB6Form

    Public WithEvents cmdTodSel_005 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_005 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_006 As VBLibrary.VB6Label
    Public WithEvents lstDados_006 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_006 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_006 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_008 As VBLibrary.VB6Label
    Public WithEvents lstDados_007 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_007 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_007 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage8 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_007 As VBLibrary.VB6Label
    Public WithEvents lstDados_008 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_008 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_008 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_009 As VBLibrary.VB6Label
    Public WithEvents lstDados_009 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_009 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_009 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage10 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodSel_010 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_010 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_010 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_010 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage11 As System.Windows.Forms.TabPage
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class

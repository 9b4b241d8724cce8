Partial Class sCadBasico
    Inherits VBLibrary.VB6Form

    Public WithEvents Label79 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents Label73 As VBLibrary.VB6Label
    Public WithEvents Label72 As VBLibrary.VB6Label
    Public WithEvents Label71 As VBLibrary.VB6Label
    Public WithEvents Label70 As VBLibrary.VB6Label
    Public WithEvents Label69 As VBLibrary.VB6Label
    Public WithEvents Label68 As VBLibrary.VB6Label
    Public WithEvents txeCampo_016 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCampo_017 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCampo_018 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCampo_015 As VBLibrary.VB6MaskEdBox
    Public WithEvents txCampo_050 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_049 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_048 As VBLibrary.VB6TextBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents opOpc_003 As VBLibrary.VB6OptionButton
    Public WithEvents opOpc_002 As VBLibrary.VB6OptionButton
    Public WithEvents chkOpc_000 As VBLibrary.VB6CheckBox
    Public WithEvents chkOpc_001 As VBLibrary.VB6CheckBox
    Public WithEvents cmdOper_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdOper_002 As VBLibrary.VB6CommandButton
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel5 As System.Windows.Forms.ToolStripStatusLabel
End Class

Partial Friend Class sCadFunc
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' These fields are declared WithEvents, so any Handles clause naming them binds through the
    ''' field. Assigning a different control to a field moves those handlers to the new control.
    ''' Renaming a field breaks every Handles clause and reference to it.
    ''' </summary>
    Public WithEvents Label20 As VBLibrary.VB6Label
    Public WithEvents Label21 As VBLibrary.VB6Label
    Public WithEvents Label24 As VBLibrary.VB6Label
    Public WithEvents Label25 As VBLibrary.VB6Label
    Public WithEvents frEmprEsp As VBLibrary.VB6Frame
    Public WithEvents cmdPlist_012 As VBLibrary.VB6CommandButton
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents cmdPlist_027 As VBLibrary.VB6CommandButton
    Public WithEvents chkOpc_000 As VBLibrary.VB6CheckBox
    Public WithEvents txCampo_012 As VBLibrary.VB6TextBox
    Public WithEvents Label26 As VBLibrary.VB6Label
    Public WithEvents txCampo_009 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_014 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_041 As VBLibrary.VB6TextBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label49 As VBLibrary.VB6Label
    Public WithEvents Label51 As VBLibrary.VB6Label
    ''' <summary>
    ''' The tab pages are plain System.Windows.Forms.TabPage, while the other controls here are
    ''' VBLibrary wrapper types. Code that handles the tab pages works against the standard TabPage
    ''' members.
    ''' </summary>
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents cmdPlist_015 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_022 As VBLibrary.VB6TextBox
    Public WithEvents Label38 As VBLibrary.VB6Label
    Public WithEvents frNiveis As VBLibrary.VB6Frame
    Public WithEvents Label45 As VBLibrary.VB6Label
    Public WithEvents txCampo_021 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_014 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_016 As VBLibrary.VB6TextBox
    Public WithEvents Label17 As VBLibrary.VB6Label
    Public WithEvents Label57 As VBLibrary.VB6Label
    Public WithEvents Label56 As VBLibrary.VB6Label
    Public WithEvents Label55 As VBLibrary.VB6Label
    Public WithEvents Label18 As VBLibrary.VB6Label
    Public WithEvents frGratif As VBLibrary.VB6Frame
    Public WithEvents cbGratif As VBLibrary.VB6ComboBox
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents Label53 As VBLibrary.VB6Label
    Public WithEvents Label33 As VBLibrary.VB6Label
    Public WithEvents Label32 As VBLibrary.VB6Label
    Public WithEvents Label31 As VBLibrary.VB6Label
    Public WithEvents Label30 As VBLibrary.VB6Label
    Public WithEvents Label29 As VBLibrary.VB6Label
    Public WithEvents Label28 As VBLibrary.VB6Label
    Public WithEvents cmdPlist_008 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_043 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_025 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_024 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_023 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_027 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_026 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_028 As VBLibrary.VB6TextBox
#End Region
End Class

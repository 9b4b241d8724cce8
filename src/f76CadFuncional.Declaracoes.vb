Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' WithEvents lets handlers in this partial class bind with Handles; assigning a new control to
    ''' a field moves those bindings to it.
    ''' </summary>
    Public WithEvents Frame16 As VBLibrary.VB6Frame
    ''' <summary>
    ''' Every control field is Public, so code outside the form can read these controls or assign
    ''' other ones to them.
    ''' </summary>
    Public WithEvents Frame1_001 As VBLibrary.VB6Frame
    Public WithEvents txCampo_088 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_087 As VBLibrary.VB6TextBox
    ''' <summary>
    ''' These two are typed as VB6MaskEdBox, unlike the VB6TextBox fields beside them.
    ''' </summary>
    Public WithEvents txeCampo_039 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCampo_040 As VBLibrary.VB6MaskEdBox
    Public WithEvents Label72_046 As VBLibrary.VB6Label
    Public WithEvents Label72_045 As VBLibrary.VB6Label
    Public WithEvents Label72_044 As VBLibrary.VB6Label
    Public WithEvents opTpRegTrab_002 As VBLibrary.VB6OptionButton
    Public WithEvents opTpRegPrev_003 As VBLibrary.VB6OptionButton
    Public WithEvents VB6Label1 As VBLibrary.VB6Label
    Public WithEvents txCampo_078 As VBLibrary.VB6TextBox
    Public WithEvents VB6Frame1 As VBLibrary.VB6Frame
    Public WithEvents chkOpc_022 As VBLibrary.VB6CheckBox
    Public WithEvents opTpEmpSindical_001 As VBLibrary.VB6OptionButton
    Public WithEvents opTpEmpSindical_000 As VBLibrary.VB6OptionButton

    ''' <summary>
    ''' A matching handler must be a Sub that takes exactly one Boolean, SalvaAprovacao, by value.
    ''' </summary>
    Public Delegate Sub AprovaAdmissaoEventHandler(ByVal SalvaAprovacao As Boolean)
    ''' <summary>
    ''' A matching handler must be a parameterless Sub, so it receives no data when invoked.
    ''' </summary>
    Public Delegate Sub FechadoEventHandler()

End Class

Partial Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_036, cmdPlist_035, cmdPlist_009, cmdPlist_014, cmdPlist_033, cmdPlist_034, cmdPlist_032, cmdPlist_031, cmdPlist_030, cmdPlist_012, cmdPlist_027, cmdPlist_026, cmdPlist_025, cmdPlist_008, cmdPlist_016, cmdPlist_017, cmdPlist_018, cmdPlist_019, cmdPlist_020, cmdPlist_021, cmdPlist_029, cmdPlist_028, cmdPlist_007, cmdPlist_006, cmdPlist_005, cmdPlist_004, cmdPlist_003, cmdPlist_002, cmdPlist_001, cmdPlist_024, cmdPlist_000, cmdPlist_023, cmdPlist_022, cmdPlist_013, cmdPlist_010, cmdPlist_011, cmdPlist_015})
        txCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txCampo_031, txCampo_030, txCampo_027, txCampo_042, txCampo_029, txCampo_028, txCampo_033, txCampo_009, txCampo_010, txCampo_011, txCampo_012, txCampo_013, txCampo_014, txCampo_008, txCampo_007, txCampo_006, txCampo_038, txCampo_036, txCampo_035, txCampo_037, txCampo_041, txCampo_040, txCampo_039, txCampo_024, txCampo_023, txCampo_022, txCampo_017, txCampo_018, txCampo_020, txCampo_015, txCampo_016, txCampo_021, txCampo_019, txCampo_005, txCampo_004, txCampo_003, txCampo_002, txCampo_001, txCampo_000, txCampo_026, txCampo_025, txCampo_034})
        chkOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkOpc_004, chkOpc_006, chkOpc_005, chkOpc_001, chkOpc_002, chkOpc_000})
        txeCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txeCampo_000, txeCampo_002, txeCampo_001, txeCampo_003})
        opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_000, opOpc_001, opOpc_004, opOpc_005, opOpc_006})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public txCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public chkOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public txeCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    Public WithEvents chkOpc_000 As VBLibrary.VB6CheckBox
    Public WithEvents cmdPlist_024 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_005 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_004 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_023 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_003 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_022 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_002 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_013 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_001 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_000 As VBLibrary.VB6TextBox
    Public WithEvents chkOpc_001 As VBLibrary.VB6CheckBox
    Public WithEvents txCampo_009 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_010 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_011 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_012 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_013 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_014 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_012 As VBLibrary.VB6CommandButton
    Public WithEvents txeCampo_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents txCampo_008 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_007 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_006 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_027 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_026 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_025 As VBLibrary.VB6CommandButton
    Public WithEvents opOpc_000 As VBLibrary.VB6OptionButton
    Public WithEvents opOpc_001 As VBLibrary.VB6OptionButton
    Public WithEvents cmdPlist_036 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_031 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_024 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_029 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_023 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_028 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_022 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_007 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_006 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_005 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_004 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_003 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_017 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_018 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_020 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_015 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_016 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_021 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_019 As VBLibrary.VB6TextBox
    Public WithEvents txeCampo_002 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCampo_001 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCampo_003 As VBLibrary.VB6MaskEdBox
    Public WithEvents txCampo_027 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_042 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_009 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_029 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_026 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_025 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_010 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_011 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_028 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_014 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_033 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_034 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_015 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_008 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_038 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_036 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_035 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_037 As VBLibrary.VB6TextBox
    Public WithEvents chkOpc_002 As VBLibrary.VB6CheckBox
    Public WithEvents opOpc_004 As VBLibrary.VB6OptionButton
    Public WithEvents opOpc_005 As VBLibrary.VB6OptionButton
    Public WithEvents opOpc_006 As VBLibrary.VB6OptionButton
    Public WithEvents cmdPlist_016 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_017 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_018 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_041 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_040 As VBLibrary.VB6TextBox
    Public WithEvents txCampo_039 As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_019 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_020 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_021 As VBLibrary.VB6CommandButton
    Public WithEvents chkOpc_004 As VBLibrary.VB6CheckBox
    Public WithEvents cmdPlist_035 As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_030 As VBLibrary.VB6TextBox
    Public WithEvents chkOpc_006 As VBLibrary.VB6CheckBox
    Public WithEvents chkOpc_005 As VBLibrary.VB6CheckBox
    Public WithEvents cmdPlist_033 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_034 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_032 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_031 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_030 As VBLibrary.VB6CommandButton
End Class
